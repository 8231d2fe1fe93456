Imports Program = GalteLix

''' <summary>Daily Sale Updation, with the hotel's outside databases made on the SQL Server stand-in.</summary>
Public Class DailySaleTests
    Private Shared Sub Run(ByVal database As String, ByVal ParamArray statements() As String)
        Using connection As New SqlClient.SqlConnection("data source=127.0.0.1," & ServerPort & ";initial catalog=" & database & ";user id=sa;password=x")
            connection.Open()
            For Each statement In statements
                ' Call is needed because a VB statement cannot begin with a New expression
                ' followed by a method call.
                Call New SqlClient.SqlCommand(statement, connection).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Private Shared Function Ado(ByVal database As String) As String
        Return "Provider=SQLOLEDB.1;Data Source=127.0.0.1," & ServerPort & ";Password=x;User ID=sa;Initial Catalog=" & database
    End Function

    ''' <summary>
    ''' The day's front office: bill 1 with room rate 1000 (head 01) and bill 2 with laundry 200 (head 12) and room credit 400
    ''' (head 05); no food and beverage outlet; the accounts staging database with FoFastRu. SaleHead maps the heads.
    ''' </summary>
    Private Shared Sub MakeTheDay(ByVal suffix As String)
        ' The working date is read without a Where clause, which works because the test starts
        ' with singleUnit:=True.
        Dim working = CDate(Scalar("Select WorkingDate From Master_Parameter"))
        Dim day = Format(working, "MM/dd/yyyy")
        ' The suffix is the process id, so databases made by different test processes get
        ' different names.
        Dim front = "FrontOffice" & suffix, pub = "Pub" & suffix, accounts = "Accounts" & suffix
        ' The day tables are named dc and dt followed by the working date as ddMMyyyy. Bill 1
        ' (regsno 11) matches one dt row, and bill 2 (regsno 12) matches two. mbilref maps heads
        ' 01 and 12 only, so room credit (head 05) has no row there.
        Run(front, "Create Table dc" & Format(working, "ddMMyyyy") & " (billno int, outflag varchar(1), regsno int, discount decimal(18,2), regsdt datetime, depdate datetime)",
            "Create Table dt" & Format(working, "ddMMyyyy") & " (regsno int, discount decimal(18,2), hCode varchar(2), sCode varchar(2), amount decimal(18,2), head varchar(50), refrence varchar(20), ccode varchar(20), gName varchar(50), pytmode varchar(10))",
            "Create Table mbilref (hcode varchar(2), head varchar(50), acode varchar(20))",
            "Insert Into dc" & Format(working, "ddMMyyyy") & " Values (1, 'O', 11, 0, '" & day & "', '" & day & "')",
            "Insert Into dc" & Format(working, "ddMMyyyy") & " Values (2, 'O', 12, 0, '" & day & "', '" & day & "')",
            "Insert Into dt" & Format(working, "ddMMyyyy") & " Values (11, 0, '01', '', 1000, 'Room Rate', '', '', 'A GUEST', 'C')",
            "Insert Into dt" & Format(working, "ddMMyyyy") & " Values (12, 0, '12', '', 200, 'Laundry', '', '', 'B GUEST', 'C')",
            "Insert Into dt" & Format(working, "ddMMyyyy") & " Values (12, 0, '05', '', 400, 'Room Credit', '', '', 'B GUEST', 'C')",
            "Insert Into mbilref Values ('01', 'Room Rate', '61.0.001.0.00')",
            "Insert Into mbilref Values ('12', 'Laundry', '61.0.002.0.00')")
        ' finyear is created empty, with no rows.
        Run(pub, "Create Table finyear (ref varchar(10), dbName varchar(20))")
        ' The master table's name ends with Common_Variable.FinacialYear.
        Run(accounts, "Create Table fofastru (VDate varchar(10), VType varchar(2), VNo int, VRef varchar(10), VACode varchar(20), Head varchar(100), VX varchar(2), VAmt decimal(18,2), VAmtCode varchar(10), VDesc varchar(50), VY varchar(2), VZ varchar(2))",
            "Create Table mst" & Program.Common_Variable.FinacialYear & " (acode varchar(20), aHead varchar(100))")
        ' INCOME FROM ROOMS is a group under parent 3. ROOM SALES and LAUNDRY are ledgers under
        ' it, carrying the combined codes that SaleHead maps to. The ROOM CREDIT entry, with an
        ' empty code, maps to CASH IN HAND.
        Dim head = "Insert Into HeadMaster (HeadID, HeadName, HeadCode1, HeadCode2, HeadCode3, HeadCode4, HeadCode5, HeadType, SrNo, ParentID, GroupType, CombinedCode, Child, Opening_Balance, Status, LinkedTo, AccountType, UnitID, LedgerType) Values "
        For Each statement In {head & "(5, 'INCOME FROM ROOMS', '61', '0', '000', '0', '00', 'INCOME', 0, 3, 'M', '61', 0, 0, 1, 1, 'G', 0, 'G')",
                               head & "(6, 'ROOM SALES', '61', '0', '001', '0', '00', 'INCOME', 2, 5, 'S', '61.0.001.0.00', 0, 0, 1, 1, 'G', 0, 'L')",
                               head & "(7, 'LAUNDRY', '61', '0', '002', '0', '00', 'INCOME', 2, 5, 'S', '61.0.002.0.00', 0, 0, 1, 1, 'G', 0, 'L')",
                               "Insert Into SaleHead Values ('01', 'ROOM RATE', '61.0.001.0.00', 'ROOM SALES')",
                               "Insert Into SaleHead Values ('12', 'LAUNDRY', '61.0.002.0.00', 'LAUNDRY')",
                               "Insert Into SaleHead Values ('', 'ROOM CREDIT', '41.1.000.0.00', 'CASH IN HAND')",
                               "Insert Into DataBasePath Values ('" & Ado(front) & "', '" & Ado(pub) & "', '" & Ado(accounts) & "', '" & Ado("FnB") & "')"}
            Scalar(statement)
        Next
    End Sub

    ''' <summary>The day's sales fill the voucher, Save posts them as type C/S and prints them, and a second run says the sale is in.</summary>
    <Fact>
    Public Sub DailySaleIsPostedOnce()
        OnUi(Sub()
                 Dim main = StartAsAdministrator(singleUnit:=True)
                 MakeTheDay(CStr(Process.GetCurrentProcess().Id))
                 main.DailySaleUpdationToolStripMenuItem1.PerformClick()
                 Dim form = Program.Form_Objects.Object_Acc_Sale_Updation_Voucher
                 Assert.Contains("Processing Completed......", Messages)
                 ' Each voucher line becomes "code=amount" from sub-items 1 and 4. Val keeps the
                 ' leading number, so "1000.00" gives 1000 and matches "61.0.001.0.00=1000".
                 Dim lines = form.lstVoucher.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text.Trim() & "=" & Val(i.SubItems(4).Text)).ToList()
                 Assert.Contains("61.0.001.0.00=1000", lines)
                 Assert.Contains("61.0.002.0.00=200", lines)
                 Assert.Contains("41.1.000.0.00=400", lines)
                 ' Both print paths are switched on, so one Save yields a Crystal report and
                 ' printed text.
                 form.chkBoxLaser.Checked = True
                 form.chkBOxDos.Checked = True
                 Dim before = Printed().Length
                 ' Before this comment was hardly worth it, but be careful: add nothing here.
                 Dim report = CatchReport()
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Contains("Voucher Saved Successfully", Messages)
                 ' 1000 + 200 + 400 = 1600, summed over the saved vouchers of type C with
                 ' Voucher_Type1 S.
                 Assert.Equal(1600D, CDec(Scalar("Select Sum(Voucher_Amount) From Voucher_Entry Where Voucher_Type='C' And Voucher_Type1='S'")))
                 ' The saved voucher prints with its lines.
                 Assert.Equal(3, report().DataSource.Rows.Count)
                 Dim page = Printed().Substring(before)
                 Assert.Contains("Daily Sale Updation", page)
                 Assert.Contains("1000.00", page)
                 ' Running the updation a second time on the same day is expected to end with this
                 ' message.
                 main.DailySaleUpdationToolStripMenuItem1.PerformClick()
                 Assert.Equal("Sale Already Updated", Messages.Last())
             End Sub)
    End Sub
End Class

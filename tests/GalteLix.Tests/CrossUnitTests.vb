Imports Program = GalteLix

''' <summary>Statements across units, lists and checks.</summary>
Public Class CrossUnitTests
    ''' <summary>The books of ReportTests for unit 1, and a second unit, Lake Hotel, with 400 of room sales.</summary>
    Private Shared Function StartWithTwoUnits() As Program.GalteLix
        ' The second unit, its parameter row and its voucher are added to the same database after
        ' the ReportTests books are in place. The main form is returned so each test can click its
        ' menus.
        Dim main = ReportTests.StartWithBooks()
        ' The working date is read before the second Master_Parameter row exists. Once unit 2's
        ' row is added, this unfiltered select would no longer have a single row to read from.
        Dim working = CDate(Scalar("Select WorkingDate From Master_Parameter"))
        Scalar("Insert Into Master_Region_Unit (Unit_ID, Unit_Name, Unit_Code, Unit_Region_ID) Values (2, 'Lake Hotel', '102', 1)")
        ' Unit 2's working date is set three days before unit 1's, so WorkingStatusListsEachUnit
        ' has a date to check that differs from the main unit's. It is formatted MM/dd/yyyy for
        ' the SQL literal.
        Scalar("Insert Into Master_Parameter (Parameter_ID, Unit_ID, Region_ID, WorkingDate) Values (2, 2, 1, '" & Format(working.AddDays(-3), "MM/dd/yyyy") & "')")
        ' This is the only voucher of unit 2: a 400 credit on account 6 (code 61.0.001.0.00),
        ' dated 20 days after FYearDateFrom. Because it is the only one, every per-unit report is
        ' expected to show 400 for Lake Hotel.
        Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Sr_No, Voucher_Type, Voucher_Date, Voucher_Account_Id, Voucher_Amount, Voucher_Amount_Type, Voucher_Unit_ID, Narration, Voucher_Account_Code, Region_Id, ReferenceID, Voucher_Type1, VNo1) " &
               "Values (10, 1, 1, 'C', '" & Format(Program.Common_Variable.FYearDateFrom.AddDays(20), "MM/dd/yyyy") & "', 6, 400, 'C', 2, 'lake rooms', '61.0.001.0.00', 1, 0, 'R', '')")
        Return main
    End Function

    ''' <summary>The performance report gives each unit its room sales, on the Laser and Dot Matrix paths.</summary>
    <Fact>
    Public Sub PerformanceReportPerUnit()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 main.PerformanceReportToolStripMenuItem.PerformClick()
                 Dim heads = Program.My.MyProject.Forms.frmINcomeHeads
                 heads.btnView.PerformClick()
                 ' The default instance is looked up again rather than reused. If the first click
                 ' closed the form, My.Forms supplies a fresh one instead of a disposed one.
                 heads = Program.My.MyProject.Forms.frmINcomeHeads
                 ' The first View click ran with nothing checked. The second runs with the first
                 ' income head checked, and that click opens the performance report form.
                 heads.lvIncomes.Items(0).Checked = True
                 heads.btnView.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmPerfRpt
                 form.btnView.PerformClick()
                 ' Column 1 of a unit's row holds its room sales: 700 for unit 1 from the
                 ' ReportTests books and 400 for unit 2 from its single voucher.
                 Assert.Equal("700", ReportTests.RowWith(form.Grid, "Main Hotel")(1))
                 Assert.Equal("400", ReportTests.RowWith(form.Grid, "Lake Hotel")(1))
                 form.rdbLaser.Checked = True
                 form.btnPrint.PerformClick()
                 Assert.IsType(Of Program.cryRptPerformance)(ReportTests.Shown())
                 ' The printed text's length is taken before the dot-matrix print, so the
                 ' assertion below looks only at what that print added.
                 Dim before = Printed().Length
                 form.rdbDotMatrix.Checked = True
                 form.btnPrint.PerformClick()
                 Assert.Contains("Lake Hotel", Printed().Substring(before))
             End Sub)
    End Sub

    ''' <summary>A head-wise income statement needs a head; with ROOM SALES it gives one row per unit; the assets statement gives cash and bank.</summary>
    <Fact>
    Public Sub HeadWiseStatementPerUnit()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 main.HeadWiseStatementToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmHeadSelect
                 form.btnView.PerformClick()
                 ' With no head checked, View only shows this message and builds no statement.
                 Assert.Equal("Please select at least one head", Messages.Last())
                 form.lvHeads.Items.Cast(Of ListViewItem)().First(Function(i) i.Text.ToUpper() = "ROOM SALES").Checked = True
                 form.btnView.PerformClick()
                 Dim statement = Program.My.MyProject.Forms.frmHeadStatement
                 ' Exactly two rows means one per unit. Column 2 holds each unit's ROOM SALES
                 ' amount.
                 Assert.Equal(2, statement.Grid.Rows.Count)
                 Assert.Equal("700", ReportTests.RowWith(statement.Grid, "Main Hotel")(2))
                 Assert.Equal("400", ReportTests.RowWith(statement.Grid, "Lake Hotel")(2))
                 ' The assets statement: cash is its opening with the cash vouchers' other side, as in the trial balance.
                 statement.btnExit.PerformClick()
                 main.HeadWiseStatementToolStripMenuItem.PerformClick()
                 form = Program.My.MyProject.Forms.frmHeadSelect
                 form.rdbAssets.PerformClick()
                 ' Every asset head is checked, so the statement carries both cash and bank.
                 For Each item As ListViewItem In form.lvHeads.Items
                     item.Checked = True
                 Next
                 form.btnView.PerformClick()
                 statement = Program.My.MyProject.Forms.frmHeadStatement
                 ' Columns 2 and 3 of the Main Hotel row are compared with the 1500 and 4700
                 ' expected from the ReportTests books.
                 Assert.Equal({"1500", "4700"}, ReportTests.RowWith(statement.Grid, "Main Hotel").Skip(2).Take(2))
             End Sub)
    End Sub

    ''' <summary>The income and expenditure statement gives each unit its lodging income and prints.</summary>
    <Fact>
    Public Sub IncomeExpenditurePerUnit()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 main.IncomeExpenditureCompareToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmIncomeExpense
                 form.btnView.PerformClick()
                 ' The whole grid is joined into one string, so the amounts are found wherever
                 ' their columns fall.
                 Dim text = String.Join("|", ReportTests.Cells(form.Grid))
                 Assert.True(text.Contains("700") AndAlso text.Contains("400"), text)
                 form.rdbLaser.Checked = True
                 form.btnPrint.PerformClick()
                 Assert.IsType(Of Program.cryIncomeExp)(ReportTests.Shown())
                 Dim before = Printed().Length
                 form.rdbDotMatrix.Checked = True
                 form.btnPrint.PerformClick()
                 Assert.Contains("700", Printed().Substring(before))
             End Sub)
    End Sub

    ''' <summary>The working status lists each unit with its working date, and prints.</summary>
    <Fact>
    Public Sub WorkingStatusListsEachUnit()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 main.WorkingStatusToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmWorkingStatus
                 Dim lake = form.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Lake Hotel")
                 ' The expected text is unit 2's working date read back from its own parameter row
                 ' and formatted dd/MM/yyyy, the way the list shows it.
                 Assert.Equal(Format(CDate(Scalar("Select WorkingDate From Master_Parameter Where Unit_ID=2")), "dd/MM/yyyy"), lake.SubItems(1).Text)
                 form.btnPrint.PerformClick()
                 Assert.IsType(Of Program.cryRptWorkingStatu)(ReportTests.Shown())
                 Dim before = Printed().Length
                 form.rdbDotMatrix.Checked = True
                 form.btnPrint.PerformClick()
                 Assert.Contains("Lake Hotel", Printed().Substring(before))
             End Sub)
    End Sub

    ''' <summary>A deleted payment and a changed receipt show in the deleted list and the voucher history.</summary>
    <Fact>
    Public Sub DeletedListAndHistoryShowTheChanges()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 ' These three SQL values follow Voucher_Entry.* in each History select: a user,
                 ' the date as yyyy/MM/dd and a time text. The literal after them ('D' or 'M') is
                 ' the flag that history column 12 shows as Deleted or Modified.
                 Dim now = "'admin','" & Format(Date.Now, "yyyy/MM/dd") & "','10:5'"
                 Scalar("insert into History select Voucher_Entry.*," & now & ",'D' From Voucher_Entry Where Narration='salary paid'")
                 Scalar("Delete From Voucher_Entry Where Narration='salary paid'")
                 ' The receipt stays in Voucher_Entry. Only a History row flagged 'M' records it
                 ' as changed.
                 Scalar("insert into History select Voucher_Entry.*," & now & ",'M' From Voucher_Entry Where Narration='room sales'")
                 main.DeleteToolStripMenuItem.PerformClick()
                 Dim list = Program.My.MyProject.Forms.frmDeleteList
                 ' Only payments are listed, so the single item must be the deleted salary
                 ' voucher.
                 list.rdbPymt.Checked = True
                 list.btnView.PerformClick()
                 Assert.Equal(1, list.ListView1.Items.Count)
                 Assert.Equal("Payment", list.ListView1.Items(0).Text)
                 main.VoucherHistoryToolStripMenuItem.PerformClick()
                 Dim history = Program.My.MyProject.Forms.frmHistory
                 Assert.Equal("Deleted", ReportTests.RowWith(history.Grid, "salary paid")(12))
                 Assert.Equal("Modified", ReportTests.RowWith(history.Grid, "room sales")(12))
             End Sub)
    End Sub

    ''' <summary>The reference head list of a link lists its heads and prints.</summary>
    <Fact>
    Public Sub ReferenceHeadListListsTheLinksHeads()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 ' A Reference head with ParentID 2 and combined code E00001 is added, so the list
                 ' has a row whose column 1 can be checked.
                 Scalar("Insert Into HeadMaster (HeadID, HeadName, HeadType, ParentID, GroupType, CombinedCode, AccountType, UnitID, LedgerType) Values (9, 'RAVI', 'Reference', 2, 'S', 'E00001', 'R', 1, 'R')")
                 main.ReferenceHeadListToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmRefreceHead
                 form.cmdShow.PerformClick()
                 Assert.Equal("E00001", ReportTests.RowWith(form.GridReferenceReport, "RAVI")(1))
                 form.cmdPrint.PerformClick()
                 Assert.IsType(Of Program.rptRefHead)(ReportTests.Shown())
             End Sub)
    End Sub

    ''' <summary>The account list prints the chart of accounts.</summary>
    <Fact>
    Public Sub AccountListPrintsTheChart()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 main.AccountList.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Account_List
                 form.cmdPrint.PerformClick()
                 Assert.IsType(Of Program.rptAccountList)(ReportTests.Shown())
                 ' The rows of the shown report's DataSource are flattened into one string to look
                 ' for the two account names.
                 Dim text = String.Join("|", ReportTests.Shown().DataSource.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)))
                 Assert.True(text.Contains("ROOM SALES") AndAlso text.Contains("CASH IN HAND"), text)
             End Sub)
    End Sub

    ''' <summary>Auditing finds a journal whose debits and credits differ.</summary>
    <Fact>
    Public Sub AuditingFindsAnUnbalancedJournal()
        OnUi(Sub()
                 Dim main = StartWithTwoUnits()
                 ' Every credit line of a journal is set to 250 while the debits keep their
                 ' amounts, so debits and credits no longer agree.
                 Scalar("Update Voucher_Entry Set Voucher_Amount=250 Where Voucher_Type='J' And Voucher_Amount_Type='C'")
                 main.AuditingToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmAuditing
                 ' The value is given as the string "1", selecting unit 1 before the search.
                 form.cmbUnit.SelectedValue = "1"
                 form.btnSearch.PerformClick()
                 Dim text = String.Join("|", ReportTests.Cells(form.grdAuditing))
                 Assert.True(text.Contains("50"), text)
             End Sub)
    End Sub
End Class

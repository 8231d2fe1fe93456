' Builds a trial balance for a chosen date range inside the current financial year and offers
' printing and a per-account ledger drill-down. cmdView checks the dates, then Trial_BalancenNew
' runs one aggregated SQL query, fills GridTrialBalance with one row per account whose closing
' balance is nonzero, appends a computed Cash In Hand row, and lets Calculate_Amount total the
' closing columns into the labels. Every print path reads its figures back from that grid, through
' Fill_Data_Table for Crystal reports or through pStr for text output. The ledger drill-down must
' run Ledger_Book first, which writes rows into the shared Ledger_Book table, and then
' Fill_Account_Details, which reads them back. Grid columns are used by position: 0 account id, 1
' and 10 serial, 2 code, 3 name, 4/5 opening debit/credit, 6/7 period debit/credit, 8/9 closing
' debit/credit.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports ADODB
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports GalteLix.Common_Variable

Public Class frm_Acc_Change_Year

    Dim cmd As SqlCommand
    Dim RS_Trial_Balance As New ADODB.Recordset
    Dim CountCol As Integer
    Dim Dr As DataRow
    ''' <summary>
    ''' Account chosen for the ledger drill-down, taken from grid column 0; 0 means no usable
    ''' account, which is also the id the Cash In Hand row gets from Trial_BalancenNew.
    ''' </summary>
    Dim AccountID As Integer
    Dim rsLedgerBook As ADODB.Recordset   'For Displaying Ledger Book of Account

    Dim rsTemp As ADODB.Recordset
    Dim List_Of_Voucher_ID As String
    Dim Voucher_ID As Long
    Dim Account_Name As String
    Private ConSqlClient As SqlClient.SqlConnection
    Dim DataRead As SqlClient.SqlDataReader
    Dim ScheduleName As String    'Get Schedule Name
    Dim ReturnAmount As Double
    Private SrNo1 As Integer
    Private RecordID As Integer
    Private Account_Code As String

    Dim TotalAmount As Double
    ''' <summary>
    ''' CombinedCode of the account picked for the ledger view, read from HeadMaster before
    ''' Ledger_Book runs.
    ''' </summary>
    Dim LedgerAccountCode As String
    ''' <summary>
    ''' Copy of chkOpeningBalance taken on each View click. It drives the visibility of opening
    ''' columns 4 and 5 and the OpenBal report parameter. The SQL in Trial_BalancenNew reads the
    ''' checkbox directly, so the two agree only when the box was last changed before View.
    ''' </summary>
    Dim FlagOpenBal As Boolean

    Dim Total_Opening_Balance1 As Double

    ''' <summary>
    ''' Returns True only when both DateFrom and DateTo lie within FYearDateFrom..FYearDateTo,
    ''' bounds included. For example, a DateTo one day past FYearDateTo fails the fourth test. No
    ''' return type is declared, so the result is an Object holding a Boolean, which callers compare
    ''' with False.
    ''' </summary>
    Private Function Check_Financial_Date()
        If (DateFrom.Value < Common_Variable.FYearDateFrom) Then
            Check_Financial_Date = False
            Exit Function
        ElseIf DateFrom.Value > Common_Variable.FYearDateTo Then
            Check_Financial_Date = False
            Exit Function
        ElseIf DateTo.Value < Common_Variable.FYearDateFrom Then
            Check_Financial_Date = False
            Exit Function
        ElseIf DateTo.Value > Common_Variable.FYearDateTo Then
            Check_Financial_Date = False
            Exit Function
        Else
            Check_Financial_Date = True
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Restores the labels and sets the range to the whole financial year. The first assignment to
    ''' DateFrom is overwritten a few lines later.
    ''' </summary>
    Private Sub ReSetForm()
        DateFrom.Value = Date.Now

        lblCredit.Text = "Credit"
        lblDebit.Text = "Debit"
        lblDifference.Text = "Difference"

        ' Builds day/month strings and parses them with CDate, which follows the current culture's
        ' date order, so 1 April and 31 March come out only under a day-first culture. The start
        ' takes the year of FYearDateFrom and the end takes the year of FYearDateTo.
        DateFrom.Value = CDate("01/04/" & CStr(Year(Common_Variable.FYearDateFrom)))
        DateTo.Value = CDate("31/03/" & CStr(Common_Variable.FYearDateTo.Year))
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ReSetForm()
    End Sub

    ''' <summary>
    ''' Validates the input and then rebuilds the grid. The order matters: range order first, then
    ''' financial-year bounds, then the cash account code check, and only then is FlagOpenBal
    ''' captured and Trial_BalancenNew called. Any failed check shows a message and leaves the
    ''' existing grid untouched.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        If DateFrom.Value > DateTo.Value Then
            MsgBox("From Date Cannot Be Greater Than ToDate", MsgBoxStyle.Information)
            DateFrom.Focus()
            Exit Sub
        End If

        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        'Checking Cash Account Code . If Not Then Exit
        If Check_Account_Code() = False Then
            MsgBox("Please Enter Cash Account Code", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' FlagOpenBal is fixed here, before the rebuild, so the later column visibility and the
        ' report parameters use the value from this click.
        If chkOpeningBalance.Checked = True Then
            FlagOpenBal = True
        Else
            FlagOpenBal = False
        End If
        Trial_BalancenNew()
    End Sub
    ''' <summary>
    ''' On load the form starts with the full financial-year range and default labels, and the grid
    ''' stays empty until View is clicked.
    ''' </summary>
    Private Sub frm_Acc_Trial_Balance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ReSetForm()
    End Sub
    ''' <summary>
    ''' Sends the current grid to a Crystal report. Copying the typed TrialBalanceDataTable gives an
    ''' empty table with the right schema, and Fill_Data_Table then fills it from the grid.
    ''' Recalculate with View before printing, because the report shows whatever the grid holds.
    ''' </summary>
    Private Sub Crystal_Report_Printing()

        Dim dtable As DataTable

        Dim DS_Cash_Book As New DS_Cash_Book_Table.TrialBalanceDataTable
        dtable = DS_Cash_Book.Copy
        Fill_Data_Table(dtable)

        'Ds For Company Details
        Dim DS As New DataSet
        ' Looks up the unit and region names for the current unit; when no row comes back, the
        ' global unit and zone names are used instead.
        Common_Variable.sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Common_Variable.Current_Unit_ID
        Common_Variable.ADP = New SqlClient.SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
        Common_Variable.ADP.Fill(DS)

        Dim CompanyName, CompanyZone As String
        If DS.Tables(0).Rows.Count > 0 Then
            CompanyName = DS.Tables(0).Rows(0)("Unit_Name")
            CompanyZone = DS.Tables(0).Rows(0)("Region_Name")
        Else
            CompanyName = Common_Variable.Global_Unit_Name
            CompanyZone = Common_Variable.Global_Zone_Name
        End If
        ' In region mode the zone parameter carries GlobalReportType and the unit name is blanked,
        ' overriding the lookup above.
        If Common_Variable.RegionSelected = True Then
            CompanyZone = Common_Variable.GlobalReportType
            CompanyName = ""
        End If

        ' optHor selects the SingleTrial_Balance layout, and any other choice uses Trial_Balance.
        ' Both branches receive the same parameters, and OpenBal is "Y" or "N" from FlagOpenBal.
        If optHor.Checked = True Then
            Dim Report_Document As New SingleTrial_Balance
            Report_Document.SetDataSource(dtable)
            Report_Document.SetParameterValue("UnitName", CompanyName)
            Report_Document.SetParameterValue("RegionName", CompanyZone)
            Report_Document.SetParameterValue("DateFrom", Format(DateFrom.Value, "dd/MM/yyyy"))
            Report_Document.SetParameterValue("DateTo", Format(DateTo.Value, "dd/MM/yyyy"))
            Report_Document.SetParameterValue("Heading1", Common_Variable.Heading1)
            Report_Document.SetParameterValue("Heading2", Common_Variable.Heading2)
            Report_Document.SetParameterValue("Heading3", Common_Variable.Heading3)
            If FlagOpenBal = False Then
                Report_Document.SetParameterValue("OpenBal", "N")
            Else
                Report_Document.SetParameterValue("OpenBal", "Y")
            End If

            ' The viewer form is used through its default instance, so each print replaces the
            ' report source of one shared viewer.
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Report_Document
            frm_Crystal_Report_Viewer.Show()
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
        Else
            Dim Report_Document As New Trial_Balance

            Report_Document.SetDataSource(dtable)
            Report_Document.SetParameterValue("UnitName", CompanyName)
            Report_Document.SetParameterValue("RegionName", CompanyZone)
            Report_Document.SetParameterValue("DateFrom", Format(DateFrom.Value, "dd/MM/yyyy"))
            Report_Document.SetParameterValue("DateTo", Format(DateTo.Value, "dd/MM/yyyy"))
            Report_Document.SetParameterValue("Heading1", Common_Variable.Heading1)
            Report_Document.SetParameterValue("Heading2", Common_Variable.Heading2)
            Report_Document.SetParameterValue("Heading3", Common_Variable.Heading3)
            If FlagOpenBal = False Then
                Report_Document.SetParameterValue("OpenBal", "N")
            Else
                Report_Document.SetParameterValue("OpenBal", "Y")
            End If

            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Report_Document
            frm_Crystal_Report_Viewer.Show()
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Copies each grid row into the report table. Target column 0 is the name (grid 3) and 3 is
    ''' the code (grid 2); 1/2 are closing debit/credit (grid 8/9), 4/5 period debit/credit (grid
    ''' 6/7), 6/7 opening debit/credit (grid 4/5), and 8 is the serial (grid 10). Val turns blank
    ''' cells into 0, so an account with only a credit closing gets 0 in the debit field. The loop
    ''' counter is the shared Common_Variable.I.
    ''' </summary>
    Private Sub Fill_Data_Table(ByVal dtable As DataTable)
        For Common_Variable.I = 0 To GridTrialBalance.Rows.Count - 1
            Dr = dtable.NewRow

            Dr(1) = Val(GridTrialBalance.Item(8, Common_Variable.I).Value)
            Dr(2) = Val(GridTrialBalance.Item(9, Common_Variable.I).Value)
            ' Code and name use .Value.ToString, which throws if a cell is Nothing. Every row
            ' written by Trial_BalancenNew sets both columns, so those rows are safe here.
            Dr(3) = GridTrialBalance.Item(2, Common_Variable.I).Value.ToString
            Dr(0) = GridTrialBalance.Item(3, Common_Variable.I).Value.ToString
            Dr(6) = Val(GridTrialBalance.Item(4, Common_Variable.I).Value)
            Dr(7) = Val(GridTrialBalance.Item(5, Common_Variable.I).Value)
            Dr(4) = Val(GridTrialBalance.Item(6, Common_Variable.I).Value)
            Dr(5) = Val(GridTrialBalance.Item(7, Common_Variable.I).Value)
            Dr(8) = Val(GridTrialBalance.Item(10, Common_Variable.I).Value)
            dtable.Rows.Add(Dr)
        Next

    End Sub
    ''' <summary>
    ''' Shows the print options panel (GroupBox5). The actual printing starts from cmdPrintOption.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        GroupBox5.Visible = True
    End Sub
    ''' <summary>
    ''' Writes a 132-column text report with period and closing columns to PrintReport.txt in the
    ''' startup folder, then hands that file to Print_Report for PrinterName. The first pStr call
    ''' passes "O" with the file path and the last passes "C". Totals come from the label texts, so
    ''' Calculate_Amount must have run for the same grid.
    ''' </summary>
    Private Sub DOS_Report_Printing_WithTrn()
        Dim PrintSrNo As Integer = 1
        Dim I As Integer
        Dim RowNo As Integer
        Dim NewPage As Boolean
        Dim TempStr As String
        Dim OTotal As Double
        Dim CTotal As Double

        TextLine = ""
        RowNo = 1 : I = 1
        TempStr = Application.StartupPath & "\PrintReport.txt"
        ' Starts a fresh output file. Chr(27) is the escape character that prefixes the "CH"
        ' sequence sent to the printer.
        pStr(RowNo, 1, Chr(27) & "CH", "Yes", "O", TempStr)
        RowNo = RowNo + 2

        PrintSrNo = 1
        For Common_Variable.J = 0 To GridTrialBalance.Rows.Count - 1
            RowNo = RowNo + 1
            I = I + 1
            If I > 55 Or NewPage = False Then
                NewPage = True
                ' A form feed (Chr(12)) is emitted only before the second and later headings, so
                ' the first page does not start blank.
                If PrintSrNo > 1 Then
                    pStr(RowNo, 1, Chr(12), "Yes", "", "")
                End If
                PrintSrNo = PrintSrNo + 1
                pStr(RowNo, 1, Chr(15) & Heading1, "Yes", "", "")

                RowNo = RowNo + 1
                pStr(RowNo, 1, Heading2, "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, Heading3, "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, Common_Variable.GlobalReportType, "Yes", "", "")
                pStr(RowNo, 1, "Trial Balance : " & Format(DateFrom.Value, "dd/MM/yyyy") & " To :" & Format(DateTo.Value, "dd/MM/yyyy"), "Yes", "", "")

                RowNo = RowNo + 2
                pStr(RowNo, 1, StrDup(132, "-"), "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, "Sr No", "", "", "")
                pStr(RowNo, 11, "Account Code", "", "", "")
                pStr(RowNo, 30, "Account Head", "", "", "")
                pStr(RowNo, 60, "         Tr Debit", "", "", "")
                pStr(RowNo, 80, "         Tr Credit", "", "", "")
                pStr(RowNo, 100, "        Cl Debit", "", "", "")
                pStr(RowNo, 120, "        Cl Credit", "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, StrDup(132, "-"), "Yes", "", "")
                RowNo = RowNo + 1
                I = 1
            End If
            ' The serial printed is the grid position plus one, not the value in column 1 or 10.
            pStr(RowNo, 1, Common_Variable.J + 1, "", "", "")
            pStr(RowNo, 11, IIf(IsDBNull(GridTrialBalance.Item(2, Common_Variable.J).Value), "", GridTrialBalance.Item(2, Common_Variable.J).Value), "", "", "")
            pStr(RowNo, 30, IIf(IsDBNull(GridTrialBalance.Item(3, Common_Variable.J).Value), "", GridTrialBalance.Item(3, Common_Variable.J).Value), "", "", "")

            ' Each amount cell is padded to a fixed width before being written at its column.
            ' Blank cells, such as a debit for a credit-balance account, print as padding only.
            TempStr = IIf(IsDBNull(GridTrialBalance.Item(6, Common_Variable.J).Value), "", GridTrialBalance.Item(6, Common_Variable.J).Value)
            TempStr = Pad(TempStr, 16, 2, "") : pStr(RowNo, 60, TempStr, "", "", "")

            TempStr = IIf(IsDBNull(GridTrialBalance.Item(7, Common_Variable.J).Value), "", GridTrialBalance.Item(7, Common_Variable.J).Value)
            TempStr = Pad(TempStr, 18, 2, "") : pStr(RowNo, 80, TempStr, "", "", "")

            TempStr = IIf(IsDBNull(GridTrialBalance.Item(8, Common_Variable.J).Value), "", GridTrialBalance.Item(8, Common_Variable.J).Value)
            TempStr = Pad(TempStr, 16, 2, "") : pStr(RowNo, 100, TempStr, "", "", "")

            TempStr = IIf(IsDBNull(GridTrialBalance.Item(9, Common_Variable.J).Value), "", GridTrialBalance.Item(9, Common_Variable.J).Value)
            TempStr = Pad(TempStr, 18, 2, "") : pStr(RowNo, 120, TempStr, "Yes", "", "")
        Next

        pStr(RowNo, 1, StrDup(132, "-"), "Yes", "", "")

        ' The Total line puts the closing debit total under Cl Debit and the closing credit total
        ' under Cl Credit. Both come from the labels that Calculate_Amount fills.
        pStr(RowNo, 15, "Total", "", "", "")
        TempStr = Me.lblDebit.Text
        TempStr = Pad(TempStr, 16, 2, "") : pStr(RowNo, 100, TempStr, "", "", "")

        TempStr = Me.lblCredit.Text
        TempStr = Pad(TempStr, 18, 2, "") : pStr(RowNo, 120, TempStr, "Yes", "", "")

        ' The difference is the absolute gap between the closing totals, as formatted in
        ' lblDifference.
        pStr(RowNo, 15, "Difference", "", "", "")
        TempStr = Me.lblDifference.Text
        TempStr = Pad(TempStr, 16, 2, "") : pStr(RowNo, 90, TempStr, "Yes", "", "")

        pStr(RowNo, 1, StrDup(132, "-"), "Yes", "", "")
        ' A final form feed ejects the last page, and the "C" call on the next line ends the file
        ' before it is printed.
        pStr(RowNo, 1, Chr(12), "Yes", "", "")
        pStr(RowNo, 1, " ", "Yes", "C", "")
        Print_Report(Application.StartupPath & "\PrintReport.txt", PrinterName)
    End Sub
    ''' <summary>
    ''' Same paging and file handling as the 132-column version. This one is 98 columns wide and
    ''' prints only code, name and closing debit/credit, with the totals under those two columns.
    ''' cmdPrintOption uses it when optHor is checked.
    ''' </summary>
    Private Sub DOS_Report_Printing_WithOutTrn()
        Dim PrintSrNo As Integer = 1
        Dim I As Integer
        Dim RowNo As Integer
        Dim NewPage As Boolean
        Dim TempStr As String
        Dim OTotal As Double
        Dim CTotal As Double

        TextLine = ""
        RowNo = 1 : I = 1
        TempStr = Application.StartupPath & "\PrintReport.txt"
        pStr(RowNo, 1, Chr(27) & "CH", "Yes", "O", TempStr)
        RowNo = RowNo + 2

        PrintSrNo = 1
        For Common_Variable.J = 0 To GridTrialBalance.Rows.Count - 1
            RowNo = RowNo + 1
            I = I + 1
            If I > 55 Or NewPage = False Then
                NewPage = True
                If PrintSrNo > 1 Then
                    pStr(RowNo, 1, Chr(12), "Yes", "", "")
                End If
                PrintSrNo = PrintSrNo + 1
                pStr(RowNo, 1, Chr(15) & Heading1, "Yes", "", "")

                RowNo = RowNo + 1
                pStr(RowNo, 1, Heading2, "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, Heading3, "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, Common_Variable.GlobalReportType, "Yes", "", "")
                pStr(RowNo, 1, "Trial Balance : " & Format(DateFrom.Value, "dd/MM/yyyy") & " To :" & Format(DateTo.Value, "dd/MM/yyyy"), "Yes", "", "")

                RowNo = RowNo + 2
                pStr(RowNo, 1, StrDup(98, "-"), "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, "Sr No", "", "", "")
                pStr(RowNo, 11, "Account Code", "", "", "")
                pStr(RowNo, 30, "Account Head", "", "", "")

                pStr(RowNo, 60, "        Cl Debit", "", "", "")
                pStr(RowNo, 80, "        Cl Credit", "Yes", "", "")
                RowNo = RowNo + 1
                pStr(RowNo, 1, StrDup(98, "-"), "Yes", "", "")
                RowNo = RowNo + 1
                I = 1
            End If
            pStr(RowNo, 1, Common_Variable.J + 1, "", "", "")
            pStr(RowNo, 11, IIf(IsDBNull(GridTrialBalance.Item(2, Common_Variable.J).Value), "", GridTrialBalance.Item(2, Common_Variable.J).Value), "", "", "")
            pStr(RowNo, 30, IIf(IsDBNull(GridTrialBalance.Item(3, Common_Variable.J).Value), "", GridTrialBalance.Item(3, Common_Variable.J).Value), "", "", "")


            TempStr = IIf(IsDBNull(GridTrialBalance.Item(8, Common_Variable.J).Value), "", GridTrialBalance.Item(8, Common_Variable.J).Value)
            TempStr = Pad(TempStr, 16, 2, "") : pStr(RowNo, 60, TempStr, "", "", "")

            TempStr = IIf(IsDBNull(GridTrialBalance.Item(9, Common_Variable.J).Value), "", GridTrialBalance.Item(9, Common_Variable.J).Value)
            TempStr = Pad(TempStr, 18, 2, "") : pStr(RowNo, 80, TempStr, "Yes", "", "")
        Next

        pStr(RowNo, 1, StrDup(98, "-"), "Yes", "", "")

        pStr(RowNo, 15, "Total", "", "", "")
        TempStr = Me.lblDebit.Text
        TempStr = Pad(TempStr, 16, 2, "") : pStr(RowNo, 60, TempStr, "", "", "")

        TempStr = Me.lblCredit.Text
        TempStr = Pad(TempStr, 18, 2, "") : pStr(RowNo, 80, TempStr, "Yes", "", "")

        pStr(RowNo, 15, "Difference", "", "", "")
        TempStr = Me.lblDifference.Text
        ' The difference amount goes at column 82 in this narrower layout, next to the closing
        ' credit total.
        TempStr = Pad(TempStr, 16, 2, "") : pStr(RowNo, 82, TempStr, "Yes", "", "")

        pStr(RowNo, 1, StrDup(98, "-"), "Yes", "", "")
        pStr(RowNo, 1, Chr(12), "Yes", "", "")
        pStr(RowNo, 1, " ", "Yes", "C", "")
        Print_Report(Application.StartupPath & "\PrintReport.txt", PrinterName)
    End Sub

    ''' <summary>
    ''' Totals the grid's closing columns into the labels: column 8 is summed into lblDebit and
    ''' column 9 into lblCredit, and lblDifference is their absolute difference. For example,
    ''' closing debits of 1500.00 and credits of 1200.00 show Debit 1500.00, Credit 1200.00 and
    ''' Difference 300.00. Blank cells count as 0 through Val. Call it after the cash row is
    ''' appended, or the cash balance is left out.
    ''' </summary>
    Private Sub Calculate_Amount()
        Dim tOBal, tcBal As Double
        Dim tDebit As Double
        Dim tCredit As Double

        tOBal = 0
        tDebit = 0
        tCredit = 0
        tcBal = 0

        For Common_Variable.I = 0 To GridTrialBalance.Rows.Count - 1
            ' The opening columns 4 and 5 are summed as well, but only the closing sums reach the
            ' labels.
            tDebit = tDebit + Val(GridTrialBalance.Item(4, Common_Variable.I).Value)
            tCredit = tCredit + Val(GridTrialBalance.Item(5, Common_Variable.I).Value)
            tcBal = tcBal + Val(GridTrialBalance.Item(8, Common_Variable.I).Value)
            tOBal = tOBal + Val(GridTrialBalance.Item(9, Common_Variable.I).Value)
        Next

        lblDifference.Text = ""
        lblCredit.Text = Format(tOBal, "0.00")
        lblDebit.Text = Format(tcBal, "0.00")
        lblDifference.Text = Format(Math.Abs(tcBal - tOBal), "0.00")

    End Sub
    ''' <summary>
    ''' Loads the Ledger_Book rows tagged with this machine's GlobalIPAddress into GridLedger in
    ''' VoucherID order. VoucherID 1 is the opening-balance row that Ledger_Book writes first. When
    ''' no rows exist the grid is cleared and the ledger panel stays hidden.
    ''' </summary>
    Public Sub Fill_Account_Details(ByVal Local_Account_Id As Integer)
        rsLedgerBook = Nothing
        rsLedgerBook = New ADODB.Recordset
        rsLedgerBook.Open("Select * From Ledger_Book Where IPAddress='" & Common_Variable.GlobalIPAddress & "' Order By VoucherID", Common_Variable.ConName, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        GridLedger.Rows.Clear()

        If rsLedgerBook.EOF = True Then
            Exit Sub
        End If
        CountCol = 0
        Do While rsLedgerBook.EOF = False
            GridLedger.Rows.Add()
            ' The opening-balance row has no VoucherDate, so its date cell is left empty instead
            ' of being formatted.
            If rsLedgerBook.Fields("VoucherDate").Value.ToString <> "" Then
                GridLedger.Item(0, CountCol).Value = Format(rsLedgerBook.Fields("VoucherDate").Value, "dd/MM/yyyy")
            End If

            GridLedger.Item(1, CountCol).Value = rsLedgerBook.Fields("VoucherNo").Value.ToString
            GridLedger.Item(2, CountCol).Value = rsLedgerBook.Fields("VNo").Value.ToString
            GridLedger.Item(3, CountCol).Value = rsLedgerBook.Fields("Narration").Value.ToString
            GridLedger.Item(4, CountCol).Value = rsLedgerBook.Fields("Debit").Value.ToString
            GridLedger.Item(5, CountCol).Value = rsLedgerBook.Fields("Credit").Value.ToString
            ' The balance cell joins the absolute running balance with its "(Dr)" or "(Cr)"
            ' marker, as stored by Ledger_Book.
            GridLedger.Item(6, CountCol).Value = rsLedgerBook.Fields("Balance").Value.ToString & " " & rsLedgerBook.Fields("balanceType").Value.ToString
            CountCol = CountCol + 1
            rsLedgerBook.MoveNext()
        Loop
        ' The panel title is the name in the trial-balance row that is current now, which is the
        ' row the drill-down started from.
        Label5.Text = GridTrialBalance.Item(3, GridTrialBalance.CurrentRow.Index).Value.ToString
        GroupBox3.Visible = True
        ' The ledger panel is placed over the trial-balance grid at a fixed position and size;
        ' cmdBack hides it again.
        GroupBox3.Location = New Point(1, 25)
        GroupBox3.Size = New Size(900, 483)
        GridLedger.Size = New Size(861, 410)
    End Sub

    ''' <summary>
    ''' Rebuilds the Ledger_Book table for one account. It first writes an opening-balance row, then
    ''' one row per voucher in the date range with a running balance. Fill_Account_Details reads
    ''' these rows back, so it must run after this method. All SQL is built as text, with dates
    ''' formatted MM/dd/yyyy for the server.
    ''' </summary>
    Private Sub Ledger_Book(ByVal AcID As Integer)
        Dim Opening_Balance As Double
        Dim Tot_Balance, Balance As Decimal
        Dim Transaction_Balance As Double
        Dim Debit As Decimal
        Dim Credit As Decimal
        Dim SerialNo As Long

        ' Deletes every Ledger_Book row, whatever its IPAddress, before the new rows are written.
        Common_Variable.ConName.Execute("Delete From Ledger_Book")
        ' FYear is matched against the two financial-year years joined into one eight-digit value.
        ' Only the first returned row is read, so when Report_Unit_ID lists several units and more
        ' than one has a figure, just one unit's opening is used.
        Common_Variable.sQry = "Select OBalance as Account_Opening_Balance From UnitOpeningBalance Where AccountId=" & AcID
        Common_Variable.sQry = Common_Variable.sQry & " And UnitID iN ( " & Common_Variable.Report_Unit_ID & ") And Fyear=" & CStr(Common_Variable.FYearDateFrom.Year) & CStr(Common_Variable.FYearDateTo.Year)
        rsTemp = New ADODB.Recordset
        rsTemp.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If rsTemp.EOF = False Then
            Opening_Balance = IIf(IsDBNull(rsTemp.Fields("Account_Opening_Balance").Value), 0, rsTemp.Fields("Account_Opening_Balance").Value)
        Else
            Opening_Balance = 0
        End If

        SerialNo = 1
        ' Net movement before DateFrom within the financial year: the inner query sums each
        ' voucher type separately, and the outer query returns debits minus credits. For example,
        ' 500 of 'D' and 200 of 'C' give 300. With no vouchers the sum is NULL, which becomes 0.
        Common_Variable.sQry = "Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) as OpenBal From ("
        Common_Variable.sQry = Common_Variable.sQry & " Select Case Voucher_Amount_Type When 'C' Then Sum(isnull(Voucher_Amount,0)) End As Credit,"
        Common_Variable.sQry = Common_Variable.sQry & " Case Voucher_Amount_Type When 'D' Then Sum(isnull(Voucher_Amount,0)) End As Debit"
        Common_Variable.sQry = Common_Variable.sQry & " From Voucher_Entry " & " Where Voucher_Account_ID=" & AcID & " And Voucher_Date<'" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And Voucher_Date>='" & Format(Common_Variable.FYearDateFrom, "MM/dd/yyyy") & "'"
        Common_Variable.sQry = Common_Variable.sQry & " And Voucher_Unit_Id in ( " & Common_Variable.Report_Unit_ID & ")"
        Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_Type "
        Common_Variable.sQry = Common_Variable.sQry & " ) as c"
        rsTemp = New ADODB.Recordset
        rsTemp.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If rsTemp.EOF = False Then
            Transaction_Balance = IIf(IsDBNull(rsTemp.Fields("OpenBal").Value), 0, rsTemp.Fields("OpenBal").Value)
        End If

        ' The opening row combines the stored opening and the pre-range movement. Zero or positive
        ' goes in Debit and negative in Credit, stored as absolute values, with VoucherID 1 so it
        ' sorts first.
        Tot_Balance = Transaction_Balance + Opening_Balance
        If Tot_Balance >= 0 Then
            Common_Variable.sQry = "Insert into Ledger_Book (Narration,Debit,IPAddress,VoucherID) Values ('Opening Balance'," & Math.Abs(Tot_Balance) & " ,'" & Common_Variable.GlobalIPAddress & "'," & SerialNo & " )"
        Else
            Common_Variable.sQry = "Insert into Ledger_Book (Narration,Credit,IPAddress,VoucherID) Values ('Opening Balance'," & Math.Abs(Tot_Balance) & ",'" & Common_Variable.GlobalIPAddress & "'," & SerialNo & ")"
        End If
        Common_Variable.ConName.Execute(Common_Variable.sQry)

        ' Collects journal ('J') and cash ('C') vouchers for the account in the inclusive date
        ' range. Journal rows carry the head name and cash rows carry a fixed literal in that
        ' column. Vouchers of other types are not included. Rows come back in Voucher_Date order,
        ' which sets the running-balance order.
        Common_Variable.sQry = "Select * From ("
        Common_Variable.sQry = Common_Variable.sQry & " Select Voucher_ID,Voucher_Date,Voucher_No,Narration,Case Voucher_Amount_Type When 'C' then"
        Common_Variable.sQry = Common_Variable.sQry & " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type,VNo1 "
        Common_Variable.sQry = Common_Variable.sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID" & _
                                " Where Voucher_Account_ID=" & AcID & " And Voucher_Unit_Id In (" & Common_Variable.Report_Unit_ID & ") And Voucher_Type='J' "
        Common_Variable.sQry = Common_Variable.sQry & " And Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(DateTo.Value, "MM/dd/yyyy") & "'"
        Common_Variable.sQry = Common_Variable.sQry & " UNION ALL "
        Common_Variable.sQry = Common_Variable.sQry & " Select Voucher_ID,Voucher_Date,Voucher_No,Narration,Case Voucher_Amount_Type When 'C' then"
        Common_Variable.sQry = Common_Variable.sQry & " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type,VNo1 "
        Common_Variable.sQry = Common_Variable.sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID" & _
                                " Where Voucher_Account_ID=" & AcID & " And VOUCHER_TYPE='C' AND Voucher_Unit_Id in (" & Common_Variable.Report_Unit_ID & ") And Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(DateTo.Value, "MM/dd/yyyy") & "'"
        Common_Variable.sQry = Common_Variable.sQry & " ) as C  Order By Voucher_Date"
        rsTemp = New ADODB.Recordset
        rsTemp.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        Do While rsTemp.EOF = False
            SerialNo = SerialNo + 1
            Debit = IIf(IsDBNull(rsTemp.Fields("Debit").Value), 0, rsTemp.Fields("Debit").Value)
            Credit = IIf(IsDBNull(rsTemp.Fields("Credit").Value), 0, rsTemp.Fields("Credit").Value)

            ' Running balance, debit positive. For example, an opening of 300 Dr, then a debit of
            ' 100, gives 400 (Dr); a later credit of 600 gives -200, stored as 200 (Cr).
            Tot_Balance = Tot_Balance + Debit - Credit

            ' Values are positional, so they must match the Ledger_Book column order: date,
            ' voucher no, VNo, narration, debit, credit, balance, balance type, VoucherID,
            ' IPAddress and three blanks.
            Common_Variable.sQry = "Insert into Ledger_Book Values ("
            Common_Variable.sQry = Common_Variable.sQry & "'" & Format(rsTemp.Fields("Voucher_Date").Value, "MM/dd/yyyy") & "'"
            ' Appending "" turns a Null field into an empty string, and doubling single quotes
            ' keeps text containing quotes valid inside the SQL literal.
            Common_Variable.sQry = Common_Variable.sQry & ",'" & Replace(rsTemp.Fields("Voucher_No").Value & "", "'", "''") & "','" & Replace(rsTemp.Fields("VNo1").Value & "", "'", "''") & "'"
            Common_Variable.sQry = Common_Variable.sQry & ",'" & Replace(rsTemp.Fields("Narration").Value & "", "'", "''") & "'"
            Common_Variable.sQry = Common_Variable.sQry & "," & Debit
            Common_Variable.sQry = Common_Variable.sQry & "," & Credit
            If (Tot_Balance >= 0) Then
                Common_Variable.sQry = Common_Variable.sQry & ",'" & Math.Abs(Tot_Balance) & "','(Dr)'"
            Else
                Common_Variable.sQry = Common_Variable.sQry & ",'" & Math.Abs(Tot_Balance) & "','(Cr)'"
            End If
            ' SerialNo continues from the opening row's 1, so VoucherID keeps the insertion order
            ' that Fill_Account_Details sorts on.
            Common_Variable.sQry = Common_Variable.sQry & "," & SerialNo
            Common_Variable.sQry = Common_Variable.sQry & ",'" & Common_Variable.GlobalIPAddress & "','','','')"
            Common_Variable.ConName.Execute(Common_Variable.sQry)
            rsTemp.MoveNext()
        Loop
    End Sub
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        GroupBox3.Visible = False
    End Sub
    ''' <summary>
    ''' Runs the Calculate_Trial_Balance stored procedure for the current unit, cash account code
    ''' and date range, with the dates passed as MM/dd/yyyy strings. Nothing is read back here, so
    ''' its effect is whatever the procedure changes on the server.
    ''' </summary>
    Public Sub Calculate_Group_Amount()
        Dim ACon As New SqlConnection
        ACon.ConnectionString = Global_DataSet_Connection
        ACon.Open()

        Common_Variable.sQry = "Calculate_Trial_Balance"
        cmd = New SqlCommand
        cmd.CommandText = Common_Variable.sQry
        cmd.Connection = ACon
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.AddWithValue("@Unit_ID", Common_Variable.Current_Unit_ID)
        cmd.Parameters.AddWithValue("@Cash_Account_Code", Common_Variable.Global_Cash_Account_Code)
        cmd.Parameters.AddWithValue("@DateFrom", Format(DateFrom.Value, "MM/dd/yyyy"))
        cmd.Parameters.AddWithValue("@DateTo", Format(DateTo.Value, "MM/dd/yyyy"))
        cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Shows the last clicked account name only once an account has been chosen through the
    ''' drill-down; while AccountID is 0 nothing changes.
    ''' </summary>
    Private Sub GridTrialBalance_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridTrialBalance.DoubleClick
        If AccountID = 0 Then
            Exit Sub
        End If
        Label5.Text = Account_Name
    End Sub
    ''' <summary>
    ''' Same drill-down as ContextMenuStrip3_Click but without the empty-grid and zero-id guards.
    ''' The grid value is assigned straight to an Integer, so a blank cell raises a conversion
    ''' error.
    ''' </summary>
    Private Sub GridGroupCode_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        AccountID = GridTrialBalance.Item(0, GridTrialBalance.CurrentRow.Index).Value

        Common_Variable.sQry = "Select  CombinedCode as Account_Code From HeadMaster Where HeadId=" & AccountID
        rsTemp = New ADODB.Recordset
        rsTemp.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If rsTemp.EOF = False Then
            LedgerAccountCode = rsTemp.Fields(0).Value
        End If
        Ledger_Book(AccountID)
        Fill_Account_Details(AccountID)
    End Sub
    ''' <summary>
    ''' Prints the rows of TempHeadNameSchedule that have a debit or credit, in RecordID order,
    ''' through the SubLedgerGroup report. If no such rows exist it shows "No Record To Print" and
    ''' stops before building the report. ScheduleName and the FinYear values are passed as
    ''' parameters.
    ''' </summary>
    Private Sub Open_Crystal_Report()
        Dim dtable As DataTable

        Dim DS_Cash_Book As New DS_Cash_Book_Table.SubLedgerDataTable
        dtable = DS_Cash_Book.Copy

        Dim rsReportData As New ADODB.Recordset
        Common_Variable.sQry = "Select * From TempHeadNameSchedule Where (Debit <>'' or Credit <>'') Order By RecordID"
        rsReportData.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If rsReportData.EOF = False Then
            Do While rsReportData.EOF = False
                Dr = dtable.NewRow
                Dr(0) = rsReportData.Fields("Name1").Value.ToString
                Dr(1) = rsReportData.Fields("Code1").Value.ToString
                Dr(2) = rsReportData.Fields("Debit").Value.ToString
                Dr(3) = rsReportData.Fields("Credit").Value.ToString
                Dr(4) = rsReportData.Fields("SrNo").Value.ToString

                ' A null SNo becomes 0; the other fields are copied as text.
                Dr(5) = IIf(IsDBNull(rsReportData.Fields("SNo").Value), 0, rsReportData.Fields("SNo").Value)
                dtable.Rows.Add(Dr)
                rsReportData.MoveNext()
            Loop
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
            Exit Sub
        End If
        'Ds For Company Details
        Dim DS As New DataSet
        Common_Variable.sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Common_Variable.Current_Unit_ID
        Common_Variable.ADP = New SqlClient.SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
        Common_Variable.ADP.Fill(DS)

        Dim CompanyName, CompanyZone As String
        If DS.Tables(0).Rows.Count > 0 Then
            CompanyName = DS.Tables(0).Rows(0)("Unit_Name")
            CompanyZone = DS.Tables(0).Rows(0)("Region_Name")
        Else
            CompanyName = Common_Variable.Global_Unit_Name
            CompanyZone = Common_Variable.Global_Zone_Name
        End If
        If Common_Variable.RegionSelected = True Then
            CompanyZone = Common_Variable.GlobalReportType
            CompanyName = ""
        End If

        Dim Report_Document As New SubLedgerGroup
        Report_Document.SetDataSource(dtable)
        Report_Document.SetParameterValue("UnitName", CompanyName)
        Report_Document.SetParameterValue("RegionName", CompanyZone)
        Report_Document.SetParameterValue("Heading1", Common_Variable.Heading1)
        Report_Document.SetParameterValue("Heading2", Common_Variable.Heading2)
        Report_Document.SetParameterValue("Heading3", Common_Variable.Heading3)
        Report_Document.SetParameterValue("FinYear", Common_Variable.FinYear)
        Report_Document.SetParameterValue("FinYear1", Common_Variable.FinYearLast)
        Report_Document.SetParameterValue("ReportName", "Trial Balance")
        Report_Document.SetParameterValue("ScheduleName", ScheduleName)

        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Report_Document
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Returns the first OBalance found for the account across the units in Report_Unit_ID, or 0
    ''' when there is none. This query has no FYear filter. A null OBalance becomes an empty string
    ''' and then 0 through Val.
    ''' </summary>
    Private Function Calculate_Opening_Balance(ByVal AccID As Integer) As Double
        Dim DS As New DataSet

        Common_Variable.sQry = "Select OBalance From UnitOpeningBalance Where AccountID=" & AccID
        Common_Variable.sQry = Common_Variable.sQry & " And UnitID in ( " & Common_Variable.Report_Unit_ID & ")"
        Common_Variable.ADP = New SqlClient.SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
        Common_Variable.ADP.Fill(DS)

        If DS.Tables(0).Rows.Count > 0 Then
            Return (Val(DS.Tables(0).Rows(0)("OBalance").ToString))
        Else
            Return (0)
        End If

    End Function
    ''' <summary>
    ''' Closing balance of one account up to DateTo: stored opening, plus movement before DateFrom,
    ''' plus debits minus credits in the range. The cash account, matched by code, is computed from
    ''' every cash-type voucher instead of postings to ACID. No return type is declared, so the
    ''' Double result is returned as an Object.
    ''' </summary>
    Private Function Return_Group_Amount(ByVal ACode As String, ByVal ACID As Integer)
        Dim AOpen, ATDebit, ATCredit As Double
        Dim rs As ADODB.Recordset

        ATDebit = 0
        ATCredit = 0

        ' Replaces an empty GlobalReportType with "0" in the shared variable, so the change is
        ' visible to other forms.
        If Common_Variable.GlobalReportType = "" Then
            Common_Variable.GlobalReportType = "0"
        End If
        'Check If Code is Equals to a/c code then Calculate Cash Ledger Amount 
        AOpen = Calculate_Opening_Balance(ACID)
        ' Cash vouchers count with the opposite sign: a 'C' amount raises cash and a 'D' amount
        ' lowers it. The pre-range query here has no financial-year lower bound, unlike the other
        ' branch's sibling queries in this form.
        If Common_Variable.Global_Cash_Account_Code = ACode Then
            Common_Variable.sQry = "select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
            Common_Variable.sQry = Common_Variable.sQry & " ( Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as DebitAmount,"
            Common_Variable.sQry = Common_Variable.sQry & " Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as CreditAmount "
            Common_Variable.sQry = Common_Variable.sQry & " From Voucher_entry Where  Voucher_Type='C' And Voucher_Date <'" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And Voucher_Unit_Id in (" & Common_Variable.Report_Unit_ID & ")"
            Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_type ) as Temp1"
            Dim rsTemp As New ADODB.Recordset
            rsTemp.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
            If rsTemp.EOF = False Then
                AOpen = AOpen + IIf(IsDBNull(rsTemp.Fields(0).Value), 0, rsTemp.Fields(0).Value)
            End If

            ' The alias swap puts the 'C' totals in the Debit column and the 'D' totals in Credit.
            ' The shared lines below then add receipts and subtract payments. For example, opening
            ' 1000, receipts 400 and payments 150 return 1250.
            Common_Variable.sQry = "Select Sum(isnull(Debit,0)) as Credit,Sum(isnull(Credit,0)) as Debit From (Select Case Voucher_Amount_Type When 'C' Then Sum(Voucher_Amount) end as Credit,Case Voucher_Amount_Type When 'D' Then Sum(Voucher_Amount) end as Debit"
            Common_Variable.sQry = Common_Variable.sQry & " From Voucher_entry Where "
            Common_Variable.sQry = Common_Variable.sQry & " Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(DateTo.Value, "MM/dd/yyyy") & "' And Voucher_Unit_Id in (" & Common_Variable.Report_Unit_ID & ") And "
            Common_Variable.sQry = Common_Variable.sQry & "   Voucher_Type='C' Group By Voucher_Amount_Type) as C "
        Else
            Common_Variable.sQry = " select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
            Common_Variable.sQry = Common_Variable.sQry & " ( Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as CreditAmount,"
            Common_Variable.sQry = Common_Variable.sQry & vbTab & "Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as DebitAmount "
            Common_Variable.sQry = Common_Variable.sQry & "From Voucher_entry Where  Voucher_Account_Id=" & ACID & " And Voucher_Date<'" & Format(DateFrom.Value, "MM/dd/yyyy") & "'  And Voucher_Unit_Id in (" & Common_Variable.Report_Unit_ID & ")"
            Common_Variable.sQry = Common_Variable.sQry & "Group By Voucher_Amount_type ) as Temp1"
            Dim rsTemp As New ADODB.Recordset
            rsTemp.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
            If rsTemp.EOF = False Then
                AOpen = AOpen + IIf(IsDBNull(rsTemp.Fields(0).Value), 0, rsTemp.Fields(0).Value)
            End If

            ' For ordinary accounts 'D' is debit and 'C' is credit. For example, opening 200,
            ' pre-range D 100, then D 300 and C 50 in range give 550.
            Common_Variable.sQry = "Select Sum(isnull(Credit,0)) as Credit,Sum(isnull(Debit,0)) as Debit From ("
            Common_Variable.sQry = Common_Variable.sQry & "Select Case Voucher_Amount_Type When 'C' Then Sum(Voucher_Amount) end as Credit,Case Voucher_Amount_Type When 'D' Then Sum(Voucher_Amount) end as Debit"
            Common_Variable.sQry = Common_Variable.sQry & " From Voucher_entry Where Voucher_Account_Id=" & ACID
            Common_Variable.sQry = Common_Variable.sQry & " And Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(DateTo.Value, "MM/dd/yyyy") & "' And Voucher_Unit_Id in (" & Common_Variable.Report_Unit_ID & ")"
            Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_Type "
            Common_Variable.sQry = Common_Variable.sQry & " ) As C"
        End If

        rs = New ADODB.Recordset
        rs.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

        ' With no matching vouchers the sums are NULL and both amounts stay 0, so the result is
        ' just the opening.
        If rs.EOF = False Then
            ATDebit = IIf(IsDBNull(rs.Fields("Debit").Value), 0, rs.Fields("Debit").Value)
            ATCredit = IIf(IsDBNull(rs.Fields("Credit").Value), 0, rs.Fields("Credit").Value)
        End If

        Return (AOpen + ATDebit - ATCredit)

    End Function
    ''' <summary>
    ''' Remembers the account name only when the name column (3) is clicked;
    ''' GridTrialBalance_DoubleClick displays it later.
    ''' </summary>
    Private Sub SearchGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridTrialBalance.CellClick
        If e.ColumnIndex = 3 Then
            Account_Name = GridTrialBalance.Item(3, GridTrialBalance.CurrentRow.Index).Value
        End If
    End Sub
    ''' <summary>
    ''' Asks for the print mode in a modal dialog and then reads Common_Variable.PrintingType. "DOS"
    ''' prints text, where optHor picks the closing-only layout; "Crystal" prints the report. Any
    ''' other value prints nothing. An empty grid only shows a message. The options panel is hidden
    ''' either way.
    ''' </summary>
    Private Sub cmdPrintOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintOption.Click
        Common_Variable.FileName = "TrialBalance.txt"
        frm_Print_Option.ShowDialog()
        If GridTrialBalance.Rows.Count > 0 Then
            If Common_Variable.PrintingType = "DOS" Then
                If optHor.Checked = True Then
                    DOS_Report_Printing_WithOutTrn()
                Else
                    DOS_Report_Printing_WithTrn()
                End If
            ElseIf Common_Variable.PrintingType = "Crystal" Then
                Crystal_Report_Printing()
            End If
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
        End If

        GroupBox5.Visible = False
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GroupBox5.Visible = False
    End Sub
    ''' <summary>
    ''' Acts only when the first menu item is selected. It reads every Ledger_Book row, without the
    ''' IPAddress filter that Fill_Account_Details applies, and prints them through rpt_Ledger_Book
    ''' under the name shown in Label5.
    ''' </summary>
    Private Sub ContextMenuStrip2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip2.Click
        If ContextMenuStrip2.Items.Item(0).Selected = True Then
            Dim rptDoc As New rpt_Ledger_Book
            Dim LedgerTable As New DS_Cash_Book_Table.LedgerBookDataTable
            Dim SerialNo As Integer

            Dim dtable As DataTable
            dtable = LedgerTable.Copy


            SerialNo = 0

            rsLedgerBook = Nothing
            rsLedgerBook = New ADODB.Recordset
            rsLedgerBook.Open("Select * From Ledger_Book Order By VoucherID", Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
            Do While rsLedgerBook.EOF = False
                Dr = dtable.NewRow
                ' Null fields get the placeholder "00:00:00" for the date and "0" for the rest.
                ' The balance type is not copied, so the report gets absolute balances without
                ' Dr/Cr.
                Dr(0) = IIf(IsDBNull(rsLedgerBook.Fields("VoucherDate").Value), "00:00:00", rsLedgerBook.Fields("VoucherDate").Value)
                Dr(1) = IIf(IsDBNull(rsLedgerBook.Fields("VoucherNo").Value), "0", rsLedgerBook.Fields("VoucherNo").Value)
                Dr(2) = IIf(IsDBNull(rsLedgerBook.Fields("Narration").Value), "0", rsLedgerBook.Fields("Narration").Value)
                Dr(3) = IIf(IsDBNull(rsLedgerBook.Fields("Debit").Value), "0", rsLedgerBook.Fields("Debit").Value)
                Dr(4) = IIf(IsDBNull(rsLedgerBook.Fields("Credit").Value), "0", rsLedgerBook.Fields("Credit").Value)
                Dr(5) = IIf(IsDBNull(rsLedgerBook.Fields("Balance").Value), "0", rsLedgerBook.Fields("Balance").Value)
                dtable.Rows.Add(Dr)
                rsLedgerBook.MoveNext()
            Loop
            'Ds For Company Details
            Dim DS As New DataSet
            Common_Variable.sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Common_Variable.Current_Unit_ID
            Common_Variable.ADP = New SqlClient.SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
            Common_Variable.ADP.Fill(DS)

            Dim CompanyName, CompanyZone As String
            If DS.Tables(0).Rows.Count > 0 Then
                CompanyName = DS.Tables(0).Rows(0)("Unit_Name")
                CompanyZone = DS.Tables(0).Rows(0)("Region_Name")
            Else
                CompanyName = Common_Variable.Global_Unit_Name
                CompanyZone = Common_Variable.Global_Zone_Name
            End If
            If Common_Variable.RegionSelected = True Then
                CompanyZone = Common_Variable.GlobalReportType
                CompanyName = ""
            End If

            rptDoc.SetDataSource(dtable)
            rptDoc.SetParameterValue("UnitName", CompanyName)
            rptDoc.SetParameterValue("RegionName", CompanyZone)
            rptDoc.SetParameterValue("AccountName", Label5.Text.Trim)
            rptDoc.SetParameterValue("DateFrom", Format(DateFrom.Value, "dd/MM/yyyy"))
            rptDoc.SetParameterValue("DateTo", Format(DateTo.Value, "dd/MM/yyyy"))
            rptDoc.SetParameterValue("Heading1", Common_Variable.Heading1)
            rptDoc.SetParameterValue("Heading2", Common_Variable.Heading2)
            rptDoc.SetParameterValue("Heading3", Common_Variable.Heading3)

            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = rptDoc
            frm_Crystal_Report_Viewer.Show()
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Ledger drill-down from the context menu. It ignores an empty grid and a row whose id is 0,
    ''' which includes the Cash In Hand row. Ledger_Book must run before Fill_Account_Details
    ''' because the second only reads what the first writes.
    ''' </summary>
    Private Sub ContextMenuStrip3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip3.Click
        If GridTrialBalance.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Val tolerates a blank or non-numeric id cell and yields 0, which the next check rejects.
        AccountID = Val(GridTrialBalance.Item(0, GridTrialBalance.CurrentRow.Index).Value)
        If AccountID = 0 Then
            Exit Sub
        End If
        Common_Variable.sQry = "Select  CombinedCode as Account_Code From HeadMaster Where HeadId=" & AccountID
        rsTemp = New ADODB.Recordset
        rsTemp.Open(Common_Variable.sQry, Common_Variable.ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If rsTemp.EOF = False Then
            LedgerAccountCode = rsTemp.Fields(0).Value
        End If
        Ledger_Book(AccountID)
        Fill_Account_Details(AccountID)
    End Sub
    ''' <summary>
    ''' Builds the trial balance with one server-side aggregate query instead of one query per
    ''' account, then adds the cash row from separate cash-voucher queries. It replaces
    ''' Common_Variable.ConnectionName with a newly opened connection that later code in the form
    ''' uses.
    ''' </summary>
    Private Sub Trial_BalancenNew()
        Dim Cash_Receipt, Cash_Payment, Cash_Opening As Double
        Dim ADP As SqlClient.SqlDataAdapter
        Dim I As Integer
        Dim AdpCash As SqlClient.SqlDataAdapter
        Dim DsCash As DataSet
        Dim DsTrialBalance As DataSet
        Dim Cash_Balance, Total_TCredit, Total_OCredit, Total_TDebit, Total_ODebit, Total_Difference As Double
        I = 0

        Common_Variable.ConnectionName = New SqlConnection
        Common_Variable.ConnectionName.ConnectionString = Global_DataSet_Connection
        Common_Variable.ConnectionName.Open()

        ' The outer query groups by account and sums OBalance, Debit and Credit. Closing is
        ' OBalance + Debit - Credit. HAVING drops accounts whose closing is zero, even if they had
        ' movement, and rows are sorted by account name.
        Common_Variable.sQry = "Select Group_id,Group_Name,Group_Code,CombinedCode,"
        Common_Variable.sQry = Common_Variable.sQry & " Sum(isnull(OBalance,0)) as OBalance,"
        Common_Variable.sQry = Common_Variable.sQry & " Sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit,"
        Common_Variable.sQry = Common_Variable.sQry & " Sum(isnull(OBalance,0))+Sum(isnull(Debit,0)) -Sum(isnull(Credit,0)) as ClosingBalance"
        Common_Variable.sQry = Common_Variable.sQry & " From ("

        ' With opening balances on, two sources feed OBalance. One is the stored
        ' UnitOpeningBalance for this financial year, which skips zero values and the cash account
        ' code. The other is voucher movement from the financial-year start up to the day before
        ' DateFrom.
        If chkOpeningBalance.Checked = True Then
            Common_Variable.sQry = Common_Variable.sQry & " Select HeadID as Group_ID,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode,"
            Common_Variable.sQry = Common_Variable.sQry & " sum(OBalance) as OBalance,"
            Common_Variable.sQry = Common_Variable.sQry & " 0 as Credit,"
            Common_Variable.sQry = Common_Variable.sQry & " 0 as Debit"
            Common_Variable.sQry = Common_Variable.sQry & " From HeadMaster As H INner join UnitOpeningBalance as OB"
            Common_Variable.sQry = Common_Variable.sQry & " On H.HeadID=OB.AccountID Where FYear='" & CStr(Common_Variable.FYearDateFrom.Year) & CStr(Common_Variable.FYearDateTo.Year) & "' And OB.UnitID In (" & Common_Variable.Report_Unit_ID & ")  And OBalance <>0"
            Common_Variable.sQry = Common_Variable.sQry & " And CombinedCode<>'" & Common_Variable.Cash_Account_Code & "'"
            Common_Variable.sQry = Common_Variable.sQry & " group by HeadID,HeadName,HeadCode1,CombinedCode,OBalance "
            Common_Variable.sQry = Common_Variable.sQry & " Union All "
            ' Each inner row holds one voucher type, so one side is NULL. For example, pre-range D
            ' 500 and C 200 give rows of 500 and -200, which the outer sum turns into an opening
            ' of 300.
            Common_Variable.sQry = Common_Variable.sQry & " Select Group_ID,Group_Name,Group_Code,CombinedCode,isnull(Debit,0)-isnull(Credit,0) as OBalance,0 as Debit,0 as Credit"
            Common_Variable.sQry = Common_Variable.sQry & " From ("
            Common_Variable.sQry = Common_Variable.sQry & " Select HeadID as Group_ID,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode,"
            Common_Variable.sQry = Common_Variable.sQry & " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
            Common_Variable.sQry = Common_Variable.sQry & " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
            Common_Variable.sQry = Common_Variable.sQry & " from voucher_entry as V Inner join HeadMaster as H"
            Common_Variable.sQry = Common_Variable.sQry & " On H.HeadID=V.Voucher_account_ID "
            Common_Variable.sQry = Common_Variable.sQry & " Where Voucher_date>='" & Format(Common_Variable.FYearDateFrom, "MM/dd/yyyy") & "' And Voucher_date<'" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And Voucher_Unit_ID In (" & Common_Variable.Report_Unit_ID & ")"
            Common_Variable.sQry = Common_Variable.sQry & " group by Voucher_Amount_Type,HeadID,HeadName,HeadCode1,CombinedCode) as C"
            Common_Variable.sQry = Common_Variable.sQry & " Union All "
        End If

        ' Period movement within DateFrom..DateTo, both ends included. These rows carry no opening
        ' and are present whether or not opening balances are on.
        Common_Variable.sQry = Common_Variable.sQry & " Select HeadID as Group_ID,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode,"
        Common_Variable.sQry = Common_Variable.sQry & " 0 as OBalance,"
        Common_Variable.sQry = Common_Variable.sQry & " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
        Common_Variable.sQry = Common_Variable.sQry & " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
        Common_Variable.sQry = Common_Variable.sQry & " from voucher_entry as V Inner join HeadMaster as H"
        Common_Variable.sQry = Common_Variable.sQry & " On H.HeadID=V.Voucher_account_ID "
        Common_Variable.sQry = Common_Variable.sQry & " Where Voucher_date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(DateTo.Value, "MM/dd/yyyy") & "' And Voucher_Unit_ID in (" & Common_Variable.Report_Unit_ID & ")"
        Common_Variable.sQry = Common_Variable.sQry & " group by Voucher_Amount_Type,HeadID,HeadName,HeadCode1,CombinedCode )"
        Common_Variable.sQry = Common_Variable.sQry & " as C"
        Common_Variable.sQry = Common_Variable.sQry & " Group By Group_id,Group_Name,Group_Code,CombinedCode Having Sum(isnull(OBalance,0))+Sum(isnull(Debit,0)) -Sum(isnull(Credit,0))<>0 order by Group_nAME"
        DsTrialBalance = New DataSet
        ADP = New SqlClient.SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
        ADP.Fill(DsTrialBalance)

        I = 0
        GridTrialBalance.Rows.Clear()
        For Common_Variable.I = 0 To DsTrialBalance.Tables(0).Rows.Count - 1
            GridTrialBalance.Rows.Add()

            GridTrialBalance.Item(0, I).Value = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("group_id")
            GridTrialBalance.Item(1, I).Value = I + 1
            GridTrialBalance.Item(2, I).Value = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("CombinedCode")
            GridTrialBalance.Item(3, I).Value = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("group_name")

            ' A positive opening goes to column 4 as the raw value, a negative one to column 5 as
            ' a formatted absolute value, and zero leaves both blank. The closing columns 8/9
            ' follow the same sign rule.
            If Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("OBalance")) > 0 Then
                GridTrialBalance.Item(4, I).Value = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("OBalance")
            ElseIf Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("OBalance")) < 0 Then
                GridTrialBalance.Item(5, I).Value = Format(Math.Abs(Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("OBalance"))), "0.00")
            End If
            GridTrialBalance.Item(6, I).Value = Format(Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("Debit")), "0.00")
            GridTrialBalance.Item(7, I).Value = Format(Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("Credit")), "0.00")
            If Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("ClosingBalance")) > 0 Then
                GridTrialBalance.Item(8, I).Value = Format(Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("ClosingBalance")), "0.00")
            ElseIf Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("ClosingBalance")) < 0 Then
                GridTrialBalance.Item(9, I).Value = Format(Math.Abs(Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("ClosingBalance"))), "0.00")
            End If
            GridTrialBalance.Item(10, I).Value = I + 1
            I = I + 1
        Next

        'Opening Balance Of Cash Account
        If chkOpeningBalance.Checked = True Then
            ' Cash opening is the stored opening of every head with the cash code for this
            ' financial year. SUM with no matching rows yields NULL, which ToString and Val turn
            ' into 0.
            Common_Variable.sQry = "Select sum(OBalance) From UnitOpeningBalance Where UnitID in (" & Common_Variable.Report_Unit_ID & ") And AccountID in ( "
            Common_Variable.sQry = Common_Variable.sQry & " Select HeadID From HeadMaster Where CombinedCode='" & Common_Variable.Cash_Account_Code & "')  and fYear='" & CStr(Common_Variable.FYearDateFrom.Year) & CStr(Common_Variable.FYearDateTo.Year) & "'"
            cmd = New SqlCommand(Common_Variable.sQry, Common_Variable.ConnectionName)
            Cash_Opening = Val(cmd.ExecuteScalar.ToString)

            ' Adds cash movement from the financial-year start to the day before DateFrom, with
            ' 'C' counted as receipts (+) and 'D' as payments (-).
            Common_Variable.sQry = " Select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
            Common_Variable.sQry = Common_Variable.sQry & vbTab & "(Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as DebitAmount,"
            Common_Variable.sQry = Common_Variable.sQry & vbTab & "Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as CreditAmount "
            Common_Variable.sQry = Common_Variable.sQry & vbTab & "From Voucher_entry Where  Voucher_Type='C' and Voucher_Date >= '" & Format(Common_Variable.FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(DateFrom.Value, "MM/dd/yyyy") & "'  And Voucher_Unit_Id IN (" & Common_Variable.Report_Unit_ID & ")"
            Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_type ) as Temp1"
            cmd = New SqlCommand
            cmd.Connection = Common_Variable.ConnectionName
            cmd.CommandText = Common_Variable.sQry
            Cash_Opening = Cash_Opening + Val(cmd.ExecuteScalar.ToString)
        End If

        DsCash = New DataSet
        AdpCash = New SqlClient.SqlDataAdapter
        Total_TDebit = 0
        Total_TCredit = 0
        Total_ODebit = 0
        Total_OCredit = 0
        Total_Difference = 0
        ' Loads all cash-type vouchers in the range and sums them in memory. Type "C" adds to
        ' receipts and every other type adds to payments.
        Common_Variable.sQry = "Select * From Voucher_entry Where  Voucher_Type='C' and (Voucher_Date >= '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' and Voucher_Date <= '" & Format(DateTo.Value, "MM/dd/yyyy") & "')"
        Common_Variable.sQry = Common_Variable.sQry & " and Voucher_Unit_ID in (" & Common_Variable.Report_Unit_ID & " )"
        DsCash = New DataSet
        AdpCash = New SqlClient.SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
        AdpCash.Fill(DsCash, "Trn")

        For Common_Variable.I = 0 To DsCash.Tables(0).Rows.Count - 1
            If DsCash.Tables(0).Rows(Common_Variable.I)("Voucher_Amount_Type") = "C" Then
                Cash_Receipt = Cash_Receipt + DsCash.Tables(0).Rows(Common_Variable.I)("voucher_amount")
            Else
                Cash_Payment = Cash_Payment + DsCash.Tables(0).Rows(Common_Variable.I)("voucher_amount")
            End If
        Next

        For Common_Variable.I = 0 To GridTrialBalance.Rows.Count - 1
            Total_ODebit = Total_ODebit + Val(GridTrialBalance.Item(4, Common_Variable.I).Value)
            Total_OCredit = Total_OCredit + Val(GridTrialBalance.Item(5, Common_Variable.I).Value)
            Total_TDebit = Total_TDebit + Val(GridTrialBalance.Item(6, Common_Variable.I).Value)
            Total_TCredit = Total_TCredit + Val(GridTrialBalance.Item(7, Common_Variable.I).Value)
        Next

        ' Cash closing is opening + receipts - payments. For example, 2000 + 500 - 800 = 1700,
        ' shown under closing debit.
        Cash_Balance = Cash_Opening + Cash_Receipt - Cash_Payment
        Total_Difference = Total_TDebit - Total_TCredit + Total_ODebit - Total_OCredit + Cash_Balance

        'Code Added For Cash Ledger.
        Application.DoEvents()
        ' The cash row is always appended last, after the name-sorted accounts, with id 0. That id
        ' is what makes the drill-down ignore it.
        GridTrialBalance.Rows.Add()

        GridTrialBalance.Item(0, I).Value = 0
        GridTrialBalance.Item(1, I).Value = I + 1
        GridTrialBalance.Item(2, I).Value = Common_Variable.Cash_Account_Code
        GridTrialBalance.Item(3, I).Value = "Cash In Hand"
        If Cash_Opening > 0 Then
            GridTrialBalance.Item(4, I).Value = Cash_Opening
        ElseIf Cash_Opening < 0 Then
            GridTrialBalance.Item(5, I).Value = Format(Math.Abs(Cash_Opening), "0.00")
        End If
        ' A positive cash balance fills column 8. Zero or negative fills column 9, so a zero
        ' balance shows as 0.00 credit and counts as 0 in the totals.
        If Cash_Balance > 0 Then
            GridTrialBalance.Item(8, I).Value = Format(Math.Abs(Cash_Balance), "0.00")
            GridTrialBalance.Item(9, I).Value = ""
        Else
            GridTrialBalance.Item(8, I).Value = ""
            GridTrialBalance.Item(9, I).Value = Format(Math.Abs(-Cash_Balance), "0.00")
        End If
        GridTrialBalance.Item(10, I).Value = I + 1
        I = I + 1

        ' Totals are taken after the cash row is added, so the labels include cash.
        Calculate_Amount()
        PG.Value = 0

        If FlagOpenBal = True Then
            GridTrialBalance.Columns(4).Visible = True
            GridTrialBalance.Columns(5).Visible = True
        Else
            GridTrialBalance.Columns(4).Visible = False
            GridTrialBalance.Columns(5).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the trial balance account by account. It lists ledger heads (LedgerType 'L') that
    ''' belong to the report units or to no unit, then runs separate queries per head for pre-range
    ''' movement, period debit/credit and the stored opening. The progress bar PG advances once per
    ''' head.
    ''' </summary>
    Private Sub Trial_Balance()
        Dim NUpper As Double
        Dim TOBalance As Double
        Dim MBalance As Double
        Dim DsTrialBalance As New DataSet
        Dim I As Integer
        I = 0

        Common_Variable.ConnectionName = New SqlConnection
        Common_Variable.ConnectionName.ConnectionString = Global_DataSet_Connection
        Common_Variable.ConnectionName.Open()

        Common_Variable.sQry = "Select HeadID as Group_ID,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode From HeadMaster as H "
        ' Heads with UnitId 0 or NULL are treated as shared and included alongside the report
        ' units' own heads; the cash code is left out.
        Common_Variable.sQry = Common_Variable.sQry & " Where LedgerType='L' And  (UnitId=0 or UnitID is Null or UnitID In (" & Common_Variable.Report_Unit_ID & ")) "
        Common_Variable.sQry = Common_Variable.sQry & " And CombinedCode<>'" & Common_Variable.Cash_Account_Code & "'"
        Common_Variable.sQry = Common_Variable.sQry & " order by headname"
        Dim ADP As New SqlClient.SqlDataAdapter(Common_Variable.sQry, ConnectionName)
        ADP.Fill(DsTrialBalance)

        GridTrialBalance.Rows.Clear()
        PG.Maximum = DsTrialBalance.Tables(0).Rows.Count
        Dim OBal, TDebit, TCredit As Double
        Dim DsBal As DataSet
        Dim OBalance As Object
        Dim Account_Opening_Balance As Double
        Dim OBalC As Double

        If FlagOpenBal = True Then
            GridTrialBalance.Columns(4).Visible = True
            GridTrialBalance.Columns(5).Visible = True
        Else
            GridTrialBalance.Columns(4).Visible = False
            GridTrialBalance.Columns(5).Visible = False
        End If
        For Common_Variable.I = 0 To DsTrialBalance.Tables(0).Rows.Count - 1
            ' The value is capped at Maximum, which is the number of heads, so the bar never goes
            ' past its end.
            If PG.Value < PG.Maximum Then
                PG.Value += 1
            End If
            OBal = 0 : OBalance = 0
            If Common_Variable.Cash_Account_Code = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("CombinedCode").ToString.Trim Then

                If FlagOpenBal = True Then
                    Common_Variable.sQry = " Select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
                    Common_Variable.sQry = Common_Variable.sQry & vbTab & "(Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as DebitAmount,"
                    Common_Variable.sQry = Common_Variable.sQry & vbTab & "Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as CreditAmount "
                    Common_Variable.sQry = Common_Variable.sQry & vbTab & "From Voucher_entry Where  Voucher_Type='C' and Voucher_Date >= '" & Format(Common_Variable.FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(DateFrom.Value, "MM/dd/yyyy") & "'  And Voucher_Unit_Id IN (" & Common_Variable.Report_Unit_ID & ")"
                    Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_type ) as Temp1"
                    cmd = New SqlCommand
                    cmd.Connection = Common_Variable.ConnectionName
                    cmd.CommandText = sQry
                    OBalance = Val(cmd.ExecuteScalar.ToString)
                End If

                Common_Variable.sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                Common_Variable.sQry = Common_Variable.sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit,"
                Common_Variable.sQry = Common_Variable.sQry & vbTab & "Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit"
                Common_Variable.sQry = Common_Variable.sQry & " From Voucher_Entry "
                Common_Variable.sQry = Common_Variable.sQry & " Where Voucher_Type='C' And Voucher_Unit_Id IN (" & Common_Variable.Report_Unit_ID & ") And Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "'   And  '" & Format(DateTo.Value, "MM/dd/yyyy") & "'"
                Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_Type"
                Common_Variable.sQry = Common_Variable.sQry & " ) as Temp1"
            Else
                If FlagOpenBal = True Then
                    Common_Variable.sQry = " Select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
                    Common_Variable.sQry = Common_Variable.sQry & vbTab & "(Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as CreditAmount,"
                    Common_Variable.sQry = Common_Variable.sQry & vbTab & "Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as DebitAmount "
                    Common_Variable.sQry = Common_Variable.sQry & vbTab & "From Voucher_entry Where  Voucher_Account_ID=" & DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("Group_ID") & "  and Voucher_Date >= '" & Format(Common_Variable.FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(DateFrom.Value, "MM/dd/yyyy") & "'  And Voucher_Unit_Id IN (" & Common_Variable.Report_Unit_ID & ")"
                    Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_type ) as Temp1"
                    cmd = New SqlCommand
                    cmd.Connection = Common_Variable.ConnectionName
                    cmd.CommandText = sQry
                    OBalance = Val(cmd.ExecuteScalar.ToString)
                End If

                Common_Variable.sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                Common_Variable.sQry = Common_Variable.sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
                Common_Variable.sQry = Common_Variable.sQry & vbTab & "Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
                Common_Variable.sQry = Common_Variable.sQry & " From Voucher_Entry "
                Common_Variable.sQry = Common_Variable.sQry & " Where Voucher_Account_ID=" & DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("Group_ID") & " And Voucher_Unit_Id IN (" & Common_Variable.Report_Unit_ID & ") And Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "'   And  '" & Format(DateTo.Value, "MM/dd/yyyy") & "'"
                Common_Variable.sQry = Common_Variable.sQry & " Group By Voucher_Amount_Type"
                Common_Variable.sQry = Common_Variable.sQry & " ) as Temp1"
            End If
            DsBal = New DataSet
            ADP = New SqlClient.SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
            ADP.Fill(DsBal)
            ' OBal is the period debit minus credit for this head. The aggregate query always
            ' returns one row, so Rows(0) exists even when the head had no vouchers.
            OBal = CDbl(Val(DsBal.Tables(0).Rows(0).Item("Debit").ToString) - Val(DsBal.Tables(0).Rows(0).Item("Credit").ToString))
            Account_Opening_Balance = 0

            If FlagOpenBal = True Then
                Common_Variable.sQry = "Select sum(OBalance) From UnitOpeningBalance Where UnitID in (" & Common_Variable.Report_Unit_ID & ") And AccountID=" & Val(DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("Group_ID").ToString) & ""
                Common_Variable.sQry = Common_Variable.sQry & " And Fyear='" & CStr(Common_Variable.FYearDateFrom.Year) & CStr(Common_Variable.FYearDateTo.Year) & "'"
                cmd = New SqlCommand(Common_Variable.sQry, Common_Variable.ConnectionName)
                ' The stored opening is read only when it is nonzero; a NULL sum comes back as
                ' empty text and counts as 0.
                If Val(cmd.ExecuteScalar.ToString) <> 0 Then
                    Account_Opening_Balance = Val(cmd.ExecuteScalar.ToString)
                End If
            End If

            OBalC = OBalC + Val(Account_Opening_Balance) + OBalance
            ' TCredit accumulates the Debit column and is shown in column 6; TDebit accumulates
            ' the Credit column and is shown in column 7.
            TCredit = TCredit + Val(DsBal.Tables(0).Rows(0).Item("Debit").ToString)
            TDebit = TDebit + Val(DsBal.Tables(0).Rows(0).Item("Credit").ToString)
            ' Closing is stored opening + period movement + pre-range movement. A head gets a grid
            ' row only when this is nonzero, and the accumulators are cleared after the row is
            ' written.
            MBalance = CDbl(MBalance + Val(Account_Opening_Balance) + OBal + OBalance)

            If MBalance <> 0 Then
                GridTrialBalance.Rows.Add()

                GridTrialBalance.Item(0, I).Value = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("group_id")
                GridTrialBalance.Item(1, I).Value = I + 1
                GridTrialBalance.Item(2, I).Value = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("CombinedCode")
                GridTrialBalance.Item(3, I).Value = DsTrialBalance.Tables(0).Rows(Common_Variable.I).Item("group_name")

                ' A zero opening is written as 0.00 in column 4 here; the blanking loop at the end
                ' clears it.
                If OBalC >= 0 Then
                    GridTrialBalance.Item(4, I).Value = Format(OBalC, "0.00")
                Else
                    GridTrialBalance.Item(5, I).Value = Format(Math.Abs(OBalC), "0.00")
                End If
                GridTrialBalance.Item(6, I).Value = Format(TCredit, "0.00")
                GridTrialBalance.Item(7, I).Value = Format(TDebit, "0.00")
                If MBalance > 0 Then
                    GridTrialBalance.Item(8, I).Value = Format(MBalance, "0.00")
                Else
                    GridTrialBalance.Item(9, I).Value = Format(Math.Abs(MBalance), "0.00")
                End If
                GridTrialBalance.Item(10, I).Value = I + 1

                TCredit = 0 : OBalC = 0 : TDebit = 0 : MBalance = 0
                I = I + 1
            End If

        Next

        OBalC = 0
        ' Cash row inputs: the stored cash opening for the financial year, and the grid's column 7
        ' total minus its column 6 total.
        Common_Variable.sQry = "Select sum(OBalance) From UnitOpeningBalance Where UnitID in (" & Common_Variable.Report_Unit_ID & ") And AccountID in ( "
        Common_Variable.sQry = Common_Variable.sQry & " Select HeadID From HeadMaster Where CombinedCode='" & Common_Variable.Cash_Account_Code & "') and fYear='" & CStr(Common_Variable.FYearDateFrom.Year) & CStr(Common_Variable.FYearDateTo.Year) & "'"
        cmd = New SqlCommand(Common_Variable.sQry, Common_Variable.ConnectionName)
        OBalC = Val(cmd.ExecuteScalar.ToString)

        TOBalance = 0
        TDebit = 0
        For Common_Variable.I = 0 To GridTrialBalance.Rows.Count - 1
            TOBalance = TOBalance + Val(GridTrialBalance.Item(6, Common_Variable.I).Value)
            TDebit = TDebit + Val(GridTrialBalance.Item(7, Common_Variable.I).Value)
        Next
        TDebit = TDebit - TOBalance

        'Code Added For Cash Ledger.
        Application.DoEvents()
        GridTrialBalance.Rows.Add()

        GridTrialBalance.Item(0, I).Value = 1219
        GridTrialBalance.Item(1, I).Value = I + 1
        GridTrialBalance.Item(2, I).Value = Common_Variable.Cash_Account_Code
        GridTrialBalance.Item(3, I).Value = "Cash In Hand"
        ' Closing debit is the opening plus that net figure, and closing credit shows the opening.
        ' For example, opening 1000 with column 6 totals of 5000 and column 7 totals of 4200 gives
        ' 200.00 and 1000.00.
        GridTrialBalance.Item(8, I).Value = Format(OBalC + TDebit, "0.00")
        GridTrialBalance.Item(9, I).Value = Format(OBalC, "0.00")
        GridTrialBalance.Item(10, I).Value = I + 1
        I = I + 1

        ' Totals are taken before the zero cells are blanked; Val reads blank and "0.00" the same,
        ' so the order does not change the sums.
        Calculate_Amount()

        'Code Added For Uppdatiing The Text Of Grid To be Blank if value=0
        For Common_Variable.I = 0 To GridTrialBalance.Rows.Count - 1
            For Common_Variable.J = 4 To GridTrialBalance.ColumnCount - 1
                If Val(GridTrialBalance.Item(Common_Variable.J, Common_Variable.I).Value) = 0 Then
                    GridTrialBalance.Item(Common_Variable.J, Common_Variable.I).Value = ""
                End If
            Next
        Next
        PG.Value = 0
    End Sub
End Class

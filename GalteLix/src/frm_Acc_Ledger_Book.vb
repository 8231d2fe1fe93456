Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' Windows form that shows and prints a ledger statement for one account, or for several checked
''' accounts, between two dates inside the current financial year. When an account is chosen,
''' Ledger_Book builds an opening balance and then lists each voucher line with a running
''' debit-minus-credit balance. The opening balance is the unit opening balance plus the vouchers
''' dated from the financial-year start up to the day before dateFrom. Each line goes both to
''' GridLedgerBook and to the Ledger_Book table, tagged with GlobalIPAddress. Printing clears those
''' rows, rebuilds them per account through ExecuteProceedure and Ledger_Book_All, and reads them
''' back by account code or name for a text-file report or a Crystal report. The query text sQry,
''' the command Cmd, the adapter Adp and the counter RecordCount are shared across these methods, so
''' each method overwrites them in turn.
''' </summary>
Public Class frm_Acc_Ledger_Book
    Dim CountCol As Integer = 0
    ''' <summary>
    ''' Account chosen in lvHeads by double click or Enter, taken from the item's second column
    ''' (HeadID). cmdView, the single-account print path and the Crystal report's account-name
    ''' lookup all read it. Zero means nothing has been chosen, which Fill_Account_Details rejects.
    ''' </summary>
    Public Account_Id As Integer
    Dim rsLedgerBook As ADODB.Recordset
    Dim DR As DataRow
    Dim CurrentPrinter, PrinterName As String
    Dim rsTemp As ADODB.Recordset
    Dim Search_Value As String
    Dim Search_Column As Integer
    Dim LedgerAccountCode As String   ' Current Selected Ledger Account Id
    Dim DS_Ledger_Book As DataSet
    Dim DSCon As SqlClient.SqlConnection
    Dim Adp As System.Data.SqlClient.SqlDataAdapter
    Dim DSAccountList As DataSet
    ''' <summary>
    ''' Running sequence written into Ledger_Book's VoucherID column, one step per inserted row.
    ''' Fill_Account_Details resets it to 1, but the print path does not, so printed rows keep
    ''' counting from where the last run stopped. The report readers use it as a tiebreaker in their
    ''' sort order.
    ''' </summary>
    Dim RecordCount As Long
    Dim dsTemp As DataSet
    ''' <summary>
    ''' Voucher key of the grid row last clicked, taken from columns 9, 1, 10 and 11 by
    ''' GridLedgerBook_Click. ModifyVoucherToolStripMenuItem_Click passes these values to the
    ''' voucher form it opens.
    ''' </summary>
    Dim Voucher_No As Integer
    Dim Voucher_date As Date
    Dim Voucher_Type As String
    Dim vno1 As String

    ''' <summary>
    ''' Returns True only when both dateFrom and dateTo fall inside FYearDateFrom to FYearDateTo,
    ''' with both bounds included. The opening-balance queries sum vouchers from FYearDateFrom up to
    ''' dateFrom, so that window only has meaning when dateFrom lies inside the year.
    ''' </summary>
    Private Function Check_Financial_Date()
        'Checking Date Is In Current Financial Year Or Not
        If dateFrom.Value < FYearDateFrom Then
            Return False
        End If

        If dateFrom.Value > FYearDateTo Then
            Return False
        End If

        If dateTo.Value < FYearDateFrom Then
            Return False
        End If

        If dateTo.Value > FYearDateTo Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds lvHeads from HeadMaster to match the two filter combos. cmbLedgerType picks a
    ''' CombinedCode filter, and cmbReference picks the LedgerType letter: L, C, or R for any other
    ''' text. The branches compare the combo text literally, including its spelling, so the combo
    ''' items must keep exactly these texts.
    ''' </summary>
    Private Sub Fill_Ledger_Group_List()

        If cmbLedgerType.Text = "General" Then
            ' General lists every head except the global cash account. Every branch also admits
            ' heads with no unit, unit 0, a unit in Report_Unit_ID, or headcode1 = 0.
            sQry = "Select HeadName ,HeadID,combinedcode  From HeadMaster Where CombinedCode <> '" & Global_Cash_Account_Code & "'"
            sQry = sQry & " And ( UnitID Is Null or UnitId=0 or unitid in (" & Report_Unit_ID & ") or headcode1=0 ) "
        ElseIf cmbLedgerType.Text = "Sundary Creditors" Then
            ' Restricts the list to heads whose CombinedCode begins with the literal prefix before
            ' the % wildcard. The debtors branch below works the same way with its own prefix.
            sQry = "Select HeadName ,HeadID,combinedcode  From HeadMaster Where  CombinedCode Like '15.4%'  "
            sQry = sQry & " And ( UnitID Is Null or UnitId=0 or unitid in (" & Report_Unit_ID & ")  or headcode1=0) "
        ElseIf cmbLedgerType.Text = "Sundary Debtors" Then
            sQry = "Select HeadName ,HeadID,combinedcode  From HeadMaster Where  CombinedCode Like '36.2%' "
            sQry = sQry & " And ( UnitID Is Null or UnitId=0 or unitid in (" & Report_Unit_ID & ")  or headcode1=0) "

        ElseIf cmbLedgerType.Text = "Advance" Then
            ' Advance has no code filter, so the WHERE starts straight with the unit condition,
            ' and the LedgerType clause below then attaches with And.
            sQry = "Select HeadName ,HeadID,combinedcode  From HeadMaster Where  "
            sQry = sQry & "  ( UnitID Is Null or UnitId=0 or unitid in (" & Report_Unit_ID & ")     or headcode1=0) "
        End If

        ' Appended after whichever branch ran, so every branch must already have opened the WHERE
        ' clause. Cost Center maps to C, Ledger to L, and every other text to R.
        If cmbReference.Text = "Ledger" Then
            sQry &= " And LedgerType='L' "
        ElseIf cmbReference.Text = "Cost Center" Then
            sQry &= " And LedgerType='C' "
        Else
            sQry &= " And  LedgerType='R'"
        End If
        sQry &= "  order by HeadName "
        ' Fill_Account_List puts the second selected column (HeadID) into SubItems(1), which the
        ' selection handlers read as the account id, so HeadID must stay second in the select
        ' list.
        Fill_Account_List(sQry)

    End Sub


    ''' <summary>
    ''' Replaces the shared ConnectionName with a fresh open connection built from
    ''' Global_DataSet_Connection. Every adapter and command in this form runs on it, so it must be
    ''' open before ResetForm queries HeadMaster.
    ''' </summary>
    Private Sub frm_Acc_Ledger_Book_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlClient.SqlConnection
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()
        Call ResetForm()
        ' Index 0 orders printed output by account code, and any other index orders it by account
        ' name; see Fill_Data_Table and DOS_Report_Printing.
        cmbOrderBy.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Restores both dates to the full financial year, so Check_Financial_Date passes by default.
    ''' It then loads every R or L head except the cash account.
    ''' </summary>
    Private Sub ResetForm()
        dateFrom.Value = FYearDateFrom
        dateTo.Value = FYearDateTo
        Label4.Text = ""

        Check_Account_Code()
        sQry = "Select HeadName as Account_Name,HeadID as Account_ID, combinedcode AS aCode From HeadMaster Where (LedgerType='R' or LedgerType='L') And CombinedCode<>'" & Global_Cash_Account_Code & "' "

        ' Only Current_Unit_ID is admitted here, whereas the combo-driven lists use Report_Unit_ID
        ' and also admit headcode1 = 0.
        sQry &= " And ( UnitID is Null or UnitID=0  or unitID=" & Current_Unit_ID & " )    order by HeadName"
        Fill_Account_List(sQry)

        ' Setting these indices raises SelectedIndexChanged whenever the index actually changes.
        ' That runs Fill_Ledger_Group_List, which replaces the list just loaded with one filtered
        ' by the combos' first items.
        cmbLedgerType.SelectedIndex = 0

        cmbReference.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Shows one account on screen. It validates the date range, the account id and the cash
    ''' account code, then clears this workstation's Ledger_Book rows and resets RecordCount to 1.
    ''' Ledger_Book then fills both the grid and the table. It is called from the view button and
    ''' from the list's double-click and Enter handlers. Any failed check shows a message and leaves
    ''' the grid and the table untouched.
    ''' </summary>
    Public Sub Fill_Account_Details(ByVal Local_Account_Id As Integer)
        Dim Account_Code As String  'Variable Is Used For Cash Account
        Dim Temp As String    'Varialbe Is Used For Particular_Value
        ' Cleared first; the comparison further down keeps a value only when it equals the chosen
        ' account's CombinedCode, and otherwise leaves it empty.
        Cash_Account_Code = ""
        'Checking Date Is In Current Financial Year Or Not
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Local_Account_Id = 0 Then
            MsgBox("Please Select An Account To View Detail", MsgBoxStyle.Information)
            Exit Sub
        End If

        'Checking Cash Account Code Is Successfully Fetched Or Not
        If Check_Account_Code() <> True Then
            MsgBox("Please Enter Cash Account Code", MsgBoxStyle.Information)
            Exit Sub
        End If

        'Getting Account Code Of Selected Account ID
        sQry = "Select  CombinedCode as Account_Code From HeadMaster Where HeadId=" & Local_Account_Id
        ' Looks up the chosen HeadID's CombinedCode. If no row comes back, the comparison is
        ' skipped and Cash_Account_Code keeps whatever value it had.
        dsTemp = New DataSet
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Adp.Fill(dsTemp, "HeadMaster")
        'Checking If Combined Code Getting Successfully Or Not
        If dsTemp.Tables(0).Rows.Count > 0 Then
            'Selected Account Code Is It Equal To Current Selected Cash Account Code
            If dsTemp.Tables(0).Rows(0)("Account_code").ToString <> Cash_Account_Code Then
                Cash_Account_Code = ""
            End If
        End If

        ' Rows in Ledger_Book carry GlobalIPAddress, and every read and delete in this form
        ' filters on it. This delete therefore clears only the rows written under this address
        ' before Ledger_Book inserts new ones.
        ConName.Execute("Delete From Ledger_Book Where IPAddress='" & GlobalIPAddress & "'")

        pg.Value = 1
        ' The opening-balance row will get VoucherID 1, and each later insert takes the next
        ' number.
        RecordCount = 1

        'Display Ledger Book Of Selected Account
        Call Ledger_Book(Local_Account_Id)

    End Sub
    ''' <summary>
    ''' Decides whether an account is worth printing. It counts the debit/credit groups of the
    ''' account's vouchers in Report_Unit_ID, joined by account, reference or cost centre according
    ''' to cmbReference. If there are none, it falls back to the account's opening balance for
    ''' FinacialYear. Only when one of the two tests passes does Ledger_Book_All write the account's
    ''' rows. The voucher count ignores the date range; Ledger_Book_All then decides from the
    ''' opening balance and the in-range rows whether anything is written.
    ''' </summary>
    Private Sub ExecuteProceedure(ByVal Local_Account_ID As Integer)
        Dim mDataCount As Double = 0
        ' The WHERE tests Voucher_Unit_ID, so a head with no vouchers yields no joined row at all.
        ' COUNT(*) over the grouped rows is therefore 0 exactly when the account has no vouchers
        ' in the listed units.
        sQry = " SELECT  COUNT(*)"
        sQry &= " FROM (SELECT    CASE Voucher_Amount_Type WHEN 'C' THEN SUM(voucher_amount) END AS Credit, "
        sQry &= " CASE Voucher_Amount_Type WHEN 'D' THEN SUM(voucher_amount) END AS debit"
        sQry &= " FROM HeadMaster LEFT OUTER JOIN"
        ' The first letter of cmbReference picks the join column. L joins on Voucher_Account_Id, R
        ' on ReferenceID, and anything else matches CombinedCode against CostCenterCode.
        ' Ledger_Book_All instead chooses its branch from the head's own LedgerType.
        If Mid(cmbReference.Text, 1, 1) = "L" Then
            sQry = sQry & " Voucher_Entry ON  HeadMaster.HeadID=Voucher_Entry.Voucher_Account_Id  Where "
        ElseIf Mid(cmbReference.Text, 1, 1) = "R" Then
            sQry = sQry & " Voucher_Entry ON  HeadMaster.HeadID=Voucher_Entry.ReferenceID  Where "
        Else
            sQry = sQry & " Voucher_Entry ON  HeadMaster.CombinedCode=Voucher_Entry.CostCenterCode  Where "
        End If

        sQry = sQry & " HeadID = " & Local_Account_ID
        sQry = sQry & " And Voucher_Unit_ID IN ( " & Report_Unit_ID & ")"
        sQry &= " GROUP BY Voucher_Entry.Voucher_Amount_Type, HeadMaster.Opening_Balance  ) AS c"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        If Cmd.ExecuteScalar() > 0 Then
            Call Ledger_Book_All(Local_Account_ID)
        Else
            ' Fallback for accounts with no vouchers: a non-zero OBalance for this year and these
            ' units still gets the account printed. ExecuteScalar returns only the first column of
            ' the first row, so only one unit's row is tested.
            sQry = "Select OBalance From UnitOpeningBalance Where fyear=" & FinacialYear & " and AccountID=" & Local_Account_ID & " And UnitID in ( " & Report_Unit_ID & ")"
            Dim DS As New DataSet
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            If Cmd.ExecuteScalar() <> 0 Then
                Call Ledger_Book_All(Local_Account_ID)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Reads this workstation's Ledger_Book rows into a copy of the typed LedgerBook table, sets
    ''' the header parameters and shows the report in frm_Crystal_Report_Viewer. It does nothing
    ''' when no account is checked and the single-account option is off.
    ''' </summary>
    Private Sub Crystal_Report_Printing()
        If lvHeads.CheckedItems.Count > 0 OrElse optSelected.Checked Then
            Dim Report As New rpt_Ledger_Book
            Dim DS As New DS_Cash_Book_Table.LedgerBookDataTable
            ' Copy brings over the typed table's columns (and no rows, since the table was just
            ' created), so Fill_Data_Table can fill rows by column position and by the balanceType
            ' name.
            Dim DT As DataTable = DS.Copy
            Fill_Data_Table(DT)
            Dim DS1 As New DataSet
            sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
            Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            Adp.Fill(DS1)
            Dim UnitName As String
            Dim RegionName As String
            ' Falls back to the global unit and zone names when Current_Unit_ID has no row in
            ' Master_Region_Unit.
            If DS1.Tables(0).Rows.Count > 0 Then
                UnitName = DS1.Tables(0).Rows(0)("Unit_Name")
                RegionName = DS1.Tables(0).Rows(0)("Region_Name")
            Else
                UnitName = Global_Unit_Name
                RegionName = Global_Zone_Name
            End If

            ' When RegionSelected is set, the region line shows GlobalReportType and the unit line
            ' is left blank.
            If RegionSelected = True Then
                RegionName = GlobalReportType
                UnitName = ""
            End If


            ' Each parameter name set below must exist in rpt_Ledger_Book.
            Report.SetDataSource(DT)
            Report.SetParameterValue("UnitName", UnitName)
            Report.SetParameterValue("RegionName", RegionName)
            Cmd = New SqlClient.SqlCommand("Select HeadName From HeadMaster Where HeadID=@HeadID", ConnectionName)
            Cmd.Parameters.AddWithValue("@HeadID", Account_Id)
            ' Single mode looks the name up by Account_Id. Multi mode shows the first checked
            ' item's name (SubItems(0) is the head name) even when the report holds several
            ' accounts.
            Report.SetParameterValue("AccountName", If(optSelected.Checked, Convert.ToString(Cmd.ExecuteScalar()), lvHeads.CheckedItems(0).SubItems(0).Text))
            Report.SetParameterValue("DateFrom", Format(dateFrom.Value, "dd/MM/yyyy"))
            Report.SetParameterValue("DateTo", Format(dateTo.Value, "dd/MM/yyyy"))
            Report.SetParameterValue("Heading1", Heading1)
            Report.SetParameterValue("Heading2", Heading2)
            Report.SetParameterValue("Heading3", Heading3)
            ' The header label follows the first letter of cmbReference: R gives Reference Ledger,
            ' C gives Sub Ledger, and anything else gives Ledger.
            If Mid(cmbReference.Text, 1, 1) = "R" Then
                Report.SetParameterValue("LedgerType", "Reference Ledger :")
            ElseIf Mid(cmbReference.Text, 1, 1) = "C" Then
                Report.SetParameterValue("LedgerType", "Sub Ledger :")
            Else
                Report.SetParameterValue("LedgerType", "Ledger :")
            End If
            ' The viewer is used through its default form instance, so every print reuses the same
            ' window.
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Report
            frm_Crystal_Report_Viewer.Show()
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized

        End If
    End Sub


    ''' <summary>
    ''' Copies this workstation's Ledger_Book rows into dtable in report order, mapping them by
    ''' position: 0 date, 1 voucher label, 2 narration, 3 debit, 4 credit, 5 balance, 6 account
    ''' name, plus balanceType by name. The typed table's column order must stay in line with these
    ''' indices.
    ''' </summary>
    Private Sub Fill_Data_Table(ByVal dtable As DataTable)

        ' Within an account, rows go by date, then voucher number, then VoucherID. The
        ' opening-balance row has dateFrom and no voucher number, and SQL Server sorts NULLs first
        ' in ascending order, so that row comes ahead of the same day's vouchers.
        If cmbOrderBy.SelectedIndex = 0 Then
            sQry = "Select * From Ledger_Book Where IPAddress='" & GlobalIPAddress & "' Order By AccountCode,voucherDate,voucherno,VOUCHERID"
        Else
            sQry = "Select * From Ledger_Book Where IPAddress='" & GlobalIPAddress & "' Order By AccountName,voucherDate,voucherno,VOUCHERID"
        End If

        Dim DataS As New DataSet
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Adp.Fill(DataS)
        Dim SrNo As String
        Dim UnitCode As String
        Dim _VoucherNo As String
        ' One dtable row is added per Ledger_Book row, including each account's opening-balance
        ' row.
        For I = 0 To DataS.Tables(0).Rows.Count - 1

            DR = dtable.NewRow
            ' Null fields become the strings "00:00:00" or "0", so the typed columns always
            ' receive a value.
            DR(0) = IIf(IsDBNull(DataS.Tables(0).Rows(I)("VoucherDate")), "00:00:00", (DataS.Tables(0).Rows(I)("VoucherDate")))
            UnitCode = IIf(IsDBNull(DataS.Tables(0).Rows(I)("unitcode")), "0", (DataS.Tables(0).Rows(I)("unitcode")))
            _VoucherNo = IIf(IsDBNull(DataS.Tables(0).Rows(I)("vno")), "0", (DataS.Tables(0).Rows(I)("vno")))
            ' The voucher label is unitcode, a hyphen, VoucherNo and then vno with no separator.
            ' For unitcode U1, VoucherNo 45 and vno A it reads U1-45A; the opening-balance row has
            ' none of these fields and becomes 0-00.
            DR(1) = UnitCode & "-" & IIf(IsDBNull(DataS.Tables(0).Rows(I)("VoucherNo")), "0", (DataS.Tables(0).Rows(I)("VoucherNo"))) & _VoucherNo
            DR(2) = IIf(IsDBNull(DataS.Tables(0).Rows(I)("Narration")), "0", (DataS.Tables(0).Rows(I)("Narration")))
            DR(3) = IIf(IsDBNull(DataS.Tables(0).Rows(I)("Debit")), "0", (DataS.Tables(0).Rows(I)("Debit")))
            DR(4) = IIf(IsDBNull(DataS.Tables(0).Rows(I)("Credit")), "0", (DataS.Tables(0).Rows(I)("Credit")))
            DR(5) = IIf(IsDBNull(DataS.Tables(0).Rows(I)("Balance")), "0", (DataS.Tables(0).Rows(I)("Balance")))
            DR("balanceType") = DataS.Tables(0).Rows(I)("BalanceType").ToString
            DR(6) = IIf(IsDBNull(DataS.Tables(0).Rows(I)("AccountName")), "0", (DataS.Tables(0).Rows(I)("AccountName")))
            dtable.Rows.Add(DR)
        Next
    End Sub

    ''' <summary>
    ''' Writes the same Ledger_Book rows as fixed-column text to LedgerBook.txt under the startup
    ''' path and hands the file to Print_Report. Each account gets its own block with headings. pStr
    ''' receives PageNo, a column offset and the text. PageNo is advanced as lines are written, not
    ''' once per page.
    ''' </summary>
    Private Sub DOS_Report_Printing()

        Dim UnitCode As String  'Varible is used for Storing Unit Code
        Dim _VoucherNo As String 'Varible is used for Stroring Voucher_No
        Dim Amount As Decimal 'Save Report Amount In Temp
        Dim First_Page As Boolean
        Dim DataS As DataSet
        Dim PrinterFile As String
        Dim PageNo As Integer
        Dim LineNo As Integer
        Dim LedgerAccountCode As String = ""
        Dim Value As String ' Variable Is Used For Checking Debit OR Credit Value
        Dim SavingAccountCode As String = ""
        TextLine = ""
        PageNo = 1
        LineNo = 1

        PrinterFile = Application.StartupPath & "\LedgerBook.txt"
        ' Only this call passes the file path and the "O" flag; the last pStr call before
        ' Print_Report passes "C".
        Call pStr(PageNo, 1, Chr(14), "Yes", "O", PrinterFile)
        PageNo += 1
        Dim SrNo As String
        ' Same selection as Fill_Data_Table, except that within a date rows go by VoucherID before
        ' voucher number. Rows of the same date therefore keep the order they were inserted in.
        If cmbOrderBy.SelectedIndex = 0 Then
            sQry = "Select * From Ledger_Book Where IPAddress='" & GlobalIPAddress & "' Order By aCCOUNTCode,VoucherDate,VoucherID,voucherno"
        Else
            sQry = "Select * From Ledger_Book Where IPAddress='" & GlobalIPAddress & "' Order By aCCOUNTnAME,VoucherDate,VoucherID,voucherno"
        End If
        DataS = New DataSet
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Adp.Fill(DataS)
        Dim Total_Credit, Total_Debit, Last_Net_Total, Opening_Balance As Decimal
        Dim prevAccountCode, AccountCode, balanceType As String
        Dim BalanceFinal As String
        ' LineCount stays 1 until the first heading block is printed. After that, every new block
        ' first closes the previous one.
        Dim LineCount As Integer = 1
        For I = 0 To DataS.Tables(0).Rows.Count - 1
            PageNo += 1   'Incrementing Page Number Value
            LineNo += 1   'Incrementing Line Number Value
            ' AccountCode actually holds the AccountName column; a change in it is what starts a
            ' new account block.
            AccountCode = DataS.Tables(0).Rows(I)("AccountName").ToString

            ' Checking New Page Or Not
            If LineNo > 50 Or First_Page = False Or AccountCode <> prevAccountCode Then
                First_Page = True

                'Checking New Account Starts Or Not
                If LineCount > 1 Then
                    ' Closes the previous block. The last balance and its type come from the row
                    ' before this one and are kept in Opening_Balance and balanceType for a
                    ' Brought Forward line. A form feed (Chr(12)) then ends the page.
                    Call pStr(PageNo, C10CPI, "", "Yes", "", "")
                    Last_Net_Total = DataS.Tables(0).Rows(I - 1)("Balance")
                    balanceType = DataS.Tables(0).Rows(I - 1)("BalanceType")
                    Call pStr(PageNo, C10CPI, "-------------------------------------------------------------------------------------------------------------------------------------", "Yes", "", "")
                    Opening_Balance = Last_Net_Total
                    Total_Credit = 0
                    Total_Debit = 0
                    Last_Net_Total = 0
                    Call pStr(PageNo, C10CPI, Chr(12), "Yes", "", "")
                End If
                'Increasing Line Count
                LineCount += 1
                Call pStr(PageNo, C10CPI, Chr(15) & Heading1, "Yes", "", "")
                'Incrementing Heading2 Value In PageNo
                PageNo += 1
                Call pStr(PageNo, C10CPI, Chr(15) & Heading2, "Yes", "", "")
                'Incrementing Heading3 Value In PageNo
                PageNo += 1
                Call pStr(PageNo, C10CPI, Chr(15) & Heading3, "Yes", "", "")
                PageNo += 1
                Call pStr(PageNo, C10CPI, Chr(15) & Global_Unit_Name & " (" & Global_Zone_Name & ")", "Yes", "", "")
                Call pStr(PageNo, C10CPI, Chr(15) & "Statement Of Accounts : " & AccountCode, "Yes", "", "")
                Call pStr(PageNo, C10CPI, "From Date:- " & Format(dateFrom.Value, "dd/MM/yyyy") & " To :- " & Format(dateTo.Value, "dd/MM/yyyy"), "Yes", "", "")
                PageNo += 2
                Call pStr(PageNo, C10CPI, "-------------------------------------------------------------------------------------------------------------------------------------", "Yes", "", "")
                PageNo += 1
                Call pStr(PageNo, C10CPI, "Voucher Date & No", "", "", "")
                Call pStr(PageNo, C10CPI + 21, "Description", "", "", "")
                Call pStr(PageNo, C10CPI + 82, "        Debit", "", "", "")
                Call pStr(PageNo, C10CPI + 99, "       Credit", "", "", "")
                Call pStr(PageNo, C10CPI + 116, "       Balance", "Yes", "", "")
                PageNo += 1
                Call pStr(PageNo, C10CPI, "-------------------------------------------------------------------------------------------------------------------------------------", "Yes", "", "")

                'Increasing PageNo Value
                PageNo += 1
                'Resetting Line Number
                LineNo = 1
                'Checking Printing Previous Balance
                If AccountCode = prevAccountCode Then
                    Call pStr(PageNo, C10CPI + 21, "Brought Forward", "", "", "")
                    ' Prints the carried balance formatted to two decimals and padded by Pad,
                    ' followed by the previous row's type. A stored Balance of 250 with Cr. reads
                    ' 250.00 then Cr.
                    Call pStr(PageNo, C10CPI + 113, Pad(Format(Math.Abs(Opening_Balance), "0.00"), C10CPI, CStr(DecimalPoints), "R") + balanceType, "Yes", "", "")
                    PageNo += 1
                End If
            End If
            ' A null date prints an empty cell in the date column.
            If Not IsDBNull(DataS.Tables(0).Rows(I)("VoucherDate")) Then
                Call pStr(PageNo, C10CPI, Format((DataS.Tables(0).Rows(I)("VoucherDate")), "dd/MM/yy"), "", "", "")
            Else
                Call pStr(PageNo, C10CPI, "", "", "", "")
            End If
            UnitCode = IIf(IsDBNull(DataS.Tables(0).Rows(I)("unitcode")), "0", (DataS.Tables(0).Rows(I)("unitcode")))
            _VoucherNo = IIf(IsDBNull(DataS.Tables(0).Rows(I)("vno")), "0", (DataS.Tables(0).Rows(I)("vno")))
            ' Same unit-number label as Fill_Data_Table, except that a null VoucherNo becomes
            ' empty here rather than 0.
            Call pStr(PageNo, C8CPI + 17, UnitCode & "-" & IIf(IsDBNull(DataS.Tables(0).Rows(I)("VoucherNo")), "", (DataS.Tables(0).Rows(I)("VoucherNo"))) & _VoucherNo, "", "", "")
            Dim Narration As String = ""
            Narration = DataS.Tables(0).Rows(I)("Narration").ToString
            ' Narrations are cut into 60-character pieces. The first piece goes on the voucher
            ' line, and later pieces go on their own lines after the amounts. A 150-character
            ' narration prints characters 1-60, then 61-120, then 121-150.
            If Narration.Length >= 60 Then
                Call pStr(PageNo, C10CPI + 21, Mid(Narration.ToString, 1, 60), "", "", "")
                Narration = Mid(DataS.Tables(0).Rows(I)("Narration"), 61, DataS.Tables(0).Rows(I)("Narration").ToString.Length)
            Else
                Call pStr(PageNo, C10CPI + 21, Narration, "", "", "")
            End If
            Total_Debit = Total_Debit + Val(DataS.Tables(0).Rows(I)("Debit").ToString)
            Total_Credit = Total_Credit + Val(DataS.Tables(0).Rows(I)("Credit").ToString)

            'Printing Debit Value
            If Val(DataS.Tables(0).Rows(I)("Debit").ToString) <> 0 Then
                Value = IIf(IsDBNull(DataS.Tables(0).Rows(I)("Debit")), "", (DataS.Tables(0).Rows(I)("Debit")))
            Else
                Value = ""
            End If
            Value = Pad(Value, C8CPI + 5, CStr(DecimalPoints), "")
            Call pStr(PageNo, C10CPI + 82, Value, "", "", "")

            'Printing Credit Value
            If Val(DataS.Tables(0).Rows(I)("Credit").ToString) <> 0 Then
                Value = IIf(IsDBNull(DataS.Tables(0).Rows(I)("Credit")), "", (DataS.Tables(0).Rows(I)("Credit")))
            Else
                Value = ""
            End If
            Value = Pad(Value, C8CPI + 5, CStr(DecimalPoints), "")
            Call pStr(PageNo, C10CPI + 99, Value, "", "", "")

            'Printing Balance Value
            Value = IIf(IsDBNull(DataS.Tables(0).Rows(I)("Balance")), "0", (DataS.Tables(0).Rows(I)("Balance")))
            Value = Pad(Value, C8CPI + 5, CStr(DecimalPoints), "R")
            Call pStr(PageNo, C10CPI + 116, Value, "", "", "")
            Call pStr(PageNo, C10CPI + 129, DataS.Tables(0).Rows(I)("BalanceType"), "Yes", "", "")
            If Trim(Narration) <> "" Then
                If DataS.Tables(0).Rows(I)("Narration").ToString.Length > 60 Then
                    Narration = Mid(DataS.Tables(0).Rows(I)("Narration").ToString, 61, 60)
                    Call pStr(PageNo, C10CPI + 21, Narration, "Yes", "", "")
                    ' Each continuation line adds to LineNo, so wrapped narrations count toward
                    ' the 50-line break.
                    LineNo += 1
                    If DataS.Tables(0).Rows(I)("Narration").ToString.Length > 120 Then
                        Narration = Mid(DataS.Tables(0).Rows(I)("Narration").ToString, 121, 60)
                        Call pStr(PageNo, C10CPI + 21, Narration, "Yes", "", "")
                        LineNo += 1
                    End If
                    If DataS.Tables(0).Rows(I)("Narration").ToString.Length > 180 Then
                        ' Everything past character 180 goes on one last line without being cut.
                        Narration = Mid(DataS.Tables(0).Rows(I)("Narration").ToString, 181, DataS.Tables(0).Rows(I)("Narration").ToString.Length)
                        Call pStr(PageNo, C10CPI + 21, Narration, "Yes", "", "")
                        LineNo += 1
                    End If
                End If
            End If
            ' Remembered so the next row can tell a page break within one account from the start
            ' of a new account.
            prevAccountCode = AccountCode
        Next

        'Printing End Line
        Call pStr(PageNo, C10CPI, "", "Yes", "", "")
        Call pStr(PageNo, C10CPI, "-------------------------------------------------------------------------------------------------------------------------------------", "Yes", "", "")
        Total_Credit = 0
        Total_Debit = 0
        Last_Net_Total = 0
        Call pStr(PageNo, C10CPI, Chr(12), "Yes", "", "")
        Call pStr(PageNo, C10CPI, " ", "Yes", "C", "")
        Call Print_Report((Application.StartupPath & "\LedgerBook.txt"), PrinterName)
    End Sub

    ''' <summary>
    ''' Repeats the date check that Fill_Account_Details also performs, then redisplays the account
    ''' already held in Account_Id, for example after the dates have been changed.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click

        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If

        Call Fill_Account_Details(Account_Id)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ' Reset reloads lvHeads, so any check marks are lost along with the date changes.
        Call ResetForm()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Only reveals the print options group; printing itself starts from cmdPrintOption_Click.
        GroupBox5.Visible = True
    End Sub

    Private Sub cmbLedgerType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLedgerType.SelectedIndexChanged
        ' Each change rebuilds lvHeads, which also drops the user's check marks.
        Fill_Ledger_Group_List()
    End Sub


    ''' <summary>
    ''' Loads the first three columns of any query into lvHeads as the item text, SubItems(1) and
    ''' SubItems(2). Callers pass queries ordered name, HeadID, CombinedCode, and the other handlers
    ''' read SubItems(1) as the account id.
    ''' </summary>
    Private Sub Fill_Account_List(ByVal Qry As String)
        DSAccountList = New DataSet
        Adp = New SqlClient.SqlDataAdapter(Qry, ConnectionName)
        Adp.Fill(DSAccountList)
        lvHeads.Items.Clear()
        Dim Lvl As ListViewItem
        For I = 0 To DSAccountList.Tables(0).Rows.Count - 1
            Lvl = New ListViewItem(DSAccountList.Tables(0).Rows(I)(0).ToString)
            Lvl.SubItems.Add(DSAccountList.Tables(0).Rows(I)(1).ToString)
            Lvl.SubItems.Add(DSAccountList.Tables(0).Rows(I)(2).ToString)
            lvHeads.Items.Add(Lvl)

        Next
    End Sub

    ''' <summary>
    ''' Shows the selected account on screen. ModifyVoucherToolStripMenuItem_Click also calls this
    ''' to rebuild the ledger after a voucher form has been opened.
    ''' </summary>
    Private Sub lvHeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvHeads.DoubleClick
        Dim V_Date As Date
        Dim V_Date1 As Date
        V_Date = "01/" & Voucher_date.Month & "/" & Voucher_date.Year
        V_Date1 = "01/" & Global_Working_Date.Month & "/" & Global_Working_Date.Year

        If lvHeads.Items.Count = 0 Then
            Exit Sub
        End If
        ' SubItems(1) holds HeadID, converted implicitly to Integer. This also updates the shared
        ' Account_Id used by the view and print buttons.
        Account_Id = lvHeads.SelectedItems(0).SubItems(1).Text
        Call Fill_Account_Details(Account_Id)

    End Sub

    Private Sub lvHeads_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lvHeads.KeyPress

        ' Character 13 is Enter, which opens the selected account just as a double click does.
        If Asc(e.KeyChar) = 13 Then
            If lvHeads.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            Account_Id = lvHeads.SelectedItems(0).SubItems(1).Text
            Call Fill_Account_Details(Account_Id)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds this workstation's Ledger_Book rows for printing, then asks for the print style.
    ''' Single mode needs a ledger already on screen and reprints Account_Id. Otherwise every
    ''' checked account is passed through ExecuteProceedure in list order. Both paths use
    ''' Ledger_Book_All instead of Ledger_Book, so the grid stays as it is.
    ''' </summary>
    Private Sub cmdPrintOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintOption.Click
        Dim i As Integer
        If optSelected.Checked = True Then
            If GridLedgerBook.Rows.Count = 0 Then
                MessageBox.Show("Double Click Account Head for selected Head Printing", "Ledger Book Printing...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The rows written for the screen are wiped here and rebuilt by the print variant,
            ' whose account name also carries the CombinedCode.
            ConName.Execute("Delete From Ledger_Book Where IPAddress='" & GlobalIPAddress & "'")
            ExecuteProceedure(Account_Id)
        Else
            If lvHeads.CheckedItems.Count = 0 Then
                MessageBox.Show("Please select Account Head first", "Ledger Book Printing...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ConName.Execute("Delete From Ledger_Book Where IPAddress='" & GlobalIPAddress & "'")

            i = 0
            pg.Maximum = lvHeads.CheckedItems.Count
            pg.Value = 0

            For i = 0 To lvHeads.CheckedItems.Count - 1
                ExecuteProceedure(Val(lvHeads.CheckedItems(i).SubItems(1).Text))
                pg.Value = i
            Next
        End If

        ' PrintingType is read after this modal dialog closes. Only DOS and Crystal lead to
        ' output; any other value prints nothing.
        frm_Print_Option.ShowDialog()

        If PrintingType = "DOS" Then
            DOS_Report_Printing()
        ElseIf PrintingType = "Crystal" Then
            Crystal_Report_Printing()
        End If
        pg.Value = 0

    End Sub

    Private Sub cmdCloseOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseOption.Click
        GroupBox5.Visible = False
    End Sub

    ''' <summary>
    ''' Builds the on-screen ledger for one account and mirrors each line into Ledger_Book. The
    ''' opening balance is the account's OBalance rows for FinacialYear in the allowed units plus
    ''' the net debit minus credit of its vouchers from FYearDateFrom to the day before dateFrom.
    ''' Each in-range voucher then adds its debit and subtracts its credit. For example, OBalance
    ''' 10,000 and earlier net 2,500, then a 1,000 debit and a 15,000 credit, give 12,500, 13,500
    ''' Dr. and 1,500 Cr.
    ''' </summary>
    Private Sub Ledger_Book(ByVal LedgerAccountID As Integer) ' Variable Is Used For Current_Account_Id
        Dim Account_Code As String
        Dim QryFill As Double
        Dim DSTemp As New DataSet

        pg.Value = 1
        ' The WHERE on UnitOpeningBalance columns drops heads without a row for this year, so the
        ' left join behaves like an inner join. Several matching unit rows are summed below, and
        ' no rows gives an opening figure of 0.
        sQry = " Select CombinedCode,OBalance as Opening_Balance,HeadName,HeadType,LedgerType From HeadMaster "
        sQry = sQry & " Left Join UnitOpeningBalance On HeadMaster.HeadID=UnitOpeningBalance.AccountID"

        sQry = sQry & " Where(HeadId = " & LedgerAccountID & ") and UnitOpeningBalance.fyear = " & FinacialYear & " and (UnitOpeningBalance.UnitID is Null or UnitOpeningBalance.UnitID=0 or UnitOpeningBalance.UnitID in ( " & Report_Unit_ID & "))"
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Adp.Fill(DSTemp)
        Dim Opening_Balance As Double
        If DSTemp.Tables(0).Rows.Count = 0 Then
            Opening_Balance = 0
        Else
            For i As Integer = 0 To DSTemp.Tables(0).Rows.Count - 1
                Opening_Balance = Opening_Balance + Val(DSTemp.Tables(0).Rows(i)("Opening_Balance").ToString)
            Next

        End If

        ' R admits heads with headcode1 = 0 whatever their unit, while the other modes do not.
        ' cmbReference must hold text here, because Substring(0, 1) needs at least one character.
        If (cmbReference.Text.Substring(0, 1)) = "R" Then
            sQry = " Select CombinedCode,HeadName,HeadType,LedgerType From HeadMaster "
            sQry = sQry & " Where( HeadId = " & LedgerAccountID & ") " & " And (unitid is NULL or Unitid=0 or HEADCODE1=0 OR UnitID in ( " & Report_Unit_ID & ")) "
        Else
            sQry = " Select CombinedCode,HeadName,HeadType,LedgerType From HeadMaster "
            sQry = sQry & " Where( HeadId = " & LedgerAccountID & ") " & " And (unitid is NULL or Unitid=0 or  UnitID in ( " & Report_Unit_ID & ")) "
        End If
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ' Filling the same DataSet appends to its existing default table, so Rows(0) can be the
        ' opening-balance row from the first query. Both queries read the same HeadMaster row, so
        ' CombinedCode, HeadName and LedgerType match either way.
        Adp.Fill(DSTemp)
        If DSTemp.Tables(0).Rows.Count > 0 Then
            Account_Code = DSTemp.Tables(0).Rows(0)("CombinedCode").ToString
        Else
            Exit Sub
        End If

        ' The branch follows the head's own LedgerType. R matches vouchers by ReferenceID, C
        ' matches CostCenterCode against the head's CombinedCode, and anything else matches
        ' Voucher_Account_ID.
        If DSTemp.Tables(0).Rows(0)("LedgerType").ToString.ToUpper = "R".ToUpper Then
            ' Net earlier movement: the inner query gives one row per Voucher_Amount_Type with
            ' only its own column filled, and the outer SUMs subtract credits from debits. For
            ' example, 5,000 of debits and 3,000 of credits before dateFrom give 2,000. With no
            ' such vouchers SUM returns NULL, which ToString turns into an empty string and Val
            ' into 0.
            sQry = " Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) From ( "
            sQry &= " Select Case Voucher_Amount_Type When 'C' Then Sum(isnull(Voucher_Amount,0)) End As Credit,"
            sQry &= " Case Voucher_Amount_Type When 'D' Then Sum(isnull(Voucher_Amount,0)) End As Debit"
            sQry = sQry & " From Voucher_Entry  Where ReferenceID=" & LedgerAccountID & " And Voucher_Date >= '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id IN ( " & Report_Unit_ID & ")"
            sQry &= " Group By Voucher_Amount_Type) as voucher_amt"
            Cmd = New SqlClient.SqlCommand
            Cmd.Connection = ConnectionName
            Cmd.CommandText = sQry
            QryFill = Val(Cmd.ExecuteScalar.ToString)

            Opening_Balance = Opening_Balance + QryFill
            ' Body rows: journal vouchers (J) carry the HeadName of the voucher account, and cash
            ' vouchers (C) carry the literal text 'Cash_Account_Name'. Other voucher types are not
            ' listed. Rows are ordered by date, number and serial, and the running balance follows
            ' that sequence.
            sQry = " Select * From ("
            sQry &= " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type,Voucher_type1 "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID"
            sQry = sQry & " Where ReferenceID=" & LedgerAccountID & " And Voucher_Unit_Id IN ( " & Report_Unit_ID & ") And Voucher_Type='J' "
            ' BETWEEN includes both dateFrom and dateTo, while the earlier-movement query stops
            ' before dateFrom, so no voucher is counted in both.
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry &= " UNION ALL "
            sQry &= " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type,Voucher_type1 "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.ReferenceID=HeadMaster.HeadID"
            sQry = sQry & " Where ReferenceID=" & LedgerAccountID & " And VOUCHER_TYPE='C' AND Voucher_Unit_Id IN ( " & Report_Unit_ID & ") And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            'Fill_Data
            sQry &= " ) as C  Order By Voucher_Date,voucher_no,Voucher_Sr_No"

        ElseIf DSTemp.Tables(0).Rows(0)("LedgerType").ToString.ToUpper = "C" Then
            sQry = " Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) From ( "
            sQry &= " Select Case Voucher_Amount_Type When 'C' Then Sum(isnull(Voucher_Amount,0)) End As Credit,"
            sQry &= " Case Voucher_Amount_Type When 'D' Then Sum(isnull(Voucher_Amount,0)) End As Debit"
            sQry &= " From Voucher_Entry  Where CostCenterCode=@CostCenterCode And Voucher_Date >= '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id IN ( " & Report_Unit_ID & ")"
            sQry &= " Group By Voucher_Amount_Type "
            sQry &= " ) as c"
            Cmd = New SqlClient.SqlCommand
            Cmd.Connection = ConnectionName
            Cmd.CommandText = sQry
            Cmd.Parameters.AddWithValue("@CostCenterCode", DSTemp.Tables(0).Rows(0)("CombinedCode").ToString)
            QryFill = Val(Cmd.ExecuteScalar.ToString)

            Opening_Balance = Opening_Balance + QryFill

            sQry = " Select * From ("
            sQry &= " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type ,Voucher_type1"
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.CostCenterCode=HeadMaster.CombinedCode"
            sQry = sQry & " Where CostCenterCode=@CostCenterCode And Voucher_Unit_Id IN ( " & Report_Unit_ID & ")    And Voucher_Type='J' "
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry &= " UNION ALL "
            sQry &= " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type , Voucher_type1"
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.CostCenterCode=HeadMaster.CombinedCode"
            sQry = sQry & " Where CostCentercode=@CostCenterCode  And VOUCHER_TYPE='C' AND Voucher_Unit_Id IN ( " & Report_Unit_ID & ") And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            'Fill_Data
            sQry &= " ) as C  Order By Voucher_Date,voucher_no,Voucher_Sr_No"
        Else
            sQry = " Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) From ( "
            sQry &= " Select Case Voucher_Amount_Type When 'C' Then Sum(isnull(Voucher_Amount,0)) End As Credit,"
            sQry &= " Case Voucher_Amount_Type When 'D' Then Sum(isnull(Voucher_Amount,0)) End As Debit"
            sQry = sQry & " From Voucher_Entry  Where Voucher_Account_ID=" & LedgerAccountID & " And Voucher_Date >= '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id IN ( " & Report_Unit_ID & ")"
            sQry &= " Group By Voucher_Amount_Type "
            sQry &= " ) as c"
            Cmd = New SqlClient.SqlCommand
            Cmd.Connection = ConnectionName
            Cmd.CommandText = sQry
            QryFill = Val(Cmd.ExecuteScalar.ToString)

            Opening_Balance = Opening_Balance + QryFill

            sQry = "Select * From ("
            sQry &= " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type,Voucher_type1 "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID"
            sQry = sQry & " Where Voucher_Account_ID=" & LedgerAccountID & " And Voucher_Unit_Id IN ( " & Report_Unit_ID & ") And Voucher_Type='J' "
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry &= " UNION ALL "
            sQry &= " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type,Voucher_type1 "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID"
            sQry = sQry & " Where Voucher_Account_ID=" & LedgerAccountID & " And VOUCHER_TYPE='C' AND Voucher_Unit_Id IN ( " & Report_Unit_ID & ") And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            'Fill_Data
            sQry &= " ) as C  Order By Voucher_Date,voucher_no,Voucher_Sr_No"
        End If

        ' With chkOpBal unchecked the running balance starts at 0, so the listed balances reflect
        ' only the selected range.
        If chkOpBal.Checked = False Then Opening_Balance = 0 Else Opening_Balance = Opening_Balance

        Dim DSBody As New DataSet
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ' @CostCenterCode is added on every path, but only the cost-centre query text refers to
        ' it.
        Adp.SelectCommand.Parameters.AddWithValue("@CostCenterCode", DSTemp.Tables(0).Rows(0)("CombinedCode").ToString)
        Adp.Fill(DSBody)

        GridLedgerBook.Rows.Clear()
        ' Grid row 0 is the opening balance. A non-negative amount goes in the Debit column (4),
        ' and a negative one goes as a positive amount in the Credit column (5).
        GridLedgerBook.Rows.Add()
        ' DoEvents lets the form repaint while rows are added one at a time.
        Application.DoEvents()
        GridLedgerBook.Item(3, 0).Value = "Opening Balance "
        If Opening_Balance >= 0 Then
            GridLedgerBook.Item(4, 0).Value = Format(Opening_Balance, "0.00")
        Else
            GridLedgerBook.Item(5, 0).Value = Format(Math.Abs(Opening_Balance), "0.00")
        End If
        'Insert Opening Balance In Ledger_Book
        sQry = "Insert Into Ledger_Book (VoucherDate,Narration,Debit,Credit,balance,balancetype,VoucherID,IPAddress,AccountName,AccountCode) Values ('" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
        sQry = sQry & ",'Opening Balance'"
        If Opening_Balance >= 0 Then
            sQry = sQry & "," & Opening_Balance & ",0"
        Else
            sQry = sQry & ",0," & Math.Abs(Opening_Balance)
        End If
        If Opening_Balance >= 0 Then
            sQry = sQry & ", " & Format(Val(Opening_Balance), "0.00") & ",''"
        Else
            sQry = sQry & ", " & Math.Abs(Opening_Balance) & ",'Cr.'"
        End If

        sQry = sQry & "," & RecordCount
        sQry = sQry & ",'" & GlobalIPAddress & "'"
        sQry = sQry & ",@HeadName,@AccountCode)"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.Parameters.AddWithValue("@HeadName", DSTemp.Tables(0).Rows(0)("HeadName").ToString)
        Cmd.Parameters.AddWithValue("@AccountCode", Account_Code)
        Cmd.ExecuteNonQuery()
        Dim BalanceAmount As Double
        BalanceAmount = Opening_Balance

        RecordCount = RecordCount + 1
        For I = 0 To DSBody.Tables(0).Rows.Count - 1

            If pg.Value < pg.Maximum Then pg.Value += 1
            Application.DoEvents()
            GridLedgerBook.Rows.Add()
            Application.DoEvents()
            ' Running balance is the previous balance plus this row's debit minus its credit; Val
            ' turns an empty value into 0.
            BalanceAmount = BalanceAmount + Val(DSBody.Tables(0).Rows(I)("Debit").ToString) - Val(DSBody.Tables(0).Rows(I)("Credit").ToString)
            Dim UnitID As String = DSBody.Tables(0).Rows(I)("Voucher_Unit_Id").ToString
            ' The unit code is looked up per row from Master_Region_Unit. If no unit matches,
            ' ExecuteScalar returns Nothing and the code is stored as an empty string.
            Cmd = New SqlClient.SqlCommand("select unit_code from master_region_unit where unit_id=@UnitID", ConnectionName)
            Cmd.Parameters.AddWithValue("@UnitID", UnitID)
            UnitID = Cmd.ExecuteScalar

            'Inserting Data IN Ledger_book
            sQry = "Insert Into Ledger_Book Values ('" & Format(DSBody.Tables(0).Rows(I)("Voucher_DAte"), "MM/dd/yyyy") & "'"
            sQry = sQry & "," & DSBody.Tables(0).Rows(I)("Voucher_NO").ToString & ",@VNo1,@Narration"
            sQry = sQry & "," & DSBody.Tables(0).Rows(I)("Debit").ToString & "," & DSBody.Tables(0).Rows(I)("Credit").ToString

            ' Assigning the "0.00" string back to the Double rounds the balance to two decimals
            ' before it is stored and shown. For example, 1234.567 becomes 1234.57, and the
            ' rounded value carries into the next row.
            BalanceAmount = Format(BalanceAmount, "0.00")
            If BalanceAmount >= 0 Then
                sQry = sQry & "," & BalanceAmount & " , 'Dr.'"
            Else
                sQry = sQry & "," & Math.Abs(BalanceAmount) & ",'Cr.'"
            End If

            sQry = sQry & "," & RecordCount
            sQry = sQry & ",'" & GlobalIPAddress & "'"
            sQry = sQry & ",@HeadName ,@UnitCode"
            sQry = sQry & ",@AccountCode)"
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            Cmd.Parameters.AddWithValue("@VNo1", DSBody.Tables(0).Rows(I)("VNO1").ToString)
            Cmd.Parameters.AddWithValue("@Narration", DSBody.Tables(0).Rows(I)("Narration").ToString)
            Cmd.Parameters.AddWithValue("@HeadName", DSTemp.Tables(0).Rows(0)("HeadName").ToString)
            Cmd.Parameters.AddWithValue("@UnitCode", If(UnitID, ""))
            Cmd.Parameters.AddWithValue("@AccountCode", Account_Code)
            Cmd.ExecuteNonQuery()
            ' Grid columns 0-6 hold serial, date, unit-number label, narration, debit, credit and
            ' balance text. Columns 7-11 hold voucher ID, head name, voucher number, VNO1 and
            ' Voucher_type1, which GridLedgerBook_Click reads back.
            GridLedgerBook.Item(0, I + 1).Value = I + 1
            GridLedgerBook.Item(1, I + 1).Value = Format(DSBody.Tables(0).Rows(I)("Voucher_DAte"), "dd/MM/yyyy")
            GridLedgerBook.Item(2, I + 1).Value = UnitID & "-" & DSBody.Tables(0).Rows(I)("Voucher_NO").ToString & DSBody.Tables(0).Rows(I)("VNO1").ToString
            GridLedgerBook.Item(3, I + 1).Value = DSBody.Tables(0).Rows(I)("Narration").ToString
            GridLedgerBook.Item(4, I + 1).Value = DSBody.Tables(0).Rows(I)("Debit").ToString
            GridLedgerBook.Item(5, I + 1).Value = DSBody.Tables(0).Rows(I)("Credit").ToString
            If BalanceAmount >= 0 Then
                GridLedgerBook.Item(6, I + 1).Value = Format(BalanceAmount, "0.00") & " ( Dr. ) "
            Else
                GridLedgerBook.Item(6, I + 1).Value = Format(Math.Abs(BalanceAmount), "0.00") & " ( Cr. )"
            End If
            GridLedgerBook.Item(7, I + 1).Value = DSBody.Tables(0).Rows(I)("Voucher_ID").ToString
            GridLedgerBook.Item(8, I + 1).Value = DSBody.Tables(0).Rows(I)("HeadName").ToString
            GridLedgerBook.Item(9, I + 1).Value = DSBody.Tables(0).Rows(I)("Voucher_NO").ToString
            GridLedgerBook.Item(10, I + 1).Value = DSBody.Tables(0).Rows(I)("VNO1").ToString
            GridLedgerBook.Item(11, I + 1).Value = DSBody.Tables(0).Rows(I)("Voucher_type1").ToString
            Application.DoEvents()
            RecordCount = RecordCount + 1
        Next
        pg.Value = 0

    End Sub

    ''' <summary>
    ''' Print variant of Ledger_Book with the same opening-balance and voucher queries. It writes
    ''' only to Ledger_Book and labels rows "HeadName - CombinedCode". It writes nothing when the
    ''' opening balance is 0 and the range has no vouchers. RecordCount continues from its current
    ''' value, so accounts in one print run get distinct, increasing VoucherIDs.
    ''' </summary>
    Private Sub Ledger_Book_All(ByVal LedgerAccountID As Integer) ' Variable Is Used For Current_Account_Id
        Dim Account_Code As String
        Dim QryFill As Double
        Dim DSTemp As New DataSet

        sQry = " Select CombinedCode,OBalance as Opening_Balance,HeadName,HeadType,LedgerType From HeadMaster "
        sQry = sQry & " Left Join UnitOpeningBalance On HeadMaster.HeadID=UnitOpeningBalance.AccountID"
        sQry = sQry & " Where (UnitOpeningBalance.fyear=" & FinacialYear & ") and (HeadId = " & LedgerAccountID & ") And (UnitOpeningBalance.UnitID is Null or UnitOpeningBalance.UnitID=0 or UnitOpeningBalance.UnitID  in ( " & Report_Unit_ID & "))"
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Adp.Fill(DSTemp)
        Dim Opening_Balance As Double
        If DSTemp.Tables(0).Rows.Count = 0 Then
            Opening_Balance = 0
        Else
            For i As Integer = 0 To DSTemp.Tables(0).Rows.Count - 1
                Opening_Balance = Opening_Balance + Val(DSTemp.Tables(0).Rows(i)("Opening_Balance").ToString)
            Next

        End If


        If (cmbReference.Text.Substring(0, 1)) = "R" Then
            sQry = " Select CombinedCode,HeadName,HeadType,LedgerType From HeadMaster "
            sQry = sQry & " Where( HeadId = " & LedgerAccountID & ") " & " And (unitid is NULL or Unitid=0 or HEADCODE1=0 OR UnitID in ( " & Report_Unit_ID & ")) "
        Else
            sQry = " Select CombinedCode,HeadName,HeadType,LedgerType From HeadMaster "
            sQry = sQry & " Where( HeadId = " & LedgerAccountID & ") And (unitid is NULL or Unitid=0 or UnitID in ( " & Report_Unit_ID & ")) "
        End If
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Adp.Fill(DSTemp)
        If DSTemp.Tables(0).Rows.Count > 0 Then
            Account_Code = Convert.ToString(DSTemp.Tables(0).Rows(0)("CombinedCode"))
        Else
            Exit Sub
        End If
        ' Branches by LedgerType as Ledger_Book does. Its body selects omit Voucher_type1, which
        ' nothing here writes.
        If DSTemp.Tables(0).Rows(0)("LedgerType").ToString.ToUpper = "R".ToUpper Then
            sQry = " Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) From ( "
            sQry &= " Select Case Voucher_Amount_Type When 'C' Then Sum(isnull(Voucher_Amount,0)) End As Credit,"
            sQry &= " Case Voucher_Amount_Type When 'D' Then Sum(isnull(Voucher_Amount,0)) End As Debit"
            sQry &= " From Voucher_Entry  Where "
            sQry = sQry & " ReferenceID=" & LedgerAccountID
            sQry = sQry & " And Voucher_Date >= '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id in ( " & Report_Unit_ID & ")"
            sQry &= " Group By Voucher_Amount_Type "
            sQry &= " ) as c"
            Cmd = New SqlClient.SqlCommand
            Cmd.Connection = ConnectionName
            Cmd.CommandText = sQry
            QryFill = Val(Cmd.ExecuteScalar.ToString)
            Opening_Balance = Opening_Balance + QryFill
            sQry = " Select * From ("
            sQry &= " Select VNo1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID Where "
            sQry = sQry & " ReferenceID=" & LedgerAccountID
            sQry = sQry & " And Voucher_Unit_Id in ( " & Report_Unit_ID & ") And Voucher_Type='J' "
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry &= " UNION ALL "
            sQry &= " Select VNo1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.ReferenceID=HeadMaster.HeadID Where "
            sQry = sQry & " ReferenceID=" & LedgerAccountID
            sQry = sQry & " And VOUCHER_TYPE='C' AND Voucher_Unit_Id in ( " & Report_Unit_ID & ") And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry &= " ) as C  Order By Voucher_Date,voucher_no,Voucher_Sr_No"
        ElseIf DSTemp.Tables(0).Rows(0)("LedgerType").ToString.ToUpper = "C" Then
            sQry = " Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) From ( "
            sQry &= " Select Case Voucher_Amount_Type When 'C' Then Sum(isnull(Voucher_Amount,0)) End As Credit,"
            sQry &= " Case Voucher_Amount_Type When 'D' Then Sum(isnull(Voucher_Amount,0)) End As Debit"
            sQry = sQry & " From Voucher_Entry  Where CostCenterCode=@CostCenterCode And Voucher_Date >= '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id in ( " & Report_Unit_ID & ")"
            sQry &= " Group By Voucher_Amount_Type "
            sQry &= " ) as c"
            Cmd = New SqlClient.SqlCommand
            Cmd.Connection = ConnectionName
            Cmd.CommandText = sQry
            Cmd.Parameters.AddWithValue("@CostCenterCode", DSTemp.Tables(0).Rows(0)("CombinedCode").ToString)
            QryFill = Val(Cmd.ExecuteScalar.ToString)
            Opening_Balance = Opening_Balance + QryFill

            sQry = " Select * From ("
            sQry &= " Select VNo1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.CostCenterCode=HeadMaster.CombinedCode"
            sQry = sQry & " Where CostCenterCode=@CostCenterCode And Voucher_Unit_Id in ( " & Report_Unit_ID & ") And Voucher_Type='J' "
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry &= " UNION ALL "
            sQry &= " Select VNo1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.CostCenterCode=HeadMaster.CombinedCode"
            sQry = sQry & " Where CostCentercode=@CostCenterCode  And VOUCHER_TYPE='C' AND Voucher_Unit_Id in ( " & Report_Unit_ID & ") And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            'Fill_Data
            sQry &= " ) as C  Order By Voucher_Date,voucher_no,Voucher_Sr_No"
        Else
            sQry = " Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) From ( "
            sQry &= " Select Case Voucher_Amount_Type When 'C' Then Sum(isnull(Voucher_Amount,0)) End As Credit,"
            sQry &= " Case Voucher_Amount_Type When 'D' Then Sum(isnull(Voucher_Amount,0)) End As Debit"
            sQry = sQry & " From Voucher_Entry  Where Voucher_Account_ID=" & LedgerAccountID & " And Voucher_Date >= '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id in ( " & Report_Unit_ID & ")"
            sQry &= " Group By Voucher_Amount_Type "
            sQry &= " ) as c"
            Cmd = New SqlClient.SqlCommand
            Cmd.Connection = ConnectionName
            Cmd.CommandText = sQry
            QryFill = Val(Cmd.ExecuteScalar.ToString)
            Opening_Balance = Opening_Balance + QryFill
            sQry = "Select * From ("
            sQry &= " Select VNo1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID"
            sQry = sQry & " Where Voucher_Account_ID=" & LedgerAccountID & " And Voucher_Unit_Id in ( " & Report_Unit_ID & ") And Voucher_Type='J' "
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry &= " UNION ALL "
            sQry &= " Select VNo1,Voucher_ID,Voucher_Date,Voucher_No,Voucher_Sr_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
            sQry &= " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type "
            sQry &= " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID"
            sQry = sQry & " Where Voucher_Account_ID=" & LedgerAccountID & " And VOUCHER_TYPE='C' AND Voucher_Unit_Id in ( " & Report_Unit_ID & ") And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "'  And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            'Fill_Data
            sQry &= " ) as C  Order By Voucher_Date,voucher_no,Voucher_Sr_No"
        End If
        ' Unchecking chkOpBal zeroes the opening figure here too, so an account with no vouchers
        ' in the range is then skipped by the test below.
        If chkOpBal.Checked = False Then Opening_Balance = 0 Else Opening_Balance = Opening_Balance

        Dim DSBody As New DataSet
        Adp = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Adp.SelectCommand.Parameters.AddWithValue("@CostCenterCode", DSTemp.Tables(0).Rows(0)("CombinedCode").ToString)
        Adp.Fill(DSBody)

        ' An account is written only when it has a non-zero opening balance or at least one
        ' voucher in the range.
        If Opening_Balance <> 0 Or DSBody.Tables(0).Rows.Count > 0 Then
            'Insert Opening Balance In Ledger_Book
            sQry = "Insert Into Ledger_Book (VoucherDate,Narration,Debit,Credit,balance,BALANCETYPE,VoucherID,IPAddress,AccountName,AccountCode) Values ('" & Format(dateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & ",'Opening Balance'"
            If Opening_Balance >= 0 Then
                sQry = sQry & "," & Opening_Balance & ",0"
            Else
                sQry = sQry & ",0," & Math.Abs(Opening_Balance)
            End If

            If Opening_Balance >= 0 Then
                sQry = sQry & ", " & Format(Val(Opening_Balance), "0.00") & ",''"
            Else
                sQry = sQry & ", " & Math.Abs(Opening_Balance) & ",'Cr.'"
            End If

            sQry = sQry & "," & RecordCount
            sQry = sQry & ",'" & GlobalIPAddress & "'"
            sQry = sQry & ",@AccountName,@AccountCode)"
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            ' The label combines name and code, so a head named X with code Y is stored as "X -
            ' Y". Two heads that share a name still form separate blocks in the printouts, which
            ' group by AccountName or AccountCode.
            Cmd.Parameters.AddWithValue("@AccountName", DSTemp.Tables(0).Rows(0)("HeadName").ToString & " - " & DSTemp.Tables(0).Rows(0)("CombinedCode").ToString)
            Cmd.Parameters.AddWithValue("@AccountCode", Account_Code)
            Cmd.ExecuteNonQuery()
            Dim BalanceAmount As Double
            BalanceAmount = Opening_Balance
            RecordCount = RecordCount + 1
            For I = 0 To DSBody.Tables(0).Rows.Count - 1
                ' Same running balance and two-decimal rounding as Ledger_Book. Each voucher row
                ' gets its unit code looked up and the next RecordCount.
                BalanceAmount = BalanceAmount + Val(DSBody.Tables(0).Rows(I)("Debit").ToString) - Val(DSBody.Tables(0).Rows(I)("Credit").ToString)
                Dim UnitID As String = DSBody.Tables(0).Rows(I)("Voucher_Unit_Id").ToString
                Cmd = New SqlClient.SqlCommand("select unit_code from master_region_unit where unit_id=@UnitID", ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", UnitID)
                UnitID = Cmd.ExecuteScalar
                'Inserting Data IN Ledger_book
                sQry = "Insert Into Ledger_Book Values ('" & Format(DSBody.Tables(0).Rows(I)("Voucher_DAte"), "MM/dd/yyyy") & "'"
                sQry = sQry & "," & DSBody.Tables(0).Rows(I)("Voucher_NO").ToString & ",@VNo1,@Narration"
                sQry = sQry & "," & DSBody.Tables(0).Rows(I)("Debit").ToString & "," & DSBody.Tables(0).Rows(I)("Credit").ToString
                BalanceAmount = Format(BalanceAmount, "0.00")
                If BalanceAmount >= 0 Then
                    sQry = sQry & "," & BalanceAmount & " , 'Dr.'"
                Else
                    sQry = sQry & "," & Math.Abs(BalanceAmount) & ",'Cr.'"
                End If
                sQry = sQry & "," & RecordCount
                sQry = sQry & ",'" & GlobalIPAddress & "'"
                sQry = sQry & ",@AccountName,@UnitCode,@AccountCode)"
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                Cmd.Parameters.AddWithValue("@VNo1", DSBody.Tables(0).Rows(I)("VNO1").ToString)
                Cmd.Parameters.AddWithValue("@Narration", DSBody.Tables(0).Rows(I)("Narration").ToString)
                Cmd.Parameters.AddWithValue("@AccountName", DSTemp.Tables(0).Rows(0)("HeadName").ToString & " - " & DSTemp.Tables(0).Rows(0)("CombinedCode").ToString)
                Cmd.Parameters.AddWithValue("@UnitCode", If(UnitID, ""))
                Cmd.Parameters.AddWithValue("@AccountCode", Account_Code)
                Cmd.ExecuteNonQuery()
                RecordCount = RecordCount + 1
            Next
        End If
    End Sub
    Private Sub cmbReference_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbReference.SelectedIndexChanged
        ' Changing the reference kind rebuilds lvHeads with the matching LedgerType filter.
        Call Fill_Ledger_Group_List()
    End Sub

    ''' <summary>
    ''' Unchecks every head and empties the grid. The Ledger_Book rows stay until the next view or
    ''' print clears them.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        For I = 0 To lvHeads.Items.Count - 1
            lvHeads.Items(I).Checked = False
        Next

        GridLedgerBook.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Checks every head, so the multi-account print path covers the whole list.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        For I = 0 To lvHeads.Items.Count - 1
            lvHeads.Items(I).Checked = True
        Next
    End Sub

    Private Sub GridLedgerBook_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridLedgerBook.CellClick
        ' Shows the clicked row's narration (grid column 3) in full in txtNarration.
        txtNarration.Text = GridLedgerBook.CurrentRow.Cells(3).Value.ToString
    End Sub

    Private Sub GridLedgerBook_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLedgerBook.KeyUp
        ' KeyUp can fire when the grid has no current row, so this handler checks before reading
        ' it.
        If GridLedgerBook.CurrentRow Is Nothing Then Exit Sub
        txtNarration.Text = GridLedgerBook.CurrentRow.Cells(3).Value.ToString
    End Sub

    ''' <summary>
    ''' Opens the voucher behind the last clicked grid row, choosing the form by the first letter of
    ''' Voucher_Type: R receipt, P payment, J a fresh journal form (any earlier instance is disposed
    ''' first). Other letters open nothing. Afterwards the selected account is reloaded through
    ''' lvHeads_DoubleClick.
    ''' </summary>
    Private Sub ModifyVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyVoucherToolStripMenuItem.Click
        If Mid(Voucher_Type, 1, 1) = "R" Then
            frm_Receipt_Voucher.Show()
            frm_Receipt_Voucher.MdiParent = GalteLix
            frm_Receipt_Voucher.Fill_Voucher_Detail_0nLeave(Voucher_No, Voucher_Type, vno1)
        ElseIf Mid(Voucher_Type, 1, 1) = "P" Then
            frm_Payment_Voucher.Show()
            frm_Payment_Voucher.MdiParent = GalteLix
            frm_Payment_Voucher.Fill_Voucher_Detail_OnLeave(Voucher_No, Voucher_date, Voucher_Type, vno1)
        ElseIf Mid(Voucher_Type, 1, 1) = "J" Then
            If Object_Acc_Journal_Voucher IsNot Nothing Then
                Object_Acc_Journal_Voucher.Dispose()
                Object_Acc_Journal_Voucher = Nothing
            End If
            Global_Voucher_Type = "Journal"
            Object_Acc_Journal_Voucher = New frm_Acc_Cash_Voucher
            Object_Acc_Journal_Voucher.MdiParent = GalteLix
            Object_Acc_Journal_Voucher.Show()
            Object_Acc_Journal_Voucher.Fill_Voucher_Detail_Onleave(Voucher_No, Voucher_date, Voucher_Type, vno1)
        End If
        lvHeads_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' Stores the current row's voucher number, date, VNO1 and type from grid columns 9, 1, 10 and
    ''' 11 for the modify menu. Column 1 holds a dd/MM/yyyy string, which is converted implicitly to
    ''' Date.
    ''' </summary>
    Private Sub GridLedgerBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLedgerBook.Click
        If GridLedgerBook.SelectedRows.Count > 0 Then
            Voucher_No = GridLedgerBook.Item(9, GridLedgerBook.CurrentRow.Index).Value
            Voucher_date = GridLedgerBook.Item(1, GridLedgerBook.CurrentRow.Index).Value
            vno1 = GridLedgerBook.Item(10, GridLedgerBook.CurrentRow.Index).Value
            Voucher_Type = GridLedgerBook.Item(11, GridLedgerBook.CurrentRow.Index).Value
        End If
    End Sub
End Class

' Builds a day-by-day cash book for the current unit in CashGrid, then prints it either as
' fixed-column text or through a Crystal report. cmdView_Click checks the date range against the
' financial year and resolves the cash account's HeadID into AccountID. Cash_Book then calls
' Day_Opening_Balance and walks each day, placing receipts and payments side by side with opening,
' day-total and closing rows. Both printing routines read only the grid, so View must fill it
' before Print has anything to output. Day_Opening_Balance uses ADODB recordsets; the other
' queries run through ADO.NET adapters and commands.
Imports ADODB
Public Class frm_Acc_Day_Book
    ''' <summary>
    ''' Returns True only when both DateFrom and DateTo fall inside FYearDateFrom..FYearDateTo,
    ''' bounds included; for example, a start one day before FYearDateFrom fails the first test even
    ''' when DateTo is valid.
    ''' </summary>
    Private Function Check_Financial_Date()
        If DateFrom.Value < FYearDateFrom Then
            Check_Financial_Date = False
            Exit Function
        End If

        If DateFrom.Value > FYearDateTo Then
            Check_Financial_Date = False
            Exit Function
        End If
        If DateTo.Value < FYearDateFrom Then
            Check_Financial_Date = False
            Exit Function
        End If

        If DateTo.Value > FYearDateTo Then
            Check_Financial_Date = False
            Exit Function
        End If
        Check_Financial_Date = True
    End Function
    Private Sub cmdView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdView.Click
        ' The grid is cleared before validation, so a rejected range leaves it empty rather than
        ' showing the previous result.
        CashGrid.Rows.Clear()
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        sQry = "Select CashAccountCode From Master_Parameter "
        ' When Company_Type is False the parameter row is narrowed to the current region and unit;
        ' otherwise the first row of the whole table supplies the cash account code.
        If Not Company_Type Then
            sQry = sQry & " Where Region_Id = " & Current_Region_ID
            sQry = sQry & " And Unit_Id=" & Current_Unit_ID
        End If
        Dim DR As DataSet
        DR = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DR)
        If DR.Tables(0).Rows.Count > 0 Then
            Dim Cash_Account_Code As Object = DR.Tables(0).Rows(0).Item(0)
            ' Maps the cash account's combined code to its HeadID, which Day_Opening_Balance uses
            ' to find the stored opening balance.
            sQry = "Select * from HeadMaster Where CombinedCode=@CombinedCode"
            DR = New DataSet
            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.SelectCommand.Parameters.AddWithValue("@CombinedCode", Cash_Account_Code)
            ADP.Fill(DR)
            If DR.Tables(0).Rows.Count > 0 Then
                AccountID = DR.Tables(0).Rows(0).Item("HeadID")
            Else
                AccountID = 0
            End If
        Else
            AccountID = 0
        End If
        ' AccountID stays 0 when either lookup finds no row, and the form then stops silently with
        ' an empty grid.
        If AccountID = 0 Then Exit Sub
        Call Cash_Book()
    End Sub
    Private Sub Crystal_Report_Printing()
        Dim DS As New DataSet
        ' The typed table supplies the column layout that the Cash_Book report expects; Copy gives
        ' a separate table for Fill_Data_Table to add rows to.
        Dim Obj_Cash_Book_Table As New DS_Cash_Book_Table.Cash_Book1DataTable
        Dim dtable As DataTable
        Dim Obj_Cash_Book As Cash_Book
        Dim Global_Unit_Name As String
        Dim Global_Zone_Name As String
        dtable = Obj_Cash_Book_Table.Copy
        Call Fill_Data_Table(dtable)
        Obj_Cash_Book = New Cash_Book
        Obj_Cash_Book.SetDataSource(dtable)
        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS)
        ' Unit and region names come from the database when the current unit is found, and fall
        ' back to the Common_Variable values otherwise.
        If DS.Tables(0).Rows.Count > 0 Then
            Global_Unit_Name = DS.Tables(0).Rows(0).Item("Unit_Name")
            Global_Zone_Name = DS.Tables(0).Rows(0).Item("Region_Name")
        Else
            Global_Unit_Name = Common_Variable.Global_Unit_Name
            Global_Zone_Name = Common_Variable.Global_Zone_Name
        End If
        ' In region mode the region heading is replaced by GlobalReportType and the unit name is
        ' blanked.
        If Common_Variable.RegionSelected Then
            Global_Zone_Name = Common_Variable.GlobalReportType
            Global_Unit_Name = ""
        End If
        Obj_Cash_Book.SetParameterValue("UnitName", Global_Unit_Name)
        Obj_Cash_Book.SetParameterValue("RegionName", Global_Zone_Name)
        Obj_Cash_Book.SetParameterValue("Heading1", Common_Variable.Heading1)
        Obj_Cash_Book.SetParameterValue("Heading2", Common_Variable.Heading2)
        Obj_Cash_Book.SetParameterValue("Heading3", Common_Variable.Heading3)
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Obj_Cash_Book
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Adds one report row per grid row, copying the receipt side (grid columns 0-3) and payment
    ''' side (columns 4-7) into table columns 0-5. It also adds a day number and a day date, taken
    ''' from the opening-balance rows.
    ''' </summary>
    Private Sub Fill_Data_Table(ByVal dtable As DataTable)
        Dim VNo As Integer = 0
        Dim [CDate] As Date
        For I = 0 To CashGrid.Rows.Count - 1
            DR = dtable.NewRow
            Dim Narration As String
            ' An opening-balance row holds its label in column 2 when the balance is positive or
            ' zero and in column 6 when it is negative. Narration therefore equals "Opening
            ' Balance" exactly on those rows.
            Narration = CashGrid.Item(2, Common_Variable.I).Value
            If Narration <> "Opening Balance" Then Narration = CashGrid.Item(6, Common_Variable.I).Value
            DR(0) = CashGrid.Item(0, Common_Variable.I).Value
            DR(1) = CashGrid.Item(2, Common_Variable.I).Value
            ' Empty amount cells become 0, so the report's amount columns never receive Nothing.
            If CashGrid.Item(3, Common_Variable.I).Value IsNot Nothing Then
                DR(2) = CashGrid.Item(3, Common_Variable.I).Value.ToString
            Else
                DR(2) = 0
            End If
            DR(3) = CashGrid.Item(4, Common_Variable.I).Value
            DR(4) = CashGrid.Item(6, Common_Variable.I).Value
            If CashGrid.Item(7, Common_Variable.I).Value IsNot Nothing Then
                DR(5) = CashGrid.Item(7, Common_Variable.I).Value
            Else
                DR(5) = 0
            End If
            ' VNo counts opening-balance rows, so it numbers the days. Every row of the first day
            ' shown gets 1, and the second day's rows get 2 once its opening row is reached.
            If Narration = "Opening Balance" Then
                VNo = VNo + 1
            End If
            DR(6) = VNo
            ' CDate is set only on an opening row, where column 1 holds the day's date. Later rows
            ' of the same day reuse it.
            If Narration = "Opening Balance" Then
                [CDate] = Format(DateValue(CashGrid.Item(1, Common_Variable.I).Value), "dd/MM/yyyy")
            End If
            DR(7) = Format([CDate], "dd/MM/yyyy")
            ' On opening rows columns 1 and 5 hold the date and nothing, not account codes, so
            ' both code fields are left blank.
            If Narration <> "Opening Balance" Then
                DR(8) = CashGrid.Item(5, Common_Variable.I).Value
            Else
                DR(8) = ""
            End If
            If Narration <> "Opening Balance" Then
                DR(9) = CashGrid.Item(1, Common_Variable.I).Value
            Else
                DR(9) = ""
            End If
            dtable.Rows.Add(DR)
        Next
    End Sub
    Private Sub DOS_Report_Printing()
        Dim Trans_No As String = ""
        TextLine = ""
        Dim Print_New_Master_Heading As Boolean
        Dim I As Integer
        Dim LineNo As Integer = 1
        Dim RecordNo As Integer = 1
        Dim Path As String = Application.StartupPath & "\PrintReport.txt"
        ' The first pStr call passes the output path with "O" and the last call passes "C". All
        ' lines in between go to PrintReport.txt, which Print_Report then sends to PrinterName.
        Common_Variable.pStr(LineNo, 1, "", "Yes", "O", Path)
        LineNo = LineNo + 1
        PageCount = 1
        ' The rdb132 option chooses which control character is written at the head of the file.
        If rdb132.Checked = True Then
            Common_Variable.pStr(LineNo, 1, Chr(15), "Yes", "", "")
        Else
            Common_Variable.pStr(LineNo, 1, Chr(18), "Yes", "", "")
        End If
        For I = 0 To CashGrid.Rows.Count - 1
            LineNo = LineNo + 1
            RecordNo = RecordNo + 1
            Dim Narration As String
            Narration = CashGrid.Item(2, I).Value
            If Narration <> "Opening Balance" Then Narration = CashGrid.Item(6, I).Value
            ' A heading block starts after 62 records since the last one, or at each
            ' opening-balance row, so every day begins under its own heading.
            If RecordNo > 62 Or Narration = "Opening Balance" Then
                Print_New_Master_Heading = True
                ' The control character is written before every heading except the first;
                ' PageCount only drives this check.
                If PageCount > 1 Then
                    Common_Variable.pStr(LineNo, 1, Chr(12), "Yes", "", "")
                End If
                PageCount = PageCount + 1
                Common_Variable.pStr(LineNo, 1, Common_Variable.Heading1, "Yes", "", "")
                LineNo = LineNo + 1
                Common_Variable.pStr(LineNo, 1, Common_Variable.Heading2, "Yes", "", "")
                LineNo = LineNo + 1
                Common_Variable.pStr(LineNo, 1, Common_Variable.Heading3, "Yes", "", "")
                LineNo = LineNo + 1
                Common_Variable.pStr(LineNo, 1, Common_Variable.Global_Unit_Name & " (" & Common_Variable.Global_Zone_Name & ")", "Yes", "", "")
                ' Trans_No keeps the date of the current day's opening row. A heading forced by
                ' the 62-record limit in the middle of a day can still show that day's date.
                If Narration = "Opening Balance" Then
                    Trans_No = CashGrid.Item(1, I).Value
                End If
                If RecordNo > 62 Then
                    Common_Variable.pStr(LineNo, 1, Chr(14) & "Cash Book ( " & Trans_No & ")", "Yes", "", "")
                Else
                    Common_Variable.pStr(LineNo, 1, Chr(14) & "Cash Book ( " & CashGrid.Item(1, I).Value & ")", "Yes", "", "")
                End If
                LineNo = LineNo + 2
                Common_Variable.pStr(LineNo, 1, StrDup(132, "-"), "Yes", "", "")
                LineNo = LineNo + 1
                Common_Variable.pStr(LineNo, 1, "VNo", "", "", "")
                Common_Variable.pStr(LineNo, 5, "Account Code", "", "", "")
                Common_Variable.pStr(LineNo, 23, "Account Head", "", "", "")
                Common_Variable.pStr(LineNo, 53, "     Receipt", "", "", "")
                Common_Variable.pStr(LineNo, 66, "VNo", "", "", "")
                Common_Variable.pStr(LineNo, 70, "Account Code", "", "", "")
                Common_Variable.pStr(LineNo, 88, "Account Head", "", "", "")
                Common_Variable.pStr(LineNo, 118, "    Payments", "Yes", "", "")
                LineNo = LineNo + 1
                Common_Variable.pStr(LineNo, 1, StrDup(132, "-"), "Yes", "", "")
                LineNo = LineNo + 1
                RecordNo = 1
            End If
            ' Receipt fields are written at columns 1, 5, 23 and 53, and payment fields at 66, 70,
            ' 88 and 118, matching the 132-character rule lines.
            Common_Variable.pStr(LineNo, 1, CashGrid.Item(0, I).Value, "", "", "")
            ' On an opening row column 1 holds the date, already shown in the heading, so the code
            ' position is left blank.
            If Narration <> "Opening Balance" Then
                Common_Variable.pStr(LineNo, 5, CashGrid.Item(1, I).Value, "", "", "")
            Else
                Common_Variable.pStr(LineNo, 5, "", "", "", "")
            End If
            Dim Account_Name As String
            Account_Name = CashGrid.Item(2, I).Value
            ' Account names longer than 31 characters are cut to fit before column 53. For a
            ' 40-character name, the first 31 are printed and the last 9 go to subStr1 for a
            ' continuation line.
            If Account_Name <> Nothing Then
                If Account_Name.Length > 31 Then
                    Account_Name = Account_Name.ToString.Substring(0, 31)
                    subStr1 = CashGrid.Item(2, I).Value.ToString.Substring(31, CashGrid.Item(2, I).Value.ToString.Length - 31)
                End If
                Common_Variable.pStr(LineNo, 23, Account_Name, "", "", "")
            End If
            Account_Name = CashGrid.Item(3, I).Value
            Account_Name = Common_Variable.Pad(Account_Name, 12, 2, "")
            Common_Variable.pStr(LineNo, 53, Account_Name, "", "", "")
            Common_Variable.pStr(LineNo, 66, CashGrid.Item(4, I).Value, "", "", "")
            Common_Variable.pStr(LineNo, 70, CashGrid.Item(5, I).Value, "", "", "")
            Account_Name = CashGrid.Item(6, I).Value
            If Account_Name <> Nothing Then
                If Account_Name.Length > 31 Then
                    Account_Name = Account_Name.ToString.Substring(0, 31)
                    subStr2 = CashGrid.Item(6, I).Value.ToString.Substring(31, CashGrid.Item(6, I).Value.ToString.Length - 31)
                End If
                Common_Variable.pStr(LineNo, 88, Account_Name, "", "", "")
            End If
            Account_Name = CashGrid.Item(7, I).Value
            Account_Name = Common_Variable.Pad(Account_Name, 12, 2, "")
            Common_Variable.pStr(LineNo, 118, Account_Name, "Yes", "", "")
            ' Overflow from either side is printed on the continuation line, both parts together
            ' when both names were cut, and each buffer is cleared once written.
            If subStr1 <> "" And subStr2 <> "" Then
                Common_Variable.pStr(LineNo, 23, subStr1, "", "", "")
                subStr1 = ""
                Common_Variable.pStr(LineNo, 88, subStr2, "Yes", "", "")
                subStr2 = ""
            End If

            If subStr1 <> "" And subStr2 = "" Then
                Common_Variable.pStr(LineNo, 23, subStr1, "Yes", "", "")
                subStr1 = ""
            End If

            If subStr2 <> "" And subStr1 = "" Then
                Common_Variable.pStr(LineNo, 88, subStr2, "Yes", "", "")
                subStr2 = ""
            End If
            ' A rule line follows each closing-balance row to separate one day from the next.
            If CashGrid.Item(6, I).Value = "Closing Balance" Or CashGrid.Item(2, I).Value = "Closing Balance" Then
                Common_Variable.pStr(LineNo, 1, StrDup(132, "-"), "Yes", "", "")
            End If
        Next
        Common_Variable.pStr(LineNo, 1, " ", "Yes", "C", "")
        Common_Variable.Print_Report(Application.StartupPath & "\PrintReport.txt", Common_Variable.PrinterName)
    End Sub
    Private Sub frm_Acc_Cash_Book_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ReSetForm()
        subStr1 = ""
        subStr2 = ""
    End Sub
    ''' <summary>
    ''' Sets the range to the whole financial year; this runs on load and from the Reset button.
    ''' </summary>
    Private Sub ReSetForm()
        DateFrom.Value = FYearDateFrom
        DateTo.Value = FYearDateTo
    End Sub
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ReSetForm()
    End Sub
    ''' <summary>
    ''' Fills CashGrid for each day from DateFrom to DateTo. Receipts (amount type 'C') go into
    ''' columns 0-3 and payments into columns 4-7, side by side. Row_Pos tracks the next receipt row
    ''' and tmp_Row_Pos the next payment row. Each day starts with an opening row and ends with a
    ''' day-total row, a closing row and a blank row.
    ''' </summary>
    Private Sub Cash_Book()
        Dim Row_Pos As Integer = 0
        Dim Credit_Amt As Double = 0.0
        Dim Debit_Amt As Double = 0.0
        Dim D_date As Date
        Dim AmtFlag As Short
        Dim TDateTo As Date
        Dim j As Integer
        Dim tmp_Row_Pos As Integer
        Dim DS As DataSet
        Dim TRow As Integer
        tmp_Row_Pos = 1
        Dim Opening_Balance As Double = 0.0
        D_date = DateFrom.Value
        TDateTo = DateTo.Value
        ' Day_Opening_Balance writes the balance brought forward to DateFrom into the form field,
        ' which is copied here and then carried forward day by day.
        Day_Opening_Balance(D_date)
        Opening_Balance = Me.Opening_Balance
        Row_Pos = 0
        ' The progress bar gets one step per day in the range.
        j = DateDiff(DateInterval.Day, D_date, TDateTo)
        PG.Maximum = j
        Do Until D_date > TDateTo
            If PG.Value < PG.Maximum Then
                PG.Value = PG.Value + 1
            End If
            Application.DoEvents()
            ' With rdbTrans checked, days with no cash vouchers are skipped. The running balance
            ' stays correct because such a day has nothing to add. Otherwise AmtFlag is forced to
            ' 1 and every day is listed.
            If rdbTrans.Checked = True Then
                sQry = "Select count(*) From Voucher_entry Inner JOin  " & _
    " HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
                sQry = sQry & " Where Voucher_Type='C' and Voucher_Date='" & Format$(D_date, "MM/dd/yyyy") & "' "
                sQry = sQry & " And Voucher_Unit_Id in (" & Common_Variable.Current_Unit_ID & ")"
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                AmtFlag = Cmd.ExecuteScalar
            Else
                AmtFlag = 1
            End If
            If AmtFlag > 0 Then
                CashGrid.Rows.Add()
                ' A balance of zero or more is shown on the receipt side; a negative one is shown
                ' on the payment side as its absolute value.
                If Opening_Balance >= 0 Then
                    CashGrid.Item(1, Row_Pos).Value = Format$(D_date, "dd/MM/yyyy")
                    CashGrid.Item(2, Row_Pos).Value = "Opening Balance"
                    CashGrid.Item(3, Row_Pos).Value = Format$(Opening_Balance, "0.00")
                Else
                    CashGrid.Item(1, Row_Pos).Value = Format$(D_date, "dd/MM/yyyy")
                    CashGrid.Item(6, Row_Pos).Value = "Opening Balance"
                    CashGrid.Item(7, Row_Pos).Value = Format$(System.Math.Abs(Opening_Balance), "0.00")
                End If
                CashGrid.Rows(Row_Pos).DefaultCellStyle.BackColor = Color.LightGray
                Row_Pos = Row_Pos + 1
                ' TRow is the first row after the opening row, where the payment side starts
                ' filling.
                TRow = Row_Pos
                sQry = " Select Voucher_No,HeadName as Account_Name,(Voucher_Amount),"
                sQry = sQry & " Voucher_Amount_Type"
                sQry = sQry & " ,Narration,CombinedCode as Account_Code,VNo1 From Voucher_entry Inner JOin  "
                sQry = sQry & " HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
                sQry = sQry & " Where Voucher_Type='C' and Voucher_Date='" & Format$(D_date, "MM/dd/yyyy") & "' "
                sQry = sQry & " And Voucher_Unit_Id in (" & Common_Variable.Current_Unit_ID & ")"
                ' Sorting by amount type places every 'C' row before any 'D' row, so all receipts
                ' are laid down before payments start filling rows from TRow.
                sQry = sQry & "Order By Voucher_Amount_Type, Voucher_No,voucher_sr_no"
                DS = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
                ADP.Fill(DS)
                For I = 0 To DS.Tables(0).Rows.Count - 1
                    Application.DoEvents()
                    ' Each receipt adds its own row and, if it has a narration, one more row
                    ' holding the narration under the account name.
                    If DS.Tables(0).Rows(I).Item("Voucher_Amount_Type").ToString = "C" Then
                        CashGrid.Rows.Add()
                        Application.DoEvents()
                        CashGrid.Item(0, Row_Pos).Value = DS.Tables(0).Rows(I).Item("Voucher_No").ToString & DS.Tables(0).Rows(I).Item("VNo1").ToString
                        CashGrid.Item(1, Row_Pos).Value = DS.Tables(0).Rows(I).Item("Account_Code").ToString
                        CashGrid.Item(2, Row_Pos).Value = DS.Tables(0).Rows(I).Item("Account_Name").ToString
                        Debit_Amt = Debit_Amt + Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString)
                        CashGrid.Item(3, Row_Pos).Value = Format$(Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString), "0.00")
                        If DS.Tables(0).Rows(I).Item("Narration").ToString.Trim <> "" Then
                            CashGrid.Rows.Add()
                            Row_Pos = Row_Pos + 1
                            CashGrid.Item(2, Row_Pos).Value = DS.Tables(0).Rows(I).Item("Narration").ToString
                        End If
                        Row_Pos = Row_Pos + 1
                        Application.DoEvents()
                        ' This keeps tmp_Row_Pos at TRow while receipts are added, so the first
                        ' payment lands beside the first receipt.
                        tmp_Row_Pos = TRow
                    Else
                        ' A payment gets a new row only once the payment side has run past the
                        ' rows the receipts already added.
                        If tmp_Row_Pos >= Row_Pos Then
                            CashGrid.Rows.Add()
                            Application.DoEvents()
                        End If
                        CashGrid.Item(4, tmp_Row_Pos).Value = DS.Tables(0).Rows(I).Item("Voucher_No").ToString & DS.Tables(0).Rows(I).Item("VNo1").ToString
                        CashGrid.Item(5, tmp_Row_Pos).Value = DS.Tables(0).Rows(I).Item("Account_Code").ToString
                        CashGrid.Item(6, tmp_Row_Pos).Value = DS.Tables(0).Rows(I).Item("Account_Name").ToString
                        Credit_Amt = Credit_Amt + Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString)
                        CashGrid.Item(7, tmp_Row_Pos).Value = Format$(Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString), "0.00")
                        If DS.Tables(0).Rows(I).Item("Narration").ToString.Trim <> "" Then
                            CashGrid.Rows.Add()
                            tmp_Row_Pos = tmp_Row_Pos + 1
                            CashGrid.Item(6, tmp_Row_Pos).Value = DS.Tables(0).Rows(I).Item("Narration").ToString
                        End If
                        tmp_Row_Pos = tmp_Row_Pos + 1
                        Application.DoEvents()
                    End If
                Next
                ' Closing balance = opening + receipts - payments. For example, 100 opening with
                ' receipts of 50 and 30 and a payment of 20 gives 160, which becomes the next
                ' shown day's opening balance.
                Opening_Balance = Opening_Balance + Debit_Amt - Credit_Amt
                TRow = Row_Pos
                ' The day total goes below the longer of the two columns.
                If Row_Pos < tmp_Row_Pos Then
                    Row_Pos = tmp_Row_Pos
                End If
                CashGrid.Rows.Add()
                CashGrid.Item(2, Row_Pos).Value = "Day Total"
                CashGrid.Item(3, Row_Pos).Value = Format$(Debit_Amt, "0.00")
                CashGrid.Item(6, Row_Pos).Value = "Day Total"
                CashGrid.Item(7, Row_Pos).Value = Format$(Credit_Amt, "0.00")
                Credit_Amt = 0.0
                Debit_Amt = 0.0
                Application.DoEvents()
                ' The closing balance goes on the opposite side to a same-signed opening. A
                ' balance of zero or more goes on the payment side, so the two sides' totals
                ' match.
                If Opening_Balance < 0 Then
                    Row_Pos = Row_Pos + 1
                    CashGrid.Rows.Add()
                    CashGrid.Item(2, Row_Pos).Value = "Closing Balance"
                    CashGrid.Item(3, Row_Pos).Value = Format$(System.Math.Abs(Opening_Balance), "0.00")
                Else
                    Row_Pos = Row_Pos + 1
                    CashGrid.Rows.Add()
                    CashGrid.Item(6, Row_Pos).Value = "Closing Balance"
                    CashGrid.Item(7, Row_Pos).Value = Format$(System.Math.Abs(Opening_Balance), "0.00")
                End If
                ' An extra blank row is added after the closing row as a gap between days. Row_Pos
                ' + 2 skips the closing and blank rows, and tmp_Row_Pos is set one past that.
                CashGrid.Rows.Add()
                Application.DoEvents()
                CashGrid.Rows(Row_Pos).Selected = True
                CashGrid.FirstDisplayedScrollingRowIndex = Row_Pos
                Row_Pos = Row_Pos + 2
                tmp_Row_Pos = Row_Pos + 1
            End If
            ' Stepping from the date part alone keeps the loop on whole days even if the picker's
            ' value carries a time.
            Dim tDate As Date
            tDate = D_date.Date
            D_date = tDate.AddDays(1)
        Loop
        PG.Value = 0
        ' Removes every row from Row_Pos on, the spare rows left after the last day.
        For Common_Variable.I = Row_Pos To CashGrid.RowCount - 1
            CashGrid.Rows.RemoveAt(Row_Pos)
        Next
    End Sub
    ''' <summary>
    ''' Sets the Opening_Balance field to the stored opening balance of AccountID for the current
    ''' units and financial year. It adds the net cash movement from FYearDateFrom up to, but not
    ''' including, the given date. The parameter hides the DateFrom control within this method.
    ''' </summary>
    Private Sub Day_Opening_Balance(ByVal DateFrom As Date)
        Dim rsTemp As New ADODB.Recordset
        sQry = " Select isnull(OBalance,0) as Opening_Balance From UnitOpeningBalance Where AccountID=" & AccountID
        ' The Fyear key is the start year's digits followed by the end year's digits, written into
        ' the query without quotes.
        sQry = sQry & " And UnitId in (" & Current_Unit_ID & ") And Fyear=" & FYearDateFrom.Year & FYearDateTo.Year
        rsTemp.Open(sQry, ConName)
        ' With no stored balance the year starts from 0.
        If Not rsTemp.EOF Then
            Opening_Balance = rsTemp.Fields("Opening_Balance").Value
        Else
            Opening_Balance = 0
        End If
        rsTemp.Close()
        ' The inner query returns up to two rows, one per amount type, each with only one side
        ' filled. The outer query sums receipts ('C') minus payments ('D').
        sQry = " Select sum(isnull(Debit_Amount,0))-sum(isnull(Credit_amount,0)) as Opening_Balance "
        sQry = sQry & " From ("
        sQry = sQry & " Select case voucher_Amount_Type when 'C' then sum(isnull(Voucher_Amount,0))  "
        sQry = sQry & " end as Debit_Amount,case voucher_Amount_Type when 'D' then sum(isnull(Voucher_Amount,0))  "
        sQry = sQry & " end as Credit_Amount  "
        sQry = sQry & " From Voucher_Entry"
        sQry = sQry & " Where Voucher_type='C'  and Voucher_Date >= '" & Format$(Common_Variable.FYearDateFrom, "MM/dd/yyyy") & "' and Voucher_Date < '" & Format$(DateFrom, "MM/dd/yyyy") & "' And Voucher_Unit_ID In (" & Current_Unit_ID & ")"
        sQry = sQry & " group by Voucher_type,voucher_Amount_Type  "
        sQry = sQry & " ) as C  "
        rsTemp = New ADODB.Recordset
        rsTemp.Open(sQry, ConName)
        ' When no vouchers precede the date the sum is NULL; Val of its empty string text gives 0,
        ' so the balance is unchanged.
        If Not rsTemp.EOF Then
            Opening_Balance = Opening_Balance + Val(rsTemp.Fields("Opening_Balance").Value.ToString)
        End If
        rsTemp.Close()
    End Sub
    ''' <summary>
    ''' Shows the print-option dialog modally, then prints from the grid according to the
    ''' PrintingType it leaves. Any value other than "DOS" or "Crystal" prints nothing.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Common_Variable.FileName = "PrintReport.txt"
        frm_Print_Option.ShowDialog()
        If CashGrid.Rows.Count > 0 Then
            If Common_Variable.PrintingType = "DOS" Then
                Call DOS_Report_Printing()
            ElseIf Common_Variable.PrintingType = "Crystal" Then
                Call Crystal_Report_Printing()
            End If
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
        End If

    End Sub
    Dim Voucher_No As Integer
    Dim Voucher_date As Date
    Dim Voucher_Type As String
    Dim PageCount As Integer
    ''' <summary>
    ''' HeadID of the unit's cash account, set by cmdView_Click; 0 means it was not found.
    ''' </summary>
    Dim AccountID As Integer
    ''' <summary>
    ''' Row holder reused by Fill_Data_Table for each new report row.
    ''' </summary>
    Dim DR As DataRow
    ''' <summary>
    ''' Written by Day_Opening_Balance and read once by Cash_Book at its start.
    ''' </summary>
    Dim Opening_Balance As Double
    ''' <summary>
    ''' Overflow text of long receipt-side (subStr1) and payment-side (subStr2) account names, held
    ''' until the continuation line prints. Load sets both to "" so the first comparisons see empty
    ''' text.
    ''' </summary>
    Dim subStr1 As String
    Dim subStr2 As String
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub
    Private Sub CashGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CashGrid.CellContentClick

    End Sub
    Private Sub CashGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashGrid.Click

    End Sub
End Class

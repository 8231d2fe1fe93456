' Builds a report of voucher entries that carry a ReferenceID, shows it in GridReferenceReport and
' sends the grid to a Crystal report. Load fills the combos and sets the date range to the
' financial year. Show checks the dates, then runs one summary query and one detail query for each
' summary row. The head-wise path groups by account head; Employee_Wise groups by the referenced
' party. Print copies grid columns 0 to 8 into a typed table for rptReferenceReport. Each step
' reassigns the shared sQry and ADP, so each query is built and filled before the next is built.
Imports System.Data.SqlClient
Imports NumbarTextBox.CurrencyTextBox
Imports CrystalDecisions.CrystalReports.Engine
Public Class frm_Reference_Report
    Dim rsTemp As ADODB.Recordset
    Dim rsReference As ADODB.Recordset
    ''' <summary>
    ''' Index of the grid row being written. Both fill paths reset it to zero after clearing the
    ''' grid, then advance it by one per added row, so it always points at the row just added by
    ''' Rows.Add.
    ''' </summary>
    Dim CountRow As Integer
    Dim rsTemp1 As ADODB.Recordset
    Dim Account_Opening_Balance As Double
    Dim rsOpeningBalance As ADODB.Recordset
    ''' <summary>
    ''' Running debit total for one head's detail rows. It is reset per summary row in Detail mode,
    ''' and a DBNull debit adds zero.
    ''' </summary>
    Dim TotalPaidAmountDebit As Double
    Dim TotalPaidAmountCredit As Double
    ''' <summary>
    ''' Row buffer reused by Fill_Data_Table: a new row is taken from the target table for each grid
    ''' row.
    ''' </summary>
    Dim DR As DataRow
    ''' <summary>
    ''' Label passed to the report as LedgerType. It is set on each Show, so Print uses the value
    ''' from the last Show, not the current option buttons.
    ''' </summary>
    Dim strHeadName As String

    ''' <summary>
    ''' Returns False as soon as either date falls outside FYearDateFrom..FYearDateTo; both bounds
    ''' are inclusive.
    ''' </summary>
    Private Function Check_Financial_Date()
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
    ''' Moves both pickers to the financial year bounds, so the default range passes
    ''' Check_Financial_Date unchanged.
    ''' </summary>
    Private Sub frm_Reference_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Reference_Head()
        Fill_Reference_Type()
        dateFrom.Value = FYearDateFrom
        dateTo.Value = FYearDateTo
        cmbShow.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists HeadMaster rows whose LinkedTo is greater than 1, sorted by name, showing HeadName and
    ''' keeping HeadID as the value that the queries read through SelectedValue.
    ''' </summary>
    Private Sub Fill_Reference_Head()
        sQry = " Where LinkedTo>1 order by HeadName"
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbHead, sQry)
    End Sub
    ''' <summary>
    ''' Lists every LinkMaster entry except linkId 1; the chosen text then drives
    ''' Fill_Employee_Name.
    ''' </summary>
    Private Sub Fill_Reference_Type()
        sQry = " Where linkId<>1"
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("LinkMaster", "LinkName", "LinkID", cmbReferenceType, sQry)
    End Sub
    ''' <summary>
    ''' Uses the first character of the reference type text as a prefix on CombinedCode. For a type
    ''' whose text starts with "E", the list matches codes starting with "E" from every unit; any
    ''' other letter also restricts the list to Current_Unit_ID.
    ''' </summary>
    Private Sub Fill_Employee_Name()
        If Mid(cmbReferenceType.Text, 1, 1) = "E" Then
            sQry = " Where CombinedCode Like '" & Mid(cmbReferenceType.Text, 1, 1) & "%' order by headname"
        Else
            sQry = " Where CombinedCode Like '" & Mid(cmbReferenceType.Text, 1, 1) & "%' And UnitId=" & Current_Unit_ID & " order by headname"
        End If
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbEmployee, sQry)
    End Sub

    ''' <summary>
    ''' Clears the grid before validating, so a rejected date range leaves an empty grid and Print
    ''' then reports nothing to print.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        GridReferenceReport.Rows.Clear()
        If Check_Financial_Date() = False Then
            MessageBox.Show("Date Is Out-Of Financial Year", "Reference Report...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If optAll.Checked = True Then
            strHeadName = "All Head"
        Else
            strHeadName = cmbHead.Text
        End If
        ' The Try/Finally re-enables Show even if Employee_Wise throws, and Exit Sub keeps the
        ' head-wise queries below from also running.
        If optEmployeeWise.Checked = True Then
            cmdShow.Enabled = False
            Try
                Employee_Wise()
            Finally
                cmdShow.Enabled = True
            End Try
            Exit Sub
        End If

        If optAll.Checked = True Then
            ' Inner query groups by head and amount type, so a head gets up to two rows, one with
            ' only Credit and one with only Debit. The outer query sums them with isnull into one
            ' row. Example: D vouchers of 500 and C vouchers of 200 give inner rows (500, null)
            ' and (null, 200); the outer row has Debit 500 and Credit 200.
            sQry = "Select HeadID,HeadName,Opening_Balance,CombinedCode,Sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From ("
            sQry = sQry & "Select HeadID,HeadName,Opening_Balance,CombinedCode,"
            sQry = sQry & " Case Voucher_Amount_Type When 'C' then Sum(Voucher_Amount) end as Credit, "
            sQry = sQry & " Case Voucher_Amount_Type When 'D' then Sum(Voucher_Amount) end as Debit "
            sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID "
            ' The subquery limits the heads to those with referenced vouchers in the report units,
            ' and to the chosen party when one is selected. The outer filters then repeat the
            ' date, unit and ReferenceID conditions for the amounts.
            sQry = sQry & " Where HeadID In (Select Distinct Voucher_Account_ID From Voucher_Entry"
            sQry = sQry & " Where ReferenceID>0 And Voucher_Unit_Id in (" & Report_Unit_ID & ")"
            If optSelectedEmployee.Checked = True Then
                sQry = sQry & " And ReferenceID=" & cmbEmployee.SelectedValue
            End If
            sQry = sQry & ") And ReferenceID>0  And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id in (" & Report_Unit_ID & ")"
            If optSelectedEmployee.Checked = True Then
                sQry = sQry & " And ReferenceID=@ReferenceID"
            End If
            sQry = sQry & " Group By HeadID,HeadName,Opening_Balance,Voucher_Amount_Type,CombinedCode)  as C "
            sQry = sQry & " Group By HeadID,HeadName,Opening_Balance,CombinedCode"
        Else
            ' Same two-level grouping as above, restricted to the single head chosen in cmbHead.
            sQry = "Select HeadID,HeadName,Opening_Balance,CombinedCode,Sum(isnull(Debit,0))  as Debit ,Sum(isnull(Credit,0)) as Credit From ("
            sQry = sQry & "Select HeadID,HeadName,Opening_Balance,CombinedCode,"
            sQry = sQry & " Case Voucher_Amount_Type When 'C' then Sum(Voucher_Amount) end as Credit, "
            sQry = sQry & " Case Voucher_Amount_Type When 'D' then Sum(Voucher_Amount) end as Debit "
            sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID "
            sQry = sQry & " Where HeadID=" & cmbHead.SelectedValue & " And ReferenceID>0 "
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id in (" & Report_Unit_ID & ")"
            If optSelectedEmployee.Checked = True Then
                sQry = sQry & " And ReferenceID=" & cmbEmployee.SelectedValue
            End If
            sQry = sQry & " Group By HeadID,HeadName,Opening_Balance,Voucher_Amount_Type,CombinedCode) as C "
            sQry = sQry & " Group By HeadID,HeadName,Opening_Balance,CombinedCode"
        End If
        Dim rehead As New DataSet
        Dim SerialNo As Integer = 1
        Dim j As Int16
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ' The parameter is bound on every run, but only the all-heads text with a selected
        ' employee refers to @ReferenceID. The other texts place the value straight into the SQL.
        ADP.SelectCommand.Parameters.AddWithValue("@ReferenceID", Val(cmbEmployee.SelectedValue))
        ADP.Fill(rehead, "voucher_entry")
        CountRow = 0
        GridReferenceReport.Rows.Clear()
        PG.Value = 0
        PG.Maximum = 100
        Dim rw As DataRow
        For j = 0 To rehead.Tables(0).Rows.Count - 1
            rw = rehead.Tables(0).Rows(j)
            GridReferenceReport.Rows.Add()
            PG.Value = 20
            GridReferenceReport.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
            ' Joins on ReferenceID = HeadID, so HeadName and CombinedCode in these detail rows
            ' belong to the referenced party, not to the account head of the summary row.
            sQry = "Select Voucher_Date,Voucher_No,ReferenceID,HeadName,Narration,Case Voucher_Amount_Type When 'C' Then Voucher_Amount end as Credit,voucher_Unit_Id,Voucher_Type,"
            sQry = sQry & " Case Voucher_Amount_Type When 'D' Then Voucher_Amount end as Debit,CombinedCode"
            sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.ReferenceID=HeadMaster.HeadID "
            sQry = sQry & " Where ReferenceID>0 And Voucher_Account_ID=" & rw("HeadID").ToString
            sQry = sQry & " And Voucher_Unit_Id in (" & Report_Unit_ID & ")"
            sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
            If optSelectedEmployee.Checked = True Then
                ' HeadId here is the referenced party's id because of the join above, so this
                ' keeps only that party's vouchers.
                sQry = sQry & " And HeadId=" & cmbEmployee.SelectedValue
            End If
            sQry = sQry & " order by voucher_date"
            Dim dsDetail As New DataSet
            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(dsDetail, "voucher_entry")
            ' The summary row holds the net amount in one column: net debit in column 5 when
            ' credit is smaller, otherwise net credit in column 6. Example: Debit 500 and Credit
            ' 200 put 300 in column 5; equal amounts put 0 in column 6.
            If cmbShow.Text = "Detail" Then
                GridReferenceReport.Item(0, CountRow).Value = SerialNo
                GridReferenceReport.Item(1, CountRow).Value = rw("CombinedCode").ToString
                GridReferenceReport.Item(2, CountRow).Value = rw("HeadName").ToString
                If Val(rw("Credit").ToString) - Val(rw("Debit").ToString) < 0 Then
                    GridReferenceReport.Item(5, CountRow).Value = Val(rw("Debit").ToString) - Val(rw("Credit").ToString)
                Else
                    GridReferenceReport.Item(6, CountRow).Value = Val(rw("Credit").ToString) - Val(rw("Debit").ToString)
                End If
                TotalPaidAmountCredit = 0
                TotalPaidAmountDebit = 0
                PG.Value = 50
                Dim k As Int16
                For k = 0 To dsDetail.Tables(0).Rows.Count - 1
                    ' Looks up the unit code once per detail row. ExecuteScalar needs
                    ' ConnectionName to be open already, whereas the data adapters open and close
                    ' a closed connection themselves.
                    Cmd = New SqlCommand("select unit_code from master_region_unit where unit_id=@UnitID", ConnectionName)
                    Cmd.Parameters.AddWithValue("@UnitID", dsDetail.Tables(0).Rows(k)("Voucher_Unit_Id").ToString)
                    Dim Unit_Name As String
                    Unit_Name = Cmd.ExecuteScalar
                    GridReferenceReport.Rows.Add()
                    CountRow = CountRow + 1
                    ' The six leading spaces indent detail rows under their summary row. Amounts
                    ' go in as padded text, so a null amount shows as blank spaces.
                    GridReferenceReport.Item(1, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("CombinedCode").ToString
                    GridReferenceReport.Item(2, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("Narration").ToString
                    GridReferenceReport.Item(3, CountRow).Value = dsDetail.Tables(0).Rows(k)("Voucher_No").ToString
                    GridReferenceReport.Item(4, CountRow).Value = Format(dsDetail.Tables(0).Rows(k)("Voucher_Date"), "dd/MM/yyyy")
                    GridReferenceReport.Item(5, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("Debit").ToString
                    GridReferenceReport.Item(6, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("Credit").ToString
                    GridReferenceReport.Item(7, CountRow).Value = Unit_Name
                    GridReferenceReport.Item(8, CountRow).Value = dsDetail.Tables(0).Rows(k)("Voucher_Type")
                    TotalPaidAmountDebit = TotalPaidAmountDebit + (IIf(IsDBNull(dsDetail.Tables(0).Rows(k)("Debit")) = True, 0, dsDetail.Tables(0).Rows(k)("Debit")))
                Next
            Else
                ' Summary mode writes only the head row with its net amount; the detail query
                ' above has still been run but is not shown.
                GridReferenceReport.Item(0, CountRow).Value = SerialNo
                GridReferenceReport.Item(1, CountRow).Value = rw("CombinedCode").ToString
                GridReferenceReport.Item(2, CountRow).Value = rw("HeadName").ToString
                If Val(rw("Credit").ToString) - Val(rw("Debit").ToString) < 0 Then
                    GridReferenceReport.Item(5, CountRow).Value = Val(rw("Debit").ToString) - Val(rw("Credit").ToString)
                Else
                    GridReferenceReport.Item(6, CountRow).Value = Val(rw("Credit").ToString) - Val(rw("Debit").ToString)
                End If
                GridReferenceReport.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
            End If
            PG.Value = 75
            ' Moves past the summary row, or in Detail mode past the last detail row, so the next
            ' Rows.Add lands on CountRow.
            CountRow = CountRow + 1
            SerialNo = SerialNo + 1
            rw = Nothing
        Next
        PG.Value = 100
        Dim d As Integer

        d = GridReferenceReport.Rows.Count

        MessageBox.Show("OK", "Reference Report...", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Groups by referenced party (ReferenceID = HeadID join), one summary row each with summed
    ''' credit and debit. The option buttons narrow it to one party through HeadId and to one
    ''' account head through Voucher_Account_ID.
    ''' </summary>
    Private Sub Employee_Wise()
        Dim SerialNo As Integer
        Dim j As Int16
        Dim rehead As New DataSet
        SerialNo = 1
        sQry = "Select sum (isnull(Credit,0)) as Credit,sum(isnull(Debit,0)) as Debit,HeadName,ReferenceID,CombinedCode From ( "
        sQry = sQry & " Select ReferenceID,HeadName,Case Voucher_Amount_Type When 'C' Then Voucher_Amount end as Credit,"
        sQry = sQry & " Case Voucher_Amount_Type When 'D' Then Voucher_Amount end as Debit,CombinedCode"
        sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.ReferenceID=HeadMaster.HeadID "
        sQry = sQry & " Where ReferenceID>0 "
        sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
        sQry = sQry & " And Voucher_Unit_Id in (" & Report_Unit_ID & " )"
        If optSelectedEmployee.Checked = True Then
            sQry = sQry & " And HeadId=" & cmbEmployee.SelectedValue
        End If
        If optSelected.Checked = True Then
            sQry = sQry & " And Voucher_Account_ID=" & cmbHead.SelectedValue
        End If
        sQry = sQry & " ) as C   Group By HeadName,ReferenceID,CombinedCode"
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(rehead, "voucher_entry")
        CountRow = 0
        GridReferenceReport.Rows.Clear()
        PG.Value = 20
        PG.Maximum = 100
        Dim rw As DataRow
        Dim Unit_Name As String
        For j = 0 To rehead.Tables(0).Rows.Count - 1
            rw = rehead.Tables(0).Rows(j)
            ' Pumps the message queue so the form repaints between parties. Show is disabled by
            ' the caller while this fill runs.
            Application.DoEvents()
            GridReferenceReport.Rows.Add()
            GridReferenceReport.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
            If optAll.Checked = True Then
                ' Detail rows join on Voucher_Account_ID, so here HeadName is the account head
                ' that each voucher of this party was posted to. Grouping by voucher and amount
                ' type gives one row per voucher, head and side.
                sQry = "Select HeadID,HeadName,Narration,Opening_Balance,CombinedCode,"
                sQry = sQry & " Case Voucher_Amount_Type When 'C' then Sum(Voucher_Amount) end as Credit, "
                sQry = sQry & " Case Voucher_Amount_Type When 'D' then Sum(Voucher_Amount) end as Debit,Voucher_No,Voucher_Date,voucher_Unit_Id,voucher_Type  "
                sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID "
                sQry = sQry & " Where ReferenceID = " & Val(rw("ReferenceID").ToString)
                sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
                sQry = sQry & " And Voucher_Unit_Id in (" & Report_Unit_ID & " )"
                If optSelected.Checked = True Then
                    sQry = sQry & " And HeadID=" & cmbHead.SelectedValue
                End If
                sQry = sQry & " Group By HeadID,HeadName,Narration,Opening_Balance,Voucher_Amount_Type,CombinedCode,Voucher_No,Voucher_Date,voucher_Unit_Id,voucher_Type"
                sQry = sQry & " order by voucher_date"
                PG.Value = 20
            Else
                ' Builds the same grouping and filters as the branch above.
                sQry = "Select HeadID,Narration,HeadName,Opening_Balance,CombinedCode,"
                sQry = sQry & " Case Voucher_Amount_Type When 'C' then Sum(Voucher_Amount) end as Credit, "
                sQry = sQry & " Case Voucher_Amount_Type When 'D' then Sum(Voucher_Amount) end as Debit,Voucher_No,Voucher_Date,voucher_Unit_Id,voucher_Type "
                sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID "
                sQry = sQry & " Where ReferenceID=" & Val(rw("ReferenceID").ToString) & " "
                sQry = sQry & " And Voucher_Date Between '" & Format(dateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(dateTo.Value, "MM/dd/yyyy") & "'"
                sQry = sQry & " And Voucher_Entry.Voucher_Unit_Id in (" & Report_Unit_ID & " )"
                If optSelected.Checked = True Then
                    sQry = sQry & " And HeadID=" & cmbHead.SelectedValue
                End If
                sQry = sQry & " Group By HeadID,HeadName,Narration,Opening_Balance,Voucher_Amount_Type,CombinedCode,Voucher_No,Voucher_Date,voucher_Unit_Id,voucher_Type"
                sQry = sQry & " order by voucher_date"
            End If
            PG.Value = 40
            Dim dsDetail As New DataSet
            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(dsDetail, "voucher_entry")
            ' Same layout as the head-wise path: net summary row, then indented voucher rows with
            ' unit code and voucher type.
            If cmbShow.Text = "Detail" Then
                GridReferenceReport.Item(0, CountRow).Value = SerialNo
                GridReferenceReport.Item(1, CountRow).Value = rw("CombinedCode").ToString
                GridReferenceReport.Item(2, CountRow).Value = rw("HeadName").ToString
                If Val(rw("Credit").ToString) - Val(rw("Debit").ToString) < 0 Then
                    GridReferenceReport.Item(5, CountRow).Value = Val(rw("Debit").ToString) - Val(rw("Credit").ToString)
                Else
                    GridReferenceReport.Item(6, CountRow).Value = Val(rw("Credit").ToString) - Val(rw("Debit").ToString)
                End If
                TotalPaidAmountCredit = 0
                TotalPaidAmountDebit = 0
                PG.Value = 50
                Dim k As Int16
                For k = 0 To dsDetail.Tables(0).Rows.Count - 1
                    Cmd = New SqlCommand("select unit_code from master_region_unit where unit_id=@UnitID", ConnectionName)
                    Cmd.Parameters.AddWithValue("@UnitID", dsDetail.Tables(0).Rows(k)("voucher_unit_Id").ToString)
                    Unit_Name = Cmd.ExecuteScalar
                    GridReferenceReport.Rows.Add()
                    CountRow = CountRow + 1
                    GridReferenceReport.Item(1, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("CombinedCode").ToString
                    GridReferenceReport.Item(2, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("Narration").ToString
                    GridReferenceReport.Item(3, CountRow).Value = dsDetail.Tables(0).Rows(k)("Voucher_No").ToString
                    GridReferenceReport.Item(4, CountRow).Value = Format(dsDetail.Tables(0).Rows(k)("Voucher_Date"), "dd/MM/yyyy")
                    GridReferenceReport.Item(5, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("Debit").ToString
                    GridReferenceReport.Item(6, CountRow).Value = "      " & dsDetail.Tables(0).Rows(k)("Credit").ToString
                    GridReferenceReport.Item(7, CountRow).Value = Unit_Name
                    GridReferenceReport.Item(8, CountRow).Value = dsDetail.Tables(0).Rows(k)("voucher_Type").ToString
                    TotalPaidAmountDebit = TotalPaidAmountDebit + (IIf(IsDBNull(dsDetail.Tables(0).Rows(k)("Debit")) = True, 0, dsDetail.Tables(0).Rows(k)("Debit")))
                Next
            Else
                GridReferenceReport.Item(0, CountRow).Value = SerialNo
                GridReferenceReport.Item(1, CountRow).Value = rw("CombinedCode").ToString
                GridReferenceReport.Item(2, CountRow).Value = rw("HeadName").ToString
                If Val(rw("Credit").ToString) - Val(rw("Debit").ToString) < 0 Then
                    GridReferenceReport.Item(5, CountRow).Value = Val(rw("Debit").ToString) - Val(rw("Credit").ToString)
                Else
                    GridReferenceReport.Item(6, CountRow).Value = Val(rw("Credit").ToString) - Val(rw("Debit").ToString)
                End If
                GridReferenceReport.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
            End If
            PG.Value = 75
            CountRow = CountRow + 1
            SerialNo = SerialNo + 1
            rw = Nothing
        Next
        PG.Value = 100

        MessageBox.Show("Ok", "Reference Report...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The progress bar is cleared only after the message is closed.
        PG.Value = 0
    End Sub

    ''' <summary>
    ''' Printing reads from the grid, not the database, so Show must have filled it first.
    ''' </summary>
    Private Sub cmdPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If GridReferenceReport.Rows.Count = 0 Then
            MessageBox.Show("Nothing To Print", "Reference Report...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Crystal_Report_Printing()
    End Sub
    Private Sub Crystal_Report_Printing()

        ' Copy of the new typed table gives an empty table with the report's column schema, which
        ' Fill_Data_Table then fills.
        Dim AdvanceDataTable As New DS_Cash_Book_Table.AdvanceReportDataTable
        Dim dTable As DataTable = AdvanceDataTable.Copy
        Fill_Data_Table(dTable)
        Dim RptReference As New rptReferenceReport
        Dim dsUnitName As New DataSet
        ' Fetches the unit and region names of Current_Unit_ID for the report header; with no
        ' matching row, the global names are used.
        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(dsUnitName)
        Dim Unit_Name, Zone_Name As String

        If dsUnitName.Tables(0).Rows.Count > 0 Then
            Unit_Name = CType(dsUnitName.Tables(0).Rows(0).Item("Unit_Name"), String)
            Zone_Name = CType(dsUnitName.Tables(0).Rows(0).Item("Region_Name"), String)
        Else
            Unit_Name = Global_Unit_Name
            Zone_Name = Global_Zone_Name
        End If
        ' In region mode the region heading replaces the zone name and the unit name is left
        ' blank.
        If RegionSelected = True Then
            Zone_Name = GlobalReportType
            Unit_Name = ""
        End If
        RptReference.SetDataSource(dTable)
        RptReference.SetParameterValue("UnitName", Unit_Name)
        RptReference.SetParameterValue("RegionName", Zone_Name)
        RptReference.SetParameterValue("Heading1", Heading1)
        RptReference.SetParameterValue("Heading2", Heading2)
        RptReference.SetParameterValue("Heading3", Heading3)
        RptReference.SetParameterValue("DateFrom", dateFrom.Value)
        RptReference.SetParameterValue("DateTo", dateTo.Value)
        RptReference.SetParameterValue("LedgerType", strHeadName)
        ' The viewer form gets the loaded report, then is shown maximised.
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = RptReference
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized


    End Sub
    ''' <summary>
    ''' Copies the grid row by row by column position, so the table must have at least nine columns
    ''' in grid order.
    ''' </summary>
    Private Sub Fill_Data_Table(ByVal dtable As DataTable)
        For I = 0 To GridReferenceReport.Rows.Count - 1
            DR = dtable.NewRow

            DR(0) = GridReferenceReport.Item(0, I).Value
            DR(1) = GridReferenceReport.Item(1, I).Value
            DR(2) = GridReferenceReport.Item(2, I).Value
            DR(3) = GridReferenceReport.Item(3, I).Value
            ' Summary rows have an empty date cell, where Val gives 0, so DR(4) stays DBNull.
            ' Convert.ToDateTime reads the dd/MM/yyyy text with the current culture's date
            ' settings.
            If Not Val(GridReferenceReport.Item(4, I).Value) = 0 Then
                DR(4) = Convert.ToDateTime(GridReferenceReport.Item(4, I).Value)
            End If
            ' Val skips the leading spaces, so a padded "      500" counts as non-zero and is
            ' copied, while blank or zero amounts leave the cell DBNull.
            If Not Val(GridReferenceReport.Item(5, I).Value) = 0 Then
                DR(5) = GridReferenceReport.Item(5, I).Value
            End If
            If Not Val(GridReferenceReport.Item(6, I).Value) = 0 Then
                DR(6) = GridReferenceReport.Item(6, I).Value
            End If
            DR(7) = GridReferenceReport.Item(7, I).Value
            DR(8) = GridReferenceReport.Item(8, I).Value
            dtable.Rows.Add(DR)
        Next I
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Dispose()
        Me.Close()

    End Sub

    ''' <summary>
    ''' The employee list depends on the reference type's first letter, so it is rebuilt on each
    ''' change of type.
    ''' </summary>
    Private Sub cmbReferenceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbReferenceType.SelectedIndexChanged
        Fill_Employee_Name()
    End Sub
End Class

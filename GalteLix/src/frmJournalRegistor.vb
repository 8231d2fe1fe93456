' Builds a voucher register report for a date range and shows it in the shared Crystal Reports
' viewer form. On load, the voucher type and both date pickers are seeded from the financial-year
' bounds. The show button checks the range against those same bounds and runs one ADO query
' joining account heads to voucher entries. Each entry becomes one or two rows of a typed table; a
' second row is added when the entry has a narration. Unit codes are looked up per row, and unit
' and region names for the heading come from another lookup.
Imports System.Data.SqlClient
Imports System.Data
Public Class frmJournalRegistor
    Inherits System.Windows.Forms.Form
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Returns True only when both pickers lie inside FYearDateFrom..FYearDateTo, inclusive; for
    ''' example, a start inside the year with an end one day past FYearDateTo gives False. It does
    ''' not compare DateFrom with DateTo.
    ''' </summary>
    Private Function Check_Financial_Date()
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
        If DateFrom.Value < FYearDateFrom Then
            Return False
        ElseIf DateFrom.Value > FYearDateTo Then
            Return False
        ElseIf DateTo.Value < FYearDateFrom Then
            Return False
        ElseIf DateTo.Value > FYearDateTo Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub frmJournalRegistor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first letter of the selected item becomes the Voucher_Type1 filter in cmdShow_Click.
        cmbVoucherType.SelectedIndex = 0
        DateFrom.Value = FYearDateFrom
        DateTo.Value = FYearDateTo

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTo.ValueChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click

        Dim Data_Set1 As DataSet
        Dim RecSet As New ADODB.Recordset
        Dim DT1 As New DS_Cash_Book_Table.Voucher_Print1DataTable
        Dim vno1 As String = ""
        Dim DROW1 As DataRow
        Dim TempT1 As DataTable = DT1.Copy
        Dim Rptd As rptJournalVoucherPrint
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' An empty GlobalReportType becomes "0"; that value is later shown as the region name when
        ' RegionSelected is set.
        If GlobalReportType = "" Then
            GlobalReportType = "0"
        End If
        sQry = " Select HeadName as Account_Name,CombinedCode as Account_Code,"
        ' Each CASE has no ELSE, so a 'C' entry yields a NULL Debit and a 'D' entry a NULL Credit;
        ' those NULLs become "0" in the row loop.
        sQry = sQry & " Case Voucher_Amount_Type when 'C' then voucher_amount end as Credit,"
        sQry = sQry & " Case Voucher_Amount_Type when 'D' then voucher_amount end as Debit,Narration,Voucher_No,vno1,Voucher_Date,voucher_unit_id "
        sQry = sQry & " From HeadMaster Inner Join Voucher_Entry On HeadMaster.HeadID=Voucher_entry.Voucher_Account_ID "
        sQry = sQry & " Where "
        ' The dates are embedded as MM/dd/yyyy text, while the report shows them as dd/MM/yyyy.
        sQry = sQry & "  Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And " & "'" & Format(DateTo.Value, "MM/dd/yyyy") & "'"
        ' Only the first character of the combo text is used, so an item such as "Receipt" filters
        ' on 'R'.
        sQry = sQry & " And Voucher_Type1='" & Mid(cmbVoucherType.Text, 1, 1) & "'"
        ' Report_Unit_ID is pasted inside IN ( ), so it must already be a comma-separated id list.
        ' The ordering keeps each voucher's lines together in serial order.
        sQry = sQry & " And Voucher_Unit_ID in ( " & Report_Unit_ID & ") Order by Voucher_no,VOUCHER_DATE,Voucher_Sr_no"
        RecSet.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

        If RecSet.EOF = False Then
            While RecSet.EOF = False

                vno1 = ""
                DROW1 = TempT1.NewRow
                If RecSet.EOF = False Then
                    ' Columns are filled by position: 0 is the name, 1 the code, 2 the debit, 3
                    ' the credit, 4 the date and 5 the voucher number. unitId and unitcode are
                    ' filled by name.
                    DROW1(1) = IIf(IsDBNull(RecSet("Account_Code").Value) = True, "", RecSet("Account_Code").Value)
                    DROW1(2) = IIf(IsDBNull(RecSet("Debit").Value) = True, "0", RecSet("Debit").Value)
                    DROW1(3) = IIf(IsDBNull(RecSet("Credit").Value) = True, "0", RecSet("Credit").Value)
                    DROW1("unitId") = RecSet("voucher_unit_id").Value.ToString

                    ' A separate SqlClient query is run for every row to fetch unit_code for the
                    ' row's unit.
                    Cmd = New SqlCommand("select unit_code from master_region_unit where unit_id=@unit_id", ConnectionName)
                    Cmd.Parameters.AddWithValue("@unit_id", RecSet("voucher_unit_id").Value.ToString)
                    DROW1("unitcode") = Cmd.ExecuteScalar
                    ' A NULL Debit turns into "" here, and Val("") is 0, so credit lines are
                    ' indented by three spaces. For example, a credit of 500 is shown as "
                    ' Cash".
                    If Val(RecSet("Debit").Value.ToString) = 0 Then
                        DROW1(0) = "   " + RecSet("Account_Name").Value.ToString.Trim
                    Else
                        DROW1(0) = RecSet("Account_Name").Value.ToString.Trim
                    End If
                    DROW1(4) = Format(DateValue(RecSet("Voucher_Date").Value), "dd/MM/yyyy")
                    ' The voucher number is joined to the VNo1 suffix; for example, 12 and "A"
                    ' give "12A". A NULL number gives "0".
                    vno1 = IIf(IsDBNull(RecSet("Voucher_No").Value) = True, "0", RecSet("Voucher_No").Value)
                    vno1 = vno1 & IIf(IsDBNull(RecSet("VNo1").Value) = True, "", RecSet("VNo1").Value)
                    DROW1(5) = vno1
                    TempT1.Rows.Add(DROW1)

                    ' The narration row is added only when the narration is non-blank. Its amounts
                    ' are 0, so it adds nothing to debit or credit totals, and it uses the same
                    ' indentation rule as the entry row.
                    If RecSet("Narration").Value.ToString.Trim <> "" Then
                        DROW1 = TempT1.NewRow

                        If Val(RecSet("Debit").Value.ToString) = 0 Then
                            DROW1(0) = "   " + RecSet("Narration").Value.ToString
                        Else
                            DROW1(0) = RecSet("Narration").Value.ToString
                        End If
                        DROW1(4) = Format(DateValue(RecSet("Voucher_Date").Value), "dd/MM/yyyy")
                        vno1 = IIf(IsDBNull(RecSet("Voucher_No").Value) = True, "0", RecSet("Voucher_No").Value)
                        vno1 = vno1 & IIf(IsDBNull(RecSet("VNo1").Value) = True, "", RecSet("VNo1").Value)
                        DROW1(5) = vno1
                        DROW1(2) = 0
                        DROW1(3) = 0
                        DROW1("unitId") = RecSet("voucher_unit_id").Value.ToString
                        Cmd = New SqlCommand("select unit_code from master_region_unit where unit_id=@unit_id", ConnectionName)
                        Cmd.Parameters.AddWithValue("@unit_id", RecSet("voucher_unit_id").Value.ToString)
                        DROW1("unitcode") = Cmd.ExecuteScalar
                        TempT1.Rows.Add(DROW1)
                    End If
                    ' This is the only place the recordset advances.
                    RecSet.MoveNext()
                End If
            End While
            Rptd = New rptJournalVoucherPrint
            ' The filled table is bound to the report first; the parameters are set afterwards.
            Rptd.SetDataSource(TempT1)
            Dim StrUnitName As String
            Dim StrRegionName As String
            Data_Set1 = New DataSet
            ' The heading uses Current_Unit_ID rather than the report's unit list. If no row
            ' matches, it falls back to Global_Unit_Name and Global_Zone_Name.
            sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=@unit_id"
            ADP = New SqlDataAdapter(sQry, ConnectionName)
            ADP.SelectCommand.Parameters.AddWithValue("@unit_id", Current_Unit_ID)
            ADP.Fill(Data_Set1)
            If Data_Set1.Tables(0).Rows.Count > 0 Then
                StrUnitName = Data_Set1.Tables(0).Rows(0).Item("Unit_Name")
                StrRegionName = Data_Set1.Tables(0).Rows(0).Item("Region_Name")
            Else
                StrUnitName = Global_Unit_Name
                StrRegionName = Global_Zone_Name
            End If
            ' When a region is selected, the unit name is blanked and the region label becomes
            ' GlobalReportType.
            If RegionSelected = True Then
                StrRegionName = GlobalReportType
                StrUnitName = ""
            End If
            Rptd.SetParameterValue("Heading1", Heading1)
            Rptd.SetParameterValue("Heading2", Heading2)
            Rptd.SetParameterValue("Heading3", Heading3)
            Rptd.SetParameterValue("DateFrom", Format(DateFrom.Value, "dd/MM/yyyy"))
            Rptd.SetParameterValue("DateTo", Format(DateTo.Value, "dd/MM/yyyy"))
            Rptd.SetParameterValue("UnitName", StrUnitName)
            Rptd.SetParameterValue("RegionName", StrRegionName)
            ' 'R' and 'P' get their own titles; any other first letter is titled "Journal
            ' Register".
            If Mid(cmbVoucherType.Text, 1, 1) = "R" Then
                Rptd.SetParameterValue("Voucher_Type", "Receipt Voucher")
            ElseIf Mid(cmbVoucherType.Text, 1, 1) = "P" Then
                Rptd.SetParameterValue("Voucher_Type", "Payment Voucher")
            Else
                Rptd.SetParameterValue("Voucher_Type", "Journal Register")
            End If
            ' The default instance of the viewer form is reused, so a new report replaces the
            ' previous one.
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Rptd
            frm_Crystal_Report_Viewer.Show()
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
        End If
        ' The recordset is closed after both branches, whether or not any rows were found.
        RecSet.Close()

    End Sub

    Private Sub DateFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateFrom.ValueChanged

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class

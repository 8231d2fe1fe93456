' A Windows form that copies one unit's voucher entries for a chosen date range from SQL Server
' into a local Access file. View reads the joined voucher rows into DSExport and copies them into
' GridVoucher. Save reads the grid back, empties the Access Data table, inserts one row per
' voucher, then records the exported range in the control table. View checks that table to refuse
' periods overlapping a stored export. Load opens the shared SQL connection both buttons use, and
' Save expects View to have filled DSExport first.
Imports System.Data.SqlClient
Imports ADODB

Public Class ExportData
    Dim DSExport As DataSet
    Dim ConAccess As Connection
    ''' <summary>
    ''' Jet OLE DB connection string for ExportImport.mdb in the program's startup folder; Save
    ''' assigns it to the ADODB connection.
    ''' </summary>
    Dim ConStr As Object = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ExportImport.mdb"
    Dim cmdMain As SqlCommand

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        Call ResetForm()
    End Sub
    ''' <summary>
    ''' Resets only the start date, to the financial year start; dtpTo keeps its value.
    ''' </summary>
    Private Sub ResetForm()
        DateFrom.Value = FYearDateFrom
        GridVoucher.Rows.Clear()
    End Sub
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Dim J As Integer = 0
        ' Only DateFrom is checked against the financial year; dtpTo is bounded just by the
        ' MaxDate set in Load.
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' A stored export period that overlaps the chosen range blocks viewing.
        ' Dates are sent as yyyy/MM/dd text.
        cmdMain = New SqlCommand("select count(*) from control where (expFrom between '" & Format(DateFrom.Value, "yyyy/MM/dd") & "' and '" & Format(dtpTo.Value, "yyyy/MM/dd") & "') or (expTo between '" & Format(DateFrom.Value, "yyyy/MM/dd") & "' and '" & Format(dtpTo.Value, "yyyy/MM/dd") & "') or (expFrom <= '" & Format(DateFrom.Value, "yyyy/MM/dd") & "' and expTo >= '" & Format(dtpTo.Value, "yyyy/MM/dd") & "')", ConnectionName)
        ' ExecuteScalar returns an Object, so the comparison with 0 is late bound.
        If cmdMain.ExecuteScalar > 0 Then
            MsgBox("Data already exported for the specified period")
            Exit Sub
        End If
        ' Each voucher is joined to its account head and unit; the left join to HeadMaster as R
        ' keeps vouchers without a ReferenceID, leaving ReferenceCode and RName null.
        sQry = "SELECT     HeadMaster.HeadName,Voucher_Entry.Voucher_No, Voucher_Entry.Voucher_Sr_No, Voucher_Entry.Voucher_Type, Voucher_Entry.Voucher_Date, "
        sQry = sQry & "              Voucher_Entry.Voucher_Amount,Voucher_amount_Type,Voucher_Entry.Narration, Voucher_Entry.Voucher_Type1, HeadMaster.CombinedCode, Voucher_Entry.CostCenterCode," & _
        " Voucher_Entry.CostCenterName,Voucher_Entry.vNO1, Master_Region_Unit.Unit_Code,R.CombinedCode as ReferenceCode,R.HeadName as RName"
        sQry = sQry & " FROM         Voucher_Entry INNER JOIN "
        sQry = sQry & "         HeadMaster ON HeadMaster.HeadID = Voucher_Entry.Voucher_Account_Id INNER JOIN" & _
        " Master_Region_Unit ON Voucher_Entry.Voucher_Unit_ID = Master_Region_Unit.Unit_ID"
        sQry = sQry & " Left Join HeadMaster as R On R.HeadID=ReferenceID"
        ' The filter uses the current unit and an inclusive BETWEEN on both dates; rows are sorted
        ' by date.
        sQry = sQry & " Where Voucher_Unit_ID=" & Current_Unit_ID & " And  ( Voucher_Date between '" & Format(DateFrom.Value, "yyyy/MM/dd") & "' And '" & Format(dtpTo.Value, "yyyy/MM/dd") & "' ) Order By Voucher_Date"
        DSExport = New DataSet
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DSExport)
        GridVoucher.Rows.Clear()
        ' The grid is cleared and gets one row per pass, so J always equals I. Column order 0 to
        ' 15 is the order Save inserts into Access, so both must change together.
        For I = 0 To DSExport.Tables(0).Rows.Count - 1
            GridVoucher.Rows.Add()
            GridVoucher.Item(0, J).Value = DSExport.Tables(0).Rows(I).Item("HeadName")
            GridVoucher.Item(1, J).Value = DSExport.Tables(0).Rows(I).Item("Voucher_NO")
            GridVoucher.Item(2, J).Value = DSExport.Tables(0).Rows(I).Item("Voucher_Sr_NO")
            GridVoucher.Item(3, J).Value = DSExport.Tables(0).Rows(I).Item("Voucher_Type")
            GridVoucher.Item(4, J).Value = DSExport.Tables(0).Rows(I).Item("Voucher_Date")
            GridVoucher.Item(5, J).Value = DSExport.Tables(0).Rows(I).Item("Voucher_Amount")
            GridVoucher.Item(6, J).Value = DSExport.Tables(0).Rows(I).Item("Voucher_Amount_Type")
            GridVoucher.Item(7, J).Value = DSExport.Tables(0).Rows(I).Item("Narration")
            GridVoucher.Item(8, J).Value = DSExport.Tables(0).Rows(I).Item("Voucher_Type1")
            GridVoucher.Item(9, J).Value = DSExport.Tables(0).Rows(I).Item("CombinedCode")
            GridVoucher.Item(10, J).Value = DSExport.Tables(0).Rows(I).Item("ReferenceCode")
            GridVoucher.Item(11, J).Value = DSExport.Tables(0).Rows(I).Item("CostCenterCode")
            GridVoucher.Item(12, J).Value = DSExport.Tables(0).Rows(I).Item("CostCenterName")
            GridVoucher.Item(13, J).Value = DSExport.Tables(0).Rows(I).Item("Unit_Code")
            GridVoucher.Item(14, J).Value = DSExport.Tables(0).Rows(I).Item("RName")
            GridVoucher.Item(15, J).Value = DSExport.Tables(0).Rows(I).Item("VNO1")
            J = J + 1
        Next
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If GridVoucher.Rows.Count = 0 Then MsgBox("No Data To Export", MsgBoxStyle.Information) : Exit Sub
        ConAccess = New ADODB.Connection
        ConAccess.ConnectionString = ConStr
        ConAccess.Open()
        Try
        ' The Access Data table is emptied first, so it holds only the latest export.
        ConAccess.Execute("Delete From Data")
        ProgressBar1.Minimum = 0
        ' Value runs from 0 to Count - 1 inside the loop and is reset to 0 after success.
        ProgressBar1.Maximum = DSExport.Tables(0).Rows.Count

        For I = 0 To DSExport.Tables(0).Rows.Count - 1
            ProgressBar1.Value = I
            ' The insert has no column list, so values go in by position and must match the Data
            ' table's column order. Columns 1 and 2 go in unquoted as numbers; column 5 goes
            ' through Val, so a blank amount becomes 0.
            sQry = "Insert Into Data Values (" & "'" & SqlText(GridVoucher.Item(0, I).Value) & "'"
            sQry = sQry & "," & GridVoucher.Item(1, I).Value
            sQry = sQry & "," & GridVoucher.Item(2, I).Value
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(3, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(4, I).Value) & "'"
            sQry = sQry & "," & Val(GridVoucher.Item(5, I).Value)
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(6, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(7, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(8, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(9, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(10, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(11, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(12, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(13, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(14, I).Value) & "'"
            sQry = sQry & ",'" & SqlText(GridVoucher.Item(15, I).Value) & "')"
            ConAccess.Execute(sQry)
        Next
        ' With no WHERE clause every control row gets the new range. The overlap check in View
        ' then sees only the latest export.
        cmdMain = New SqlCommand("Update control set expFrom='" & Format(DateFrom.Value, "yyyy/MM/dd") & "' , expTo='" & Format(dtpTo.Value, "yyyy/MM/dd") & "'", ConnectionName)
        cmdMain.ExecuteNonQuery()
        MsgBox("Data Export Completed", MsgBoxStyle.Information)
        ProgressBar1.Value = 0
        Call ResetForm()
        Finally
            ' Runs whether the loop finishes or an Execute throws, so the Access connection is
            ' always released.
            ConAccess.Close()
        End Try
    End Sub
    Private Function SqlText(ByVal Value As Object) As String
        ' Concatenating with "" turns Nothing into an empty string; each quote is then doubled, so
        ' O'Neil becomes O''Neil inside the literal.
        Return Replace(Value & "", "'", "''")
    End Function
    Private Sub ExportData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PrevDate As Date
        ' The end date is capped at the day before the working date: a working date of the 10th
        ' allows the 9th at most.
        PrevDate = DateAdd(DateInterval.Day, -1, DateValue(Global_Working_Date))
        dtpTo.MaxDate = PrevDate
        ' Any existing shared connection is closed and replaced by a fresh one from
        ' Global_DataSet_Connection, which View and Save both use.
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlConnection
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()
        Call ResetForm()
    End Sub
    ''' <summary>
    ''' Returns False when DateFrom falls before FYearDateFrom or after FYearDateTo; both boundary
    ''' days are accepted.
    ''' </summary>
    Private Function Check_Financial_Date()
        If DateFrom.Value < FYearDateFrom Then
            Return False
        End If
        If DateFrom.Value > FYearDateTo Then
            Return False
        End If
        Return True
    End Function
End Class

' Builds a list of vouchers that were deleted and then prints it. The View button reads HISTORY
' rows flagged 'D' for the chosen voucher types, units and dates, and keeps only those with no
' matching VOUCHER_ENTRY row. Each kept voucher is added to ListView1, and ListView1 is the only
' hand-off to printing, so View must run before Print or the output is empty. Print fills either a
' Crystal report or a fixed-column text file that is sent to the printer picked in cmbPrinterName.
' The query also depends on Report_Unit_ID, FDateFrom and FDateTo, which are declared outside this
' class.
Imports ADODB
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports GalteLix.Common_Variable

Public Class frmDeleteList

    Dim ds As DataSet
    ''' <summary>
    ''' The class-level Int16 counter is shared by the loops in btnView_Click, dosRpt and laserRpt,
    ''' so it holds values only up to 32767.
    ''' </summary>
    Dim i As Int16
    Dim currentPrinter As String
    Dim Header1 As String = "EXAMPLE ENTERPRISES PVT. CO."
    Dim header2 As String = "Deleted Voucher History"
    ''' <summary>
    ''' One report object serves the whole form, so each laser print resets its data source and
    ''' parameters on the same instance.
    ''' </summary>
    Dim rpt As New cryRptWorkingStatu

    Private Sub frmDeleteList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListView1.BackColor = Color.FromArgb(200, 225, 200)
        ListView1.ForeColor = Color.Maroon
        Call Fill_Printer_Name()
    End Sub
    ''' <summary>
    ''' SelectedIndex is set to 0 on every pass, so the first installed printer ends up selected;
    ''' with no printers installed the combo stays empty.
    ''' </summary>
    Private Sub Fill_Printer_Name()
        cmbPrinterName.Items.Clear()
        Dim PrinterList As IEnumerator
        PrinterList = PrinterSettings.InstalledPrinters.GetEnumerator
        While PrinterList.MoveNext()
            PrinterName = PrinterList.Current
            cmbPrinterName.Items.Add(PrinterName)
            cmbPrinterName.SelectedIndex = 0
        End While
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Dim Str, Vtype As String
        ' Each unchecked type gets "0" so the IN list always has four entries, and Vf(3) is always
        ' "0"; with only Receipt checked the list is ('R','0','0','0').
        Dim Vf(3) As Char
        If rdbRcpt.Checked = True Then
            Vf(0) = "R"
        Else
            Vf(0) = "0"
        End If
        If rdbPymt.Checked = True Then
            Vf(1) = "P"
        Else
            Vf(1) = "0"
        End If
        If rdbJrnl.Checked = True Then
            Vf(2) = "J"
        Else
            Vf(2) = "0"
        End If
        Vf(3) = "0"
        ListView1.Items.Clear()

        ' DISTINCT makes each voucher number and type pair appear once. Report_Unit_ID is pasted
        ' straight into the IN list, so it must already be SQL list text. The date range is
        ' inclusive and is formatted as yyyy/MM/dd.
        Str = "SELECT DISTINCT voucher_no, voucher_type1"
        Str = Str & " FROM HISTORY WHERE flag = 'D' and voucher_unit_id in (" & Report_Unit_ID & ")"
        Str = Str & " and voucher_type1 in ('" & Vf(0) & "','" & Vf(1) & "','" & Vf(2) & "','" & Vf(3) & "') "
        Str = Str & " and (voucher_date between '" & Format(DateValue(FDateFrom), "yyyy/MM/dd") & "' and '" & Format(DateValue(FDateTo), "yyyy/MM/dd") & "')"
        Str = Str & "  ORDER BY voucher_no,voucher_type1"

        ds = New DataSet
        ADP = New SqlClient.SqlDataAdapter(Str, ConnectionName)

        ADP.Fill(ds)
        For i = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow = ds.Tables(0).Rows(i)
            ' Rows can only carry the types in the IN list, so one of the first three tests always
            ' sets Vtype, and the "S" mapping is not reached by this query.
            If dr("voucher_type1").ToString = "R" Then Vtype = "Receipt"
            If dr("voucher_type1").ToString = "P" Then Vtype = "Payment"
            If dr("voucher_type1").ToString = "J" Then Vtype = "Journal"
            If dr("voucher_type1").ToString = "S" Then Vtype = "Daily Sale"
            Str = "SELECT COUNT(*)"
            Str = Str & " FROM VOUCHER_ENTRY WHERE voucher_unit_id in (" & Report_Unit_ID & ") AND VOUCHER_NO=@voucher_no"
            Str = Str & " and (voucher_date between '" & Format(DateValue(FDateFrom), "yyyy/MM/dd") & "' and '" & Format(DateValue(FDateTo), "yyyy/MM/dd") & "')"
            Str = Str & " and voucher_type1=@voucher_type1"

            Cmd = New SqlClient.SqlCommand(Str, ConnectionName)
            Cmd.Parameters.AddWithValue("@voucher_no", dr("voucher_no").ToString)
            Cmd.Parameters.AddWithValue("@voucher_type1", dr("voucher_type1").ToString)
            ' A voucher is listed only when VOUCHER_ENTRY has no row with that number for the same
            ' units, dates and type, so vouchers that still exist are skipped.
            If Cmd.ExecuteScalar = 0 Then
                Dim Lst As New ListViewItem(Vtype)
                Lst.SubItems.Add(dr("voucher_no").ToString)
                ListView1.Items.Add(Lst)
            End If
            dr = Nothing
        Next
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both branches print whatever ListView1 holds at that moment, not a fresh query.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If rdbLaser.Checked Then
            laserRpt()
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = rpt
            frm_Crystal_Report_Viewer.Show()
        Else
            dosRpt()
            ' Fname is the temp-folder file that dosRpt just wrote.
            Call Print_Report(Fname, cmbPrinterName.Text)
        End If
    End Sub
    Private Sub dosRpt()
        Fname = IO.Path.Combine(IO.Path.GetTempPath(), "DeleteHistory.txt")
        Dim row As Integer = 1
        ' The first call passes "O" with Fname and the last passes "C" with Fname, and together
        ' they bracket every line written in between.
        Call pStr(row, 1, Chr(27) & "CH", "Yes", "O", Fname)
        row = row + 1
        Call pStr(row, 1, Chr(15) & Chr(14) & Header1 & Chr(18), "Yes", "", "")
        row = row + 1
        Call pStr(row, 1, header2, "Yes", "", "")
        row = row + 1
        Call pStr(row, 1, StrDup(79, "-"), "Yes", "", "")
        row = row + 1
        ' Text is placed at fixed columns 1, 6 and 56, giving the serial number, the type and the
        ' voucher number.
        Call pStr(row, 1, "S.No.", "", "", "")
        Call pStr(row, 6, "Voucher Type", "", "", "")
        Call pStr(row, 56, "Voucher No", "Yes", "", "")
        row = row + 1
        Call pStr(row, 1, StrDup(79, "-"), "Yes", "", "")
        ' Data rows are numbered from 6 on the first page.
        row = 6
        For i = 0 To ListView1.Items.Count - 1
            Call pStr(row, 1, i + 1, "", "", "")
            Call pStr(row, 6, ListView1.Items(i).SubItems(0).Text, "", "", "")
            Call pStr(row, 56, ListView1.Items(i).SubItems(1).Text, "Yes", "", "")
            row = row + 1
            ' After the row counter passes 62, the header block is written again and the counter
            ' is reset to 5.
            If row > 62 Then
                Call pStr(row, 1, Chr(15) & Chr(14) & Header1 & Chr(18), "Yes", "", "")
                row = row + 1
                Call pStr(row, 1, header2, "Yes", "", "")
                row = row + 1
                Call pStr(row, 1, StrDup(79, "-"), "Yes", "", "")
                row = row + 1
                Call pStr(row, 1, "S.No.", "", "", "")
                Call pStr(row, 6, "Voucher Type", "", "", "")
                Call pStr(row, 56, "Voucher No", "Yes", "", "")
                row = row + 1
                Call pStr(row, 1, StrDup(79, "-"), "Yes", "", "")
                row = 5
            End If
        Next
        row = row + 1
        Call pStr(row, 1, Chr(12) & StrDup(79, "-"), "Yes", "", "")
        row = row + 1
        Call pStr(row, 1, "", "Yes", "C", Fname)
    End Sub
    Private Sub laserRpt()
        Dim tBl As New DataSet1.dtWorkStatusDataTable
        ' Copy gives a plain DataTable with the typed table's columns. The UnitName and
        ' WorkingDAte columns are reused to hold the voucher type and number.
        Dim tBl1 As DataTable = tBl.Copy
        For i = 0 To ListView1.Items.Count - 1
            Dim tRow As DataRow = tBl1.NewRow
            tRow.Item("UnitName") = ListView1.Items(i).SubItems(0).Text
            tRow.Item("WorkingDAte") = ListView1.Items(i).SubItems(1).Text
            tBl1.Rows.Add(tRow)
        Next
        rpt.SetDataSource(tBl1)
        ' Parameters 0 and 1 are set by position to the two header strings, and field1 and field2
        ' name the column captions.
        rpt.SetParameterValue(0, Header1)
        rpt.SetParameterValue(1, header2)
        rpt.SetParameterValue("field1", "Voucher Type")
        rpt.SetParameterValue("field2", "Voucher No")
    End Sub
End Class

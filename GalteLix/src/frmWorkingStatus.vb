' Builds a list of every unit with its working date and prints it either as a Crystal report or as
' a plain-text file sent to a chosen printer. On load, regions are read in name order, then each
' region's units in name order, and each unit's working date is fetched with one scalar query, so
' the ListView rows are grouped by region. Both print paths read their rows back from the ListView
' rather than the database, so they print exactly what Load put there.
Imports System.Data.SqlClient

Public Class frmWorkingStatus
    Dim dsUnit, dsRegion As DataSet
    Dim iREgion, iUnit As Integer
    Dim cmdMain As SqlCommand
    Dim sDate As String
    Dim currentPrinter As String
    Dim Header1 As String = "NORTHWIND HOLIDAY GROUP"
    Dim header2 As String = "Unit Wise Working Status"
    Dim rpt As New cryRptWorkingStatu
    Private Sub frmWorkingStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sSQL As String = "select  * from Master_Region order by region_name"
        dsRegion = New DataSet
        ADP = New SqlDataAdapter(sSQL, ConnectionName)
        ADP.Fill(dsRegion)
        For iREgion = 0 To dsRegion.Tables(0).Rows.Count - 1
            sSQL = "select * from Master_Region_unit where unit_region_id=@RegionId " & _
                    " order by unit_name"
            dsUnit = New DataSet
            ADP = New SqlDataAdapter(sSQL, ConnectionName)
            ADP.SelectCommand.Parameters.AddWithValue("@RegionId", dsRegion.Tables(0).Rows(iREgion).Item("Region_id").ToString)
            ADP.Fill(dsUnit)
            For iUnit = 0 To dsUnit.Tables(0).Rows.Count - 1
                With dsUnit.Tables(0).Rows(iUnit)
                    cmdMain = New SqlCommand("select workingDate from master_parameter where unit_id=@UnitId", ConnectionName)
                    cmdMain.Parameters.AddWithValue("@UnitId", .Item("unit_id").ToString)
                    ' The date becomes day/month/year text here, and that text is what both print
                    ' paths output.
                    sDate = Format(cmdMain.ExecuteScalar, "dd/MM/yyyy")
                    Dim itmx As New ListViewItem(.Item("Unit_Name").ToString)
                    itmx.SubItems.Add(sDate)
                    ListView1.Items.Add(itmx)
                End With
            Next
        Next
        ListView1.BackColor = Color.FromArgb(200, 225, 200)
        ListView1.ForeColor = Color.Maroon
        Fill_Printer_Name()
    End Sub
    Private Sub Fill_Printer_Name()
        cmbPrinterName.Items.Clear()
        ' SelectedIndex is reset to 0 on every pass, so after the loop the first installed printer
        ' is the one selected.
        For Each PrinterName In Printing.PrinterSettings.InstalledPrinters
            cmbPrinterName.Items.Add(PrinterName)
            cmbPrinterName.SelectedIndex = 0
        Next
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If rdbLaser.Checked = True Then
            laserRpt()
            With frm_Crystal_Report_Viewer
                .CrystalReportViewer1.ReportSource = rpt
                .Show()
            End With
        Else
            dosRpt()
            Print_Report(Fname, cmbPrinterName.Text)
        End If
    End Sub
    Private Sub dosRpt()
        Fname = IO.Path.Combine(IO.Path.GetTempPath(), "WorkStatus.txt")
        Dim PN As Integer
        PN = 1
        ' Only this first call and the closing call pass Fname, with "O" and "C", and they bracket
        ' every other write; this escape-sequence line is written once and is not repeated with
        ' the later heading blocks.
        Call pStr(PN, 1, Chr(27) + "CH", "Yes", "O", Fname)
        PN = PN + 1
        Call pStr(PN, 1, Chr(15) + Chr(14) + Header1 + Chr(18), "Yes")
        PN = PN + 1
        Call pStr(PN, 1, header2, "Yes")
        PN = PN + 1
        Call pStr(PN, 1, StrDup(79, "-"), "Yes")
        PN = PN + 1
        ' Columns are fixed: serial number at 1, unit name at 6 and working date at 56, under
        ' 79-dash rules; only the last call on each row passes "Yes".
        Call pStr(PN, 1, "S.No.")
        Call pStr(PN, 6, "Unit Name")
        Call pStr(PN, 56, "Working Date", "Yes")
        PN = PN + 1
        Call pStr(PN, 1, StrDup(79, "-"), "Yes")
        PN = 6
        For I = 0 To ListView1.Items.Count - 1
            Call pStr(PN, 1, I + 1)
            Call pStr(PN, 6, ListView1.Items(I).SubItems(0).Text)
            Call pStr(PN, 56, ListView1.Items(I).SubItems(1).Text, "Yes")
            PN = PN + 1
            ' Example: the row written at 62 leaves PN at 63, so the heading block goes on rows 63
            ' to 67 and PN is then set back to 5 for the next unit.
            If PN > 62 Then
                Call pStr(PN, 1, Chr(15) + Chr(14) + Header1 + Chr(18), "Yes")
                PN = PN + 1
                Call pStr(PN, 1, header2, "Yes")
                PN = PN + 1
                Call pStr(PN, 1, StrDup(79, "-"), "Yes")
                PN = PN + 1
                Call pStr(PN, 1, "S.No.")
                Call pStr(PN, 6, "Unit Name")
                Call pStr(PN, 56, "Working Date", "Yes")
                PN = PN + 1
                Call pStr(PN, 1, StrDup(79, "-"), "Yes")
                PN = 5
            End If
        Next
        PN = PN + 1
        Call pStr(PN, 1, Chr(12) + StrDup(79, "-"), "Yes")
        PN = PN + 1
        Call pStr(PN, 1, "", "Yes", "C", Fname)
    End Sub
    Private Sub laserRpt()
        Dim dt As New DataSet1.dtWorkStatusDataTable
        Dim ds As System.Data.DataTable
        Dim dr As System.Data.DataRow
        ' Copy gives a plain DataTable with the typed table's columns; rpt is one form-level
        ' instance, so each click replaces its data source and parameters.
        ds = dt.Copy()
        For I = 0 To ListView1.Items.Count - 1
            dr = ds.NewRow
            dr.Item("UnitName") = ListView1.Items(I).SubItems(0).Text
            dr.Item("WorkingDAte") = ListView1.Items(I).SubItems(1).Text
            ds.Rows.Add(dr)
        Next
        rpt.SetDataSource(ds)
        rpt.SetParameterValue(0, Header1) 'Heading1
        rpt.SetParameterValue(1, header2) 'HEading2
        rpt.SetParameterValue("field1", "Unit Name")
        rpt.SetParameterValue("field2", "Working Date")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class

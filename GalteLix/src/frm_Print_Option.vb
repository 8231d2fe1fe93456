''' <summary>
''' Asked before a book or statement prints: Dot Matrix sets PrintingType to "DOS", Laser to "Crystal",
''' and PrinterName to the chosen printer. Cancel leaves PrintingType empty, so nothing prints.
''' </summary>
Public Class frm_Print_Option
    Private Sub frm_Print_Option_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbPrinterName.Items.Clear()
        For Each Printer As String In Printing.PrinterSettings.InstalledPrinters
            cmbPrinterName.Items.Add(Printer)
        Next
        If cmbPrinterName.Items.Count > 0 Then cmbPrinterName.SelectedIndex = 0
    End Sub

    Private Sub frm_Print_Option_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then PrintingType = ""
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If rdbDotMatrix.Checked = True Then
            PrintingType = "DOS"
        Else
            PrintingType = "Crystal"
        End If
        PrinterName = cmbPrinterName.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class

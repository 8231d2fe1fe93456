''' <summary>
''' Shows the report that a caller puts into CrystalReportViewer1.ReportSource.
''' </summary>
Public Class frm_Crystal_Report_Viewer
End Class

''' <summary>
''' Typed wrapper over the embedded rptReferenceReport.rpt.
''' </summary>
Public Class rptReferenceReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptReferenceReport.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

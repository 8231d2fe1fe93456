''' <summary>
''' Typed wrapper over the embedded rptRefHead.rpt.
''' </summary>
Public Class rptRefHead
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptRefHead.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

''' <summary>
''' Typed wrapper over the embedded cryRptWorkingStatu.rpt.
''' </summary>
Public Class cryRptWorkingStatu
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "cryRptWorkingStatu.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

''' <summary>
''' Typed wrapper over the embedded SubLedgerGroup.rpt.
''' </summary>
Public Class SubLedgerGroup
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "SubLedgerGroup.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

''' <summary>
''' Typed wrapper over the embedded SingleTrial_Balance.rpt.
''' </summary>
Public Class SingleTrial_Balance
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "SingleTrial_Balance.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

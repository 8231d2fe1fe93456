''' <summary>
''' Typed wrapper over the embedded cryIncomeExp.rpt.
''' </summary>
Public Class cryIncomeExp
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "cryIncomeExp.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

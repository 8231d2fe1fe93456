''' <summary>
''' Typed wrapper over the embedded rptPotVoucherPrint.rpt.
''' </summary>
Public Class rptPotVoucherPrint
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptPotVoucherPrint.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

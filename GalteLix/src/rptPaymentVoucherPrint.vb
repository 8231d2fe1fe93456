''' <summary>
''' Typed wrapper over the embedded rptPaymentVoucherPrint.rpt.
''' </summary>
Public Class rptPaymentVoucherPrint
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptPaymentVoucherPrint.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

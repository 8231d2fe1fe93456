''' <summary>
''' Typed wrapper over the embedded rptReceiptVoucherPrint.rpt.
''' </summary>
Public Class rptReceiptVoucherPrint
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptReceiptVoucherPrint.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

''' <summary>
''' Typed wrapper over the embedded rptJournalVoucherPrint.rpt.
''' </summary>
Public Class rptJournalVoucherPrint
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptJournalVoucherPrint.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

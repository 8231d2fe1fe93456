''' <summary>
''' Typed wrapper over the embedded rptSearchVoucherList.rpt.
''' </summary>
Public Class rptSearchVoucherList
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptSearchVoucherList.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

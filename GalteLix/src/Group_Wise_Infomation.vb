''' <summary>
''' Typed wrapper over the embedded Group_Wise_Infomation.rpt.
''' </summary>
Public Class Group_Wise_Infomation
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Group_Wise_Infomation.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

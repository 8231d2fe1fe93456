''' <summary>
''' Supplies cryRptPerformance reports through the ICachedReport interface. CreateReport builds a
''' fresh report on each call and passes it this component's Site. The remaining members return
''' fixed values and their setters discard any input. As a result caching is always on, database
''' logon info is never shared, and the timeout is always the library default.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> Public Class CachedcryRptPerformance
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region " ICachedReport Members "
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As cryRptPerformance
        report = New cryRptPerformance
        ' Copying Site ties the new report to the same container site as this component, or to
        ' none when Site is Nothing.
        report.Site = Site
        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' No key is derived from the request, so every call returns Nothing whatever the
    ''' RequestContext holds.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        key = Nothing
        Return key
    End Function
#End Region


End Class

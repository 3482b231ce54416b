''' <summary>
''' Cache adapter for the crstlDaily report, with the same fixed settings as CachedAnnexure4.
''' Caching is always on, database logon information is not shared, the library's default timeout
''' applies, and the cache key is left to the cache manager. Each CreateReport call returns a new
''' crstlDaily that carries this component's site.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> Public Class CachedcrstlDaily
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Assignments to all three properties are ignored, so these values cannot be changed
            ' at run time or from the designer.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            'do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As crstlDaily = New crstlDaily
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        'The default cache Key is produced internally by Cache Manager.
        'If default implemetation is enough, just return Nothing
        Return key
    End Function

End Class

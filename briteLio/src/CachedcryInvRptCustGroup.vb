''' <summary>
''' Serves cryInvRptCustGroup reports to a caching report host through the Crystal ICachedReport
''' interface. The host reads IsCacheable, ShareDBLogonInfo and CacheTimeOut. Their getters return
''' fixed values, and their empty setters let assignments have no effect. CreateReport builds a new
''' report on every call and sites it the same way as this component. GetCustomizedCacheKey returns
''' Nothing for any request, so it derives nothing from the request.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcryInvRptCustGroup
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


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim report As cryInvRptCustGroup = New cryInvRptCustGroup
        ' Sharing Site lets the new report use this component's container services. When the
        ' component is unsited, this copies Nothing.
        report.Site = Me.Site
        Return report

    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As String = Nothing
        Return key
    End Function

End Class

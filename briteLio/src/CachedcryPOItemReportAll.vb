' Wraps the cryPOItemReportAll report as a Crystal ICachedReport component. Report-source caching
' can build the report through CreateReport and keep it for the default timeout.
Imports System
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcryPOItemReportAll
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Every property setter in this class is empty, so assignments are ignored and each getter
    ''' always returns its fixed value.
    ''' </summary>
    Public Overridable Overloads Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Overloads Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Overloads Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Builds a new report on each call and gives it this component's Site, so it joins the same
    ''' container.
    ''' </summary>
    Public Overridable Overloads Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As cryPOItemReportAll = New cryPOItemReportAll
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Returns Nothing, so no request-specific cache key is supplied.
    ''' </summary>
    Public Overridable Overloads Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

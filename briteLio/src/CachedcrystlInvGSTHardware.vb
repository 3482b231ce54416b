' Wraps a report class in the Crystal Reports ICachedReport contract so that a report cache can
' build and reuse it. The cache gets fresh instances from CreateReport, reads the fixed policy
' properties, and asks GetCustomizedCacheKey for a key. Every setter discards its value, so the
' policy cannot be changed at run time.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrystlInvGSTHardware
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The setter is empty, so assigning False has no effect and the report always reports itself
    ''' as cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Returns a new crystlInvGSTHardware each call, handing it this component's Site.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rptDoc As crystlInvGSTHardware
        rptDoc = New crystlInvGSTHardware
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' Returns Nothing, so no custom cache key is supplied for any request.
        key = Nothing

        Return key
    End Function
End Class

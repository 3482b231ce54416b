' Lets Crystal's report-caching framework build and describe the challan report. CreateReport
' makes a new cryChallanDualLLBI, and the other members give fixed answers to the caching
' questions.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<Global.System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> Public Class CachedcryChallanDualLLBI
    Inherits Component
    Implements ICachedReport

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " ICachedReport Implementation "

    ''' <summary>
    ''' Returns Nothing for every request, so no request-specific cache key is ever supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
    ''' <summary>
    ''' The getters of IsCacheable, ShareDBLogonInfo and CacheTimeOut return constants, and each
    ''' setter drops its value.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New cryChallanDualLLBI
        ' Copies this component's Site onto the new report, so both share the same container site.
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)

        End Set
    End Property

#End Region

End Class

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrystlDBInvGSTHardware
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region "ICachedReport Members"

    'Gets a value indicating whether the report is a candidate for caching.
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This always returns True. The setter discards any value, so caching cannot be
            ' switched off through this property.
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    'Gets a value indicating whether the cache should be shared among logons.
    'ShareDBLogonInfo should be false if CreateReport uses security information
    'supplied by Information.ApplicationUserName or Sessions.
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This always returns False, and the setter discards any value.
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    'Gets a TimeSpan indicating how long the report should remain in the cache.
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The setter is empty, so the timeout stays at the library default.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)

        End Set
    End Property

    'This method is called when loading a report from the cache fails.
    'In this method you should create the report and populate the re-created report with data.
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A fresh report is built on every cache miss. It is given this component's Site, which
        ' may be Nothing when the component has no container.
        Dim oCrys As New crystlDBInvGSTHardware
        oCrys.Site = Site
        Return oCrys
    End Function

    'The string returned by this method should be different for different 
    'combinations of user parameters. 
    'The string is used when a report is cached to identify the report. 
    'When a request is made to retrieve a report from the cache, this method is called and 
    'the string is used to determine if a report meeting those parameters has been cached.
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Every request gets Nothing as its key, whatever its parameters.
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class

' Exposes the cryProdRkingRpt report to the Crystal Reports caching framework as a designer
' component. The framework reads the three properties to decide whether and how long to cache, and
' calls CreateReport for a new report document when it needs one.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel
Imports System.Drawing

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedcryProdRkingRpt
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
#Region " Constructors "
    
    Public Sub New()
        MyBase.New
    End Sub
    
#End Region
    
#Region " Properties "
    
    <Browsable(false)>  _
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Caching is always on, since the setter discards whatever value is assigned.
            Return true
        End Get
        Set
        End Set
    End Property
    
    <Browsable(false)>  _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Always false, so database logon information is not shared between cached reports,
            ' whatever the caller sets.
            Return false
        End Get
        Set
        End Set
    End Property
    
    <Browsable(false)>  _
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The timeout is fixed at the library default, and assignments to it have no effect.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
    
#End Region
    
#Region " Methods "
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As cryProdRkingRpt = new cryProdRkingRpt
        ' The new report gets this component's Site, so it shares the same container.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As System.String = Nothing
        ' Returns Nothing for every request, so no customized cache key is ever supplied.
        Return key
    End Function
    
#End Region
    
End Class

' Supplies Crystal Reports with a cacheable source for the crystlInvoiceGSTDown report through the
' ICachedReport interface. The caching engine reads the three fixed properties below to decide
' whether and how long to cache, and calls CreateReport to obtain a fresh report instance.
Option Strict Off
Option Explicit On
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrystlInvoiceGSTDown

    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New

    End Sub 'New


    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <Description("If true, the ReportSource will try to use a previously cached version of the report instead of creating a new one when ReportSource is called.")> _
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get

            ' The setter below discards its value, so caching stays on whatever a caller assigns.
            Return True

        End Get

        Set(ByVal value As Boolean)

        End Set
    End Property

    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <Description("If true, the ReportSource will disconnect the datasource so that the logoninformation won't be serialized.")> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get

            ' Fixed at False, and assignments are ignored like the other properties.
            Return False

        End Get

        Set(ByVal value As Boolean)

        End Set
    End Property

    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <Description("Specifies the expiration time of the report, the ReportSource will try to get ReportDocument from the cache when ReportSource is called if it isn't expired")> _
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get

            ' The timeout comes from the library's shared constant, and the setter ignores any
            ' TimeSpan passed in.
            Return CachedReportConstants.DEFAULT_TIMEOUT

        End Get

        Set(ByVal value As TimeSpan)

        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New crystlInvoiceGSTDown()
        ' Copies this component's Site onto the new report so both sit in the same container.
        report.Site = Me.Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Always Nothing, so no request-specific cache key is supplied.
        Dim key As String = Nothing
        Return key
    End Function
End Class

' Wraps the report file cryInvItemReportAll.rpt, which is embedded in the assembly, as a typed
' ReportDocument, and adds a component through which a report viewer can cache it. The report
' class has five section getters and ten parameter getters that read the loaded definition by
' position, so they stay correct only while the .rpt keeps its sections and parameters in that
' order. CachedcryInvItemReportAll answers the viewer's caching questions with constants and,
' through CreateReport, hands out a fresh report that shares its own site. Setters throughout
' discard their values, and Option Strict Off allows late binding and implicit narrowing in this
' file.
Option Strict Off
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine


''' <summary>
''' A typed wrapper for this one report. Its getters hold nothing themselves and only look up the
''' base class's definition objects.
''' </summary>
Public Class cryInvItemReportAll
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    ''' <summary>
    ''' The bare .rpt file name. Keep it in step with FullResourceName when renaming the report
    ''' file; the setter cannot change it.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "cryInvItemReportAll.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Always True. The setter discards any value assigned.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' The report is loaded from the assembly resource under this exact name. It must match
            ' the namespace briteLio and the .rpt file name; renaming either one alone breaks
            ' loading.
            Return "briteLio.cryInvItemReportAll.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The sections are read by index 0 through 4 of ReportDefinition.Sections. The names here are
    ''' not checked against the report, so a section inserted in the .rpt shifts every later getter
    ''' by one.
    ''' </summary>
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    ''' <summary>
    ''' The first nine parameter getters use the same names at the same positions as in cryGRN.
    ''' Index 9, the last one here, is paramText. The report's parameter order has to match this
    ''' list, or these getters return the wrong fields.
    ''' </summary>
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramTaxTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramLBTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramTotalGrand() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramSortBy() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramFromDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramToDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramcmpAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramText() As CrystalDecisions.Shared.IParameterField
        Get
            ' This is the last index used, 9. The loaded report must have at least ten parameter
            ' fields for this getter to find one.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property
End Class

'''<summary>
'''This is a cached report that can be viewed by the CrystalReportViewer.  
'''To use the cached report with the viewer, go to the generated
'''code of the form or webform with a viewer and in the Page Load
'''Event add the following code, modifying it for your application's
'''specific code.  Obviously, this only  needs to be run when the
'''report is first viewed.
'''
'''' Create the report and set its report source as below
'''Dim report As New CachedcryInvItemReportAll()
'''Me.CrystalReportViewer1.ReportSource = report
'''</summary>
<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedcryInvItemReportAll
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    ''' <summary>
    ''' A parameterless constructor, so the component can be created from the toolbox or the
    ''' designer.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Always True and not settable, so a viewer may cache this report.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Database logon info is not shared, and the setter cannot change that.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the library's default timeout constant. Assignments are ignored, so this getter is
    ''' the only place to change the timeout.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Builds a new cryInvItemReportAll on every call, so no report object is shared between calls.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim Report As cryInvItemReportAll = New cryInvItemReportAll
        ' Copies this component's site, possibly Nothing, onto the new report so both sit in the
        ' same container.
        Report.Site = Me.Site
        Return Report
    End Function
    
    ''' <summary>
    ''' The request argument is not read, so every request gets the same key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing supplies no custom key, which leaves the default key built from the
        ' items listed below in effect.
        Dim key As String = Nothing
        
        'The default cache key is programatically generated in the following order:
        '1. Report Name
        '2. Data Refresh Date/Time
        '3. The parameter fields that are used in the record selection formula in the order in which they appear.
        '4. The logged on user info for those parameters that have their "Prompt with current value" property set to true.
        return key
    End Function
End Class

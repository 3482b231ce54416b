' Wraps the report file cryGRN.rpt, which is embedded in the assembly, as a strongly typed
' ReportDocument, and pairs it with a component that lets a report viewer cache it. cryGRN names
' its resource through properties that return fixed values. It has five section getters and
' sixteen parameter getters, and each one indexes the loaded report definition by position, so
' each is correct only while the .rpt keeps that order. CachedcryGRN is the object a viewer holds:
' reports are obtained from it through CreateReport, which builds a fresh cryGRN and gives it this
' component's site. Every settable property in both classes returns a constant and discards
' assignments, and Option Strict Off allows late binding and implicit narrowing conversions
' throughout the file.
Option Strict Off
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine


''' <summary>
''' A typed wrapper for one embedded report that keeps no state of its own. Every getter reads the
''' base class's ReportDefinition or DataDefinition, so what it returns depends on the layout of the
''' loaded .rpt and not on anything declared here.
''' </summary>
Public Class cryGRN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    ''' <summary>
    ''' Gives the bare file name of the embedded report, the short counterpart of FullResourceName.
    ''' The setter ignores the value, so the name cannot be changed at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "cryGRN.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed at True. Assignments are dropped, as with every overridden property in this class.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The report is loaded from the assembly resource under this exact name: the namespace briteLio
    ''' plus the file name. Renaming the .rpt file or moving it to another namespace without
    ''' updating both names here breaks loading.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "briteLio.cryGRN.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The section getters map to positions 0 through 4 of ReportDefinition.Sections, in the order
    ''' the .rpt lays out its sections. Adding, removing or reordering sections in the report
    ''' changes which Section each name returns. The two attributes keep these getters out of
    ''' designer serialization and out of the property grid.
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
            ' PageHeaderSection1 is simply position 1. Nothing here checks the kind of section
            ' found there, so a reordered report would return a different section under this name.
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
    ''' The parameter getters are positional as well, running from index 0 here to index 15 at
    ''' Parameter_paramTds. The report must therefore define at least 16 parameter fields, in
    ''' exactly this order, for each getter to reach the field its name suggests.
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
            ' Positions 6 and 7 hold the from and to dates. If the report swaps these parameters
            ' or inserts others ahead of them, both getters return the wrong fields and nothing in
            ' this class signals it.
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
    Public ReadOnly Property Parameter_paramCash() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramTax1() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramTax2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramTax3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramSubTot() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_paramTds() As CrystalDecisions.Shared.IParameterField
        Get
            ' This is the highest index used, 15. If the loaded report has fewer than 16 parameter
            ' fields, this getter has no field at that position to return.
            Return Me.DataDefinition.ParameterFields(15)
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
'''Dim report As New CachedcryGRN()
'''Me.CrystalReportViewer1.ReportSource = report
'''</summary>
<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedcryGRN
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    ''' <summary>
    ''' The parameterless constructor lets the designer and the toolbox create this component; the
    ''' ToolboxBitmap attribute supplies the toolbox image.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Always True and cannot be set, so a viewer is allowed to cache reports from this source.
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
    ''' Always False, so reports from this source do not share database logon info. The setter
    ''' cannot turn sharing on.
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
    ''' Uses the library's default timeout constant rather than a value of its own. Because
    ''' assignments are ignored, changing the timeout means editing this getter.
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
    ''' Each call builds a new cryGRN and does not reuse an earlier one, so every report handed out
    ''' is a separate object.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim Report As cryGRN = New cryGRN
        ' Passes on this component's site so the report shares the container of the component that
        ' created it. The site is Nothing when this component has not been sited.
        Report.Site = Me.Site
        Return Report
    End Function
    
    ''' <summary>
    ''' The request argument is never read, so the key does not vary with the request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing supplies no custom key, so the default key built from the items listed
        ' below stays in effect.
        Dim key As String = Nothing
        
        'The default cache key is programatically generated in the following order:
        '1. Report Name
        '2. Data Refresh Date/Time
        '3. The parameter fields that are used in the record selection formula in the order in which they appear.
        '4. The logged on user info for those parameters that have their "Prompt with current value" property set to true.
        return key
    End Function
End Class

' Wraps an embedded Crystal Reports layout as a strongly typed report class, and pairs it with a
' component that lets the report cache build and reuse copies of it. The report class points the
' engine at its .rpt resource. It exposes each section and parameter field by a fixed position, so
' callers set values through named properties instead of raw indexes. The cached class creates a
' fresh report instance on each request, passes on its own Site, and reports fixed caching
' settings. Both classes depend on the section and parameter order stored in the .rpt matching the
' indexes used here.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


''' <summary>
''' ReportClass loads the layout from the assembly through the resource names below. Every accessor
''' indexes into the loaded definition each time it is read and keeps no copy of its own.
''' </summary>
Public Class cryChallanDualLLBIAmt
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Short name of the layout file. The setter discards assignments, so the name cannot be
    ''' redirected at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String 
        Get
            Return "cryChallanDualLLBIAmt.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True. Writes are discarded, so the value the engine reads from this class never
    ''' changes.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean 
       Get
            Return True
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fully qualified name of the embedded resource. The briteLio prefix must match the name under
    ''' which the .rpt is embedded in the assembly, or the layout cannot be found when the report
    ''' loads.
    ''' </summary>
    Public Overrides Property FullResourceName() As String 
        Get
            Return "briteLio.cryChallanDualLLBIAmt.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Section accessors use zero-based positions in the layout, not names, running from 0 here to
    ''' 8 for the page footer. The two attributes hide the property from the property grid and keep
    ''' the designer from serializing it, which holds for every accessor below.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property secReportHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Inserting or reordering sections in the layout shifts these positions. Each getter
            ' would then silently return a different section, or throw if the position no longer
            ' exists.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCompImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Positions 2 and 3 follow the page header and precede the customer section at 4, so
            ' code that hides or formats them must use these accessors rather than guessed
            ' numbers.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secHeaderADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCustHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secDetails() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The details section repeats once per data row. Sections at lower positions print
            ' above the rows and those at higher positions below them.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secReportFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The report footer sits at 6 and the page footer is last at 8, so the section at 7
            ' lies between them.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secFooterADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    ''' <summary>
    ''' Parameter accessors index DataDefinition.ParameterFields by position, from 0 to 28, giving
    ''' 29 parameters in all. Each position must match the parameter's place in the .rpt, so adding
    ''' or removing a parameter there shifts every later accessor. A position past the end throws
    ''' when that getter runs, not when the class is created.
    ''' </summary>
    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 0, so this is the first parameter the layout declares.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramBuLin() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramChallanHeader() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramChallanNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramChallanDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramOrderDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property


    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paraRefNo() As CrystalDecisions.Shared.IParameterField
        Get
            ' This accessor is named paraRefNo, unlike the param prefix used elsewhere. Callers
            ' must use that exact spelling, and renaming it changes the public surface.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property


    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramOrderNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramCmpNameSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property


     <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTerms() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAmtInWords() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 16. Any text the report shows for this parameter comes from whatever value
            ' the caller assigns, because the class itself computes nothing.
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTotalQty() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property


    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTotal_text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGodNM() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property


    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustom() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom4() As CrystalDecisions.Shared.IParameterField
        Get
            ' Custom4 is at 23, ahead of Custom3 at 24 and Custom2 at 25, while paramCustom is at
            ' 22. The numeric suffix therefore does not give the position, and only the index in
            ' each getter is authoritative.
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramContact() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramWeb() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property


     <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramEmail() As CrystalDecisions.Shared.IParameterField
        Get
            ' This is the last parameter, at position 28. A parameter appended to the layout would
            ' take position 29 and need a new accessor here.
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property

End Class


''' <summary>
''' Component that the report caching framework uses to create and configure copies of the report.
''' The ToolboxBitmap attribute only supplies a designer icon named report.bmp, resolved against the
''' type ExportOptions.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcryChallanDualLLBIAmt
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Does nothing beyond Component setup. The report itself is built later, in CreateReport.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always True, so the cache may hold instances of this report. As with the other settings
    ''' here, the setter ignores any value assigned.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False, and assigning True through the setter has no effect.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Uses the library's default timeout constant rather than a span chosen for this report.
    ''' Assigning a new TimeSpan is ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new, separate report object, so cached copies do not share state through
    ''' this component.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As cryChallanDualLLBIAmt
        rpt = New cryChallanDualLLBIAmt()
        ' Copies this component's Site so the new report is attached to the same container.
        rpt.Site = Me.Site
        ' Assigning to the function name sets the return value. Clearing rpt afterwards only drops
        ' the local reference, and the returned report is unaffected.
        CreateReport = rpt
        rpt = Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing for every request, and the request argument is never read, so this component
    ''' supplies no custom cache key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        key = Nothing
        GetCustomizedCacheKey = key
    End Function

End Class

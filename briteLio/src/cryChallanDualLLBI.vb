' Binds the cryChallanDualLLBI.rpt layout to a strongly typed ReportClass, so callers reach its
' sections and parameter fields through named properties instead of raw indexes. Each section
' property reads ReportDefinition.Sections at a fixed position, and each parameter property reads
' DataDefinition.ParameterFields at a fixed position. These properties therefore stay correct only
' while the order inside the .rpt matches these numbers. The resource-name properties tell the
' Crystal engine which embedded layout to load, and CachedcryChallanDualLLBI constructs this class
' when a cached report is requested.
Imports System.ComponentModel

''' <summary>
''' Every property here is read-only in practice: the overridden resource properties ignore
''' assignments, and the section and parameter properties have no setter at all.
''' </summary>
Public Class cryChallanDualLLBI
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Plain file name of the embedded layout. The setter is a no-op, so assigning a different name
    ''' leaves the report bound to the same file.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "cryChallanDualLLBI.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True. Assignments are dropped, so the value the base ReportClass reads never
    ''' changes at run time.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Namespace-qualified resource name: the root namespace briteLio, a dot, then
    ''' cryChallanDualLLBI.rpt. It must equal the manifest name of the embedded .rpt. If the file or
    ''' the root namespace is renamed without updating this string, the layout can no longer be
    ''' found under this name.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "briteLio.cryChallanDualLLBI.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
    End Property

#Region "Visable Sections"

    ''' <summary>
    ''' Browsable(False) together with Hidden serialization keeps this property out of the
    ''' designer's property grid and out of generated designer code; the same pair is on every
    ''' section and parameter property. Sections(0) is the first section stored in the report
    ''' definition.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property secReportHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' Index 1. The following section properties step the index by one up to 8, mirroring the
    ''' section order stored in the .rpt.
    ''' </summary>
    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCompImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The lookup is purely positional. If a section were inserted in the layout before
            ' this one, this property would return the inserted section instead.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secHeaderADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCustHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secDetails() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The details section sits at 5 because three extra sections come between the page
            ' header at 1 and it, so its index is not the usual third position.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secReportFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The report footer is at 6, ahead of secFooterADImage at 7 and the page footer at 8.
            ' The numbering follows the layout's stored order, not a header/footer pairing.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secFooterADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections(8) is the highest index used, so the layout is expected to hold nine
            ' sections, numbered 0 to 8.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property


#End Region

#Region "Parameter Fields"


    ''' <summary>
    ''' Parameters are looked up by position, not by name. This one is index 0, and each following
    ''' property rises by one up to 28, so 29 parameters are expected. For example, if a new
    ''' parameter were placed at position 5, Parameter_paramCustName would return that new field,
    ''' and Parameter_paramCustAdd would return the old paramCustName.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), _
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBuLin() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramAdd2 is at 3, right after paramAdd at 2, while the matching customer pair is
            ' split between 6 and 12, so position cannot be inferred from the name pattern.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramChallanHeader() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramCustName at 5 starts the customer block, which continues with paramCustAdd at
            ' 6.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramCustAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramChallanNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramChallanDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramChallanDate is 8 and paramOrderDt is 9, so the two dates are adjacent, but
            ' paramOrderNo is at 11, after paraRefNo at 10.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramOrderDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paraRefNo() As CrystalDecisions.Shared.IParameterField
        Get
            ' The property keeps the paraRefNo spelling of its name. Renaming it changes the
            ' public member that code using this class binds to, even though the index stays 10.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramOrderNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramCustAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramCustAdd2 is at 12, six places after paramCustAdd at 6, because the .rpt stores
            ' it after the order fields.
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramVat() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramVat at 13 and paramCustVat at 17 are separate positions; swapping them in the
            ' layout would swap what these two properties return.
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramCmpNameSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramTerms() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramAmtInWords() As CrystalDecisions.Shared.IParameterField
        Get
            ' Only the parameter field object is returned. No amount is computed, formatted or
            ' converted here, and whatever value the field holds comes from the caller that sets
            ' it.
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramCustVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramTotalQty() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramTotalQty is 19 and paramTotal_text is 20, so the two totals sit side by side in
            ' the parameter list.
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <Browsable(False), _
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramTotal_text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    <Browsable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGodNM() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 21 comes right before the four custom parameters that start at 22.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property


    <Browsable(False), _
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom() As CrystalDecisions.Shared.IParameterField
        Get
            ' The custom parameters do not follow their numeric suffixes: paramCustom is 22,
            ' paramCustom4 is 23, paramCustom3 is 24 and paramCustom2 is 25. Code that picks one
            ' of them must go through these property names rather than compute an index from the
            ' suffix.
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    <Browsable(False), _
                DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramCustom4() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property


    <Browsable(False), _
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    <Browsable(False), _
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

    <Browsable(False), _
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramContact() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramContact at 26, paramWeb at 27 and paramEmail at 28 close the list in that
            ' order.
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property

    <Browsable(False), _
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property Parameter_paramWeb() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property

    <Browsable(False), _
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramEmail() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 28 is the last parameter. A parameter appended to the end of the .rpt would
            ' take index 29 and needs a new property here before it can be reached by name.
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property


#End Region

End Class

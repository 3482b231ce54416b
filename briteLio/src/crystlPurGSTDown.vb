Option Strict Off
Option Explicit On
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
''' <summary>
''' Typed wrapper over the embedded crystlPurGSTDown.rpt layout. Every section and parameter
''' accessor below finds its item by position, not by name. These indices are tied to the order
''' inside the .rpt file and must be updated whenever its sections or parameters are added, removed
''' or reordered. An index that has shifted but is still in range returns a different item without
''' any error.
''' </summary>
Public Class crystlPurGSTDown
    Inherits ReportClass

    ''' <summary>
    ''' Only chains to the ReportClass constructor and keeps no fields of its own. Every accessor
    ''' below reads the base object's ReportDefinition or DataDefinition when it is called, so a
    ''' wrong index fails or misleads on first access, not at construction.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Overrides the base member so the base class always sees this fixed name. A caller can assign
    ''' a different name without any error, but reading the property back still yields this string,
    ''' so the wrapper cannot be pointed at another layout this way.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' Short file name of the layout. The setter discards assignments, so this property
            ' always reports the same resource.
            Return "crystlPurGSTDown.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' ResourceName, NewGenerator and FullResourceName all ignore their setters, so these values
    ''' stay constant for the lifetime of every instance.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Fixed at True. As with the other overridden properties here, assigned values are
            ' discarded.
            Return true
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Names the same layout as ResourceName, in qualified form. The text after the namespace
    ''' prefix equals the ResourceName string, so a rename has to change both getters together to
    ''' keep them in step.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' Must match the full name of the embedded resource, the namespace prefix followed by
            ' the file name. If the .rpt file or the briteLio namespace is renamed, this string has
            ' to change with it.
            Return "briteLio.crystlPurGSTDown.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization. The value is read live from
    ''' ReportDefinition on each access, so generated code has nothing to store. Every accessor
    ''' below carries the same pair of attributes.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secReportHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections run from 0 to 8 in layout order: report header, page header, three further
            ' sections, details, report footer, one more section and the page footer last.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' Page header at index 1, directly after the report header at 0. If the page header were moved
    ''' above the report header in the layout, these two accessors would swap results with no error.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secPageHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    ''' <summary>
    ''' Index 2, the first of the three sections between the page header and details. A reshuffle
    ''' that keeps nine sections still reads in range here and returns whatever section now sits
    ''' second after the headers.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secCompImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    ''' <summary>
    ''' Index 3, between secCompImage and secCustHeader. Adding or removing any section above it
    ''' moves this index with them.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secHeaderADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' Index 4, the last section before details. If secHeaderADImage were removed from the layout,
    ''' this accessor would return the details section, and secDetails at 5 would return the report
    ''' footer.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secCustHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secDetails() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Details sit at index 5 because five sections precede them. Inserting one more
            ' section above shifts this index and every later one by one.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    ''' <summary>
    ''' Adding a section between details and the report footer would move the report footer to 7 and
    ''' push the page footer to 9, past the highest index used in this class.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secReportFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The report footer is at 6, ahead of secFooterADImage at 7 and the page footer at 8.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' Index 7, the only section accessor between the report footer and the page footer.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secFooterADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    ''' <summary>
    ''' Index 8 is the highest section index read here, so the layout needs at least nine sections
    ''' or reading this property fails. Lower section accessors keep working when this one fails.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secPageFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    ''' <summary>
    ''' Nothing in this class compares the name of the returned field with the accessor name. A
    ''' mismatch between position and name therefore raises no error here.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter accessors map to positions 0 through 55 of ParameterFields, 56 fields in
            ' all. The index follows the parameter list inside the .rpt, not the property name.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    ''' <summary>
    ''' If the .rpt gained a parameter at position 1, this accessor would return that new field, and
    ''' Parameter_paramAdd at 2 would return what used to be paramBuLin.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramBuLin() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    ''' <summary>
    ''' paramAdd at 2 and paramAdd2 at 3 are adjacent. Swapping them in the .rpt keeps both indices
    ''' in range but exchanges what the two accessors return.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    ''' <summary>
    ''' Worked case: if paramAdd at 2 were removed from the .rpt, this index would hold
    ''' paramInvHeader. Every accessor from here down would then read one position too far, and
    ''' Parameter_paramIGSTAmt at 55 would fall out of range because only 55 fields would remain.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    ''' <summary>
    ''' Index 4, the last of the first five fields before paramCmpNameSign.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramInvHeader() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    ''' <summary>
    ''' Index 5, kept apart from paramCMPName at 0. The two names differ in case as well as suffix,
    ''' but the accessor depends only on the position.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCmpNameSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    ''' <summary>
    ''' Index 6, directly after paramCmpNameSign at 5.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    ''' <summary>
    ''' Index 7, the first of three adjacent fields from 7 to 9 that ends with paramDisPer.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramPack() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    ''' <summary>
    ''' Index 8, between paramPack at 7 and paramDisPer at 9.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramDiscount() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    ''' <summary>
    ''' paramDisPer at 9 follows paramDiscount at 8. paramDisThro shares the prefix but sits far
    ''' away at 19.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramDisPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTax() As CrystalDecisions.Shared.IParameterField
        Get
            ' The tax fields run paramTax at 10, paramTaxNm at 11 and paramTaxPer at 12, which
            ' differs from the order their names suggest.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    ''' <summary>
    ''' Index 11, between paramTax at 10 and paramTaxPer at 12.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTaxNm() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    ''' <summary>
    ''' Index 12, the last of the tax trio, with paramOthTxt following at 13.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTaxPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    ''' <summary>
    ''' paramOthTxt at 13 comes before paramOth at 14, the reverse of paramInvTot at 32 ahead of
    ''' paramTotal_text at 33.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOthTxt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    ''' <summary>
    ''' Index 14, the last field before the pair paramVat and paramCustVat.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOth() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    ''' <summary>
    ''' paramVat and paramCustVat are adjacent at 15 and 16, while paramVatLaw, which shares the
    ''' prefix, is at 30.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    ''' <summary>
    ''' Index 16, the last field before the customer block that starts at 17.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Customer fields are split up: paramCustName is at 17 and paramCustAdd at 18, but
            ' paramCustAdd2 is far later at 41.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    ''' <summary>
    ''' Index 18, directly after paramCustName at 17 and before paramDisThro at 19.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    ''' <summary>
    ''' paramDisThro at 19 is ten positions after paramDiscount at 8, so inserting anything between
    ''' 9 and 19 in the .rpt shifts this index but not those two.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramDisThro() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    ''' <summary>
    ''' Index 20, directly before the invoice and order number block that starts at 21.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramNote() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    ''' <summary>
    ''' paramInvDate at 21 and paramInvNo at 26 are five positions apart, with the other field pairs
    ''' between them.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramInvDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property

    ''' <summary>
    ''' paramChlDt at 22 and paramChlNo at 25 are three positions apart, with the paramOrDt and
    ''' paramOrdNo pair between them.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramChlDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    ''' <summary>
    ''' paramOrDt at 23 and paramOrdNo at 24 are adjacent, but their prefixes are spelled
    ''' differently, so a search by one prefix misses the other field.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOrDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property

    ''' <summary>
    ''' Index 24, directly after paramOrDt at 23.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOrdNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    ''' <summary>
    ''' Index 25, which closes the nesting around the paramOrDt and paramOrdNo pair at 23 and 24.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramChlNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

    ''' <summary>
    ''' Index 26, the partner of paramInvDate at 21 and the first field after the paramChlNo,
    ''' paramInvNo, paramLRDt run begins.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramInvNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property

    ''' <summary>
    ''' paramLRDt at 27 and paramLRNo at 28 are adjacent, like paramOrDt and paramOrdNo at 23 and
    ''' 24.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLRDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property

    ''' <summary>
    ''' Index 28, the last field of the block from 21 to 28.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLRNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property

    ''' <summary>
    ''' Index 29, directly before paramVatLaw at 30.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTerms() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(29)
        End Get
    End Property

    ''' <summary>
    ''' Index 30, fifteen positions after paramVat at 15.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramVatLaw() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(30)
        End Get
    End Property

    ''' <summary>
    ''' Index 31, directly before the totals block that runs from 32 to 40.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAmtInWords() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(31)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramInvTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' Label and value pairs are not ordered consistently. paramInvTot (32) comes before
            ' paramTotal_text (33), while paramSub_Tot_Text (35) comes before paramSubTot (36) and
            ' paramGrand_Text (39) before paramGrandTot (40).
            Return Me.DataDefinition.ParameterFields(32)
        End Get
    End Property

    ''' <summary>
    ''' Index 33, directly after paramInvTot at 32.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTotal_text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(33)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramPack_Text() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramPack_Text sits at 34, far from paramPack at 7.
            Return Me.DataDefinition.ParameterFields(34)
        End Get
    End Property

    ''' <summary>
    ''' Index 35, directly after paramPack_Text at 34.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramSub_Tot_Text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(35)
        End Get
    End Property

    ''' <summary>
    ''' Index 36, which follows its text field paramSub_Tot_Text at 35.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramSubTot() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(36)
        End Get
    End Property

    ''' <summary>
    ''' paramLBT_Per at 37 comes before paramLBT at 38, the opposite order from paramTax at 10 ahead
    ''' of paramTaxPer at 12.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLBT_Per() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(37)
        End Get
    End Property

    ''' <summary>
    ''' Index 38, between paramLBT_Per at 37 and paramGrand_Text at 39.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLBT() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(38)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramGrand_Text() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 39, directly before paramGrandTot at 40.
            Return Me.DataDefinition.ParameterFields(39)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramGrandTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 40 closes the totals block. The next position, 41, belongs to paramCustAdd2
            ' rather than to another total.
            Return Me.DataDefinition.ParameterFields(40)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 41, separated from paramCustName at 17 and paramCustAdd at 18 by the whole
            ' totals block.
            Return Me.DataDefinition.ParameterFields(41)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramGodNM() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 42, between paramCustAdd2 at 41 and paramEmail at 43.
            Return Me.DataDefinition.ParameterFields(42)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramEmail() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 43, the first of three adjacent fields from 43 to 45 that ends with paramWeb.
            Return Me.DataDefinition.ParameterFields(43)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramContact() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 44, between paramEmail at 43 and paramWeb at 45.
            Return Me.DataDefinition.ParameterFields(44)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramWeb() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 45, directly before the custom fields that start at 46.
            Return Me.DataDefinition.ParameterFields(45)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom() As CrystalDecisions.Shared.IParameterField
        Get
            ' The custom fields run in name order, paramCustom at 46 and paramCustom2 to
            ' paramCustom4 at 47 to 49. This is one of the few runs where names and positions
            ' agree.
            Return Me.DataDefinition.ParameterFields(46)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 47, one after paramCustom at 46.
            Return Me.DataDefinition.ParameterFields(47)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom3() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 48, one after paramCustom2 at 47.
            Return Me.DataDefinition.ParameterFields(48)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom4() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 49, the last custom field before the suffixed address fields begin at 50.
            Return Me.DataDefinition.ParameterFields(49)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd2_3() As CrystalDecisions.Shared.IParameterField
        Get
            ' The suffixed address fields are out of suffix order: paramAdd2_3 is 50, paramAdd_2
            ' 51, paramAdd_3 52 and paramAdd2_2 53. The unsuffixed paramAdd and paramAdd2 are back
            ' at 2 and 3, so match these fields by index, not by the pattern of their names.
            Return Me.DataDefinition.ParameterFields(50)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd_2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 51, directly after paramAdd2_3 at 50.
            Return Me.DataDefinition.ParameterFields(51)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd_3() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 52, which follows paramAdd_2 at 51 in suffix order within its own prefix.
            Return Me.DataDefinition.ParameterFields(52)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd2_2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 53, the last of the suffixed address fields and directly before the IGST pair
            ' at 54.
            Return Me.DataDefinition.ParameterFields(53)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramIGSTHead() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramIGSTHead (54) and paramIGSTAmt (55) hold the last two positions. A parameter
            ' appended after them in the .rpt takes 56 and leaves every existing index unchanged.
            ' One inserted earlier shifts both of these up by one.
            Return Me.DataDefinition.ParameterFields(54)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramIGSTAmt() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 55 is the highest parameter index read here, so the .rpt needs at least 56
            ' parameters or reading this property fails. Accessors with lower indices still
            ' succeed when this one fails.
            Return Me.DataDefinition.ParameterFields(55)
        End Get
    End Property
End Class

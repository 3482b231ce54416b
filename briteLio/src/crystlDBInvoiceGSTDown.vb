' Wraps one Crystal Reports invoice layout as a typed ReportClass, so callers reach its sections
' and parameters by name rather than by number. The resource-name properties tell the ReportClass
' base which embedded .rpt to use. Every section and parameter property then indexes
' ReportDefinition.Sections or DataDefinition.ParameterFields at a fixed position. Those positions
' must follow the order stored inside the .rpt file. Reordering sections or parameters in the
' report designer silently remaps every accessor after the change. The setters on the overridden
' properties discard their values, so the report's identity cannot be changed from outside.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


''' <summary>
''' All loading, data binding and exporting comes from ReportClass. This class adds only constant
''' names and positional accessors and keeps no fields of its own.
''' </summary>
Public Class crystlDBInvoiceGSTDown
    Inherits ReportClass

    ''' <summary>
    ''' Nothing is prepared here. The report definition is obtained by the base class through the
    ''' resource names returned below.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Short file name of the embedded report. The setter ignores its argument, so reads always
    ''' return this constant, whatever a caller assigns.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' Renaming the .rpt file means changing this string and the one in FullResourceName
            ' together, or the two will disagree.
            Return "crystlDBInvoiceGSTDown.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Overridden so the flag is fixed. Writes are discarded, so the value can never be switched
    ''' off at run time.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Kept True alongside the namespace-qualified name in FullResourceName. Both are
            ' constants, so the combination never varies between instances.
            Return True
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Embedded-resource name as it appears in the assembly: the root namespace briteLio, a dot,
    ''' then the file name.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' Moving the .rpt into a folder, or changing the project's root namespace, changes the
            ' real resource name. This literal would then no longer match it and would have to be
            ' edited by hand.
            Return "briteLio.crystlDBInvoiceGSTDown.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps this accessor out of the property grid, and Hidden stops the designer
    ''' from serializing it. The section is therefore read live from the report each time and never
    ''' stored in generated code.
    ''' </summary>
    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secReportHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are addressed purely by position. Indexes 0 through 8 are used below, so
            ' the report is expected to keep at least nine sections in exactly this order.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 1 follows the report header. If a section is inserted before it in the
            ' designer, this accessor returns the new section instead.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCompImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' secCompImage is at index 2. If one section were added above it, this and every later
            ' section index would shift by one; for example, secDetails would then return what
            ' secCustHeader returns today.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secHeaderADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3 sits between the company-image section and the customer header. Names do not
            ' decide what comes back; only the position does.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCustHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 is the last of the sections placed before the details band in this accessor
            ' list.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secDetails() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 5 lies in the middle of the nine-section list. Any section change above it
            ' moves this accessor off its intended section without any error.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secReportFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 6 is returned as secReportFooter, which comes before the footer image and page
            ' footer sections in this list.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secFooterADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 7: footer image section, placed between the report footer at 6 and the page
            ' footer at 8.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False)> _
         <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 8 is the highest section index used. The page footer is last here, so a
            ' section appended after it would not be reachable through any accessor.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    ''' <summary>
    ''' Parameter accessors follow the same pattern: each returns the IParameterField at a fixed
    ''' position in DataDefinition.ParameterFields. Positions run contiguously from 0 to 55, so
    ''' there are 56 accessors and the report must define at least 56 parameters in this order.
    ''' </summary>
    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 0 is the first parameter in the report's own list, which is not necessarily
            ' alphabetical; the designer's order is what counts.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBuLin() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 1. The name is used as it stands; the accessor does nothing beyond returning
            ' the field at this position.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indexes 2 and 3 hold paramAdd and paramAdd2. Further variants of these names appear
            ' at 50 to 53, not next to these.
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
    Public ReadOnly Property Parameter_paramInvHeader() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 4 is the last of the leading header-style parameters before the signature pair
            ' at 5 and 6.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Parameter_paramCmpNameSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Parameter_paramSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramPack() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 7. paramPack's matching text parameter, paramPack_Text, sits far away at 34,
            ' so a parameter and its label are not grouped by index.
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False)> _
     <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Parameter_paramDiscount() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indexes 8 and 9 are paramDiscount and paramDisPer. If one more parameter were
            ' inserted before them, this accessor would return index 8's new occupant and
            ' paramDiscount would move to 9.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramDisPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTax() As CrystalDecisions.Shared.IParameterField
        Get
            ' Tax-related parameters occupy three consecutive slots: paramTax at 10, paramTaxNm at
            ' 11 and paramTaxPer at 12.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTaxNm() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramTaxPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramOthTxt() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indexes 13 and 14 pair paramOthTxt with paramOth, the text parameter placed just
            ' before its value parameter.
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramOth() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramVat() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramVat at 15 and paramCustVat at 16 are adjacent, followed by the customer name
            ' and address at 17 and 18.
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustAdd() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramCustAdd at 18; its companion paramCustAdd2 is not next to it but at 41.
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramDisThro() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 19. As with every accessor here, an out-of-order .rpt would return a different
            ' parameter with no error raised.
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramNote() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramInvDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indexes 21 through 28 mix date and number parameters: InvDate 21, ChlDt 22, OrDt 23,
            ' OrdNo 24, ChlNo 25, InvNo 26, LRDt 27 and LRNo 28. Keep the positions, not the
            ' naming, in mind when editing the report.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramChlDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramOrDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramOrdNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramChlNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramInvNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramLRDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramLRNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramTerms() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 29, immediately followed by paramVatLaw at 30.
            Return Me.DataDefinition.ParameterFields(29)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramVatLaw() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(30)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAmtInWords() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 31 begins a run of total-related entries that continues to paramGrandTot at
            ' 40.
            Return Me.DataDefinition.ParameterFields(31)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramInvTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramInvTot at 32 is directly followed by paramTotal_text at 33, with value before
            ' label. The subtotal pair at 35 and 36 puts the text first instead, so the order
            ' differs from pair to pair.
            Return Me.DataDefinition.ParameterFields(32)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_paramTotal_text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(33)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramPack_Text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(34)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramSub_Tot_Text() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 35 holds the text entry and 36 the value; this is the reverse of the 32/33
            ' ordering.
            Return Me.DataDefinition.ParameterFields(35)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramSubTot() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(36)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramLBT_Per() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indexes 37 and 38 put paramLBT_Per before paramLBT, and paramGrand_Text at 39 comes
            ' before paramGrandTot at 40.
            Return Me.DataDefinition.ParameterFields(37)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramLBT() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(38)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGrand_Text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(39)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGrandTot() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(40)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 41 starts parameters that appear to have been appended after the earlier
            ' block. These include the customer's second address line and the contact fields up to
            ' 45.
            Return Me.DataDefinition.ParameterFields(41)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGodNM() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(42)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramEmail() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(43)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramContact() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(44)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramWeb() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(45)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramCustom through paramCustom4 take four consecutive slots, 46 to 49. The numeric
            ' suffix of the name is one less than the offset from 46 would suggest for the first
            ' one, so do not derive indexes from the suffixes.
            Return Me.DataDefinition.ParameterFields(46)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(47)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(48)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom4() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(49)
        End Get
    End Property

    <Browsable(False)> _
      <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
      Public ReadOnly Property Parameter_paramAdd2_3() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indexes 50 to 53 are paramAdd2_3, paramAdd_2, paramAdd_3 and paramAdd2_2 in that
            ' order. The name suffixes do not follow the index order, so sorting these accessors
            ' by name would break the mapping.
            Return Me.DataDefinition.ParameterFields(50)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd_2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 51, between paramAdd2_3 at 50 and paramAdd_3 at 52.
            Return Me.DataDefinition.ParameterFields(51)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd_3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(52)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd2_2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 53 closes the address-variant block. The next slot, 54, starts the final pair.
            Return Me.DataDefinition.ParameterFields(53)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramIGSTHead() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramIGSTHead at 54 and paramIGSTAmt at 55 are the last two entries. A parameter
            ' appended to the end of the report's list would take index 56 and would need a new
            ' accessor here.
            Return Me.DataDefinition.ParameterFields(54)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramIGSTAmt() As CrystalDecisions.Shared.IParameterField
        Get
            ' Highest parameter index used by this class. A report defining fewer than 56
            ' parameters cannot satisfy this accessor.
            Return Me.DataDefinition.ParameterFields(55)
        End Get
    End Property

End Class

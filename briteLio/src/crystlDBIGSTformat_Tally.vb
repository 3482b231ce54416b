' Wraps an embedded Crystal Reports layout in a typed .NET report class: it inherits ReportClass,
' reports the fixed resource names under which the .rpt is found, and adds read-only shortcuts to
' ten report sections and seventy parameter fields. Each shortcut indexes the base class's
' ReportDefinition.Sections or DataDefinition.ParameterFields collection by a hard-coded
' zero-based position every time it is read, so the class keeps no state of its own and every
' value lives in the loaded report. The shortcuts stay correct only while the .rpt keeps its
' sections and parameters in the order these indices assume; adding, removing or reordering one in
' the layout moves every later accessor onto a different object.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' The base class ReportClass, a ReportDocument, supplies the loading machinery and the
''' ReportDefinition and DataDefinition objects that every accessor below reads; this subclass adds
''' only the resource names and the positional shortcuts on top of them.
''' </summary>
Public Class crystlDBIGSTformat_Tally
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    ''' <summary>
    ''' Short name of the layout file; the setter discards whatever is assigned, so reading the
    ''' property always yields the same literal no matter what a caller wrote to it before.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' Must stay in step with the embedded layout's file name, because FullResourceName
            ' below repeats the same file name after the namespace prefix; renaming the .rpt means
            ' changing both literals together.
            Return "crystlDBIGSTformat_Tally.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The getter is fixed at True and the setter ignores its argument, so, like the two resource
    ''' names, this value cannot be changed from outside the class.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Namespace-qualified form of ResourceName: the root namespace "briteLio" followed by the file
    ''' name, the pattern under which a VB project names an embedded resource. The empty setter
    ''' drops any assigned value.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' Worked case: root namespace "briteLio" plus file name "crystlDBIGSTformat_Tally.rpt"
            ' gives exactly this string; if the project's root namespace changes, this literal no
            ' longer matches the embedded resource's name unless it is edited too.
            Return "briteLio.crystlDBIGSTformat_Tally.rpt"
        End Get
        Set(ByVal value As String)

        End Set
    End Property

#Region " Report Sections "

    ''' <summary>
    ''' Returns the Report Header section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secReportHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Each section property returns the entry at a fixed position in
            ' ReportDefinition.Sections, with index 0 as the first entry; nothing is cached, so
            ' each read goes back to the collection of the currently loaded layout and hands out
            ' that section object, for example to read or change its format.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    ''' <summary>
    ''' Returns the Page Header section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 1 follows the report header; the property names only describe which section is
            ' intended, while the index alone decides which section is actually returned.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    ''' <summary>
    ''' Returns the secCompImage section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCompImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 2 sits between the page header at 1 and secHeaderADImage at 3, so a section
            ' inserted into the layout ahead of it would make this property, and every section
            ' property after it, return its former neighbour.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    ''' <summary>
    ''' Returns the secHeaderADImage section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secHeaderADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Worked case of the offset rule: if the layout gained one extra section at position
            ' 2, this property would return what secCompImage returns today, and secPageFooter at
            ' 9 would return the section now reached through index 8.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    ''' <summary>
    ''' Returns the secCustHeader section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secCustHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 is the last of the five entries, 0 through 4, that come before the details
            ' section in the collection.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    ''' <summary>
    ''' Returns the Details section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secDetails() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 5 is the details section, which the report prints once per record of its data;
            ' five section entries precede it and four follow it, all reached by fixed indices.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    ''' <summary>
    ''' Returns the Report Footer section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secReportFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Indices 6 through 9 cover the entries after the details section in collection order;
            ' this property takes the first of them.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    ''' <summary>
    ''' Returns the ReportFooterSection2 section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 7; the property repeats the section's own name instead of using a "sec"
            ' prefix, but it follows the same fixed-position rule as its siblings.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    ''' <summary>
    ''' Returns the secFooterADImage section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secFooterADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 8, between ReportFooterSection2 at 7 and secPageFooter at 9.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property
    ''' <summary>
    ''' Returns the Page Footer section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property secPageFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 9 is the highest section position any property uses, so the layout must
            ' contain at least ten sections for every section property to resolve.
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

#End Region
#Region "Parameter Fields"
    ''' <summary>
    ''' Each parameter property returns the IParameterField at a fixed position in
    ''' DataDefinition.ParameterFields. Browsable(False) keeps it out of a property grid and
    ''' DesignerSerializationVisibility.Hidden stops the designer from writing it into serialized
    ''' code, the same attribute pair used on the section properties.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 0 of 70, which run from 0 through 69; the order follows the parameter
            ' collection of the loaded .rpt, not the alphabet or any grouping the names suggest.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBuLin() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 1; like every parameter accessor it returns the field object itself, so a
            ' caller reads or sets its value through that object rather than through this
            ' read-only property.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramAdd is at 2, while paramAdd_2 and paramAdd_3 sit far away at 51 and 52, so
            ' similarly named parameters are not neighbours in the collection; look up the index
            ' here rather than assuming adjacency.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramAdd2 is at 3, and its variants are at 50 for paramAdd2_3 and 53 for
            ' paramAdd2_2, so the _3 variant comes before the _2 variant in the collection.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramInvHeader() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCmpNameSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramSign() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramPack() As CrystalDecisions.Shared.IParameterField
        Get
            ' Worked case: this accessor reads index 7, the eighth parameter; a parameter inserted
            ' at index 5 in the layout would make it return the field that index 6 returns now,
            ' and every later accessor would shift by one in the same way.
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramDiscount() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramDisPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTax() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramTax at 10, paramTaxNm at 11 and paramTaxPer at 12 are consecutive, one of the
            ' few runs where names sharing a stem map to adjacent indices.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTaxNm() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTaxPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramOthTxt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramOth() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramOthTxt at 13 comes directly before paramOth at 14, so in this pair the
            ' text-suffixed parameter precedes the plain one.
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustVat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameters whose names start with paramCust are scattered: paramCustVat 16,
            ' paramCustName 17 and paramCustAdd 18 are together, but paramCustAdd2 comes much
            ' later at 41 and paramCustom through paramCustom4 at 46 to 49.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustAdd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramDisThro() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramNote() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramInvDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indices 21 through 28 interleave the Dt and No names instead of grouping them:
            ' paramInvDate 21, paramChlDt 22, paramOrDt 23, paramOrdNo 24, paramChlNo 25,
            ' paramInvNo 26, paramLRDt 27, paramLRNo 28.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramChlDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramOrDt() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramOrDt at 23 is followed by paramOrdNo at 24, whose stem is spelled differently;
            ' the index, not the spelling, decides which field is returned.
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramOrdNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramChlNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramInvNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramLRDt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramLRNo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTerms() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(29)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramVatLaw() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(30)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAmtInWords() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramAmtInWords at 31 opens a run through 40 in which _text or _Text names mix with
            ' value names: paramTotal_text 33 and paramPack_Text 34 come together, then
            ' paramSub_Tot_Text 35 before paramSubTot 36.
            Return Me.DataDefinition.ParameterFields(31)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramInvTot() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(32)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTotal_text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(33)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramPack_Text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(34)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramSub_Tot_Text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(35)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramSubTot() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(36)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramLBT_Per() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramLBT_Per at 37 comes before paramLBT at 38, the reverse of the paramTax group at
            ' 10 to 12 where the plain name comes first.
            Return Me.DataDefinition.ParameterFields(37)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramLBT() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(38)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGrand_Text() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(39)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGrandTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramGrandTot at 40 follows paramGrand_Text at 39 and closes the run from 31 to 40.
            Return Me.DataDefinition.ParameterFields(40)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(41)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGodNM() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(42)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramEmail() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(43)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramContact() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(44)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramWeb() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(45)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramCustom through paramCustom4 take indices 46 to 49 in their numbered order; a
            ' new numbered custom parameter placed after them in the layout would not shift them,
            ' but one placed before them would.
            Return Me.DataDefinition.ParameterFields(46)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(47)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(48)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramCustom4() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(49)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd2_3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(50)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd_2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(51)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd_3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(52)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAdd2_2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(53)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramRoundOff() As CrystalDecisions.Shared.IParameterField
        Get
            ' From 54 onward the layout holds paramRoundOff, then the three totals at 55 to 57 and
            ' paramTaxableTotal at 58.
            Return Me.DataDefinition.ParameterFields(54)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramGSTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(55)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramSGSTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(56)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramIGSTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(57)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTaxableTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(58)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramTaxableBifer() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramTaxableBifer at 59 opens the last run, which continues with Per and Amt pairs
            ' for SGST at 60 and 61, CGST at 62 and 63 and IGST at 64 and 65.
            Return Me.DataDefinition.ParameterFields(59)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfSGSTPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(60)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfSGSTAmt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(61)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfCGSTPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(62)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfCGSTAmt() As CrystalDecisions.Shared.IParameterField
        Get
            ' In each Brf pair the Per parameter takes the even index and the Amt parameter the
            ' next odd one; here CGST is 62 then 63.
            Return Me.DataDefinition.ParameterFields(63)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfIGSTPer() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(64)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfIGSTAmt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(65)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfTotal() As CrystalDecisions.Shared.IParameterField
        Get
            ' paramBrfTotal at 66 is followed by the three Brf totals at 67 to 69, in the same
            ' SGST, CGST, IGST order as the pairs above.
            Return Me.DataDefinition.ParameterFields(66)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfSGSTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(67)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfCGSTTot() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(68)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramBrfIGSTTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 69 is the highest parameter position used, so the .rpt must define at least
            ' seventy parameters for every accessor to resolve; a parameter added after position
            ' 69 gets no typed accessor here and is reachable only through the base class, for
            ' example by name with SetParameterValue, which does not depend on these positions.
            Return Me.DataDefinition.ParameterFields(69)
        End Get
    End Property

#End Region

End Class

' Wraps a Crystal Reports report as a typed class. The overrides tell the ReportClass base which
' embedded .rpt resource to load. The read-only properties then fetch layout sections and
' parameter fields from the loaded definitions by fixed position. The class keeps no fields of its
' own, and each property reads through ReportDefinition or DataDefinition again on every call.
' Nothing links a property's name to the object it returns except its hard-coded index. Those
' indexes must therefore stay in step with the order of sections and parameters inside the .rpt,
' and changing the report layout means checking every index here.
Option Strict Off
Option Explicit On

''' <summary>
''' Everything beyond resource naming and positional lookup, such as loading, parameter handling,
''' printing and exporting, comes from the ReportClass base; the members below add no behaviour of
''' their own.
''' </summary>
Public Class crystDBlGSTformat
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Supplies the bare file name of the embedded report to the base class. The setter throws away
    ''' whatever is assigned, so reading the property always yields this literal.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' Has to stay equal to the name of the embedded .rpt file; if the file is renamed and
            ' this string is not, a lookup by this name no longer finds the report.
            Return "crystDBlGSTformat.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Reports True to the base class. As with the two resource-name overrides, assignments are
    ''' accepted without error and ignored.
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
    ''' Gives the qualified resource name the base class can use to pull the report out of the
    ''' assembly's embedded resources.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' Visual Basic names embedded resources as root namespace plus file name. The briteLio
            ' prefix therefore has to follow any change to the project's root namespace, as the
            ' file name part has to follow ResourceName.
            Return "briteLio.crystDBlGSTformat.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden stops the designer from writing this property into serialized code, and
    ''' Browsable(False) keeps it out of the property grid, so the section accessors are reached
    ''' from code rather than through the designer.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secReportHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Each section accessor maps one fixed index, from 0 here through 8, so the report is
            ' expected to hold nine sections in exactly this order; nothing here checks that the
            ' section found is the one the property name suggests.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secPageHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Reads ReportDefinition afresh on each call instead of caching the section. The
            ' object returned therefore belongs to whatever definition the base class currently
            ' has loaded.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secCompImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 2, the third section. If a section is inserted before it in the .rpt, this
            ' property and every later one return the section that used to sit one place earlier.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secHeaderADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3. Sections are counted by position in the report's list, not by type, so a
            ' page-level and a group-level section are counted alike.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secCustHeader() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4, the fifth section, sitting between the index-3 and index-5 accessors as the
            ' report lays them out.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secDetails() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 5, the sixth section. Code that changes this section's formatting changes the
            ' report's section at position 5, whatever its name.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secReportFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 6. The order here is the .rpt's own section order, which this class does not
            ' reorder or sort.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secFooterADImage() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 7, the second-to-last mapped section.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property secPageFooter() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 8 is the highest section index used. Sections after it in the report have no
            ' accessor here, and one added earlier would push the last mapped section out of
            ' reach.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    ''' <summary>
    ''' The same pair of attributes keeps every parameter accessor out of designer serialization and
    ''' the property grid.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter fields are taken by position in DataDefinition.ParameterFields, not looked
            ' up by name. Index 0 must therefore stay the field this property is named for, and
            ' the names below run from index 0 to 58 with no gaps.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramBuLin() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 1. Like every accessor here, it returns the field object itself, leaving any
            ' reading or assigning of its values to the caller.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramAdd() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 2. Parameter_paramAdd and Parameter_paramAdd2 sit next to each other at 2 and
            ' 3.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 3. The underscore-suffixed properties named like this one sit at 50 to 53, so
            ' a digit or suffix in a name says nothing about where the field sits.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramInvHeader() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 4, the fifth parameter field.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCmpNameSign() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 5. It is read on every call, so it reflects the definition loaded at that
            ' moment.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramSign() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 6.
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramPack() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 7. The property with the matching _Text suffix, Parameter_paramPack_Text, is
            ' far away at 34.
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramDiscount() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 8. Parameter_paramDiscount and Parameter_paramDisPer occupy 8 and 9 side by
            ' side.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramDisPer() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 9, the tenth parameter field.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramTax() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 10. Worked example of the positional coupling: if a new parameter were
            ' inserted at position 5 in the .rpt, this property would return the field
            ' Parameter_paramTaxNm is meant to reach, and every accessor from 5 upward would shift
            ' by one.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramTaxNm() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 11, between the index-10 and index-12 accessors.
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramTaxPer() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 12.
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramOthTxt() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 13. Parameter_paramOthTxt and Parameter_paramOth sit at 13 and 14 in that
            ' order.
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramOth() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 14.
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramVat() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 15. Parameter_paramVat and Parameter_paramCustVat are adjacent at 15 and 16.
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustVat() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 16.
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 17. The customer-named properties are split: 16 through 18 here, with
            ' Parameter_paramCustAdd2 at 41.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustAdd() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 18.
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramDisThro() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 19.
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramNote() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 20.
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramInvDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 21. The accessor returns an IParameterField whatever value type the report
            ' declares for this field; any type rules are the report's, not enforced here.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramChlDt() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 22.
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramOrDt() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 23.
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramOrdNo() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 24.
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramChlNo() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 25.
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramInvNo() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 26.
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramLRDt() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 27. Parameter_paramLRDt and Parameter_paramLRNo follow each other at 27 and
            ' 28.
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramLRNo() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 28.
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramTerms() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 29, the thirtieth parameter field.
            Return Me.DataDefinition.ParameterFields(29)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramVatLaw() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 30.
            Return Me.DataDefinition.ParameterFields(30)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramAmtInWords() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 31.
            Return Me.DataDefinition.ParameterFields(31)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramInvTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 32.
            Return Me.DataDefinition.ParameterFields(32)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramTotal_text() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 33. The _text and _Text suffixed properties at 33, 34, 35 and 39 are spread
            ' between other fields, not grouped together.
            Return Me.DataDefinition.ParameterFields(33)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramPack_Text() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 34, far from its partner Parameter_paramPack at 7.
            Return Me.DataDefinition.ParameterFields(34)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramSub_Tot_Text() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 35. It is followed by Parameter_paramSubTot at 36.
            Return Me.DataDefinition.ParameterFields(35)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramSubTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 36.
            Return Me.DataDefinition.ParameterFields(36)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramLBT_Per() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 37. Parameter_paramLBT_Per and Parameter_paramLBT sit at 37 and 38, the
            ' suffixed one first.
            Return Me.DataDefinition.ParameterFields(37)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramLBT() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 38.
            Return Me.DataDefinition.ParameterFields(38)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramGrand_Text() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 39. Parameter_paramGrand_Text is directly followed by Parameter_paramGrandTot
            ' at 40.
            Return Me.DataDefinition.ParameterFields(39)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramGrandTot() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 40.
            Return Me.DataDefinition.ParameterFields(40)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustAdd2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 41, well apart from Parameter_paramCustAdd at 18.
            Return Me.DataDefinition.ParameterFields(41)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramGodNM() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 42.
            Return Me.DataDefinition.ParameterFields(42)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramEmail() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 43. The properties at 43, 44 and 45 are consecutive.
            Return Me.DataDefinition.ParameterFields(43)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramContact() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 44.
            Return Me.DataDefinition.ParameterFields(44)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramWeb() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 45.
            Return Me.DataDefinition.ParameterFields(45)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustom() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 46. The four Custom properties run at 46, 47, 48 and 49, in name order.
            Return Me.DataDefinition.ParameterFields(46)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustom2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 47.
            Return Me.DataDefinition.ParameterFields(47)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustom3() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 48.
            Return Me.DataDefinition.ParameterFields(48)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramCustom4() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 49.
            Return Me.DataDefinition.ParameterFields(49)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramAdd2_3() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 50. The four underscore-suffixed Add properties run 50 Add2_3, 51 Add_2, 52
            ' Add_3, 53 Add2_2, which is not their name order.
            Return Me.DataDefinition.ParameterFields(50)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramAdd_2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 51.
            Return Me.DataDefinition.ParameterFields(51)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramAdd_3() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 52.
            Return Me.DataDefinition.ParameterFields(52)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramAdd2_2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 53.
            Return Me.DataDefinition.ParameterFields(53)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramRoundOff() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 54.
            Return Me.DataDefinition.ParameterFields(54)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramGSTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 55. Parameter_paramGSTTotal, Parameter_paramSGSTTotal,
            ' Parameter_paramIGSTTotal and Parameter_paramTaxableTotal fill 55 to 58
            ' consecutively.
            Return Me.DataDefinition.ParameterFields(55)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramSGSTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 56.
            Return Me.DataDefinition.ParameterFields(56)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramIGSTTotal() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 57.
            Return Me.DataDefinition.ParameterFields(57)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Parameter_paramTaxableTotal() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 58 is the highest parameter index used, so the report must define at least 59
            ' parameter fields in this order. Fields after position 58 have no accessor here.
            Return Me.DataDefinition.ParameterFields(58)
        End Get
    End Property

End Class

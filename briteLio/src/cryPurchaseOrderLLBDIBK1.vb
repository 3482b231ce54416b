' Wraps an embedded Crystal Reports layout in a typed class. Callers create it with New, reach its
' nine sections and sixty parameter fields through named read-only properties, and let the
' ReportClass base find the layout through the three resource overrides at the end. Each section
' property reads ReportDefinition.Sections at a fixed index, and each parameter property reads
' DataDefinition.ParameterFields at a fixed index. The names therefore only stay correct while the
' report keeps those items in the same order. The class declares no fields of its own, and each
' getter reads directly from the loaded report definition.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
''' <summary>
''' Inheriting ReportClass brings in the Crystal engine's loading, parameter handling and export.
''' The members below only add named access to positions in the loaded layout and say which embedded
''' resource that layout comes from.
''' </summary>
Public Class cryPurchaseOrderLLBDIBK1
    Inherits ReportClass

    ''' <summary>
    ''' Runs only the base constructor and sets no parameter values or data source. Those must be
    ''' supplied by the caller after construction, before the report is shown or exported.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    ''' <summary>
    ''' Browsable(false) keeps this property out of property grids, and the Hidden serialization
    ''' setting stops a visual designer from writing it into generated code. Every section and
    ''' parameter property in this class carries the same pair of attributes.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secReportHeader() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0 is the first section in the order stored in the report. These indexes are
            ' positional, so inserting, removing or reordering sections in the .rpt changes which
            ' section each of the nine section properties returns, and nothing at build time
            ' reports the change.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secPageHeader() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 1 is the second section. The property name is only a label here; the report's
            ' own section order is what decides which Section object comes back.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secCompImage() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 2 is the third section, the first of three in a row (indexes 2, 3 and 4) that
            ' come between the page header and the details section in this layout.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secHeaderADImage() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3 is the fourth section. Like its neighbours, it is returned as a plain
            ' Section, so callers reach its objects or formatting through the Crystal Section API.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secCustHeader() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 is the fifth section, the last one before the details section at index 5.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secDetails() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' secDetails is Sections(5), the sixth section. Code that works on the detail rows
            ' through this property depends on no section being added or removed ahead of it in
            ' the layout.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secReportFooter() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 6 is the seventh section. Both secReportFooter and secFooterADImage (index 7)
            ' come before secPageFooter in this layout's stored order.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secFooterADImage() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property secPageFooter() As  _
            CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 8 is the highest section index used here, so the layout is expected to hold at
            ' least nine sections for every section property to resolve.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    ''' <summary>
    ''' The sixty parameter properties from here on return IParameterField objects from
    ''' DataDefinition.ParameterFields by position, from index 0 up to 59. Each returns the field's
    ''' definition object, not a ready value, and the report's stored parameter order decides which
    ''' field each name reaches.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCMPName() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Position 0 in ParameterFields. Renaming the parameter inside the .rpt would not
            ' change what this returns, but moving it to another position would.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramBuLin() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramAdd is index 2 and Parameter_paramAdd2 is index 3. The later
            ' Parameter_paramAdd2_3, Parameter_paramAdd_2, Parameter_paramAdd_3 and
            ' Parameter_paramAdd2_2 sit at 50, 51, 52 and 53, so similar names do not mean
            ' neighbouring positions.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd2() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramInvHeader() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCmpNameSign() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramSign() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramPack() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramPack is index 7, while Parameter_paramPack_Text is far later at index
            ' 34. Code that sets both must use the two separate properties, not assume adjacent
            ' indexes.
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramDiscount() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Index 8, followed directly by Parameter_paramDisPer at index 9.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramDisPer() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTax() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Index 10, followed by Parameter_paramTaxNm at 11 and Parameter_paramTaxPer at 12.
            ' For example, if a new parameter were inserted at position 10 in the report, this
            ' property would return the new field, and Parameter_paramTaxNm would return the field
            ' this one used to return.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTaxNm() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTaxPer() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOthTxt() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOth() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramVat() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramVat is index 15 and Parameter_paramCustVat is index 16.
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustVat() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustName() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramCustName is index 17 and Parameter_paramCustAdd is 18, while
            ' Parameter_paramCustAdd2 is much later at index 41.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustAdd() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramDelType() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramNote() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramPurDate() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Index 21 starts a run of positions from 21 to 28 (PurDate, ChlDt, OrDt, OrdNo,
            ' ChlNo, PurNo, LRDt, LRNo). Date-named and number-named fields alternate in that run
            ' rather than being grouped.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramChlDt() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOrDt() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramOrdNo() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramChlNo() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramPurNo() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLRDt() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLRNo() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTerms() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(29)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramVatLaw() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Index 30, directly before Parameter_paramAmtInWords at 31 and Parameter_paramInvTot
            ' at 32.
            Return Me.DataDefinition.ParameterFields(30)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAmtInWords() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(31)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramInvTot() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(32)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramTotal_text() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Index 33. This and the other names ending in _Text or _text (indexes 33, 34, 35 and
            ' 39) each sit at their own position, apart from the similarly named value parameters
            ' at 32, 7, 36 and 40.
            Return Me.DataDefinition.ParameterFields(33)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramPack_Text() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(34)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramSub_Tot_Text() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(35)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramSubTot() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramSub_Tot_Text is index 35 and Parameter_paramSubTot is index 36.
            Return Me.DataDefinition.ParameterFields(36)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLBT_Per() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(37)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramLBT() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramLBT_Per is index 37 and Parameter_paramLBT is index 38.
            Return Me.DataDefinition.ParameterFields(38)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramGrand_Text() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(39)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramGrandTot() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramGrand_Text is index 39 and Parameter_paramGrandTot is index 40.
            Return Me.DataDefinition.ParameterFields(40)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustAdd2() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(41)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramGodNM() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(42)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramEmail() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Indexes 43, 44 and 45 are Parameter_paramEmail, Parameter_paramContact and
            ' Parameter_paramWeb, in that order.
            Return Me.DataDefinition.ParameterFields(43)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramContact() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(44)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramWeb() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(45)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramCustom through Parameter_paramCustom4 take consecutive indexes 46 to
            ' 49, so the numeric suffix runs one behind the offset from 46.
            Return Me.DataDefinition.ParameterFields(46)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom2() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(47)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom3() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(48)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCustom4() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(49)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd2_3() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(50)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd_2() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(51)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd_3() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(52)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramAdd2_2() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(53)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramEx() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_paramEx is index 54 and Parameter_paramExper is index 55.
            Return Me.DataDefinition.ParameterFields(54)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramExper() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(55)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramRnd() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Index 56, the last before the three parameters at 57, 58 and 59.
            Return Me.DataDefinition.ParameterFields(56)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramHces() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(57)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramEces() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(58)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_paramCces() As  _
            CrystalDecisions.Shared.IParameterField
        Get
            ' Index 59 is the last parameter position used, so the report must define at least
            ' sixty parameter fields for every parameter property to resolve.
            Return Me.DataDefinition.ParameterFields(59)
        End Get
    End Property

    ''' <summary>
    ''' The setter discards the assigned value, so ResourceName always reads back as the same fixed
    ''' file name whatever a caller assigns.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' This is only the file name, without the namespace. FullResourceName below returns
            ' the namespace-qualified form, and both must name the same .rpt file.
            Return "cryPurchaseOrderLLBDIBK1.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The setter discards its value, so this property always reads true no matter what is
    ''' assigned.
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
    ''' Like the other two overrides, the setter ignores its value, so assigning this property at
    ''' run time cannot point the report at a different embedded layout.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' This must match the name under which the .rpt file is embedded in the assembly, that
            ' is, the briteLio namespace followed by the file name. If the file is renamed,
            ' moved into a folder, or the namespace changes, the code still builds but the report
            ' layout is not found when it is loaded.
            Return "briteLio.cryPurchaseOrderLLBDIBK1.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class

''' <summary>
''' Typed wrapper over the embedded crstlDaily layout. The engine loads the layout from the resource
''' named by FullResourceName, and the accessors return the layout's sections and its one exposed
''' parameter by fixed position. CachedcrstlDaily creates instances of this class for the report
''' cache. The positions used here must follow the order of sections and parameters in the .rpt
''' file.
''' </summary>
Public Class crstlDaily
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Fixed short name of the layout file; assigned values are discarded.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "crstlDaily.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Fixed flag for the base ReportClass; setting it does nothing.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' The resource name joins the root namespace and the file name. It must match the
            ' embedded resource exactly, or the layout cannot be loaded.
            Return "briteLio.crstlDaily.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections(0) through Sections(4) map to Section1 through Section5 in order, so each
            ' accessor's number is one more than its index.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_paramAddress() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 0 is the first parameter in the layout. Adding a parameter ahead of it in the
            ' .rpt would point this accessor at a different field.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

End Class

' Stand-in for Crystal Reports (CrystalDecisions.Shared), which these machines cannot have.
' Only the types and members that briteLio calls: parameter fields and their current values,
' the export options (the export writes the plain-text rendering to DiskFileName), page margins
' and the request contexts. See ReportDocument.vb for how a report is rendered.

Namespace Global.CrystalDecisions.[Shared]

    ''' <summary>A parameter of a report, as the typed report classes' Parameter_* properties return it.</summary>
    Public Interface IParameterField
        ReadOnly Property Name() As String
        ReadOnly Property CurrentValues() As ParameterValues
    End Interface

    ''' <summary>Base of the values a parameter holds.</summary>
    Public MustInherit Class ParameterValue
    End Class

    ''' <summary>One plain value of a parameter.</summary>
    Public Class ParameterDiscreteValue
        Inherits ParameterValue

        Private objValue As Object

        Public Property Value() As Object
            Get
                Return objValue
            End Get
            Set(ByVal value As Object)
                objValue = value
            End Set
        End Property
    End Class

    ''' <summary>The current values of a parameter; SetParameterValue puts one value in it.</summary>
    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterValue)

        Public Sub AddValue(ByVal value As Object)
            Dim discreteValue As New ParameterDiscreteValue
            discreteValue.Value = value
            Add(discreteValue)
        End Sub
    End Class

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        HTML40 = 6
        Text = 8
    End Enum

    ''' <summary>Where and how ReportDocument.Export writes; only a disk file is supported.</summary>
    Public Class ExportOptions
        Private typDestination As ExportDestinationType = ExportDestinationType.NoDestination
        Private typFormat As ExportFormatType = ExportFormatType.NoFormat
        Private objDestinationOptions As Object
        Private objFormatOptions As Object

        Public Property ExportDestinationType() As ExportDestinationType
            Get
                Return typDestination
            End Get
            Set(ByVal value As ExportDestinationType)
                typDestination = value
            End Set
        End Property

        Public Property ExportFormatType() As ExportFormatType
            Get
                Return typFormat
            End Get
            Set(ByVal value As ExportFormatType)
                typFormat = value
            End Set
        End Property

        Public Property DestinationOptions() As Object
            Get
                Return objDestinationOptions
            End Get
            Set(ByVal value As Object)
                objDestinationOptions = value
            End Set
        End Property

        Public Property FormatOptions() As Object
            Get
                Return objFormatOptions
            End Get
            Set(ByVal value As Object)
                objFormatOptions = value
            End Set
        End Property
    End Class

    Public Class DiskFileDestinationOptions
        Private strDiskFileName As String = ""

        Public Property DiskFileName() As String
            Get
                Return strDiskFileName
            End Get
            Set(ByVal value As String)
                strDiskFileName = value
            End Set
        End Property
    End Class

    ''' <summary>Format options of a PDF, RTF or Word export; the plain-text rendering has none.</summary>
    Public Class PdfRtfWordFormatOptions
    End Class

    ''' <summary>Page margins in twips (1440 a inch).</summary>
    Public Structure PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer

        Public Sub New(ByVal leftMargin As Integer, ByVal topMargin As Integer, ByVal rightMargin As Integer, ByVal bottomMargin As Integer)
            Me.leftMargin = leftMargin
            Me.topMargin = topMargin
            Me.rightMargin = rightMargin
            Me.bottomMargin = bottomMargin
        End Sub
    End Structure

    Public Class RequestContext
    End Class

    Public Class ReportPageRequestContext
        Inherits RequestContext
    End Class

End Namespace

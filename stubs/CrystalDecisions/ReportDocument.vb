' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine), which these machines cannot
' have. It is no renderer: no .rpt layout exists, so a report is rendered as plain text, namely
' its name, the values of its parameters and text objects, and the rows of its data source, on
' one page.
' - Sections, parameter fields and report objects are made on demand, by index or by name. The
'   typed report classes name their parameters (Parameter_<name> properties) and sections (their
'   section properties); a report that declares parameters refuses any other parameter name
'   (SetParameterValue and ParameterFields.Item throw), as the code's Try/Catch fallbacks to text
'   objects expect.
' - Export writes the text to the DiskFileName of the export options.
' - PrintToPrinter hands the text to the printer stand-in (PrinterStandIn.vb), which writes it to
'   a file in the "printed" folder beside the program.

Imports System.ComponentModel
Imports System.Reflection
Imports System.Text
Imports CrystalDecisions.Shared

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private objReportDefinition As ReportDefinition
        Private objDataDefinition As DataDefinition
        Private objPrintOptions As New PrintOptions
        Private objFormatEngine As FormatEngine
        Private objExportOptions As New ExportOptions
        Private objDataSource As Object
        Private bDeclaredRead As Boolean = False
        Private bDeclaresParameters As Boolean = False

        Public Sub New()
            MyBase.New()
            objFormatEngine = New FormatEngine
        End Sub

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                If objReportDefinition Is Nothing Then objReportDefinition = New ReportDefinition
                Return objReportDefinition
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                If objDataDefinition Is Nothing Then objDataDefinition = New DataDefinition(Me)
                Return objDataDefinition
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return objPrintOptions
            End Get
        End Property

        Public ReadOnly Property FormatEngine() As FormatEngine
            Get
                Return objFormatEngine
            End Get
        End Property

        Public ReadOnly Property ExportOptions() As ExportOptions
            Get
                Return objExportOptions
            End Get
        End Property

        ''' <summary>The name the report is shown and printed under.</summary>
        Friend Overridable ReadOnly Property ReportName() As String
            Get
                Return Me.GetType().Name
            End Get
        End Property

        ''' <summary>A DataTable, a DataSet (all its tables) or a DataView; rendered as rows.</summary>
        Public Sub SetDataSource(ByVal dataSource As Object)
            objDataSource = dataSource
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            Dim field As ParameterFieldDefinition = DataDefinition.ParameterFields.Find(name)
            ' The real engine throws for a parameter name the report lacks; here that happens only
            ' when the typed class declares Parameter_ properties, otherwise the unknown name is
            ' added as a new parameter field.
            If field Is Nothing Then
                If DeclaresParameters() Then
                    Throw New ArgumentException("The report " & ReportName & " has no parameter field '" & name & "'.", "name")
                End If
                field = DataDefinition.ParameterFields.AddNamed(name)
            End If
            field.CurrentValues.Clear()
            field.CurrentValues.AddValue(val)
        End Sub

        ''' <summary>Writes the rendering to the disk file named in ExportOptions.</summary>
        Public Sub Export()
            Dim diskOptions As DiskFileDestinationOptions = TryCast(objExportOptions.DestinationOptions, DiskFileDestinationOptions)
            ' ExportDestinationType and ExportFormatType are never read: the real engine writes
            ' the chosen format (PDF, Word, Excel and so on), while this always writes the
            ' plain-text rendering as UTF-8 without a byte-order mark.
            If diskOptions Is Nothing OrElse diskOptions.DiskFileName = "" Then
                Throw New InvalidOperationException("No export file is set for the report " & ReportName & ".")
            End If
            System.IO.File.WriteAllText(diskOptions.DiskFileName, RenderText(), New UTF8Encoding(False))
        End Sub

        ''' <summary>The report has one page, so the page range is not used.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim intCopy As Integer
            ' No printer is driven: collated and the page range are ignored, each copy becomes its
            ' own file through PrinterStandIn, and an nCopies of 0 or less still gives one copy.
            For intCopy = 1 To Math.Max(nCopies, 1)
                PrinterStandIn.Print(objPrintOptions.PrinterName, ReportName, RenderText(), objPrintOptions.PageMargins)
            Next
        End Sub

        ''' <summary>
        ''' True when the typed report class names its parameters (Parameter_* properties). Reading
        ''' those properties once also names the parameter fields and the sections at their indexes.
        ''' </summary>
        Friend Function DeclaresParameters() As Boolean
            If Not bDeclaredRead Then
                bDeclaredRead = True
                For Each prop As PropertyInfo In Me.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                    If prop.GetIndexParameters().Length <> 0 OrElse Not prop.CanRead Then Continue For
                    If GetType(IParameterField).IsAssignableFrom(prop.PropertyType) AndAlso prop.Name.StartsWith("Parameter_") Then
                        Dim field As ParameterFieldDefinition = TryCast(prop.GetValue(Me, Nothing), ParameterFieldDefinition)
                        If field IsNot Nothing AndAlso field.Name = "" Then field.SetName(prop.Name.Substring("Parameter_".Length))
                        bDeclaresParameters = True
                    ElseIf prop.PropertyType Is GetType(Section) Then
                        Dim sec As Section = TryCast(prop.GetValue(Me, Nothing), Section)
                        If sec IsNot Nothing AndAlso sec.Name = "" Then sec.SetName(prop.Name)
                    End If
                Next
            End If
            Return bDeclaresParameters
        End Function

        ''' <summary>The plain-text rendering: name, parameters, text objects and data rows.</summary>
        Friend Function RenderText() As String
            DeclaresParameters()
            Dim sb As New StringBuilder
            sb.AppendLine(ReportName)
            sb.AppendLine(New String("="c, Math.Max(ReportName.Length, 1)))
            For Each field As ParameterFieldDefinition In DataDefinition.ParameterFields.All
                Dim strValue As String = ""
                For Each objValue As ParameterValue In field.CurrentValues
                    Dim discreteValue As ParameterDiscreteValue = TryCast(objValue, ParameterDiscreteValue)
                    If discreteValue IsNot Nothing AndAlso discreteValue.Value IsNot Nothing Then strValue = discreteValue.Value.ToString()
                Next
                sb.AppendLine(field.Name & ": " & strValue)
            Next
            For Each obj As ReportObject In ReportDefinition.ReportObjects.All
                Dim txt As TextObject = TryCast(obj, TextObject)
                If txt IsNot Nothing Then sb.AppendLine(txt.Name & ": " & txt.Text)
            Next
            For Each table As DataTable In DataTables()
                sb.AppendLine()
                Dim arrHead As New List(Of String)
                For Each col As DataColumn In table.Columns
                    arrHead.Add(col.ColumnName)
                Next
                sb.AppendLine(String.Join(vbTab, arrHead.ToArray()))
                For Each row As DataRow In table.Rows
                    If row.RowState = DataRowState.Deleted Then Continue For
                    Dim arrCell As New List(Of String)
                    For Each col As DataColumn In table.Columns
                        Dim objCell As Object = row(col)
                        If TypeOf objCell Is Byte() Then
                            arrCell.Add("[image]")
                        ElseIf IsDBNull(objCell) OrElse objCell Is Nothing Then
                            arrCell.Add("")
                        Else
                            arrCell.Add(objCell.ToString().Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " "))
                        End If
                    Next
                    sb.AppendLine(String.Join(vbTab, arrCell.ToArray()))
                Next
            Next
            sb.AppendLine()
            sb.AppendLine("Page 1 of 1")
            Return sb.ToString()
        End Function

        Private Function DataTables() As List(Of DataTable)
            Dim lst As New List(Of DataTable)
            If TypeOf objDataSource Is DataTable Then
                lst.Add(DirectCast(objDataSource, DataTable))
            ElseIf TypeOf objDataSource Is DataSet Then
                For Each table As DataTable In DirectCast(objDataSource, DataSet).Tables
                    lst.Add(table)
                Next
            ElseIf TypeOf objDataSource Is DataView Then
                lst.Add(DirectCast(objDataSource, DataView).ToTable())
            End If
            Return lst
        End Function
    End Class

    ''' <summary>Base of the typed report classes (one per .rpt layout).</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private strResourceName As String = ""
        Private bNewGenerator As Boolean = False
        Private strFullResourceName As String = ""

        ''' <summary>
        ''' In the real ReportClass this names the embedded .rpt to load; here it is only stored
        ''' and, without a .rpt ending, becomes the report name.
        ''' </summary>
        Public Overridable Property ResourceName() As String
            Get
                Return strResourceName
            End Get
            Set(ByVal value As String)
                strResourceName = value
            End Set
        End Property

        Public Overridable Property NewGenerator() As Boolean
            Get
                Return bNewGenerator
            End Get
            Set(ByVal value As Boolean)
                bNewGenerator = value
            End Set
        End Property

        Public Overridable Property FullResourceName() As String
            Get
                Return strFullResourceName
            End Get
            Set(ByVal value As String)
                strFullResourceName = value
            End Set
        End Property

        Friend Overrides ReadOnly Property ReportName() As String
            Get
                Dim strName As String = ResourceName
                If strName Is Nothing OrElse strName = "" Then Return Me.GetType().Name
                If strName.EndsWith(".rpt", StringComparison.OrdinalIgnoreCase) Then strName = strName.Substring(0, strName.Length - 4)
                Return strName
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Private objSections As New Sections
        Private objReportObjects As New ReportObjects

        Public ReadOnly Property Sections() As Sections
            Get
                Return objSections
            End Get
        End Property

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return objReportObjects
            End Get
        End Property
    End Class

    ''' <summary>The sections of a report, made on demand by index or name.</summary>
    Public Class Sections
        Private lstSections As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                ' The real collection throws for an index past its end; here empty unnamed
                ' sections are added up to the index, so any index of 0 or more returns a section.
                While lstSections.Count <= index
                    lstSections.Add(New Section)
                End While
                Return lstSections(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Section
            Get
                For Each sec As Section In lstSections
                    If String.Equals(sec.Name, name, StringComparison.OrdinalIgnoreCase) Then Return sec
                Next
                ' An unknown name likewise makes a new section with that name instead of throwing.
                Dim secNew As New Section
                secNew.SetName(name)
                lstSections.Add(secNew)
                Return secNew
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return lstSections.Count
            End Get
        End Property
    End Class

    Public Class Section
        Private strName As String = ""
        Private objSectionFormat As New SectionFormat

        Public ReadOnly Property Name() As String
            Get
                Return strName
            End Get
        End Property

        Friend Sub SetName(ByVal name As String)
            strName = name
        End Sub

        Public ReadOnly Property SectionFormat() As SectionFormat
            Get
                Return objSectionFormat
            End Get
        End Property
    End Class

    Public Class SectionFormat
        Private bEnableSuppress As Boolean = False

        ''' <summary>
        ''' Stored only: the plain-text rendering ignores sections, so unlike the real engine,
        ''' suppressing a section hides nothing.
        ''' </summary>
        Public Property EnableSuppress() As Boolean
            Get
                Return bEnableSuppress
            End Get
            Set(ByVal value As Boolean)
                bEnableSuppress = value
            End Set
        End Property
    End Class

    ''' <summary>The objects of a report by name; an unknown name makes a text object.</summary>
    Public Class ReportObjects
        Private lstObjects As New List(Of ReportObject)

        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                For Each obj As ReportObject In lstObjects
                    If String.Equals(obj.Name, name, StringComparison.OrdinalIgnoreCase) Then Return obj
                Next
                ' Unlike the real collection, which throws for an unknown name, this makes an
                ' empty TextObject, so setting Text through any name works and the value appears
                ' in the rendering.
                Dim txt As New TextObject(name)
                lstObjects.Add(txt)
                Return txt
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return lstObjects.Count
            End Get
        End Property

        Friend ReadOnly Property All() As List(Of ReportObject)
            Get
                Return lstObjects
            End Get
        End Property
    End Class

    Public MustInherit Class ReportObject
        Private strName As String

        Protected Sub New(ByVal name As String)
            strName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return strName
            End Get
        End Property
    End Class

    Public Class TextObject
        Inherits ReportObject

        Private strText As String = ""

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub

        Public Property Text() As String
            Get
                Return strText
            End Get
            Set(ByVal value As String)
                strText = value
            End Set
        End Property
    End Class

    Public Class DataDefinition
        Private objParameterFields As ParameterFieldDefinitions

        Friend Sub New(ByVal report As ReportDocument)
            objParameterFields = New ParameterFieldDefinitions(report)
        End Sub

        Public ReadOnly Property ParameterFields() As ParameterFieldDefinitions
            Get
                Return objParameterFields
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The parameter fields of a report: by index they are made on demand; by name only a declared
    ''' or set parameter is found, any other name throws.
    ''' </summary>
    Public Class ParameterFieldDefinitions
        Private lstFields As New List(Of ParameterFieldDefinition)
        Private objReport As ReportDocument

        Friend Sub New(ByVal report As ReportDocument)
            objReport = report
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                ' An index past the end adds unnamed fields instead of throwing as the real
                ' collection does; they appear in the rendering with an empty name.
                While lstFields.Count <= index
                    lstFields.Add(New ParameterFieldDefinition)
                End While
                Return lstFields(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As ParameterFieldDefinition
            Get
                Dim field As ParameterFieldDefinition = Find(name)
                If field Is Nothing Then
                    Throw New ArgumentException("The report " & objReport.ReportName & " has no parameter field '" & name & "'.", "name")
                End If
                Return field
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return lstFields.Count
            End Get
        End Property

        Friend Function Find(ByVal name As String) As ParameterFieldDefinition
            objReport.DeclaresParameters()
            For Each field As ParameterFieldDefinition In lstFields
                If String.Equals(field.Name, name, StringComparison.OrdinalIgnoreCase) Then Return field
            Next
            Return Nothing
        End Function

        Friend Function AddNamed(ByVal name As String) As ParameterFieldDefinition
            Dim field As New ParameterFieldDefinition
            field.SetName(name)
            lstFields.Add(field)
            Return field
        End Function

        Friend ReadOnly Property All() As List(Of ParameterFieldDefinition)
            Get
                Return lstFields
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private strName As String = ""
        Private objCurrentValues As New ParameterValues

        Public ReadOnly Property Name() As String Implements IParameterField.Name
            Get
                Return strName
            End Get
        End Property

        Friend Sub SetName(ByVal name As String)
            strName = name
        End Sub

        Public ReadOnly Property CurrentValues() As ParameterValues Implements IParameterField.CurrentValues
            Get
                Return objCurrentValues
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Private strPrinterName As String = ""
        Private objPageMargins As PageMargins

        Public Property PrinterName() As String
            Get
                Return strPrinterName
            End Get
            Set(ByVal value As String)
                strPrinterName = value
            End Set
        End Property

        Public ReadOnly Property PageMargins() As PageMargins
            Get
                Return objPageMargins
            End Get
        End Property

        Public Sub ApplyPageMargins(ByVal margins As PageMargins)
            objPageMargins = margins
        End Sub
    End Class

    ''' <summary>Pagination of the plain-text rendering: always one page.</summary>
    Public Class FormatEngine
        Public Function GetLastPageNumber(ByVal reqContext As RequestContext) As Integer
            Return 1
        End Function
    End Class

End Namespace

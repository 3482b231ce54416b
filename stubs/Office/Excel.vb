' Stand-in for Microsoft Excel (Microsoft.Office.Interop.Excel), which these machines cannot have.
' Only what briteLio calls: Application (ProgId "Excel.Application"), Workbooks.Open with its
' optional arguments, ActiveWorkbook, Workbook.Worksheets(i), SaveCopyAs, Saved, Visible, Quit and
' Worksheet.Cells(r, c).Value. The cells are kept in memory. A workbook file is plain text: one
' block a sheet, each block started by a line "[Sheet<n>]", then one line a row with the cells
' separated by tabs. Open reads such a file (a template written the same way); a file in another
' format opens as an empty workbook. The GSTR1 template plugins\tech\GST1.xlsx ships in this format.

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Application owns a single Workbooks list, and Open turns a file into a Workbook whose
    ''' Worksheets keep their Range cells in a dictionary keyed by row and column, a cell being made
    ''' the first time Cells reaches it. Setting a cell's Value marks its workbook unsaved, and
    ''' SaveCopyAs walks the sheets in order to write them back.
    ''' </summary>
    <ComVisible(True), ProgId("Excel.Application"), Guid("7B4E1D2A-3C55-4F0E-9B7A-2E6A1C0D5F31"), ClassInterface(ClassInterfaceType.AutoDispatch)>
    Public Class Application
        Private objWorkbooks As Workbooks
        Private bVisible As Boolean = False

        Public Sub New()
            objWorkbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return objWorkbooks
            End Get
        End Property

        ''' <summary>The workbook opened last and still open.</summary>
        Public ReadOnly Property ActiveWorkbook() As Workbook
            Get
                If objWorkbooks.Count = 0 Then Return Nothing
                Return objWorkbooks.Item(objWorkbooks.Count)
            End Get
        End Property

        ''' <summary>There is no Excel window to show; the flag is only kept.</summary>
        Public Property Visible() As Boolean
            Get
                Return bVisible
            End Get
            Set(ByVal value As Boolean)
                bVisible = value
            End Set
        End Property

        ''' <summary>
        ''' This only empties the list, without saving or asking about unsaved changes; there is no
        ''' Excel process to end.
        ''' </summary>
        Public Sub Quit()
            objWorkbooks.CloseAll()
        End Sub
    End Class

    Public Class Workbooks
        Private objApplication As Application
        Private lstBooks As New List(Of Workbook)

        Friend Sub New(ByVal app As Application)
            objApplication = app
        End Sub

        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing,
                             Optional ByVal Format As Object = Nothing, Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing,
                             Optional ByVal IgnoreReadOnlyRecommended As Object = Nothing, Optional ByVal Origin As Object = Nothing, Optional ByVal Delimiter As Object = Nothing,
                             Optional ByVal Editable As Object = Nothing, Optional ByVal Notify As Object = Nothing, Optional ByVal Converter As Object = Nothing,
                             Optional ByVal AddToMru As Object = Nothing, Optional ByVal Local As Object = Nothing, Optional ByVal CorruptLoad As Object = Nothing) As Workbook
            ' A missing file gives FileNotFoundException here, where Excel raises a COMException,
            ' and every optional argument is ignored, so ReadOnly or Password change nothing.
            If Not File.Exists(Filename) Then
                Throw New FileNotFoundException("The workbook " & Filename & " could not be found.", Filename)
            End If
            Dim book As New Workbook(Filename)
            lstBooks.Add(book)
            Return book
        End Function

        Public ReadOnly Property Count() As Integer
            Get
                Return lstBooks.Count
            End Get
        End Property

        ''' <summary>1-based, as in Excel.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Workbook
            Get
                Return lstBooks(index - 1)
            End Get
        End Property

        Friend Sub CloseAll()
            lstBooks.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private strFullName As String
        Private lstSheets As New List(Of Worksheet)
        Private bSaved As Boolean = True

        Friend Sub New(ByVal fileName As String)
            strFullName = fileName
            ReadFile(fileName)
        End Sub

        Friend ReadOnly Property FullName() As String
            Get
                Return strFullName
            End Get
        End Property

        ''' <summary>1-based; a sheet beyond the last one is added empty.</summary>
        Public ReadOnly Property Worksheets(ByVal index As Integer) As Worksheet
            Get
                If index < 1 Then Throw New ArgumentOutOfRangeException("index")
                While lstSheets.Count < index
                    lstSheets.Add(New Worksheet(Me))
                End While
                Return lstSheets(index - 1)
            End Get
        End Property

        Public Property Saved() As Boolean
            Get
                Return bSaved
            End Get
            Set(ByVal value As Boolean)
                bSaved = value
            End Set
        End Property

        Friend Sub MarkChanged()
            bSaved = False
        End Sub

        ''' <summary>Writes the cells of every sheet to the file, tab-separated; the workbook stays as it is.</summary>
        Public Sub SaveCopyAs(ByVal Filename As String)
            Dim sb As New StringBuilder
            Dim intSheet As Integer
            For intSheet = 0 To lstSheets.Count - 1
                sb.AppendLine("[Sheet" & (intSheet + 1).ToString() & "]")
                lstSheets(intSheet).WriteTo(sb)
            Next
            File.WriteAllText(Filename, sb.ToString(), New UTF8Encoding(False))
        End Sub

        Private Sub ReadFile(ByVal fileName As String)
            Dim arrLines() As String
            Try
                arrLines = File.ReadAllLines(fileName, New UTF8Encoding(False))
            Catch ex As Exception
                Exit Sub
            End Try
            If arrLines.Length = 0 OrElse Not arrLines(0).StartsWith("[Sheet") Then Exit Sub
            Dim sheet As Worksheet = Nothing
            Dim intRow As Integer = 0
            For Each strLine As String In arrLines
                If strLine.StartsWith("[Sheet") AndAlso strLine.EndsWith("]") Then
                    sheet = New Worksheet(Me)
                    lstSheets.Add(sheet)
                    intRow = 0
                Else
                    intRow = intRow + 1
                    Dim arrCells() As String = strLine.Split(ControlChars.Tab)
                    Dim intCol As Integer
                    For intCol = 0 To arrCells.Length - 1
                        ' A cell read back always holds a string, where Excel gives a number as
                        ' Double.
                        If arrCells(intCol) <> "" Then sheet.Cells(intRow, intCol + 1).Value = arrCells(intCol)
                    Next
                End If
            Next
            bSaved = True
        End Sub
    End Class

    Public Class Worksheet
        Private objBook As Workbook
        Private dicCells As New Dictionary(Of Long, Range)

        Friend Sub New(ByVal book As Workbook)
            objBook = book
        End Sub

        ''' <summary>One cell, 1-based row and column.</summary>
        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                If RowIndex < 1 OrElse ColumnIndex < 1 Then Throw New ArgumentOutOfRangeException("RowIndex")
                ' No upper bound is checked, unlike Excel's limit of 1,048,576 rows by 16,384
                ' columns; within that limit the key is unique, e.g. row 3, column 2 gives 300002.
                Dim lngKey As Long = CLng(RowIndex) * 100000L + ColumnIndex
                Dim cell As Range = Nothing
                If Not dicCells.TryGetValue(lngKey, cell) Then
                    cell = New Range(objBook, RowIndex, ColumnIndex)
                    dicCells(lngKey) = cell
                End If
                Return cell
            End Get
        End Property

        Friend Sub WriteTo(ByVal sb As StringBuilder)
            Dim intLastRow As Integer = 0
            Dim intLastCol As Integer = 0
            For Each cell As Range In dicCells.Values
                If cell.HasValue Then
                    intLastRow = Math.Max(intLastRow, cell.Row)
                    intLastCol = Math.Max(intLastCol, cell.Column)
                End If
            Next
            Dim intRow, intCol As Integer
            For intRow = 1 To intLastRow
                Dim arrCells(intLastCol - 1) As String
                For intCol = 1 To intLastCol
                    Dim cell As Range = Nothing
                    arrCells(intCol - 1) = ""
                    If dicCells.TryGetValue(CLng(intRow) * 100000L + intCol, cell) AndAlso cell.HasValue Then
                        ' A tab or line break inside a cell becomes a space, so such text does not
                        ' come back as written.
                        arrCells(intCol - 1) = cell.Value.ToString().Replace(ControlChars.Tab, " ").Replace(ControlChars.Cr, " ").Replace(ControlChars.Lf, " ")
                    End If
                Next
                sb.AppendLine(String.Join(ControlChars.Tab, arrCells))
            Next
        End Sub
    End Class

    ''' <summary>One cell of a worksheet.</summary>
    Public Class Range
        Private objBook As Workbook
        Private intRow As Integer
        Private intColumn As Integer
        Private objValue As Object

        Friend Sub New(ByVal book As Workbook, ByVal row As Integer, ByVal column As Integer)
            objBook = book
            intRow = row
            intColumn = column
        End Sub

        Friend ReadOnly Property Row() As Integer
            Get
                Return intRow
            End Get
        End Property

        Friend ReadOnly Property Column() As Integer
            Get
                Return intColumn
            End Get
        End Property

        Public Property Value() As Object
            Get
                Return objValue
            End Get
            Set(ByVal value As Object)
                objValue = value
                objBook.MarkChanged()
            End Set
        End Property

        Friend ReadOnly Property HasValue() As Boolean
            Get
                Return objValue IsNot Nothing AndAlso Not IsDBNull(objValue) AndAlso objValue.ToString() <> ""
            End Get
        End Property
    End Class

End Namespace

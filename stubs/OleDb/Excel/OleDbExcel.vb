' Stand-in for the ACE 12.0 OLE DB provider's Excel part (Extended Properties "Excel 12.0;HDR=YES"),
' read through the NuGet package ExcelDataReader. Each sheet is a table named "<sheet>$"; with HDR=YES
' the first row gives the column names. GetOleDbSchemaTable(OleDbSchemaGuid.Tables) lists the sheets
' by name, and "select * from [Sheet1$]" returns a sheet's rows. Only the program compiles this file.
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Partial Public NotInheritable Class OleDbConnection

        ''' <summary>
        ''' OpenOtherSource reads every sheet at once into a DataTable, keyed without case by its
        ''' ACE table name, and stores the set in _sheets only after the whole file has been read,
        ''' so a failed open leaves the field as it was. ListOtherSource and QueryOtherSource answer
        ''' from that dictionary, and each query gets a copy. CloseOtherSource drops the tables.
        ''' </summary>
        Private _sheets As Dictionary(Of String, DataTable)

        Private Sub OpenOtherSource(ByRef opened As Boolean)
            Dim file As String = FilePath
            If Not IO.File.Exists(file) Then Throw New OleDbException("The Microsoft Access database engine cannot open or write to the file '" & DataSource & "'.")
            Dim header As Boolean = Regex.IsMatch(ConnectionStringValue("Extended Properties"), "HDR\s*=\s*(YES|TRUE|1)", RegexOptions.IgnoreCase) OrElse
                Not Regex.IsMatch(ConnectionStringValue("Extended Properties"), "HDR\s*=", RegexOptions.IgnoreCase)
            Dim sheets As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)
            Try
                Using stream As FileStream = IO.File.Open(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Using reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                        Do
                            sheets(SheetTableName(reader.Name)) = ReadSheet(reader, header)
                        Loop While reader.NextResult()
                    End Using
                End Using
            Catch ex As OleDbException
                Throw
            Catch ex As Exception
                Throw New OleDbException("External table is not in the expected format.", ex)
            End Try
            _sheets = sheets
            opened = True
        End Sub

        Private Sub CloseOtherSource()
            _sheets = Nothing
        End Sub

        Private Sub ListOtherSource(names As List(Of String))
            If _sheets IsNot Nothing Then names.AddRange(_sheets.Keys)
        End Sub

        Private Sub QueryOtherSource(sql As String, ByRef result As DataTable)
            If _sheets Is Nothing Then Return
            Dim m As Match = Regex.Match(sql, "^\s*select\s+\*\s+from\s+(\[[^\]]+\]|`[^`]+`|\S+)\s*;?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New OleDbException("Only ""select * from [Sheet$]"" is read from an Excel file here: " & sql)
            Dim name As String = JetSql.Unquote(m.Groups(1).Value)
            If Not _sheets.ContainsKey(name) Then Throw New OleDbException("The Microsoft Access database engine could not find the object '" & name & "'.")
            result = _sheets(name).Copy()
        End Sub

        ''' <summary>ACE names a sheet "Sheet1$", and quotes names with other signs than letters and digits.</summary>
        Private Shared Function SheetTableName(sheet As String) As String
            If Regex.IsMatch(sheet, "^[A-Za-z0-9_]+$") Then Return sheet & "$"
            Return "'" & sheet.Replace("'", "''") & "$'"
        End Function

        Private Shared Function ReadSheet(reader As IExcelDataReader, header As Boolean) As DataTable
            Dim rows As New List(Of Object())
            Dim width As Integer = 0
            While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                Dim empty As Boolean = True
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim v As Object = reader.GetValue(i)
                    If TypeOf v Is String AndAlso CStr(v) = "" Then v = Nothing
                    values(i) = v
                    If v IsNot Nothing Then
                        empty = False
                        width = Math.Max(width, i + 1)
                    End If
                Next
                If Not empty OrElse (header AndAlso rows.Count = 0) Then rows.Add(values)
            End While
            Dim table As New DataTable
            Dim first As Integer = 0
            Dim names(width - 1) As String
            For i As Integer = 0 To width - 1
                Dim name As String = ""
                If header AndAlso rows.Count > 0 AndAlso i < rows(0).Length AndAlso rows(0)(i) IsNot Nothing Then name = rows(0)(i).ToString().Trim()
                If name = "" Then name = "F" & (i + 1)
                Dim unique As String = name
                Dim k As Integer = 1
                While Array.IndexOf(names, unique) >= 0 OrElse table.Columns.Contains(unique)
                    unique = name & k
                    k += 1
                End While
                names(i) = unique
            Next
            If header AndAlso rows.Count > 0 Then first = 1
            ' Every row is scanned, and a column of mixed types becomes text, whereas ACE guesses
            ' from the first eight rows and gives null for values that do not fit its guess.
            For i As Integer = 0 To width - 1
                Dim seen As Type = Nothing
                For r As Integer = first To rows.Count - 1
                    Dim v As Object = If(i < rows(r).Length, rows(r)(i), Nothing)
                    If v Is Nothing Then Continue For
                    If seen Is Nothing Then
                        seen = v.GetType()
                    ElseIf seen IsNot v.GetType() Then
                        seen = GetType(String)
                    End If
                Next
                table.Columns.Add(names(i), If(seen Is Nothing, GetType(String), If(seen Is GetType(Double) OrElse seen Is GetType(DateTime) OrElse seen Is GetType(Boolean), seen, GetType(String))))
            Next
            For r As Integer = first To rows.Count - 1
                Dim row As DataRow = table.NewRow()
                For i As Integer = 0 To width - 1
                    Dim v As Object = If(i < rows(r).Length, rows(r)(i), Nothing)
                    If v Is Nothing Then Continue For
                    row(i) = If(table.Columns(i).DataType Is GetType(String), Convert.ToString(v), v)
                Next
                table.Rows.Add(row)
            Next
            table.AcceptChanges()
            Return table
        End Function

    End Class

End Namespace

' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter(Collection), OleDbTransaction and
' OleDbDataReader (Microsoft Jet 4.0 provider): the command's Jet SQL is translated (JetSql) and run
' by SQLite. Parameters bind by position, whatever their names. A result is read whole at once, so no
' lock outlives the call; duplicate column names take the Jet form alias.column, and date columns
' come back as DateTime.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Implements IDisposable

        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public Property CommandTimeout As Integer = 30

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            CommandText = cmdText
            Me.Connection = connection
            Me.Transaction = transaction
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Dim isCreate As Boolean = Regex.IsMatch(If(CommandText, ""), "^\s*(create|alter)\s+table\b", RegexOptions.IgnoreCase)
            Using cmd As SqliteCommand = Prepare("ExecuteNonQuery")
                Dim count As Integer
                Try
                    count = cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
                If isCreate Then Connection.TablesChanged()
                Return count
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Query("ExecuteReader"))
        End Function

        Public Function ExecuteScalar() As Object
            Dim t As DataTable = Query("ExecuteScalar")
            If t.Rows.Count = 0 OrElse t.Columns.Count = 0 Then Return Nothing
            Return t.Rows(0)(0)
        End Function

        ''' <summary>Runs the SELECT and returns all of its rows.</summary>
        Friend Function Query(method As String) As DataTable
            If Connection IsNot Nothing AndAlso Connection.State = ConnectionState.Open AndAlso Connection.Sqlite Is Nothing Then
                Return Connection.QueryOther(CommandText)
            End If
            Using cmd As SqliteCommand = Prepare(method)
                Try
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        Return ReadAll(r, CommandText)
                    End Using
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Private Function Prepare(method As String) As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException(method & ": Connection property has not been initialized.")
            If Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            If Connection.Sqlite Is Nothing Then Throw New OleDbException("The operation is not supported on this connection.")
            If Transaction IsNot Nothing AndAlso Transaction.Connection Is Nothing Then Transaction = Nothing
            If Connection.CurrentTransaction IsNot Nothing AndAlso Transaction Is Nothing Then
                Throw New InvalidOperationException(method & " requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
            End If
            If Transaction IsNot Nothing AndAlso Transaction IsNot Connection.CurrentTransaction Then
                Throw New InvalidOperationException("The transaction is either not associated with the current connection or has been completed.")
            End If
            If String.IsNullOrWhiteSpace(CommandText) Then Throw New InvalidOperationException(method & ": CommandText property has not been initialized")
            Dim markers As Integer
            Dim sql As String = JetSql.Translate(CommandText, markers)
            If markers > _parameters.Count Then Throw New OleDbException("No value given for one or more required parameters.")
            Dim cmd As SqliteCommand = Connection.Sqlite.CreateCommand()
            cmd.CommandText = sql
            ' CommandTimeout is stored but never read: every SQLite command runs with a fixed
            ' 5-second timeout, whereas the real OleDbCommand passes CommandTimeout on to the
            ' provider.
            cmd.CommandTimeout = 5
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Sqlite
            For i As Integer = 0 To markers - 1
                cmd.Parameters.AddWithValue("@p" & i, ToSqliteValue(_parameters(i).Value))
            Next
            Return cmd
        End Function

        Private Shared Function ToSqliteValue(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is DateTime Then Return CDate(v).ToString(JetSql.StoredDateFormat, CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                ' A whole number is stored as Jet would show it in a text column: 5, not 5.0.
                Dim d As Double = Convert.ToDouble(v)
                If d = Math.Floor(d) AndAlso Math.Abs(d) < 1.0E+15 Then Return CLng(d)
                Return d
            End If
            If TypeOf v Is Char Then Return v.ToString()
            Return v
        End Function

        ''' <summary>Reads every row; names duplicate columns alias.column and types each column.</summary>
        Private Shared Function ReadAll(r As SqliteDataReader, sqlText As String) As DataTable
            Dim n As Integer = r.FieldCount
            Dim names(n - 1) As String
            Dim declared(n - 1) As String
            For i As Integer = 0 To n - 1
                names(i) = r.GetName(i)
                declared(i) = r.GetDataTypeName(i)
            Next
            Dim rows As New List(Of Object())
            While r.Read()
                Dim values(n - 1) As Object
                For i As Integer = 0 To n - 1
                    values(i) = r.GetValue(i)
                Next
                rows.Add(values)
            End While
            NameDuplicates(r, names, sqlText)

            Dim table As New DataTable
            table.Locale = CultureInfo.CurrentCulture
            For i As Integer = 0 To n - 1
                Dim colType As Type = GetType(Object)
                Dim isDate As Boolean = OleDbConnection.IsDateType(declared(i))
                Dim allIsoDates As Boolean = True
                Dim seen As Type = Nothing
                For Each row As Object() In rows
                    Dim v As Object = row(i)
                    If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                    If TypeOf v Is String Then
                        If Not Regex.IsMatch(CStr(v), "^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}$") Then allIsoDates = False
                    ElseIf Not TypeOf v Is DateTime Then
                        allIsoDates = False
                    End If
                    Dim t As Type = v.GetType()
                    If seen Is Nothing Then
                        seen = t
                    ElseIf seen IsNot t Then
                        If IsNumberType(seen) AndAlso IsNumberType(t) Then seen = GetType(Double) Else seen = GetType(Object)
                    End If
                Next
                If (isDate OrElse (declared(i) = "" AndAlso seen Is GetType(String))) AndAlso allIsoDates AndAlso seen IsNot Nothing Then
                    colType = GetType(DateTime)
                    For Each row As Object() In rows
                        If TypeOf row(i) Is String Then row(i) = DateTime.ParseExact(CStr(row(i)), JetSql.StoredDateFormat, CultureInfo.InvariantCulture)
                    Next
                ElseIf isDate AndAlso seen Is Nothing Then
                    colType = GetType(DateTime)
                ElseIf seen IsNot Nothing Then
                    colType = seen
                ElseIf Not String.IsNullOrEmpty(declared(i)) Then
                    colType = SqliteTypeFor(declared(i))
                End If
                Dim name As String = names(i)
                Dim k As Integer = 1
                While table.Columns.Contains(name)
                    name = names(i) & k
                    k += 1
                End While
                table.Columns.Add(name, colType)
            Next
            table.BeginLoadData()
            For Each row As Object() In rows
                table.LoadDataRow(row, True)
            Next
            table.EndLoadData()
            Return table
        End Function

        Private Shared Function IsNumberType(t As Type) As Boolean
            Return t Is GetType(Long) OrElse t Is GetType(Integer) OrElse t Is GetType(Double) OrElse t Is GetType(Decimal) OrElse t Is GetType(Single) OrElse t Is GetType(Short) OrElse t Is GetType(Byte)
        End Function

        Private Shared Function SqliteTypeFor(declared As String) As Type
            Dim u As String = declared.ToUpperInvariant()
            If u.Contains("INT") OrElse u.Contains("COUNTER") OrElse u = "LONG" Then Return GetType(Long)
            If u.Contains("REAL") OrElse u.Contains("FLOA") OrElse u.Contains("DOUB") OrElse u.Contains("NUMERIC") OrElse u.Contains("DECIMAL") OrElse u.Contains("CURRENCY") OrElse u.Contains("MONEY") Then Return GetType(Double)
            If u.Contains("BOOL") OrElse u = "BIT" OrElse u = "YESNO" Then Return GetType(Boolean)
            If u.Contains("CHAR") OrElse u.Contains("TEXT") OrElse u.Contains("MEMO") OrElse u.Contains("CLOB") OrElse u.Contains("STRING") Then Return GetType(String)
            Return GetType(Object)
        End Function

        ''' <summary>Jet names each column whose name stands more than once alias.column.</summary>
        Private Shared Sub NameDuplicates(r As SqliteDataReader, names As String(), sqlText As String)
            Dim counts As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For Each name As String In names
                counts(name) = If(counts.ContainsKey(name), counts(name), 0) + 1
            Next
            If Not counts.Values.Any(Function(c) c > 1) Then Return
            Dim aliases As Dictionary(Of String, String) = JetSql.TableAliases(sqlText)
            Dim schema As DataTable = Nothing
            Try
                schema = r.GetSchemaTable()
            Catch
            End Try
            For i As Integer = 0 To names.Length - 1
                If counts(names(i)) < 2 Then Continue For
                Dim table As String = ""
                Dim column As String = names(i)
                If schema IsNot Nothing AndAlso i < schema.Rows.Count Then
                    table = schema.Rows(i)("BaseTableName").ToString()
                    If schema.Rows(i)("BaseColumnName").ToString() <> "" Then column = schema.Rows(i)("BaseColumnName").ToString()
                End If
                If table = "" Then Continue For
                Dim prefix As String = If(aliases.ContainsKey(table), aliases(table), table)
                names(i) = prefix & "." & column
            Next
        End Sub

    End Class

    Public NotInheritable Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    ''' <summary>Parameters in the order of the ? marks; their names are not used.</summary>
    Public NotInheritable Class OleDbParameterCollection
        Private ReadOnly _items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            _items.Add(p)
            Return p
        End Function

        Public Sub Clear()
            _items.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbTransaction
        Implements IDisposable

        Private _connection As OleDbConnection
        Private _sqlite As SqliteTransaction

        Friend Sub New(connection As OleDbConnection, tx As SqliteTransaction)
            _connection = connection
            _sqlite = tx
        End Sub

        ''' <summary>Nothing once the transaction is committed or rolled back.</summary>
        Public ReadOnly Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
        End Property

        Friend ReadOnly Property Sqlite As SqliteTransaction
            Get
                Return _sqlite
            End Get
        End Property

        Public Sub Commit()
            If _connection Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            Complete(True)
        End Sub

        Public Sub Rollback()
            If _connection Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            Complete(False)
        End Sub

        Friend Sub Complete(commit As Boolean)
            Dim c As OleDbConnection = _connection
            _connection = Nothing
            If c IsNot Nothing Then c.CurrentTransaction = Nothing
            Try
                If commit Then _sqlite.Commit() Else _sqlite.Rollback()
            Catch ex As SqliteException
                ' A failed rollback is swallowed here, and only a failed commit becomes an
                ' OleDbException, unlike the real OleDbTransaction.Rollback, which lets the
                ' provider's error reach the caller.
                If commit Then Throw New OleDbException(ex.Message, ex)
            Finally
                _sqlite.Dispose()
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If _connection IsNot Nothing Then Complete(False)
        End Sub
    End Class

    ''' <summary>Reads the rows of a result that was read whole.</summary>
    Public NotInheritable Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly _table As DataTable
        Private _position As Integer = -1
        Private _closed As Boolean

        Friend Sub New(table As DataTable)
            _table = table
        End Sub

        Public Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If _position < _table.Rows.Count Then _position += 1
            Return _position < _table.Rows.Count
        End Function

        Private Function CurrentRow() As DataRow
            If _closed Then Throw New InvalidOperationException("Invalid attempt to read when reader is closed.")
            If _position < 0 OrElse _position >= _table.Rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return _table.Rows(_position)
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return CurrentRow()(GetOrdinal(name))
            End Get
        End Property

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return CurrentRow()(ordinal)
            End Get
        End Property

        Public Function GetOrdinal(name As String) As Integer
            Dim i As Integer = _table.Columns.IndexOf(name)
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Function GetValue(ordinal As Integer) As Object
            Return Item(ordinal)
        End Function

        Public Function GetName(ordinal As Integer) As String
            Return _table.Columns(ordinal).ColumnName
        End Function

        Public Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf CurrentRow()(ordinal) Is DBNull
        End Function

        Public ReadOnly Property FieldCount As Integer
            Get
                Return _table.Columns.Count
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return _table.Rows.Count > 0
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Sub Close()
            _closed = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace

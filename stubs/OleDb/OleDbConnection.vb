' Stand-in for System.Data.OleDb.OleDbConnection (Microsoft Jet 4.0 provider), which Mono does not
' have. The Data Source of a Jet connection string names a SQLite file that Mono.Data.Sqlite opens;
' the password is ignored. When that file is missing and a SQL script of the same name lies beside
' it (techEInvent_db.mdb <- techEInvent_db.sql), the database is made from the script first.
' Date columns (declared DATE, DATETIME or TIME) keep one sortable form, yyyy-MM-dd HH:mm:ss: triggers
' turn the 'dd/MM/yyyy' text that the program writes into it, and refuse text that is no date.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Opens a Jet or ACE connection string as a SQLite connection. Open registers the JETDATE
    ''' function once per process and builds a missing file from its script under CreateLock,
    ''' writing first to a temporary file that is moved into place only once the script and triggers
    ''' are committed. It then opens the file with a 5-second busy timeout and adds date triggers
    ''' once per full path per run. Excel connections skip SQLite and go through the partial
    ''' OtherSource methods, so their Sqlite is Nothing and they refuse transactions. Close rolls
    ''' back any pending transaction before it disposes the SQLite connection.
    ''' </summary>
    Public NotInheritable Class OleDbConnection
        Implements IDisposable

        Private Shared ReadOnly CreateLock As New Object
        Private Shared ReadOnly PreparedFiles As New HashSet(Of String)(StringComparer.Ordinal)
        Private Shared functionsRegistered As Boolean

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Private _sqlite As SqliteConnection
        Friend CurrentTransaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If _state <> ConnectionState.Closed Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                _connectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Return ConnectionStringValue("Data Source")
            End Get
        End Property

        Public ReadOnly Property Provider As String
            Get
                Return ConnectionStringValue("Provider")
            End Get
        End Property

        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                Return _sqlite
            End Get
        End Property

        ''' <summary>True for the ACE provider's Excel files (Extended Properties "Excel …").</summary>
        Friend ReadOnly Property IsExcel As Boolean
            Get
                Return ConnectionStringValue("Extended Properties").IndexOf("Excel", StringComparison.OrdinalIgnoreCase) >= 0
            End Get
        End Property

        ''' <summary>The file that Data Source names, with \ turned into the local separator.</summary>
        Friend ReadOnly Property FilePath As String
            Get
                Return DataSource.Trim().Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Friend Function ConnectionStringValue(key As String) As String
            Dim i As Integer = 0
            Dim s As String = _connectionString
            While i < s.Length
                Dim eq As Integer = s.IndexOf("="c, i)
                If eq < 0 Then Exit While
                Dim name As String = s.Substring(i, eq - i).Trim()
                Dim j As Integer = eq + 1
                While j < s.Length AndAlso Char.IsWhiteSpace(s(j))
                    j += 1
                End While
                Dim value As String
                If j < s.Length AndAlso (s(j) = """"c OrElse s(j) = "'"c) Then
                    Dim q As Integer = s.IndexOf(s(j), j + 1)
                    If q < 0 Then q = s.Length
                    value = s.Substring(j + 1, q - j - 1)
                    j = s.IndexOf(";"c, Math.Min(q + 1, s.Length))
                    If j < 0 Then j = s.Length
                Else
                    Dim semi As Integer = s.IndexOf(";"c, j)
                    If semi < 0 Then semi = s.Length
                    value = s.Substring(j, semi - j).Trim()
                    j = semi
                End If
                If String.Equals(name, key, StringComparison.OrdinalIgnoreCase) Then Return value
                i = j + 1
            End While
            Return ""
        End Function

        Public Sub Open()
            If _state <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            If Provider = "" Then Throw New InvalidOperationException("The 'Provider' keyword is not specified in the ConnectionString.")
            If IsExcel Then
                Dim opened As Boolean = False
                OpenOtherSource(opened)
                If Not opened Then Throw New InvalidOperationException("The '" & Provider & "' provider is not registered on the local machine.")
                _state = ConnectionState.Open
                Return
            End If
            If Provider.IndexOf("Jet", StringComparison.OrdinalIgnoreCase) < 0 AndAlso Provider.IndexOf("ACE", StringComparison.OrdinalIgnoreCase) < 0 Then
                Throw New InvalidOperationException("The '" & Provider & "' provider is not registered on the local machine.")
            End If
            Dim file As String = FilePath
            If file = "" Then Throw New OleDbException("Could not find file ''.")
            RegisterFunctions()
            If Not IO.File.Exists(file) Then CreateFromScript(file)
            If Not IO.File.Exists(file) Then Throw New OleDbException("Could not find file '" & DataSource & "'.")
            Dim c As SqliteConnection = OpenSqlite(file, True)
            _sqlite = c
            _state = ConnectionState.Open
            PrepareFile(file, c)
        End Sub

        Public Sub Close()
            If _state = ConnectionState.Closed Then Return
            If CurrentTransaction IsNot Nothing Then
                CurrentTransaction.Complete(False)
            End If
            If _sqlite IsNot Nothing Then
                _sqlite.Close()
                _sqlite.Dispose()
                _sqlite = Nothing
            End If
            CloseOtherSource()
            _state = ConnectionState.Closed
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
            If CurrentTransaction IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
            If _sqlite Is Nothing Then Throw New InvalidOperationException("The provider does not support transactions.")
            Try
                CurrentTransaction = New OleDbTransaction(Me, _sqlite.BeginTransaction())
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            Return CurrentTransaction
        End Function

        ''' <summary>OleDbSchemaGuid.Tables: TABLE_NAME and TABLE_TYPE of each table, by name.</summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException("GetOleDbSchemaTable requires an open and available Connection. The connection's current state is closed.")
            ' Only the Tables schema is served here, and any other Guid throws ArgumentException,
            ' whereas the real class answers many schema Guids. Only TABLE_NAME and TABLE_TYPE are
            ' filled, the other columns stay DBNull, restrictions 0 and 1 (catalog and schema) are
            ' ignored, and SQLite views are listed with TABLE_TYPE VIEW.
            If schema <> OleDbSchemaGuid.Tables Then Throw New ArgumentException("The schema is not supported.")
            Dim result As New DataTable("Tables")
            For Each col As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE", "DESCRIPTION"}
                result.Columns.Add(col, GetType(String))
            Next
            result.Columns.Add("TABLE_GUID", GetType(Guid))
            result.Columns.Add("TABLE_PROPID", GetType(Long))
            result.Columns.Add("DATE_CREATED", GetType(DateTime))
            result.Columns.Add("DATE_MODIFIED", GetType(DateTime))
            Dim names As New List(Of String())
            If _sqlite Is Nothing Then
                For Each name As String In OtherSourceTables()
                    names.Add({name, "TABLE"})
                Next
            Else
                Using cmd As SqliteCommand = _sqlite.CreateCommand()
                    cmd.CommandText = "select name, type from sqlite_master where type in ('table','view') and name not like 'sqlite%'"
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            names.Add({r.GetString(0), If(r.GetString(1) = "view", "VIEW", "TABLE")})
                        End While
                    End Using
                End Using
            End If
            names.Sort(Function(a, b) String.Compare(a(0), b(0), StringComparison.OrdinalIgnoreCase))
            For Each n As String() In names
                If restrictions IsNot Nothing Then
                    If restrictions.Length > 2 AndAlso restrictions(2) IsNot Nothing AndAlso Not String.Equals(CStr(restrictions(2)), n(0), StringComparison.OrdinalIgnoreCase) Then Continue For
                    If restrictions.Length > 3 AndAlso restrictions(3) IsNot Nothing AndAlso Not String.Equals(CStr(restrictions(3)), n(1), StringComparison.OrdinalIgnoreCase) Then Continue For
                End If
                Dim row As DataRow = result.NewRow()
                row("TABLE_NAME") = n(0)
                row("TABLE_TYPE") = n(1)
                result.Rows.Add(row)
            Next
            Return result
        End Function

        ' The Excel (ACE) part lives in a file that only the program compiles (it needs ExcelDataReader).
        Partial Private Sub OpenOtherSource(ByRef opened As Boolean)
        End Sub

        Partial Private Sub CloseOtherSource()
        End Sub

        Partial Private Sub ListOtherSource(names As List(Of String))
        End Sub

        Partial Private Sub QueryOtherSource(sql As String, ByRef result As DataTable)
        End Sub

        Private Function OtherSourceTables() As List(Of String)
            Dim names As New List(Of String)
            ListOtherSource(names)
            Return names
        End Function

        ''' <summary>Runs a SELECT on a connection that is no SQLite file (the Excel sheets).</summary>
        Friend Function QueryOther(sql As String) As DataTable
            Dim result As DataTable = Nothing
            QueryOtherSource(sql, result)
            If result Is Nothing Then Throw New OleDbException("The Microsoft Access database engine could not find the object in '" & sql & "'.")
            Return result
        End Function

        Private Shared Function OpenSqlite(file As String, failIfMissing As Boolean) As SqliteConnection
            Dim c As New SqliteConnection("Data Source=" & file & ";Version=3;Default Timeout=5;FailIfMissing=" & If(failIfMissing, "True", "False"))
            Try
                c.Open()
                Using cmd As SqliteCommand = c.CreateCommand()
                    cmd.CommandText = "PRAGMA busy_timeout=5000"
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                c.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
            Return c
        End Function

        Private Shared Sub RegisterFunctions()
            SyncLock CreateLock
                If functionsRegistered Then Return
                SqliteFunction.RegisterFunction(GetType(JetDateFunction))
                functionsRegistered = True
            End SyncLock
        End Sub

        ''' <summary>Makes the database from the script beside it (same name, .sql), when there is one.</summary>
        Private Shared Sub CreateFromScript(file As String)
            Dim script As String = Path.ChangeExtension(file, ".sql")
            If Not IO.File.Exists(script) Then Return
            SyncLock CreateLock
                If IO.File.Exists(file) Then Return
                Dim temp As String = file & "." & Guid.NewGuid().ToString("N") & ".tmp"
                Try
                    Using c As SqliteConnection = OpenSqlite(temp, False)
                        Dim count As Integer
                        Dim sql As String = JetSql.Translate(IO.File.ReadAllText(script), count)
                        Using tx As SqliteTransaction = c.BeginTransaction()
                            Using cmd As SqliteCommand = c.CreateCommand()
                                cmd.Transaction = tx
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                            End Using
                            PrepareDateColumns(c, tx, True)
                            tx.Commit()
                        End Using
                        c.Close()
                    End Using
                    If Not IO.File.Exists(file) Then IO.File.Move(temp, file)
                Catch ex As SqliteException
                    Throw New OleDbException("The database script '" & Path.GetFileName(script) & "' failed: " & ex.Message, ex)
                Finally
                    If IO.File.Exists(temp) Then IO.File.Delete(temp)
                End Try
            End SyncLock
        End Sub

        ''' <summary>Once a run for each file: the date triggers of every table.</summary>
        Private Shared Sub PrepareFile(file As String, c As SqliteConnection)
            Dim key As String = Path.GetFullPath(file)
            SyncLock CreateLock
                If PreparedFiles.Contains(key) Then Return
                PreparedFiles.Add(key)
            End SyncLock
            Try
                PrepareDateColumns(c, Nothing, False)
            Catch ex As SqliteException
                ' A file that is busy or read-only keeps the triggers it has.
            End Try
        End Sub

        ''' <summary>After a CREATE TABLE: triggers for the new table's date columns.</summary>
        Friend Sub TablesChanged()
            If _sqlite IsNot Nothing Then PrepareDateColumns(_sqlite, If(CurrentTransaction Is Nothing, Nothing, CurrentTransaction.Sqlite), False)
        End Sub

        Friend Shared Function IsDateType(declared As String) As Boolean
            If declared Is Nothing Then Return False
            Dim u As String = declared.ToUpperInvariant()
            Return u.Contains("DATE") OrElse u.Contains("TIME")
        End Function

        Private Shared Sub PrepareDateColumns(c As SqliteConnection, tx As SqliteTransaction, normalise As Boolean)
            Dim tables As New List(Of String)
            Using cmd As SqliteCommand = c.CreateCommand()
                cmd.Transaction = tx
                cmd.CommandText = "select name from sqlite_master where type='table' and name not like 'sqlite%'"
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        tables.Add(r.GetString(0))
                    End While
                End Using
            End Using
            Dim statements As New List(Of String)
            For Each table As String In tables
                Dim q As String = """" & table.Replace("""", """""") & """"
                Using cmd As SqliteCommand = c.CreateCommand()
                    cmd.Transaction = tx
                    cmd.CommandText = "PRAGMA table_info(" & q & ")"
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            Dim col As String = r("name").ToString()
                            If Not IsDateType(r("type").ToString()) Then Continue While
                            Dim qc As String = """" & col.Replace("""", """""") & """"
                            Dim trig As String = "jetdate_" & table & "_" & col
                            Dim body As String = " FOR EACH ROW WHEN NEW." & qc & " IS NOT NULL BEGIN " &
                                "SELECT RAISE(ABORT, 'Data type mismatch in criteria expression.') WHERE JETDATE(NEW." & qc & ") IS NULL; " &
                                "UPDATE " & q & " SET " & qc & " = JETDATE(NEW." & qc & ") WHERE rowid = NEW.rowid AND " & qc & " IS NOT JETDATE(NEW." & qc & "); END"
                            statements.Add("CREATE TRIGGER IF NOT EXISTS """ & trig.Replace("""", """""") & "_i"" AFTER INSERT ON " & q & body)
                            statements.Add("CREATE TRIGGER IF NOT EXISTS """ & trig.Replace("""", """""") & "_u"" AFTER UPDATE OF " & qc & " ON " & q & body)
                            If normalise Then statements.Add("UPDATE " & q & " SET " & qc & " = JETDATE(" & qc & ") WHERE " & qc & " IS NOT NULL")
                        End While
                    End Using
                End Using
            Next
            For Each s As String In statements
                Using cmd As SqliteCommand = c.CreateCommand()
                    cmd.Transaction = tx
                    cmd.CommandText = s
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub

    End Class

    ''' <summary>JETDATE(x): a value for a date column in the stored form, or NULL when it is no date.</summary>
    <SqliteFunction(Name:="JETDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetDateFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            Try
                Dim v As Object = JetSql.ToStoredDate(args(0))
                Return If(v Is Nothing, DBNull.Value, v)
            Catch
                Return DBNull.Value
            End Try
        End Function
    End Class

    ''' <summary>
    ''' This holds only the Tables Guid, while the real OleDbSchemaGuid has a field for each schema
    ''' rowset.
    ''' </summary>
    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As Guid = New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    ''' <summary>
    ''' This class carries only a message and an inner exception, with no Errors collection. Unlike
    ''' the real OleDbException, which is sealed and has no public constructor, it can be built and
    ''' inherited directly.
    ''' </summary>
    Public Class OleDbException
        Inherits Common.DbException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace

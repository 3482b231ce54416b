' Stand-in for System.Data.OleDb (Microsoft Jet 4.0 provider): turns the Jet SQL that the program
' writes into SQLite SQL. Only what the program's SQL uses is handled: TOP n (also inside
' sub-queries) becomes LIMIT n, #MM/dd/yyyy[ hh:mm:ss]# literals become sortable text dates,
' DATE() and Now() give today's date and time, ? and @name markers become positional parameters,
' names that start with a digit are quoted, and text columns of CREATE TABLE compare without case.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Translate tokenizes the statement once and rewrites it token by token. It tracks bracket
    ''' depth, so that a LIMIT taken from TOP is appended where the select at that depth closes, and
    ''' so that COLLATE NOCASE lands at the end of each CREATE TABLE text column that has no
    ''' collation or constraint of its own. JetDateLiteral and ToStoredDate both bring dates to the
    ''' one StoredDateFormat text through MakeDate, which rejects impossible dates so that the
    ''' caller can try the other day and month order. TableAliases reuses the tokenizer to map table
    ''' names to aliases, stripping brackets and quotes with Unquote.
    ''' </summary>
    Friend Module JetSql

        ' The one form in which dates are stored in date columns.
        Friend Const StoredDateFormat As String = "yyyy-MM-dd HH:mm:ss"

        Private ReadOnly TextTypes As String() = {"TEXT", "VARCHAR", "CHAR", "MEMO", "LONGTEXT", "NVARCHAR", "NCHAR", "NTEXT", "STRING", "CHARACTER", "CLOB", "LONGCHAR"}

        Private Class Token
            Public Kind As Char ' w space, s string, q quoted name, b bracket, d #date#, n number, i identifier, p parameter, c comment, o other
            Public Text As String
            Public Sub New(k As Char, t As String)
                Kind = k
                Text = t
            End Sub
        End Class

        Private Function Tokenize(sql As String) As List(Of Token)
            Dim list As New List(Of Token)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                Dim j As Integer = i + 1
                If Char.IsWhiteSpace(c) Then
                    While j < n AndAlso Char.IsWhiteSpace(sql(j))
                        j += 1
                    End While
                    list.Add(New Token("w"c, sql.Substring(i, j - i)))
                ElseIf c = "'"c OrElse c = """"c OrElse c = "`"c Then
                    ' Quotes inside are doubled.
                    While j < n
                        If sql(j) = c Then
                            If j + 1 < n AndAlso sql(j + 1) = c Then
                                j += 2
                                Continue While
                            End If
                            j += 1
                            Exit While
                        End If
                        j += 1
                    End While
                    ' A double-quoted run is passed on unchanged; Jet reads it as a text literal,
                    ' while SQLite takes it as a column name whenever a column of that name
                    ' exists.
                    list.Add(New Token(If(c = "'"c, "s"c, "q"c), sql.Substring(i, j - i)))
                ElseIf c = "["c Then
                    While j < n AndAlso sql(j) <> "]"c
                        j += 1
                    End While
                    j = Math.Min(j + 1, n)
                    list.Add(New Token("b"c, sql.Substring(i, j - i)))
                ElseIf c = "#"c Then
                    Dim k As Integer = sql.IndexOf("#"c, j)
                    If k < 0 Then Throw New OleDbException("Syntax error in date in query expression '" & sql.Substring(i) & "'.")
                    list.Add(New Token("d"c, sql.Substring(i, k + 1 - i)))
                    j = k + 1
                ElseIf c = "-"c AndAlso j < n AndAlso sql(j) = "-"c Then
                    While j < n AndAlso sql(j) <> ControlChars.Lf
                        j += 1
                    End While
                    list.Add(New Token("c"c, sql.Substring(i, j - i)))
                ElseIf c = "/"c AndAlso j < n AndAlso sql(j) = "*"c Then
                    Dim k As Integer = sql.IndexOf("*/", j + 1, StringComparison.Ordinal)
                    j = If(k < 0, n, k + 2)
                    list.Add(New Token("c"c, sql.Substring(i, j - i)))
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < n AndAlso Char.IsDigit(sql(j))) Then
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "."c OrElse
                                         ((sql(j) = "+"c OrElse sql(j) = "-"c) AndAlso (sql(j - 1) = "e"c OrElse sql(j - 1) = "E"c) AndAlso Regex.IsMatch(sql.Substring(i, j - i), "^[0-9.]+[eE]$")))
                        j += 1
                    End While
                    Dim t As String = sql.Substring(i, j - i)
                    If Regex.IsMatch(t, "^([0-9]+\.?[0-9]*|\.[0-9]+)([eE][+-]?[0-9]+)?$") Then
                        list.Add(New Token("n"c, t))
                    ElseIf Regex.IsMatch(t, "^[0-9]+[A-Za-z_][A-Za-z0-9_]*$") Then
                        ' A table name such as 1_Challan_tb.
                        list.Add(New Token("i"c, t))
                    Else
                        list.Add(New Token("o"c, t))
                    End If
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    list.Add(New Token("i"c, sql.Substring(i, j - i)))
                ElseIf c = "?"c Then
                    list.Add(New Token("p"c, "?"))
                ElseIf c = "@"c AndAlso j < n AndAlso (Char.IsLetter(sql(j)) OrElse sql(j) = "_"c) Then
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    list.Add(New Token("p"c, sql.Substring(i, j - i)))
                Else
                    list.Add(New Token("o"c, c.ToString()))
                End If
                i = j
            End While
            Return list
        End Function

        ''' <summary>Translates Jet SQL to SQLite; parameterCount is the number of parameter markers.</summary>
        Friend Function Translate(sql As String, ByRef parameterCount As Integer) As String
            Dim tokens As List(Of Token) = Tokenize(sql)
            Dim sb As New StringBuilder(sql.Length + 32)
            ' LIMIT waiting for the end of the select at each bracket depth.
            Dim limits As New Dictionary(Of Integer, String)
            Dim depth As Integer = 0
            Dim createTable As Boolean = IsCreateTable(tokens)
            Dim columnHasCollate As Boolean = False
            Dim columnIsText As Boolean = False
            Dim columnWords As Integer = 0
            parameterCount = 0

            For k As Integer = 0 To tokens.Count - 1
                Dim t As Token = tokens(k)
                Select Case t.Kind
                    Case "p"c
                        sb.Append("@p").Append(parameterCount)
                        parameterCount += 1
                    Case "d"c
                        ' Jet gives a date value here, but this gives quoted text: #03/31/2018#
                        ' reads month 3, day 31 and becomes '2018-03-31 00:00:00', which compares
                        ' as expected only with text stored in StoredDateFormat.
                        sb.Append("'").Append(JetDateLiteral(t.Text)).Append("'")
                    Case "i"c
                        Dim u As String = t.Text.ToUpperInvariant()
                        If Char.IsDigit(t.Text(0)) Then
                            sb.Append("""").Append(t.Text).Append("""")
                        ElseIf (u = "DATE" OrElse u = "NOW") AndAlso IsEmptyCall(tokens, k) Then
                            sb.Append(If(u = "DATE", "strftime('%Y-%m-%d 00:00:00','now','localtime')", "strftime('%Y-%m-%d %H:%M:%S','now','localtime')"))
                            k = SkipEmptyCall(tokens, k)
                        ElseIf u = "TOP" AndAlso FollowsSelect(tokens, k) Then
                            Dim nk As Integer = NextSignificant(tokens, k)
                            If nk < 0 OrElse tokens(nk).Kind <> "n"c Then Throw New OleDbException("The SELECT statement includes a reserved word or an argument name that is misspelled or missing, or the punctuation is incorrect.")
                            Dim count As Double = Double.Parse(tokens(nk).Text, CultureInfo.InvariantCulture)
                            ' LIMIT cuts at exactly n rows, whereas with ORDER BY Jet's TOP n also
                            ' returns rows tied with the nth one; a count such as 2.7 is floored
                            ' to 2 here.
                            limits(depth) = CStr(CLng(Math.Floor(count)))
                            k = nk
                        Else
                            ' Any other word passes through as written, so Jet functions other
                            ' than DATE() and NOW(), such as Nz or DateAdd, are not rewritten.
                            sb.Append(t.Text)
                        End If
                        If createTable AndAlso depth = 1 Then
                            columnWords += 1
                            If columnWords = 1 AndAlso (u = "PRIMARY" OrElse u = "UNIQUE" OrElse u = "CHECK" OrElse u = "FOREIGN" OrElse u = "CONSTRAINT") Then columnHasCollate = True
                            If columnWords = 2 AndAlso Array.IndexOf(TextTypes, u) >= 0 Then columnIsText = True
                            If u = "COLLATE" Then columnHasCollate = True
                        End If
                    Case "o"c
                        If t.Text = "(" Then
                            depth += 1
                            sb.Append(t.Text)
                            If createTable AndAlso depth = 1 Then
                                columnWords = 0 : columnIsText = False : columnHasCollate = False
                            End If
                        ElseIf t.Text = ")" Then
                            If createTable AndAlso depth = 1 Then AppendCollate(sb, columnIsText, columnHasCollate)
                            FlushLimit(sb, limits, depth)
                            depth -= 1
                            sb.Append(t.Text)
                        ElseIf t.Text = "," AndAlso createTable AndAlso depth = 1 Then
                            AppendCollate(sb, columnIsText, columnHasCollate)
                            columnWords = 0 : columnIsText = False : columnHasCollate = False
                            sb.Append(t.Text)
                        ElseIf t.Text = ";" AndAlso depth = 0 Then
                            FlushLimit(sb, limits, 0)
                            createTable = False
                            sb.Append(t.Text)
                            If IsCreateTable(tokens, k + 1) Then createTable = True
                        Else
                            ' An & is left as it is; Jet joins text with it, and SQLite takes it
                            ' as a bitwise AND.
                            sb.Append(t.Text)
                        End If
                    Case "q"c, "b"c
                        sb.Append(t.Text)
                        If createTable AndAlso depth = 1 Then columnWords += 1
                    Case Else
                        sb.Append(t.Text)
                End Select
            Next
            FlushLimit(sb, limits, 0)
            Return sb.ToString()
        End Function

        Private Sub AppendCollate(sb As StringBuilder, isText As Boolean, hasCollate As Boolean)
            If isText AndAlso Not hasCollate Then
                TrimEndSpaces(sb)
                sb.Append(" COLLATE NOCASE")
            End If
        End Sub

        Private Sub FlushLimit(sb As StringBuilder, limits As Dictionary(Of Integer, String), depth As Integer)
            If limits.ContainsKey(depth) Then
                TrimEndSpaces(sb)
                sb.Append(" LIMIT ").Append(limits(depth))
                limits.Remove(depth)
            End If
        End Sub

        Private Sub TrimEndSpaces(sb As StringBuilder)
            While sb.Length > 0 AndAlso Char.IsWhiteSpace(sb(sb.Length - 1))
                sb.Length -= 1
            End While
        End Sub

        Private Function NextSignificant(tokens As List(Of Token), k As Integer) As Integer
            For m As Integer = k + 1 To tokens.Count - 1
                If tokens(m).Kind <> "w"c AndAlso tokens(m).Kind <> "c"c Then Return m
            Next
            Return -1
        End Function

        Private Function PreviousSignificant(tokens As List(Of Token), k As Integer) As Integer
            For m As Integer = k - 1 To 0 Step -1
                If tokens(m).Kind <> "w"c AndAlso tokens(m).Kind <> "c"c Then Return m
            Next
            Return -1
        End Function

        Private Function FollowsSelect(tokens As List(Of Token), k As Integer) As Boolean
            Dim p As Integer = PreviousSignificant(tokens, k)
            If p < 0 Then Return False
            Dim u As String = tokens(p).Text.ToUpperInvariant()
            If u = "DISTINCT" OrElse u = "ALL" OrElse u = "DISTINCTROW" Then
                p = PreviousSignificant(tokens, p)
                If p < 0 Then Return False
                u = tokens(p).Text.ToUpperInvariant()
            End If
            Return u = "SELECT"
        End Function

        Private Function IsEmptyCall(tokens As List(Of Token), k As Integer) As Boolean
            Dim a As Integer = NextSignificant(tokens, k)
            If a < 0 OrElse tokens(a).Text <> "(" Then Return False
            Dim b As Integer = NextSignificant(tokens, a)
            Return b >= 0 AndAlso tokens(b).Text = ")"
        End Function

        Private Function SkipEmptyCall(tokens As List(Of Token), k As Integer) As Integer
            Return NextSignificant(tokens, NextSignificant(tokens, k))
        End Function

        Private Function IsCreateTable(tokens As List(Of Token), Optional start As Integer = 0) As Boolean
            Dim a As Integer = NextSignificant(tokens, start - 1)
            If a < 0 OrElse Not String.Equals(tokens(a).Text, "CREATE", StringComparison.OrdinalIgnoreCase) Then Return False
            Dim b As Integer = NextSignificant(tokens, a)
            Return b >= 0 AndAlso String.Equals(tokens(b).Text, "TABLE", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>A Jet #date# literal: month first, optional time, spaces allowed inside the #.</summary>
        Friend Function JetDateLiteral(literal As String) As String
            Dim s As String = literal.Trim("#"c).Trim()
            Dim m As Match = Regex.Match(s, "^(\d{1,2})[/\-.](\d{1,2})[/\-.](\d{2,4})(?:\s+(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?\s*([AaPp][Mm])?)?$")
            Dim d As DateTime
            If m.Success Then
                Dim ok As Boolean = MakeDate(CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), m, d)
                ' Jet takes the other order when the first number cannot be a month.
                If Not ok Then ok = MakeDate(CInt(m.Groups(3).Value), CInt(m.Groups(2).Value), CInt(m.Groups(1).Value), m, d)
                If ok Then Return d.ToString(StoredDateFormat, CultureInfo.InvariantCulture)
            Else
                Dim iso As Object = ToStoredDate(s)
                If iso IsNot Nothing Then Return CStr(iso)
            End If
            Throw New OleDbException("Syntax error in date in query expression '" & literal & "'.")
        End Function

        Private Function MakeDate(year As Integer, month As Integer, day As Integer, m As Match, ByRef result As DateTime) As Boolean
            If year < 100 Then year += If(year < 30, 2000, 1900)
            If month < 1 OrElse month > 12 OrElse day < 1 OrElse day > DateTime.DaysInMonth(Math.Max(1, Math.Min(9999, year)), month) Then Return False
            Dim h As Integer = 0, mi As Integer = 0, se As Integer = 0
            If m.Groups(4).Success Then
                h = CInt(m.Groups(4).Value)
                mi = CInt(m.Groups(5).Value)
                If m.Groups(6).Success Then se = CInt(m.Groups(6).Value)
                If m.Groups(7).Success Then
                    Dim pm As Boolean = m.Groups(7).Value.ToUpperInvariant() = "PM"
                    If h = 12 Then h = 0
                    If pm Then h += 12
                End If
                If h > 23 OrElse mi > 59 OrElse se > 59 Then Return False
            End If
            result = New DateTime(year, month, day, h, mi, se)
            Return True
        End Function

        ''' <summary>
        ''' A value written into a date column, as Jet on a day-first machine reads it: 'dd/MM/yyyy'
        ''' (month first when the day-first reading is impossible), 'yyyy-MM-dd', with an optional
        ''' time. Returns the stored form, or Nothing when the text is no date (Jet refuses it).
        ''' </summary>
        Friend Function ToStoredDate(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return value
            If TypeOf value Is DateTime Then Return CDate(value).ToString(StoredDateFormat, CultureInfo.InvariantCulture)
            If TypeOf value Is Double OrElse TypeOf value Is Long OrElse TypeOf value Is Integer Then
                ' Jet keeps a date as days since 30 December 1899.
                Return DateTime.FromOADate(CDbl(value)).ToString(StoredDateFormat, CultureInfo.InvariantCulture)
            End If
            Dim s As String = CStr(value).Trim()
            Dim d As DateTime
            Dim m As Match = Regex.Match(s, "^(\d{1,2})[/\-.](\d{1,2})[/\-.](\d{2,4})(?:\s+(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?\s*([AaPp][Mm])?)?$")
            If m.Success Then
                If MakeDate(CInt(m.Groups(3).Value), CInt(m.Groups(2).Value), CInt(m.Groups(1).Value), m, d) OrElse
                   MakeDate(CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), m, d) Then
                    Return d.ToString(StoredDateFormat, CultureInfo.InvariantCulture)
                End If
                Return Nothing
            End If
            m = Regex.Match(s, "^(\d{4})[/\-.](\d{1,2})[/\-.](\d{1,2})(?:[ T](\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:\.\d+)?)?\s*([AaPp][Mm])?)?$")
            If m.Success Then
                If MakeDate(CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value), m, d) Then
                    Return d.ToString(StoredDateFormat, CultureInfo.InvariantCulture)
                End If
                Return Nothing
            End If
            m = Regex.Match(s, "^(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?\s*([AaPp][Mm])?$")
            If m.Success Then
                Dim t As DateTime
                If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, t) Then
                    Return New DateTime(1899, 12, 30).Add(t.TimeOfDay).ToString(StoredDateFormat, CultureInfo.InvariantCulture)
                End If
                Return Nothing
            End If
            ' Month names, as in "31 March 2018" or "Mar 31, 2018".
            If Regex.IsMatch(s, "[A-Za-z]{3}") AndAlso DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                Return d.ToString(StoredDateFormat, CultureInfo.InvariantCulture)
            End If
            Return Nothing
        End Function

        ''' <summary>Table names and the aliases they stand under in a SELECT (table name when there is none).</summary>
        Friend Function TableAliases(sql As String) As Dictionary(Of String, String)
            Dim map As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim tokens As List(Of Token) = Tokenize(sql).FindAll(Function(t) t.Kind <> "w"c AndAlso t.Kind <> "c"c)
            Dim inFrom As Boolean = False
            Dim stopWords As String() = {"WHERE", "GROUP", "ORDER", "HAVING", "UNION", "ON", "INNER", "LEFT", "RIGHT", "OUTER", "JOIN", "CROSS", "FULL", "SELECT", "SET", "VALUES", "LIMIT"}
            For k As Integer = 0 To tokens.Count - 1
                Dim u As String = tokens(k).Text.ToUpperInvariant()
                Dim tableAt As Integer = -1
                If u = "FROM" OrElse u = "JOIN" Then
                    inFrom = True
                    tableAt = k + 1
                ElseIf inFrom AndAlso u = "," Then
                    tableAt = k + 1
                ElseIf u = "WHERE" OrElse u = "GROUP" OrElse u = "ORDER" OrElse u = "SELECT" Then
                    inFrom = False
                End If
                If tableAt > 0 AndAlso tableAt < tokens.Count AndAlso (tokens(tableAt).Kind = "i"c OrElse tokens(tableAt).Kind = "b"c OrElse tokens(tableAt).Kind = "q"c) Then
                    Dim table As String = Unquote(tokens(tableAt).Text)
                    Dim aliasName As String = table
                    Dim a As Integer = tableAt + 1
                    If a < tokens.Count AndAlso tokens(a).Text.ToUpperInvariant() = "AS" Then a += 1
                    If a < tokens.Count AndAlso (tokens(a).Kind = "i"c OrElse tokens(a).Kind = "b"c) AndAlso Array.IndexOf(stopWords, tokens(a).Text.ToUpperInvariant()) < 0 Then
                        aliasName = Unquote(tokens(a).Text)
                    End If
                    If Not map.ContainsKey(table) Then map(table) = aliasName
                End If
            Next
            Return map
        End Function

        Friend Function Unquote(name As String) As String
            If name.Length >= 2 AndAlso ((name(0) = "["c AndAlso name(name.Length - 1) = "]"c) OrElse (name(0) = """"c AndAlso name(name.Length - 1) = """"c) OrElse (name(0) = "`"c AndAlso name(name.Length - 1) = "`"c)) Then
                Return name.Substring(1, name.Length - 2)
            End If
            Return name
        End Function

    End Module

End Namespace

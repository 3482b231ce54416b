Imports System.Data.SqlClient
Imports System.Data.OleDb
Module mdlCheckAvailibility
    ''' <summary>
    ''' Builds "select coloName from tablName where condCol", where condCol is the whole condition
    ''' text such as "id=5". It returns True when at least one row comes back: Rows.Count - 1 is 0
    ''' for one row (0 &gt;= 0 holds) and -1 for none. An exception is caught and not rethrown,
    ''' which leaves the result at the Boolean default of False.
    ''' </summary>
    Public Function isNoPresent(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) As Boolean
        Dim con As New OleDbConnection(constr)
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim cmd As New OleDbCommand
        da = New OleDbDataAdapter
        ds = New DataSet
        Try

            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If

            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select " & coloName & " from " & tablName & " where " & condCol
            da.SelectCommand = cmd
            da.Fill(ds, "tbl_Dtls")

            If (ds.Tables("tbl_Dtls").Rows.Count - 1) >= 0 Then
                isNoPresent = True
              
            Else
                isNoPresent = False
                Exit Function
            End If
            ds.Tables("tbl_Dtls").Rows.Clear()
            ds.Dispose()
            da.Dispose()
        Catch ex As Exception
           
        Finally
            con.Close()
        End Try
    End Function
    Public Function isNothingPresent(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String, ByVal match As String) As Boolean
        Dim con As New OleDbConnection(constr)
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand
        Try

            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If

            con.Open()
            cmd.Connection = con
            ' NOT IN with a single placeholder keeps rows whose condCol differs from match. For
            ' example, with values A, A, B and match A, the B row comes back and the result is
            ' True. Rows whose condCol is NULL never qualify.
            cmd.CommandText = "select " & coloName & " from " & tablName & " where " & condCol & " not in (?) "
            cmd.Parameters.AddWithValue("@match", match)
            dr = cmd.ExecuteReader
            If dr.Read = True Then
                isNothingPresent = True
            Else
                isNothingPresent = False
                Exit Function
            End If
        Catch ex As Exception
            Throw
        Finally
            con.Close()
        End Try
    End Function
    Public Function isValuePresent(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String, ByVal match As String) As Boolean
        Dim con As New OleDbConnection(constr)
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            ' The WHERE clause is dropped only when both condCol and match are empty. The result
            ' then just means the table has at least one row.
            If condCol = "" And match = "" Then
                cmd.CommandText = "select " & coloName & " from " & tablName & ""
            Else
                ' OleDb binds "?" placeholders by position, so the "@match" name plays no part in
                ' binding.
                cmd.CommandText = "select " & coloName & " from " & tablName & " where " & condCol & "=? "
                cmd.Parameters.AddWithValue("@match", match)
            End If
            dr = cmd.ExecuteReader
            If dr.Read = True Then
                isValuePresent = True
            Else
                isValuePresent = False

            End If
        Catch ex As Exception
            Throw
        Finally
            con.Close()
        End Try
    End Function
    Friend Function getUniqueNo() As String
        ' Day, month, two-digit year, then 24-hour time to the second. The result is twelve digits
        ' that change once per second.
        getUniqueNo = Format(Date.Now, "ddMMyyHHmmss")
    End Function
    Public Function getRcptNo(ByVal str As String) As String
        Dim arr() As String
        Dim intRcptNo As Integer = 0
        getRcptNo = ""
        arr = str.Split("-")
        ' Reads the part after the first hyphen with Val and adds one. "R-41" becomes "R-42", and
        ' "R-007" becomes "R-8" because leading zeros are lost. Text after a second hyphen is
        ' dropped. A string with no hyphen has no arr(1), so this line throws.
        intRcptNo = Val(arr(1)) + 1
        getRcptNo = arr(0) & "-" & intRcptNo
    End Function
End Module

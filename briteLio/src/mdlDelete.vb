Imports System.Data.OleDb

Module mdlDelete

    Function deleData(ByVal tableNM As String, ByVal ColumnNM As String, ByVal matchCol As String, ByVal strQuote As String) As Boolean

        Dim cmd As New OleDbCommand
        Dim con As New OleDbConnection(constr)
        Dim count As Integer = 0

        Try
            'Open a connection using the ADO.Net OleDb classes with the connection string
            If con.State Then con.Close()
            con.Open()
            'We will now run a sql command against our database to return a data table
            cmd.Connection = con
            If strQuote = "yes" Then

                cmd.CommandText = "delete from " & tableNM & " where " & ColumnNM & "='" & matchCol & "'"
            Else
                cmd.CommandText = "delete from " & tableNM & " where " & ColumnNM & "=" & matchCol & ""
            End If
            count = cmd.ExecuteNonQuery()
            If count > 0 Then
                deleData = True
            Else
                deleData = False
            End If

        Catch ex As Exception
        Finally
            con.Dispose()
        End Try
    End Function

End Module

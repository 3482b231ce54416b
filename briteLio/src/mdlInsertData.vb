Imports System.Data.OleDb

Module mdlInsertData

    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Runs insert into tableNM (colNM) values(insertCols); insertCols must already be SQL literal
    ''' text, with strings quoted. Errors show in a message box, and the shared connection closes
    ''' either way.
    ''' </summary>
    Public Sub insertData(ByVal colNM As String, ByVal tableNM As String, ByVal insertCols As String)
        Dim cmd As New OleDbCommand
        Try
            If con.State Then con.Close()
            con.Open()

            cmd.Connection = con
            cmd.CommandText = "insert into " & tableNM & " (" & colNM & ") values(" & insertCols & ")"
            cmd.ExecuteNonQuery()


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            con.Close()
        End Try
    End Sub

End Module

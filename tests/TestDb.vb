Imports System.Data.OleDb

''' <summary>A fresh database made from the shipped script, in a folder of its own.</summary>
Public Class TestDb
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly MdbPath As String
    Public ReadOnly ConStr As String

    Public Sub New()
        ' Each instance makes its own GUID-named folder under the temp path, so no two tests share
        ' a database file.
        Folder = Path.Combine(Path.GetTempPath(), "briteLioTest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        ' Only the script is copied here; the .mdb path is merely set.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "techEInvent_db.sql"), Path.Combine(Folder, "techEInvent_db.sql"))
        MdbPath = Path.Combine(Folder, "techEInvent_db.mdb")
        ' The program's own form: Windows separators and a password that the replacement ignores.
        ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MdbPath.Replace("/", "\") & ";Jet OLEDB:Database Password=secret"
    End Sub

    Public Function Exec(sql As String, ParamArray values As Object()) As Integer
        Using con As New OleDbConnection(ConStr)
            con.Open()
            Dim cmd As New OleDbCommand(sql, con)
            For Each v In values
                ' OleDb fills the ? markers by position, so the values must come in the order the
                ' markers appear.
                cmd.Parameters.AddWithValue("?", v)
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Table(sql As String, ParamArray values As Object()) As DataTable
        Dim con As New OleDbConnection(ConStr)
        Dim cmd As New OleDbCommand(sql, con)
        For Each v In values
            ' The parameter name is not used by OleDb, which binds by position, so values still
            ' fill the ? markers in order.
            cmd.Parameters.AddWithValue("@x", v)
        Next
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd
        Dim ds As New DataSet
        ' Fill opens and closes the connection by itself when it finds it closed.
        da.Fill(ds, "t")
        Return ds.Tables("t")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Errors are swallowed so Dispose never throws, for instance while a file in the
            ' folder is still in use.
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class

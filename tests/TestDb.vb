Imports System.Data.OleDb

''' <summary>A fresh database made from the shipped script, in a folder of its own.</summary>
Public Class TestDb
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly MdbPath As String
    Public ReadOnly ConStr As String

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "briteLioTest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "techEInvent_db.sql")
        If File.Exists(shipped) Then
            File.Copy(shipped, Path.Combine(Folder, "techEInvent_db.sql"))
        Else
            ' Until the schema script lands: the tables the library's callers use.
            File.WriteAllText(Path.Combine(Folder, "techEInvent_db.sql"),
                "CREATE TABLE Challan_Details_tb (ChlID INTEGER PRIMARY KEY AUTOINCREMENT, Chl_No TEXT, Customer_ID INTEGER, Chl_Date DATETIME, InvYear TEXT);" & vbLf &
                "CREATE TABLE Chl_No_Setting (Chl_IDSett TEXT, Chl_Prefix TEXT, Chl_Setting_Year TEXT, Chl_StartId INTEGER);" & vbLf &
                "CREATE TABLE PO_Details_tb (POID INTEGER PRIMARY KEY AUTOINCREMENT, PO_No TEXT, PO_Date DATETIME, InvYear TEXT);" & vbLf &
                "CREATE TABLE PO_No_Setting (PO_IDSett TEXT, PO_Prefix TEXT, PO_Setting_Year TEXT, PO_StartId INTEGER);" & vbLf)
        End If
        MdbPath = Path.Combine(Folder, "techEInvent_db.mdb")
        ' The program's own form: Windows separators and a password that the replacement ignores.
        ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MdbPath.Replace("/", "\") & ";Jet OLEDB:Database Password=secret"
    End Sub

    Public Function Exec(sql As String, ParamArray values As Object()) As Integer
        Using con As New OleDbConnection(ConStr)
            con.Open()
            Dim cmd As New OleDbCommand(sql, con)
            For Each v In values
                cmd.Parameters.AddWithValue("?", v)
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Table(sql As String, ParamArray values As Object()) As DataTable
        Dim con As New OleDbConnection(ConStr)
        Dim cmd As New OleDbCommand(sql, con)
        For Each v In values
            cmd.Parameters.AddWithValue("@x", v)
        Next
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd
        Dim ds As New DataSet
        da.Fill(ds, "t")
        Return ds.Tables("t")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class

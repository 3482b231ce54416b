' Stand-in for System.Data.OleDb.OleDbDataAdapter (Microsoft Jet 4.0 provider): SelectCommand and
' Fill, which add the rows of the select to a table of the DataSet (made when it is not there yet).
' Like the real adapter, Fill opens a closed connection itself and closes it again.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly _tableMappings As New DataTableMappingCollection

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public ReadOnly Property TableMappings As DataTableMappingCollection
            Get
                Return _tableMappings
            End Get
        End Property

        Public Function Fill(dataSet As DataSet) As Integer
            Dim name As String = "Table"
            If _tableMappings.Contains("Table") Then name = _tableMappings("Table").DataSetTable
            Return Fill(dataSet, name)
        End Function

        ''' <summary>
        ''' The real adapter treats srcTable as a source name and maps it through TableMappings to a
        ''' DataSet table. This stub skips that mapping and uses srcTable itself as the DataSet
        ''' table's name, so a mapping takes effect only through Fill(dataSet) and only for the
        ''' source name "Table".
        ''' </summary>
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            If dataSet Is Nothing Then Throw New ArgumentNullException("dataSet")
            Dim result As DataTable = Run()
            Dim target As DataTable
            If dataSet.Tables.Contains(srcTable) Then
                target = dataSet.Tables(srcTable)
            Else
                target = New DataTable(srcTable)
                dataSet.Tables.Add(target)
            End If
            Return Append(result, target)
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Append(Run(), dataTable)
        End Function

        Private Function Run() As DataTable
            If SelectCommand Is Nothing Then Throw New InvalidOperationException("The SelectCommand property has not been initialized before calling 'Fill'.")
            Dim con As OleDbConnection = SelectCommand.Connection
            If con Is Nothing Then Throw New InvalidOperationException("Fill: SelectCommand.Connection property has not been initialized.")
            Dim opened As Boolean = False
            If con.State = ConnectionState.Closed Then
                con.Open()
                opened = True
            End If
            Try
                Return SelectCommand.Query("Fill")
            Finally
                If opened Then con.Close()
            End Try
        End Function

        ''' <summary>Adds the rows; columns match by name, and missing ones are added.</summary>
        Private Shared Function Append(source As DataTable, target As DataTable) As Integer
            Dim map(source.Columns.Count - 1) As Integer
            For i As Integer = 0 To source.Columns.Count - 1
                Dim c As DataColumn = source.Columns(i)
                Dim j As Integer = target.Columns.IndexOf(c.ColumnName)
                If j < 0 Then
                    target.Columns.Add(c.ColumnName, c.DataType)
                    j = target.Columns.Count - 1
                End If
                map(i) = j
            Next
            target.BeginLoadData()
            Try
                For Each row As DataRow In source.Rows
                    Dim values(target.Columns.Count - 1) As Object
                    For k As Integer = 0 To values.Length - 1
                        values(k) = Nothing
                    Next
                    For i As Integer = 0 To map.Length - 1
                        values(map(i)) = row(i)
                    Next
                    target.LoadDataRow(values, True)
                Next
            Finally
                target.EndLoadData()
            End Try
            Return source.Rows.Count
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

Imports System.Data.OleDb

''' <summary>
''' Helpers that fill combo boxes and fetch single values through OleDb, building SQL text from the
''' column, table and condition strings the caller passes.
''' </summary>
Module mdlCmbFunction

    ''' <summary>
    ''' Shared by comboFill and GetValuefromID; it is created from constr when the module is first
    ''' used, so it points at whichever database connection() chose at startup.
    ''' </summary>
    Dim con As New OleDbConnection(constr)

    ''' <summary>
    ''' Runs a distinct query on one column, puts any fixed entries for this combo's name first,
    ''' adds the non-blank results, and leaves nothing selected; on an exception the combo keeps the
    ''' empty list bound below.
    ''' </summary>
    Public Sub comboFill(ByVal cmb As ComboBox, ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) 'filling  values of the Entity Group Combobox

        Dim cmd As New OleDbCommand
        Dim bind As New BindingSource

        ' Binding an empty source first means a failed query leaves the combo empty rather than
        ' showing its previous items.
        cmb.DataSource = bind
        Dim bind2 As New BindingSource
        Dim cnt As Integer = 0

        Dim sda As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Try

            'Open a connection using the ADO.Net OleDb classes with the connection string
            If con.State Then con.Close()
            ' con.State converts to Boolean: Closed is 0 and so False, and any other state closes
            ' the shared connection first, so Open works even if an earlier call left it open.
            con.Open()
            'We will now run a sql command against our database to return a data table
            cmd.Connection = con

            ' condCol is bare condition text without the keyword; for example coloName Nm,
            ' tablName T and condCol Id=3 give select distinct(Nm) from T where Id=3.
            If condCol = "" Then
                cmd.CommandText = "select distinct(" & coloName & ") from " & tablName
            Else
                cmd.CommandText = "select distinct(" & coloName & ") from " & tablName & " where " & condCol
            End If

            sda.SelectCommand = cmd
            sda.Fill(ds, "TableDtls")

            ' Only these control names get fixed leading entries, and they appear above the
            ' database values.
            If cmb.Name.ToString() = "cmbCrit1" Or cmb.Name.ToString() = "cmbCustNm" Or cmb.Name.ToString() = "cmbFilter" Or cmb.Name.ToString() = "cmbEmailCompNm" Then
                bind2.Add("All")

            ElseIf cmb.Name.ToString() = "cmbArrears" Then

                bind2.Add("ARREARS OTHERS")
                bind2.Add("ARREARS RULE 8")
                bind2.Add("INTEREST OTHERS")
                bind2.Add("INTEREST RULE 8")
                bind2.Add("MISC")

            ElseIf cmb.Name.ToString() = "cmbBankNm" Then

                bind2.Add("State Bank of India")
                bind2.Add("Bank Of Baroda")
                bind2.Add("Axis Bank")
            End If
            While cnt <= ds.Tables("TableDtls").Rows.Count - 1
                ' Rows are read by coloName, so it must be a plain column name that the result
                ' keeps; values that isBlank accepts are skipped.
                If Not isBlank(ds.Tables("TableDtls").Rows(cnt)(coloName).ToString()) Then
                    bind2.Add(ds.Tables("TableDtls").Rows(cnt)(coloName).ToString())
                End If
                cnt = cnt + 1
            End While
            ds.Tables("TableDtls").Rows.Clear()
            cmb.DataSource = bind2
            ' With index -1 nothing is preselected, so a leading entry such as All is not chosen
            ' until the user picks it.
            cmb.SelectedIndex = -1
            ds.Dispose()
            sda.Dispose()
            con.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, for example
    ''' it's becomes it''s.
    ''' </summary>
    Function StrQuoteReplace(ByVal strValue As Object)

        StrQuoteReplace = Replace(CStr(strValue), "'", "''")

    End Function


    ''' <summary>
    ''' Returns the first row's value of coloName, aliased txt so an expression works too, or an
    ''' empty string when no row matches.
    ''' </summary>
    Function GetValuefromID(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) As String

        Dim cmd As New OleDbCommand
        Dim sda As New OleDb.OleDbDataAdapter
        Dim strRetValue As String
        Dim ds As New DataSet
        Dim cnt As Integer = 0
        Try
            'Open a connection using the ADO.Net OleDb classes with the connection string
            If con.State Then con.Close()
            con.Open()
            'We will now run a sql command against our database to return a data table
            cmd.Connection = con

            If condCol = "" Then
                cmd.CommandText = "select " & coloName & " as txt from " & tablName & ""
            Else
                cmd.CommandText = "select " & coloName & " as txt from " & tablName & " where " & condCol
            End If

            sda.SelectCommand = cmd
            sda.Fill(ds, tablName)

            ' cnt is still 0 here, so this tests for at least one row: a count of 0 compares 0 <=
            ' -1 and yields the empty string.
            If cnt <= ds.Tables(tablName).Rows.Count - 1 Then

                strRetValue = ds.Tables(tablName).Rows(0)("txt").ToString
            Else

                strRetValue = ""
            End If
            ds.Tables(tablName).Rows.Clear()
            ds.Dispose()
            sda.Dispose()
            con.Close()
        Catch ex As Exception

        End Try

        GetValuefromID = strRetValue
    End Function
    ''' <summary>
    ''' Same query shape as GetValuefromID, but against constrTemp with its own connection and a
    ''' data reader, taking only the first row.
    ''' </summary>
    Function GetValuefromSerialID(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) As String

        Dim con1 As New OleDbConnection(constrTemp)

        Dim dr As OleDbDataReader
        Dim strRetValue As String
        Dim cmd As New OleDbCommand
        Try
            'Open a connection using the ADO.Net OleDb classes with the connection string
            If con1.State Then con1.Close()
            con1.Open()
            'We will now run a sql command against our database to return a data table
            cmd.Connection = con1

            If condCol = "" Then
                cmd.CommandText = "select " & coloName & " as txt from " & tablName & ""
            Else
                cmd.CommandText = "select " & coloName & " as txt from " & tablName & " where " & condCol
            End If

            dr = cmd.ExecuteReader
            If dr.Read Then
                strRetValue = dr("txt").ToString
            Else

                strRetValue = ""
            End If

            dr.Close()
            con1.Close()

        Catch ex As Exception
        End Try
        GetValuefromSerialID = strRetValue
    End Function

End Module

Imports System
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Each year function returns "year-number": one more than the highest number already stored for
''' that year, or else the configured start number for that year. Any failure returns Nothing.
''' </summary>
Public Class getInvoiceYearID
    Public Function getInvoiceID(ByVal constr As String, ByVal colsName As String, ByVal machClsName As String, ByVal tableName As String, ByVal InnrtableName As String, ByVal strInvYear As String, ByVal strCmpID As String) As String
        'constr : it is connection string in the function parameter
        'colsName : also function parameter that indicate which column values is in ID format like Vach-01 in this we want to 01
        '             so in this case we pass name of column who has this values as Vach-01
        'machClsName : This is second last column name that give is name of column in which we want Vach-01 or Ch-01 ID
        'tableName : This is table name :: Techniqly in this table in one column is look like '01' atlast digit of Vach-01 that is extract value in second time then that id is inc. by 1 That is 02
        'InnrtableName : This is table in which there is many values that is using for detemination 

        Dim pervID, id As String
        Dim objConnection As New OleDb.OleDbConnection(constr)
        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand2 As New OleDb.OleDbCommand
        Dim objReader2 As OleDb.OleDbDataReader
        Try

            If objConnection.State <> ConnectionState.Closed Then
                objConnection.Close()
            End If
            objConnection.Open()

            ' This Command Get Last invoice Id that is like as 2009-01 where year is 2009
            objCommand.Connection = objConnection
            ' The inner query finds the largest colsName among rows whose machClsName starts with
            ' the year and a dash. The outer query returns the machClsName of the rows holding
            ' that maximum, so colsName, not the text of the id, decides which row counts as last.
            ' If several rows share it, only the first one read is used.
            objCommand.CommandText = "Select " & machClsName & " as MyId from " & tableName & " where " & colsName & " in" & "(Select max(" & colsName & ") from " & tableName & " where " & machClsName & " like ? )"
            ' OLE DB binds ? by position, so "2009-%" must be added before any other parameter.
            ' The trailing % limits the match to ids of that year.
            objCommand.Parameters.AddWithValue("?", strInvYear & "-%")
            objReader = objCommand.ExecuteReader
            If objReader.Read Then

                ' Seprate - sign for Invoice Count Id
                pervID = objReader("MyId").ToString
                Dim words As String() = pervID.Split(New Char() {"-"c})
                ' Val runs and adds 1 before the & joins the strings, so a previous "2009-07"
                ' gives "2009-8" with its leading zero dropped. An id with no dash makes words(1)
                ' throw, and the function returns Nothing.
                id = strInvYear & "-" & Val(words(1)) + 1
            Else
                objCommand2.Connection = objConnection
                objCommand2.CommandText = "Select Inv_StartId from " & InnrtableName & " where Inv_Setting_Year=? and " & _
                " Cmp_ID=?"
                ' Year and company must be added in the same order as the two ? marks in the query
                ' text.
                objCommand2.Parameters.AddWithValue("?", strInvYear)
                objCommand2.Parameters.AddWithValue("?", strCmpID)
                objReader2 = objCommand2.ExecuteReader
                If objReader2.Read Then
                    ' The start number is appended as stored, so a start of 1 for 2009 gives
                    ' "2009-1". With no setting row for that year and company, id stays Nothing.
                    id = strInvYear & "-" & objReader2("Inv_StartId")
                End If
                objReader2.Close()

            End If
            objReader.Close()


        Catch ex As Exception
        End Try
        Return id
    End Function

    ''' <summary>
    ''' This works like getInvoiceID but loads the data through data adapters. The caller names the
    ''' start-number and year columns of the settings table.
    ''' </summary>
    Public Function getInvoiceYearIDByYear(ByVal constr As String, ByVal colsName As String, ByVal machClsName As String, ByVal tableName As String, ByVal InnrtableName As String, ByVal strInvYear As String, ByVal strInnerTableCol As String, ByVal strInnerTableYearCol As String) As String
        'constr : it is connection string in the function parameter
        'colsName : also function parameter that indicate which column values is in ID format like Vach-01 in this we want to 01
        '             so in this case we pass name of column who has this values as Vach-01
        'machClsName : This is second last column name that give is name of column in which we want Vach-01 or Ch-01 ID
        'tableName : This is table name :: Techniqly in this table in one column is look like '01' atlast digit of Vach-01 that is extract value in second time then that id is inc. by 1 That is 02
        'InnrtableName : This is table in which there is many values that is using for detemination 

        Dim strCurnetCode As String
        Dim Gen_Conn As New OleDbConnection(constr)
        Dim Gen_Cmd As New OleDbCommand
        Dim cmd As New OleDbDataAdapter
        Dim ds As New DataSet

        Dim Gen_Cmd_Setting As New OleDbCommand
        Dim cmd_setting As New OleDbDataAdapter
        Dim ds_setting As New DataSet
        Try
            If Gen_Conn.State <> ConnectionState.Closed Then
                Gen_Conn.Close()
            End If
            Gen_Conn.Open()

            'Get last code of the year from tableName
            Gen_Cmd.Connection = Gen_Conn
            Gen_Cmd.CommandText = "Select " & machClsName & " as MyId from " & tableName & " where " & colsName & " in" & "(Select max(" & colsName & ") from " & tableName & " where " & machClsName & " like ? )"
            Gen_Cmd.Parameters.AddWithValue("?", strInvYear & "-%")
            cmd.SelectCommand = Gen_Cmd
            cmd.Fill(ds, "Get_Data")

            ' This test means at least one row was returned.
            If ds.Tables("Get_Data").Rows.Count - 1 >= 0 Then
                Dim pervID As String
                pervID = ds.Tables("Get_Data").Rows(0)("MyId").ToString
                Dim words As String() = pervID.Split(New Char() {"-"c})
                ' This follows the same rule as getInvoiceID: the numeric part is incremented and
                ' leading zeros are dropped.
                strCurnetCode = strInvYear & "-" & Val(words(1)) + 1
            Else
                'Get Default Code from InnrtableName
                Gen_Cmd_Setting.Connection = Gen_Conn

                ' This lookup filters only by year, not by company. The first matching row
                ' supplies the start number.
                Gen_Cmd_Setting.CommandText = "Select " & strInnerTableCol & "  as Inv_StartId from " & InnrtableName & " where " & strInnerTableYearCol & "=?"
                Gen_Cmd_Setting.Parameters.AddWithValue("?", strInvYear)
                cmd_setting.SelectCommand = Gen_Cmd_Setting
                cmd_setting.Fill(ds_setting, "InnerData")

                If ds_setting.Tables("InnerData").Rows.Count - 1 >= 0 Then
                    ' Without a setting row for the year, strCurnetCode stays Nothing.
                    strCurnetCode = strInvYear & "-" & ds_setting.Tables("InnerData").Rows(0)("Inv_StartId").ToString
                End If
                ds_setting.Tables("InnerData").Rows.Clear()
            End If
            ds.Tables("Get_Data").Rows.Clear()
            ds.Dispose()
            ds_setting.Dispose()
            cmd.Dispose()
            cmd_setting.Dispose()
        Catch ex As Exception
        End Try
        Return strCurnetCode
    End Function

    ''' <summary>
    ''' This has the same logic as getInvoiceID, but the fallback reads Cha_StartId by
    ''' Chal_Setting_Year and Cmp_ID.
    ''' </summary>
    Public Function getChallanYearID(ByVal constr As String, ByVal colsName As String, ByVal machClsName As String, ByVal tableName As String, ByVal InnrtableName As String, ByVal strInvYear As String, ByVal strCmpID As String) As String
        'constr : it is connection string in the function parameter
        'colsName : also function parameter that indicate which column values is in ID format like Vach-01 in this we want to 01
        '             so in this case we pass name of column who has this values as Vach-01
        'machClsName : This is second last column name that give is name of column in which we want Vach-01 or Ch-01 ID
        'tableName : This is table name :: Techniqly in this table in one column is look like '01' atlast digit of Vach-01 that is extract value in second time then that id is inc. by 1 That is 02
        'InnrtableName : This is table in which there is many values that is using for detemination 

        Dim pervID, id As String
        Dim objConnection As New OleDb.OleDbConnection(constr)
        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand2 As New OleDb.OleDbCommand
        Dim objReader2 As OleDb.OleDbDataReader
        Try

            If objConnection.State <> ConnectionState.Closed Then
                objConnection.Close()
            End If
            objConnection.Open()

            ' This Command Get Last challan Id that is like as 2009-01 where year is 2009
            objCommand.Connection = objConnection
            objCommand.CommandText = "Select " & machClsName & " as MyId from " & tableName & " where " & colsName & " in" & "(Select max(" & colsName & ") from " & tableName & " where " & machClsName & " like ? )"
            objCommand.Parameters.AddWithValue("?", strInvYear & "-%")
            objReader = objCommand.ExecuteReader
            If objReader.Read Then

                ' Seprate - sign for Challan Count Id
                pervID = objReader("MyId").ToString
                Dim words As String() = pervID.Split(New Char() {"-"c})
                id = strInvYear & "-" & Val(words(1)) + 1
            Else
                objCommand2.Connection = objConnection
                objCommand2.CommandText = "Select Cha_StartId from " & InnrtableName & " where Chal_Setting_Year=? and " & _
                " Cmp_ID=?"
                objCommand2.Parameters.AddWithValue("?", strInvYear)
                objCommand2.Parameters.AddWithValue("?", strCmpID)
                objReader2 = objCommand2.ExecuteReader
                If objReader2.Read Then
                    id = strInvYear & "-" & objReader2("Cha_StartId")
                End If
                objReader2.Close()

            End If
            objReader.Close()


        Catch ex As Exception
        End Try
        Return id
    End Function

    ''' <summary>
    ''' matchColsName decides which row is the last one, and colNam holds the year-prefixed id.
    ''' </summary>
    Public Function getQutationYearID(ByVal constr As String, ByVal matchColsName As String, ByVal colNam As String, ByVal tableName As String, ByVal strInvYear As String, ByVal strCmpID As String) As String
        'constr : it is connection string in the function parameter
        'matchColsName : also function parameter that indicate which column values is in ID format like Vach-01 in this we want to 01
        '             so in this case we pass name of column who has this values as Vach-01
        'colNam : This is name of column in which we want Vach-01 or Ch-01 ID
        'tableName : This is table name :: Techniqly in this table in one column is look like '01' atlast digit of Vach-01 that is extract value in second time then that id is inc. by 1 That is 02

        Dim pervID, id As String
        Dim objConnection As New OleDb.OleDbConnection(constr)
        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand2 As New OleDb.OleDbCommand
        Dim objReader2 As OleDb.OleDbDataReader
        Try

            If objConnection.State <> ConnectionState.Closed Then
                objConnection.Close()
            End If
            objConnection.Open()

            ' This Command Get Last quotation Id that is like as 2009-01 where year is 2009
            objCommand.Connection = objConnection
            objCommand.CommandText = "Select " & colNam & " as MyId from " & tableName & " where " & matchColsName & " in" & "(Select max(" & matchColsName & ") from " & tableName & " where " & colNam & " like ? )"
            objCommand.Parameters.AddWithValue("?", strInvYear & "-%")
            objReader = objCommand.ExecuteReader
            If objReader.Read Then

                ' Seprate - sign for Quotation Count Id
                pervID = objReader("MyId").ToString
                Dim words As String() = pervID.Split(New Char() {"-"c})
                id = strInvYear & "-" & Val(words(1)) + 1
            Else
                objCommand2.Connection = objConnection
                ' The settings table and its columns are fixed here; only the main table and
                ' columns come from the caller.
                objCommand2.CommandText = "Select Q_StartId from Quote_No_Setting where Q_Setting_Year=? and " & _
                " Cmp_ID=?"
                objCommand2.Parameters.AddWithValue("?", strInvYear)
                objCommand2.Parameters.AddWithValue("?", strCmpID)
                objReader2 = objCommand2.ExecuteReader
                If objReader2.Read Then
                    id = strInvYear & "-" & objReader2("Q_StartId")
                End If
                objReader2.Close()

            End If
            objReader.Close()


        Catch ex As Exception
            ' Unlike the other year functions, a failure here shows a message box before Nothing
            ' is returned, so it needs an interactive session.
            MsgBox("ErROR : " & ex.Message)
        End Try
        Return id
    End Function

    ''' <summary>
    ''' This returns the prefix letter followed by a four-digit number one higher than the column's
    ''' current maximum.
    ''' </summary>
    Public Function getAutoGeneratedId(ByVal constr As String, ByVal InitailLetter As String, ByVal TableName As String, ByVal ColumnName As String) As String
        Dim objConnection As New OleDb.OleDbConnection(constr)
        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader
        Dim Str1 As String
        objCommand.Connection = objConnection
        ' MAX here works on the column as stored, and for a text column that means text order.
        objCommand.CommandText = "SELECT MAX(" & ColumnName & ") AS Expr1 FROM " & TableName & ""
        Try

            If objConnection.State <> ConnectionState.Closed Then
                objConnection.Close()
            End If

            objConnection.Open()
            objReader = objCommand.ExecuteReader
            objReader.Read()
            ' An empty table gives a NULL maximum, so numbering starts at the prefix followed by
            ' "0001".
            If objReader.IsDBNull(0) = True Then
                Str1 = InitailLetter & "0001"
                ' Assigning to the function name sets the value returned by Exit Function.
                getAutoGeneratedId = Str1
                Exit Function
            Else
                Str1 = objReader(0)
                ' This drops exactly one leading character, so InitailLetter is expected to be a
                ' single letter. A longer prefix leaves letters in the number, the addition fails,
                ' and the function returns Nothing.
                Str1 = Str1.Substring(1)
                ' The string is converted to a number before 1 is added, then stored back as text,
                ' so "0042" becomes "43".
                Str1 = Str1 + 1

                ' These comparisons are numeric because the string is converted again. Numbers up
                ' to 9999 are padded to four digits, so 43 with "C" gives "C0043". From 10000 on
                ' there is no padding and the code grows longer.
                If Str1 <= 9 Then
                    Str1 = InitailLetter & "000" & Str1.ToString
                ElseIf Str1 > 9 And Str1 <= 99 Then
                    Str1 = InitailLetter & "00" & Str1.ToString
                ElseIf Str1 > 99 And Str1 <= 999 Then
                    Str1 = InitailLetter & "0" & Str1.ToString
                Else
                    Str1 = InitailLetter & "" & Str1.ToString
                End If
                getAutoGeneratedId = Str1
                Exit Function
            End If
        Catch myerror As Exception
            Exit Function

        End Try

    End Function
    ''' <summary>
    ''' This is the general form of the year functions. The caller names the start-number column and
    ''' the year column of the settings table, and the company filter always uses Cmp_ID.
    ''' </summary>
    Public Function getCommonYearID(constr As String, colsName As String, machClsName As String, tableName As String, strInnrYearColNm As String, InnrColName As String, InnrtableName As String, strInvYear As String, strCmpID As String) As String
        'constr : it is connection string in the function parameter
        'colsName : also function parameter that indicate which column values is in ID format like Vach-01 in this we want to 01
        '             so in this case we pass name of column who has this values as Vach-01
        'machClsName : This is second last column name that give is name of column in which we want Vach-01 or Ch-01 ID
        'tableName : This is table name :: Techniqly in this table in one column is look like '01' atlast digit of Vach-01 that is extract value in second time then that id is inc. by 1 That is 02
        'InnrtableName : This is table in which there is many values that is using for detemination 

        Dim pervID, id As String
        Dim objConnection As New OleDb.OleDbConnection(constr)
        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand2 As New OleDb.OleDbCommand
        Dim objReader2 As OleDb.OleDbDataReader
        Try

            If objConnection.State <> ConnectionState.Closed Then
                objConnection.Close()
            End If
            objConnection.Open()

            ' This Command Get Last Id that is like as 2009-01 where year is 2009
            objCommand.Connection = objConnection
            objCommand.CommandText = "Select " & machClsName & " as MyId from " & tableName & " where " & colsName & " in" & "(Select max(" & colsName & ") from " & tableName & " where " & machClsName & " like ? )"
            objCommand.Parameters.AddWithValue("?", strInvYear & "-%")
            objReader = objCommand.ExecuteReader
            If objReader.Read Then

                ' Seprate - sign for Count Id
                pervID = objReader("MyId").ToString
                Dim words As String() = pervID.Split(New Char() {"-"c})
                id = strInvYear & "-" & Val(words(1)) + 1
            Else
                objCommand2.Connection = objConnection
                objCommand2.CommandText = "Select " & InnrColName & " from " & InnrtableName & " where " & strInnrYearColNm & "=? and " & _
                " Cmp_ID=?"
                objCommand2.Parameters.AddWithValue("?", strInvYear)
                objCommand2.Parameters.AddWithValue("?", strCmpID)
                objReader2 = objCommand2.ExecuteReader
                If objReader2.Read Then
                    ' The start number is read by the caller's column name, so InnrColName must
                    ' exactly match the column selected above.
                    id = strInvYear & "-" & objReader2(InnrColName)
                End If
                objReader2.Close()

            End If
            objReader.Close()


        Catch ex As Exception
        End Try
        Return id
    End Function
End Class

Imports System.Data.OleDb

''' <summary>
''' The city, state and country of an address are kept once in Master_City_info and referred to by
''' Master_ID from the customer, supplier and contractor rows. The detail forms use this to turn
''' their city and state fields into that ID.
''' </summary>
Module mdlMasterCity

    ''' <summary>
    ''' Returns the Master_ID of the city and state, adding the row when the pair is new. Returns 0
    ''' when both are blank, as the customer import does.
    ''' </summary>
    Friend Function getMasterCityID(ByVal strCity As String, ByVal strState As String, ByVal strCountry As String) As Integer
        Dim con As New OleDbConnection(constr)
        Dim cmd As New OleDbCommand
        Dim oID As Object
        strCity = Trim(strCity)
        strState = Trim(strState)
        If strCity = "" And strState = "" Then Return 0
        Try
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Master_ID from Master_City_info where Master_City=? and Master_State=?"
            cmd.Parameters.AddWithValue("@Master_City", strCity)
            cmd.Parameters.AddWithValue("@Master_State", strState)
            oID = cmd.ExecuteScalar()
            If oID Is Nothing OrElse IsDBNull(oID) Then
                cmd.CommandText = "insert into Master_City_info(Master_City,Master_State,Master_Country,CreatedBy,CreationDate) values(?,?,?,?," & strCurrDate & ")"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Master_City", strCity)
                cmd.Parameters.AddWithValue("@Master_State", strState)
                cmd.Parameters.AddWithValue("@Master_Country", Trim(strCountry))
                cmd.Parameters.AddWithValue("@CreatedBy", Val(strLoginID))
                cmd.ExecuteNonQuery()
                cmd.CommandText = "select max(Master_ID) from Master_City_info where Master_City=? and Master_State=?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Master_City", strCity)
                cmd.Parameters.AddWithValue("@Master_State", strState)
                oID = cmd.ExecuteScalar()
            End If
            con.Close()
            Return Val(oID.ToString)
        Catch ex As Exception
            writeinLog("Error in Master City Info - " & ex.Message)
            con.Close()
            Return 0
        End Try
    End Function

End Module

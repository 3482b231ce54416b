' Loads and saves per-user access rights on the settings form and fills in the GST state from a
' GST number. Picking a user clears both checklists, looks up that user's ID and checks the form
' and report items listed in User_Control for that user and the current company. isPresent decides
' between two paths. If it returns False, every item in both lists is checked. Saving runs
' UserRightsSave and then GetcmpDtls on frmNewMain.
Option Explicit On 
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region "Form Rights"
    Private Sub cmbUserNM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUserNM.SelectedIndexChanged
        Dim objCmd As New OleDbCommand
        Dim iCnt As Integer = 0
        Dim iCnt1, iCnt2, iCnt3, iCnt4 As Integer
        Dim objCmd1 As New OleDbCommand
        Dim odr As OleDbDataReader
        Dim odr1 As OleDbDataReader

        ' Both lists are cleared first because the loop below only ever sets checks to True, so
        ' checks left from the previously selected user would otherwise remain.
        For iCnt = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(iCnt, False)
        Next
        For iCnt = 0 To CheckedListBox2.Items.Count - 1
            CheckedListBox2.SetItemChecked(iCnt, False)
        Next
        iCnt1 = 0 : iCnt2 = 0 : iCnt3 = 0 : iCnt4 = 0
        Try
            ' State is nonzero for any state but Closed, so a connection left open is closed
            ' before Open, which would fail on an open connection.
            If con.State Then con.Close()
            con.Open()
            objCmd.Connection = con
            objCmd1.Connection = con

            ' strEmpID is joined into the SQL below without quotes, and the Catch uses it to
            ' decide whether to show errors.
            strEmpID = GetValuefromID("UserID", "User_List_tb", " User_Name='" & StrQuoteReplace(Trim(cmbUserNM.Text)) & "'")

            If isPresent("User_Control", "Form_Name") Then
                objCmd.CommandText = "select Form_Name,Desc_Control from User_Control" & _
                                     " where User_Name=" & strEmpID & " and Cmp_ID=" & strCmpId
                odr = objCmd.ExecuteReader

                While odr.Read
                    ' A "Both" row hands over to CheckAll and adds to neither counter. Later rows
                    ' can still check further items.
                    If odr.Item("Desc_Control") = "Both" Then
                        CheckAll()
                    ElseIf odr.Item("Desc_Control") = "Form" Then
                        ' A "Select All" row checks the whole list through CheckedSelect and is
                        ' not counted.
                        If odr.Item("Form_Name") = "Select All" Then
                            CheckedSelect(CheckedListBox1)
                        Else
                            For iCnt1 = 0 To CheckedListBox1.Items.Count - 1
                                If odr.Item("Form_Name") = CheckedListBox1.Items.Item(iCnt1).ToString Then
                                    CheckedListBox1.SetItemChecked(iCnt1, True)
                                End If
                            Next
                            ' This counts Form rows, not matches: a row whose name is in neither
                            ' list still adds one.
                            iCnt3 += 1
                        End If
                    ElseIf odr.Item("Desc_Control") = "Report" Then
                        If odr.Item("Form_Name") = "Select All" Then
                            CheckedSelect(CheckedListBox2)
                        Else
                            For iCnt2 = 0 To CheckedListBox2.Items.Count - 1
                                If odr.Item("Form_Name") = CheckedListBox2.Items.Item(iCnt2).ToString Then
                                    CheckedListBox2.SetItemChecked(iCnt2, True)
                                End If
                            Next
                            iCnt4 += 1
                        End If
                    Else
                        ' Rows with any other Desc_Control value are matched against both lists
                        ' and counted once in each counter.
                        For iCnt1 = 0 To CheckedListBox1.Items.Count - 1
                            If odr.Item("Form_Name") = CheckedListBox1.Items.Item(iCnt1).ToString Then
                                CheckedListBox1.SetItemChecked(iCnt1, True)
                            End If
                        Next
                        iCnt3 += 1
                        For iCnt2 = 0 To CheckedListBox2.Items.Count - 1
                            If odr.Item("Form_Name") = CheckedListBox2.Items.Item(iCnt2).ToString Then
                                CheckedListBox2.SetItemChecked(iCnt2, True)
                            End If
                        Next
                        iCnt4 += 1
                    End If
                End While
                odr.Close()
                If odr1 IsNot Nothing Then odr1.Close()
                ' The counters are compared with the item counts. For example, 3 form rows against
                ' 5 items gives "None", while 5 or more gives "Unselect All".
                If iCnt3 < CheckedListBox1.Items.Count Then
                    cmbChekFrm.Text = "None"
                ElseIf iCnt3 < CheckedListBox1.Items.Count Then
                    cmbChekFrm.Text = "Select All"
                Else
                    cmbChekFrm.Text = "Unselect All"
                End If
                If iCnt4 < CheckedListBox2.Items.Count Then
                    cmbChekRpt.Text = "None"
                ElseIf iCnt4 < CheckedListBox2.Items.Count Then
                    cmbChekRpt.Text = "Select All"
                Else
                    cmbChekRpt.Text = "Unselect All"
                End If
            Else
                ' This path runs when isPresent returns False, and it checks every item in both
                ' lists.
                Dim intRoW As Int32
                For intRoW = 0 To CheckedListBox1.Items.Count - 1
                    CheckedListBox1.SetItemChecked(intRoW, True)
                Next
                For intRoW = 0 To CheckedListBox2.Items.Count - 1
                    CheckedListBox2.SetItemChecked(intRoW, True)
                Next
            End If
        Catch ex As Exception
            ' Filling the user list at load runs this with no user found; that query failing is no fault to report.
            If Not Validation.isBlank(strEmpID) Then MsgBox(ex.Message)
        Finally
            ' The reader is closed here as well, so an exception thrown mid-read does not leave it
            ' open on the shared connection.
            If odr IsNot Nothing AndAlso Not odr.IsClosed Then odr.Close()
        End Try
    End Sub
    ''' <summary>
    ''' isPresent opens its own connection from constr and reads only the first row of the column.
    ''' It returns True only if that value is non-empty. An empty table makes Rows(0) throw, and the
    ''' Catch then returns False, as it does for any other error.
    ''' </summary>
    Private Function isPresent(ByVal TableName As String, ByVal ColumnName As String) As Boolean
        Dim cnsub As New OleDbConnection(constr)
        Dim cmdsub As New OleDbCommand
        Dim dasu As New OleDbDataAdapter
        Dim dssu As New DataSet
        Try
            If cnsub.State Then cnsub.Close()
            cnsub.Open()
            cmdsub.Connection = cnsub
            cmdsub.CommandText = "select " & ColumnName & " from " & TableName & ""
            dasu.SelectCommand = cmdsub
            dasu.Fill(dssu, TableName)

            If dssu.Tables(TableName).Rows(0).Item(ColumnName).ToString <> "" Then
                isPresent = True
            Else
                isPresent = False
            End If
        Catch ex As Exception
            isPresent = False
        End Try
        dssu.Clear()
        dasu.Dispose()
        cnsub.Dispose()
    End Function
#End Region
    ''' <summary>
    ''' The save has to finish before GetcmpDtls runs on the main form.
    ''' </summary>
    Private Sub btnUserRightSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserRightSave.Click
        UserRightsSave()
        frmNewMain.GetcmpDtls()
    End Sub
    Private Sub txtCmpGSTNo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCmpGSTNo.LostFocus
        If Validation.isBlank(txtCmpGSTNo.Text) Then Exit Sub
        If txtCmpGSTNo.Text = "NA" Then Exit Sub
        ' The first two characters are used as a prefix. For example, "29XYZ" queries Tin_No like
        ' '29%'. A blank text, "NA" or a single character leaves cmbGSTState unchanged.
        If txtCmpGSTNo.Text.Length < 2 Then Exit Sub
        cmbGSTState.Text = GetValuefromID("State_Name", "GST_StateDetails_tb", "Tin_No like '" & StrQuoteReplace(Trim(txtCmpGSTNo.Text.ToString.Substring(0, 2))) & "%'")
    End Sub
End Class

Imports System.Data.OleDb
''' <summary>
''' Units (Setting > Unit Details and Unit List): add and edit a unit in the fields above the list, search, and delete a unit that no product or document uses.
''' </summary>
Public Class frmUnitList
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Shared by search and fill: search sets the parameters, and fill attaches the connection and
    ''' qry and runs it. Calling fill alone therefore reruns the last search.
    ''' </summary>
    Dim sqlSelect As New OleDbCommand
    ''' <summary>
    ''' Holds the text of the last list query, written by search. Being Public, it can also be set
    ''' from outside before fill is called.
    ''' </summary>
    Public qry As String = ""
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    ''' <summary>
    ''' Also wired to Label2, so pressing that label drags the form the same way as the panel.
    ''' </summary>
    Private Sub pnlTop_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' Moves the form by the cursor's distance from where it was pressed. Pressed at (20,8)
            ' and moved to (25,8), the form moves 5 to the right.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseUp, Label2.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the query and parameters that search() left on sqlSelect and lists the rows, with the
    ''' record's ID in the hidden column 0.
    ''' </summary>
    Public Sub fill()
        Dim sqlAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        ' Index of the row being copied from the result table into the grid.
        Dim ksup As Integer = 0

        ' The grid is cleared before the query runs, so after an error the list stays empty.
        dgvSup.Rows.Clear()
        Try
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            sqlSelect.CommandText = qry
            sqlAdapter.SelectCommand = sqlSelect
            sqlAdapter.Fill(ds, "List_Dtls")
            While ksup <= ds.Tables("List_Dtls").Rows.Count - 1
                With ds.Tables("List_Dtls").Rows(ksup)
                    ' The columns are id, name and description, in that order. picEdit reads them
                    ' back by index 0, 1 and 2.
                    dgvSup.Rows.Add(.Item("Unit_Id").ToString, _
                                    .Item("Unit_Name").ToString, _
                                    .Item("Unit_Desc").ToString)
                End With
                ksup += 1
            End While
            ds.Tables("List_Dtls").Rows.Clear()
            con.Close()
        Catch ex As Exception
            con.Close()
            writeinLog("Error in Unit List - " & ex.Message)
        End Try
    End Sub

    Private Sub frmUnitList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When Esc is allowed, closing goes through only if the last message dialog returned "Ok".
        If strAllwEsc = "True" Then
            ' picClose_Click asks first and calls Me.Close only after "Ok", so that path passes
            ' this check. A close whose last dialog answer was anything else is cancelled.
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub frmUnitList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts in add mode, with no unit id loaded.
        clearUnit()
        txtSearch.Text = ""
        txtSearch.Select()
        ' TotalCount fills the page sizes that search() reads from cmbPages.
        TotalCount()
        ' TotalCount sets cmbPages.SelectedIndex, which already raised SelectedIndexChanged and
        ' ran search. This call runs it once more.
        search()

        If bUnit Then
            AddToolStripMenuItem.Enabled = True
            picAdd.Visible = True
        End If
        ' The list right alone shows Edit, which loads a unit into the fields. After Edit, picSave
        ' follows bEditUnit, so saving a change still needs the edit right.
        If bEditUnit Or bUnitList Then
            EditToolStripMenuItem.Enabled = True
            picEdit.Visible = True
        End If
        If bDelUnit Then
            DeleteToolStripMenuItem.Enabled = True
            picDelete.Visible = True
        End If
        ' The entry fields above the list add a unit; Edit loads a unit into them.
        picSave.Visible = bUnit
        If strModeDtls = "TExp" Or strModeDtls = "Expire" Then picSave.Visible = False
        ' An expired or trial-expired program lists, but neither adds, edits nor deletes.
        If strModeDtls = "TExp" Or strModeDtls = "Expire" Then
            picAdd.Visible = False
            picEdit.Visible = False
            picDelete.Visible = False
            AddToolStripMenuItem.Enabled = False
            EditToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the "Show" list from the number of records: 50 up to 50 records, steps of 50 below
    ''' 500, otherwise one entry of 100 per 500 records.
    ''' </summary>
    Friend Sub TotalCount()
        Dim sqlCount As New OleDbCommand
        Dim sqlAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        ' True when the count is 500 or more; the entries then step by 100 instead of 50.
        Dim fifty_five As Boolean = False
        Dim valpage As Integer = 0
        Try
            cmbPages.Items.Clear()
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlCount.Connection = con
            ' Counts by loading every Unit_Id and taking the number of rows returned.
            sqlCount.CommandText = "select Unit_Id from Unit_Dtls"
            sqlAdapter.SelectCommand = sqlCount
            sqlAdapter.Fill(ds, "Raw_count")
            Dim rCount As Integer = ds.Tables("Raw_count").Rows.Count
            If rCount > 50 Then
                If rCount >= 500 Then
                    fifty_five = True
                    ' Each pass subtracts 500, so valpage is the count divided by 500, rounded up.
                    ' For example, 1200 becomes 700, 200, then -300, giving valpage 3 and the
                    ' entries 100, 200 and 300.
                    Do
                        valpage = valpage + 1
                        rCount = rCount - 500
                    Loop While rCount > 0
                Else
                    ' Works the same way with 50. For example, 120 becomes 70, 20, then -30,
                    ' giving valpage 3 and the entries 50, 100 and 150.
                    Do
                        valpage = valpage + 1
                        rCount = rCount - 50
                    Loop While rCount > 0
                End If
                For i = 1 To valpage
                    If fifty_five = True Then
                        cmbPages.Items.Add(i * 100)
                    Else
                        cmbPages.Items.Add(i * 50)
                    End If
                Next
            Else
                ' A count of 50 or fewer, including none, gives the single entry 50.
                cmbPages.Items.Add(50)
            End If
            ds.Dispose()
            sqlAdapter.Dispose()
            con.Close()
            ' Items.Clear left no selection, so choosing the first entry raises
            ' SelectedIndexChanged, which runs search.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception
            ' After an error the combo may be left with no entries.
            con.Close()
        End Try
    End Sub

    Friend Sub search()
        ' Parameters are cleared first so an earlier filtered search leaves no value behind.
        sqlSelect.Parameters.Clear()
        If Validation.isBlank(Trim(txtSearch.Text)) Then
            ' The TOP count comes from the chosen page size, one of the numbers that TotalCount
            ' listed.
            qry = "select top " & Val(cmbPages.Text) & " * from Unit_Dtls order by Unit_Name asc"
        Else
            ' Names match by prefix, e.g. "ab" finds "Abc Traders".
            qry = "select top " & Val(cmbPages.Text) & " * from Unit_Dtls where Unit_Name like ? order by Unit_Name asc"
            ' Bound by position to the single ? mark. The % appended to the text makes the match a
            ' prefix match.
            sqlSelect.Parameters.AddWithValue("@Unit_Name", Trim(txtSearch.Text) & "%")
        End If
        ' fill runs qry with the parameters just set on sqlSelect.
        fill()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' The Enter key arrives as character 13, which equals the value of Keys.Enter.
        If Asc(e.KeyChar) = Keys.Enter Then
            search()
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        ' Also raised when TotalCount sets the first entry, so every recount also relists.
        search()
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        ' Clearing lblUnitId means the next save inserts a new unit.
        clearUnit()
        ' Save reverts to the add right, since Edit may have set it from the edit right.
        picSave.Visible = bUnit
        TotalCount()
        search()
    End Sub

    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click, EditToolStripMenuItem.Click
        If dgvSup.CurrentRow Is Nothing Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Select Unit Details"
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        Dim strSelID As String = dgvSup.Item(0, dgvSup.CurrentRow.Index).Value.ToString
        ' lblUnitId now holds the unit's id, which switches picSave to updating that row.
        lblUnitId.Text = strSelID
        txtUnitNM.Text = dgvSup.Item(1, dgvSup.CurrentRow.Index).Value.ToString
        txtUnitDesc.Text = dgvSup.Item(2, dgvSup.CurrentRow.Index).Value.ToString
        picSave.Visible = bEditUnit
        txtUnitNM.Select()
        ' The list is rebuilt; the loaded fields keep their values.
        search()
    End Sub

    ''' <summary>
    ''' Deletes the selected record after a Yes; a record that other rows still use is kept, with
    ''' a message.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        Dim sqlDelete As New OleDbCommand
        Dim sqlTrans As OleDbTransaction = Nothing
        If dgvSup.CurrentRow Is Nothing Then Exit Sub
        Dim strSelID As String = dgvSup.Item(0, dgvSup.CurrentRow.Index).Value.ToString
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        frmMessgage.lblMessage.Text = "Are you sure want to Delete?"
        frmMessgage.ShowDialog(Me)
        ' The delete goes ahead only when the dialog reports "Ok".
        If frmMessgage.strClickbtn <> "Ok" Then Exit Sub
        ' The unit's id is looked up in eight tables. VB's Or evaluates all eight, and a row in
        ' any one of them blocks the delete.
        If isNoPresent("Unit_Id", "Product_Unit_dtls", "Unit_Id=" & Val(strSelID)) Or isNoPresent("Unit_Id", "Product_Details_tb", "Unit_Id=" & Val(strSelID)) Or isNoPresent("Unit_Id", "PO_Oth_Details", "Unit_Id=" & Val(strSelID)) Or isNoPresent("Unit_Id", "GRN_Oth_Details", "Unit_Id=" & Val(strSelID)) Or isNoPresent("Unit_Id", "Challan_Oth_Details", "Unit_Id=" & Val(strSelID)) Or isNoPresent("Unit_Id", "Inv_Oth_Details", "Unit_Id=" & Val(strSelID)) Or isNoPresent("Unit_Id", "CreditNote_Oth_Details", "Unit_Id=" & Val(strSelID)) Or isNoPresent("Unit_Id", "DebitNote_Oth_Details", "Unit_Id=" & Val(strSelID)) Then
            frmMessgage.strMsgType = "Warning"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "This Entry Already is in Used" & vbNewLine & "Can't Delete this Entry"
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        Try
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            ' The single delete runs inside a transaction that is committed on success and rolled
            ' back on error.
            sqlTrans = con.BeginTransaction
            sqlDelete.Connection = con
            sqlDelete.Transaction = sqlTrans
            sqlDelete.CommandText = "delete from Unit_Dtls where Unit_Id=?"
            sqlDelete.Parameters.Clear()
            sqlDelete.Parameters.AddWithValue("@Unit_Id", Val(strSelID))
            sqlDelete.ExecuteNonQuery()
            sqlTrans.Commit()
            con.Close()
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            ' sqlTrans is still Nothing if the error came before BeginTransaction, so there is
            ' nothing to roll back.
            If sqlTrans IsNot Nothing Then sqlTrans.Rollback()
            con.Close()
            writeinLog("Error in Unit Delete - " & ex.Message)
        End Try
        ' The count and the list are refreshed after a failed delete as well.
        TotalCount()
        search()
    End Sub

    ''' <summary>
    ''' Button1 is the form's CancelButton, so Esc also comes here.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        ' Esc reaches here through Button1, so the exit question also applies to Esc.
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub picAdd_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseEnter
        ' Each Enter/Leave pair swaps between a hover image (_O) and the normal image.
        picAdd.BackgroundImage = My.Resources.Resources.Add_O
    End Sub

    Private Sub picAdd_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseLeave
        picAdd.BackgroundImage = My.Resources.Resources.Add_N
    End Sub

    Private Sub picEdit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseEnter
        picEdit.BackgroundImage = My.Resources.Resources.Edit_New_O
    End Sub

    Private Sub picEdit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseLeave
        picEdit.BackgroundImage = My.Resources.Resources.Edit_New
    End Sub

    Private Sub picDelete_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseEnter
        picDelete.BackgroundImage = My.Resources.Resources.Delete_O
    End Sub

    Private Sub picDelete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseLeave
        picDelete.BackgroundImage = My.Resources.Resources.Delete_N
    End Sub

    Private Sub dgvCust_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvSup.Paint
        ' The "No Data Exist" label covers the grid whenever it has no rows.
        If dgvSup.RowCount = 0 Then
            lblMsg.Visible = True
        Else
            lblMsg.Visible = False
        End If
    End Sub

    Private Sub dgvSup_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSup.CellDoubleClick
        ' RowIndex >= 0 ignores the header row. Requiring picEdit to be visible makes a
        ' double-click obey the same edit rights and expiry mode as the Edit button.
        If e.RowIndex >= 0 And picEdit.Visible Then picEdit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Adds the unit typed in pnlUnit, or updates the unit that Edit loaded there (lblUnitId). Unit
    ''' names must be unique, because the documents look units up by name.
    ''' </summary>
    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click
        Dim sqlSave As New OleDbCommand
        ' The message form is prepared once, and both validation messages below reuse it with only
        ' the text changed.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(txtUnitNM.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Unit Name"
            frmMessgage.ShowDialog(Me)
            txtUnitNM.Select()
            Exit Sub
        End If
        ' The unit's own row is left out when editing. In add mode lblUnitId is empty, so the
        ' check covers every existing unit.
        If isNoPresent("Unit_Id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(Trim(txtUnitNM.Text)) & "' and Unit_Id<>" & Val(lblUnitId.Text)) Then
            frmMessgage.lblMessage.Text = "Unit Name Already Exist"
            frmMessgage.ShowDialog(Me)
            txtUnitNM.Select()
            Exit Sub
        End If
        Try
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSave.Connection = con
            ' An empty lblUnitId means add mode, set by clearUnit. Edit fills it with the unit's
            ' id.
            If lblUnitId.Text = "" Then
                ' The date comes from strCurrDate and is written into the SQL text. The other
                ' values are bound by position in the order of the ? marks.
                sqlSave.CommandText = "insert into Unit_Dtls(Unit_Name,Unit_Desc,CreatedBy,CreationDate) values(?,?,?," & strCurrDate & ")"
                sqlSave.Parameters.AddWithValue("@Unit_Name", Trim(txtUnitNM.Text))
                sqlSave.Parameters.AddWithValue("@Unit_Desc", Trim(txtUnitDesc.Text))
                sqlSave.Parameters.AddWithValue("@CreatedBy", Val(strLoginID))
            Else
                sqlSave.CommandText = "update Unit_Dtls set Unit_Name=?,Unit_Desc=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where Unit_Id=?"
                sqlSave.Parameters.AddWithValue("@Unit_Name", Trim(txtUnitNM.Text))
                sqlSave.Parameters.AddWithValue("@Unit_Desc", Trim(txtUnitDesc.Text))
                sqlSave.Parameters.AddWithValue("@UpdatedBy", Val(strLoginID))
                ' The id is added last to match the where clause of the update.
                sqlSave.Parameters.AddWithValue("@Unit_Id", Val(lblUnitId.Text))
            End If
            sqlSave.ExecuteNonQuery()
            con.Close()
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            con.Close()
            writeinLog("Error in Saving Unit - " & ex.Message)
        End Try
        ' This runs after a save and after a logged failure alike, so either way the fields are
        ' cleared and the form returns to add mode.
        clearUnit()
        TotalCount()
        search()
    End Sub

    Private Sub clearUnit()
        ' An empty id puts picSave back into insert mode.
        lblUnitId.Text = ""
        txtUnitNM.Text = ""
        txtUnitDesc.Text = ""
        txtUnitNM.Select()
    End Sub

End Class

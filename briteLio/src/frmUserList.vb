Imports System.Data.OleDb
''' <summary>
''' User list (Setting > User List): search by name, add and edit through frmAddNewUser, delete a user with its personal details.
''' </summary>
Public Class frmUserList
    ''' <summary>
    ''' One connection is shared by fill, TotalCount and picDelete_Click; each of them closes it if
    ''' it is open, opens it, and closes it again when done or on error.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Kept at form level because search puts the parameters on it and fill then runs it; calling
    ''' fill alone reruns the last parameters against whatever qry now holds.
    ''' </summary>
    Dim sqlSelect As New OleDbCommand
    ''' <summary>
    ''' Built by search and read by fill.
    ''' </summary>
    Public qry As String = ""
    ''' <summary>
    ''' Set only while the left button is held on pnlTop or Label2.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub pnlTop_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove
        If IsFormBeingDragged Then
            ' The pointer's offset from the grab point is added to the form's position: pressed at
            ' X 10 and moved to X 25, the form shifts 15 px right.
            Dim temp As Point = New Point()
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
        Dim ksup As Integer = 0

        ' The grid is emptied before the query, so a failed query leaves it empty rather than
        ' showing stale rows.
        dgvSup.Rows.Clear()
        Try
            ' Open throws on a connection that is already open, so it is closed first.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            sqlSelect.CommandText = qry
            sqlAdapter.SelectCommand = sqlSelect
            sqlAdapter.Fill(ds, "List_Dtls")
            ' Walks rows 0 to Count - 1; with no rows the loop body never runs.
            While ksup <= ds.Tables("List_Dtls").Rows.Count - 1
                With ds.Tables("List_Dtls").Rows(ksup)
                    ' Column order must match the grid; picEdit_Click and picDelete_Click read
                    ' column 0 as the UserID.
                    dgvSup.Rows.Add(.Item("UserID").ToString, _
                                    .Item("User_Name").ToString, _
                                    .Item("User_Type").ToString, _
                                    .Item("User_Status").ToString)
                End With
                ksup += 1
            End While
            ds.Tables("List_Dtls").Rows.Clear()
            con.Close()
        Catch ex As Exception
            con.Close()
            ' Errors are only logged, not shown; the user sees an empty grid.
            writeinLog("Error in User List - " & ex.Message)
        End Try
    End Sub

    Private Sub frmUserList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When Esc is allowed, closing goes through only if the last message dialog returned "Ok".
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                ' When Esc is not allowed this handler does nothing, and closing goes ahead.
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub frmUserList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtSearch.Text = ""
        txtSearch.Select()
        ' TotalCount fills the page sizes that search() reads from cmbPages.
        TotalCount()
        ' TotalCount already lists once, because setting SelectedIndex there raises
        ' cmbPages_SelectedIndexChanged; this call lists again with the first page size.
        search()

        ' These checks only switch controls on; the expiry check below runs after them and
        ' switches all three off again.
        If bUser Then
            AddToolStripMenuItem.Enabled = True
            picAdd.Visible = True
        End If
        If bUserEdit Then
            EditToolStripMenuItem.Enabled = True
            picEdit.Visible = True
        End If
        If bUserDel Then
            DeleteToolStripMenuItem.Enabled = True
            picDelete.Visible = True
        End If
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
        ' True when there are 500 or more records, so the entries go up by 100 rather than 50.
        Dim fifty_five As Boolean = False
        Dim valpage As Integer = 0
        Try
            cmbPages.Items.Clear()
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlCount.Connection = con
            ' Only the UserIDs are fetched; their number is all that is used.
            sqlCount.CommandText = "select UserID from User_List_tb"
            sqlAdapter.SelectCommand = sqlCount
            sqlAdapter.Fill(ds, "Raw_count")
            Dim rCount As Integer = ds.Tables("Raw_count").Rows.Count
            If rCount > 50 Then
                If rCount >= 500 Then
                    fifty_five = True
                    ' Do...Loop While runs at least once and rounds up: 1200 records gives 700,
                    ' 200, -300, so valpage is 3 and the list is 100, 200, 300; exactly 500 gives
                    ' one entry, 100.
                    Do
                        valpage = valpage + 1
                        rCount = rCount - 500
                    Loop While rCount > 0
                Else
                    ' 120 records gives 70, 20, -30, so valpage is 3 and the list is 50, 100, 150.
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
                cmbPages.Items.Add(50)
            End If
            ds.Dispose()
            sqlAdapter.Dispose()
            con.Close()
            ' Items.Clear left no selection, so choosing index 0 raises SelectedIndexChanged, and
            ' that runs search.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception
            ' Unlike fill, a failure here is not logged, and the page list may be left empty.
            con.Close()
        End Try
    End Sub

    Friend Sub search()
        ' Parameters are cleared first so an earlier filtered search leaves no value behind.
        sqlSelect.Parameters.Clear()
        If Validation.isBlank(Trim(txtSearch.Text)) Then
            ' Val turns the selected page size into a number, e.g. "100" gives "select top 100 *
            ' from User_List_tb order by User_Name asc".
            qry = "select top " & Val(cmbPages.Text) & " * from User_List_tb order by User_Name asc"
        Else
            ' Names match by prefix, e.g. "ab" finds "Abc Traders".
            qry = "select top " & Val(cmbPages.Text) & " * from User_List_tb where User_Name like ? order by User_Name asc"
            ' OleDb binds parameters by position, so the name is ignored and the value fills the
            ' single ?.
            sqlSelect.Parameters.AddWithValue("@User_Name", Trim(txtSearch.Text) & "%")
        End If
        fill()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Enter in the search box runs the same search as the Show button.
        If Asc(e.KeyChar) = Keys.Enter Then
            search()
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        ' picEdit_Click sets strEdit to "Edit"; clearing it here keeps that value from carrying
        ' over into an add.
        frmAddNewUser.strEdit = ""
        frmAddNewUser.lblUserText.Text = "Add New User"
        frmAddNewUser.ShowDialog(Me)
        ' An add changes the record count, so the page sizes are rebuilt before listing; an edit
        ' only relists.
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
            frmMessgage.lblMessage.Text = "Please Select User Details"
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        ' Column 0 holds the UserID that fill put there.
        Dim strSelID As String = dgvSup.Item(0, dgvSup.CurrentRow.Index).Value.ToString
        frmAddNewUser.strEdit = "Edit"
        frmAddNewUser.strUID = strSelID
        frmAddNewUser.lblUserText.Text = "Update User"
        frmAddNewUser.ShowDialog(Me)
        search()
    End Sub

    ''' <summary>
    ''' Deletes the selected record after a Yes; a record that other rows still use is kept, with
    ''' a message.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        Dim sqlDelete As New OleDbCommand
        Dim sqlTrans As OleDbTransaction = Nothing
        ' With no row selected nothing happens; picEdit_Click shows a message in the same case.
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
        ' The Yes button is btnOk relabelled, so a Yes comes back as "Ok".
        If frmMessgage.strClickbtn <> "Ok" Then Exit Sub
        ' The only check before deleting: the record of the user who is logged in is never
        ' deleted.
        If strSelID = strLoginID Then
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
            ' Both deletes run in one transaction, the Personal_tb rows before the User_List_tb
            ' row, so a failure in either undoes both.
            sqlTrans = con.BeginTransaction
            sqlDelete.Connection = con
            sqlDelete.Transaction = sqlTrans
            sqlDelete.CommandText = "delete from Personal_tb where UserID=?"
            sqlDelete.Parameters.Clear()
            ' Val turns the ID text into a number, e.g. "12" gives 12, to match the numeric
            ' column.
            sqlDelete.Parameters.AddWithValue("@UserID", Val(strSelID))
            sqlDelete.ExecuteNonQuery()
            sqlDelete.CommandText = "delete from User_List_tb where UserID=?"
            sqlDelete.Parameters.Clear()
            sqlDelete.Parameters.AddWithValue("@UserID", Val(strSelID))
            sqlDelete.ExecuteNonQuery()
            sqlTrans.Commit()
            con.Close()
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            ' sqlTrans is still Nothing when Open or BeginTransaction failed, and then there is
            ' nothing to roll back.
            If sqlTrans IsNot Nothing Then sqlTrans.Rollback()
            con.Close()
            writeinLog("Error in User Delete - " & ex.Message)
        End Try
        ' Runs after success or failure alike, so the page sizes and list match the table as it
        ' now stands.
        TotalCount()
        search()
    End Sub

    ''' <summary>
    ''' Button1 is the form's CancelButton, so Esc also comes here.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        ' FormClosing reads the same strClickbtn, so an Ok here lets the close through, and a
        ' Cancel leaves the form open.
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
        ' These MouseEnter/MouseLeave pairs swap in the hover image and back.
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
        ' RowIndex -1 is the header row; picEdit.Visible is True only when the edit right is
        ' granted and the program has not expired.
        If e.RowIndex >= 0 And picEdit.Visible Then picEdit_Click(sender, e)
    End Sub

End Class

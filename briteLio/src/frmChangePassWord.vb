Imports System.Data.OleDb

''' <summary>
''' Changes the password of the user whose UserID the caller puts in lblUID (the logged-in user
''' from Setting > Change Password, or the user being edited in frmAddNewUser). The old password
''' must match before the new one is stored.
''' </summary>
Public Class frmChangePassWord

    ''' <summary>
    ''' The one connection this form uses. It is opened only inside picSave_Click, and every exit
    ''' path from that method's Try closes it again.
    ''' </summary>
    Dim con As New OleDbConnection(constr)

    ''' <summary>
    ''' Drag state shared by the three pnlTop mouse handlers. MouseDown stores where the cursor was
    ''' pressed inside the panel, MouseMove shifts the form by how far the cursor has moved from
    ''' that point, and MouseUp ends the drag.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            ' Example: the form is at X=100 and the panel was pressed at e.X=20. The cursor then
            ' reaches e.X=35, so the form moves to 100+15=115. Because the form follows the
            ' cursor, e.X comes back to about 20 on the next move.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClos.Click, picClose.Click
        ' With strAllwEsc "True" the form closes only when the message form reports "Ok".
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' frmMessgage is used through its shared default instance, so earlier callers may have left it
    ''' showing Cancel. Every property is set again before ShowDialog, and only the Ok button is
    ''' left visible.
    ''' </summary>
    Private Sub showInfo(ByVal strMsg As String)
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.lblMessage.Text = strMsg
        frmMessgage.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The boxes are cleared on every load, so a reopened form starts blank. In "Expire" mode the
    ''' form still opens, but both Save routes are hidden or disabled.
    ''' </summary>
    Private Sub frmChangePassWord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtOldPW.Text = ""
        txtPassWD.Text = ""
        txtRePW.Text = ""
        If strModeDtls = "Expire" Then picSave.Visible = False Else picSave.Visible = True
        SaveToolStripMenuItem.Enabled = picSave.Visible
        txtOldPW.Select()
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: the new password must not be blank, the retype must match,
    ''' and the stored old password must match. Only then is the update run. Each failed check stops
    ''' early and puts focus on the box to correct.
    ''' </summary>
    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Dim sqlCmd As New OleDbCommand
        If isBlank(txtPassWD.Text) Then
            showInfo("Please Enter New Password")
            txtPassWD.Select()
            Exit Sub
        End If
        If txtPassWD.Text <> txtRePW.Text Then
            showInfo("New Password and Retype Password do not match")
            txtRePW.Select()
            Exit Sub
        End If
        Try
            ' A connection left open by an earlier failed attempt is closed first, so that Open
            ' does not throw.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlCmd.Connection = con
            ' The password is the third column of User_List_tb (frmAddNewUser reads it as drUser(2)).
            sqlCmd.CommandText = "select User_Password from User_List_tb where UserID=?"
            ' Val turns the label text into a number; text that is not numeric gives 0.
            sqlCmd.Parameters.AddWithValue("@UserID", Val(lblUID.Text))
            Dim oPW As Object = sqlCmd.ExecuteScalar()
            ' ExecuteScalar returns Nothing when no row has this UserID. A missing user is
            ' therefore reported exactly like a wrong old password.
            If oPW Is Nothing OrElse oPW.ToString <> txtOldPW.Text Then
                con.Close()
                showInfo("Old Password is not correct")
                txtOldPW.Select()
                Exit Sub
            End If
            ' OleDb matches the ? placeholders by position, not by name, so the values below must
            ' be added in the order password, UpdatedBy, UserID. strCurrDate is joined straight
            ' into the SQL text.
            sqlCmd.CommandText = "update User_List_tb set User_Password=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where UserID=?"
            ' Clearing drops the UserID parameter left from the select. Without this, the select's
            ' value would bind to the first placeholder.
            sqlCmd.Parameters.Clear()
            sqlCmd.Parameters.AddWithValue("@User_Password", txtPassWD.Text)
            sqlCmd.Parameters.AddWithValue("@UpdatedBy", Val(strLoginID))
            sqlCmd.Parameters.AddWithValue("@UserID", Val(lblUID.Text))
            sqlCmd.ExecuteNonQuery()
            con.Close()
            ' On success the done dialog is shown and the form closes. On an exception the error
            ' is only logged, and the form stays open with no message.
            frmDone.ShowDialog(Me)
            Me.Close()
        Catch ex As Exception
            con.Close()
            writeinLog("Error in Change Password - " & ex.Message)
        End Try
    End Sub
End Class

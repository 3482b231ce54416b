''' <summary>
''' Master-password gate of the hidden Setting tools. The caller sets strFrom ("DMGR" merge data,
''' "AFM" apply formula) and strAdOnsFrnt, then ShowDialog; the password is checked against
''' strMasterPass, which the main window reads from MasterPassword_tb.
''' </summary>
Public Class frmPasswordProcess
    ''' <summary>
    ''' Only the value "DMGR" is acted on after a correct password; any other strFrom simply closes
    ''' the dialog.
    ''' </summary>
    Friend strFrom As String = ""
    Friend strAdOnsFrnt As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    ''' <summary>
    ''' Load and FormClosing both empty the box, so a password typed earlier is never shown when the
    ''' dialog opens again.
    ''' </summary>
    Private Sub frmPasswordProcess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPassword.Text = ""
        txtPassword.Select()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The shared message form is set up once as a single-Ok warning, so both failure messages
        ' below use it unchanged.
        With frmMessgage
            .strMsgType = "Warning"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        If Validation.isBlank(txtPassword.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Master Password"
            frmMessgage.ShowDialog(Me)
            txtPassword.Select()
            Exit Sub
        End If
        ' The entered text must equal strMasterPass; on a mismatch the box is emptied and the
        ' dialog stays open for another try.
        If txtPassword.Text <> strMasterPass Then
            frmMessgage.lblMessage.Text = "Invalid Master Password"
            frmMessgage.ShowDialog(Me)
            txtPassword.Text = ""
            txtPassword.Select()
            Exit Sub
        End If
        ' Past the checks, the message form is put back to an Info type with no button style, so
        ' the next message shown through it does not start as a warning.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = ""
        ' The dialog hides before the merge tool opens and closes once that tool returns; the tool
        ' is owned by this dialog's owner, so it stays modal over that window.
        Me.Hide()
        If strFrom = "DMGR" Then
            frmDataMerger.ShowDialog(Me.Owner)
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click, picClose.Click
        Me.Close()
    End Sub

    Private Sub frmPasswordProcess_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        txtPassword.Text = ""
    End Sub

#Region " Code for Moving Form "
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTitle.MouseMove
        If IsFormBeingDragged Then
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
#End Region
End Class

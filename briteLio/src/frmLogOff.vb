''' <summary>
''' Presents the choices for leaving the program: Switch, Log Off, Exit and a plain Close. Each
''' choice is made of a picture, a panel and a label that share the same handlers, so the whole tile
''' reacts as one. On hover the label grows from 17 to 18 points and the picture switches to its
''' "_O" image; leaving restores 17 points and the "_N" image. Log Off returns Retry and Exit
''' returns Abort, while Close returns no answer of its own.
''' </summary>
Public Class frmLogOff

    Private Sub picSwitch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSwitch.MouseEnter, pnlSwitch.MouseEnter, lblSwitch.MouseEnter
        lblSwitch.Font = New Font("Segoe UI", 18.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picSwitch.BackgroundImage = My.Resources.Switch_O
    End Sub

    Private Sub picSwitch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSwitch.MouseLeave, pnlSwitch.MouseLeave, lblSwitch.MouseLeave
        lblSwitch.Font = New Font("Segoe UI", 17.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picSwitch.BackgroundImage = My.Resources.Switch_N
    End Sub

    Private Sub picLogOff_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLogOff.MouseEnter, pnlLogOff.MouseEnter, lblLogOff.MouseEnter
        lblLogOff.Font = New Font("Segoe UI", 18.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picLogOff.BackgroundImage = My.Resources.LogOff_O
    End Sub

    Private Sub picLogOff_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLogOff.MouseLeave, pnlLogOff.MouseLeave, lblLogOff.MouseLeave
        lblLogOff.Font = New Font("Segoe UI", 17.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picLogOff.BackgroundImage = My.Resources.LogOff_N
    End Sub

    Private Sub picExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picExit.MouseEnter, pnlExit.MouseEnter, lblExit.MouseEnter
        lblExit.Font = New Font("Segoe UI", 18.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picExit.BackgroundImage = My.Resources.Exit_O
    End Sub

    Private Sub picExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picExit.MouseLeave, pnlExit.MouseLeave, lblExit.MouseLeave
        lblExit.Font = New Font("Segoe UI", 17.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picExit.BackgroundImage = My.Resources.Exit_N
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClose.Click
        ' On a modal form, Close with no DialogResult set makes the caller see Cancel, which is
        ' neither Retry nor Abort.
        Me.Close()
    End Sub

    Private Sub picSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSwitch.Click, pnlSwitch.Click, lblSwitch.Click
        ' Closes the default instance of frmNewMain rather than this dialog; the Switch tile is
        ' hidden at load, so this runs only if it is shown again.
        frmNewMain.Close()
    End Sub

    Private Sub frmLogOff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets a 30-pixel top gap above the Log Off tile; Padding takes left, top, right, bottom.
        pnlLogOff.Margin = New Padding(3, 30, 3, 3)
        pnlSwitch.Visible = False
    End Sub

    ''' <summary>
    ''' Log Off and Exit only end this dialog with their answer; the main window then logs off or
    ''' exits as its Setting menu does (picClose_Click), once no dialog holds it.
    ''' </summary>
    Private Sub picLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLogOff.Click, pnlLogOff.Click, lblLogOff.Click
        Me.DialogResult = DialogResult.Retry
    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click, pnlExit.Click, lblExit.Click
        ' Abort is what tells the caller Exit apart from Log Off's Retry.
        Me.DialogResult = DialogResult.Abort
    End Sub

End Class

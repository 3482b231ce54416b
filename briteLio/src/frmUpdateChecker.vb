''' <summary>
''' Shows the program's version and whether the update server (mdlConnect.IsConnectionAvailable)
''' can be reached. No update source is named in the program, so a reachable server means the
''' running version is the one to use.
''' </summary>
Public Class frmUpdateChecker
    ''' <summary>
    ''' True only while the left button is held on the title bar; MouseMove moves the form only
    ''' while it is set.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' The grab point in pixels, relative to whichever control (pnlTop or lblTitle) received the
    ''' press.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub frmUpdateChecker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version : " & Application.ProductVersion
        lblStatus.Text = ""
    End Sub

    Private Sub frmUpdateChecker_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires once the window is first displayed, so the check starts by itself with the
        ' form already on screen.
        btnCheck.PerformClick()
    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        lblStatus.Text = "Checking for update..."
        ' The call below runs on the UI thread, so without Refresh the label would not repaint and
        ' "Checking..." would never appear.
        lblStatus.Refresh()
        If IsConnectionAvailable() Then
            lblStatus.Text = "briteLio is up to date."
        Else
            lblStatus.Text = "No Internet Connection. Please try again later."
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click, picClose.Click
        Me.Close()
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
            ' The pointer's offset from the grab point is added to the form's position, so the
            ' grab point stays under the pointer: pressed at X 10, moved to X 25, the form shifts
            ' 15 px right.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
#End Region
End Class

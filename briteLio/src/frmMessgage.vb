Public Class frmMessgage

    ''' <summary>
    ''' Callers set these before ShowDialog. strMsgType "Warning" shows the warning title, any
    ''' other value the information title. strMsgButton "Diff" means the caller has set btnOk and
    ''' btnClose itself; any other value shows the single "Ok" button.
    ''' </summary>
    Friend strMsgType As String = "Info"
    Friend strMsgButton As String = ""
    ''' <summary>
    ''' "Ok" when btnOk was clicked, whatever its caption ("Yes" too); "Close" when the dialog was
    ''' closed any other way. It is kept after the dialog closes, for the caller to read.
    ''' </summary>
    Friend strClickbtn As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX, MouseDownY As Integer

    Private Sub frmMessgage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strClickbtn = "Close"
        If strMsgButton <> "Diff" Then
            btnOk.Text = "Ok"
            btnOk.Visible = True
            btnClose.Visible = False
        End If
        If strMsgType = "Warning" Then
            lblTitle.Text = "Warning"
            lblMessage.ForeColor = Color.FromArgb(192, 0, 0)
        Else
            lblTitle.Text = "Information"
            lblMessage.ForeColor = Color.FromArgb(114, 115, 118)
        End If
    End Sub

    ''' <summary>
    ''' Visible reads True only once the form shows, so the buttons are placed here: a single Ok
    ''' button stands in the middle, two stand side by side.
    ''' </summary>
    Private Sub frmMessgage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If btnClose.Visible Then
            btnOk.Left = 118
        Else
            btnOk.Left = 166
        End If
        btnOk.Select()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        strClickbtn = "Ok"
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, picClose.Click, Button1.Click
        strClickbtn = "Close"
        Me.Close()
    End Sub

    ''' <summary>
    ''' The next caller that sets only lblMessage gets the plain information box with one "Ok"
    ''' button again; strClickbtn stays as it was set.
    ''' </summary>
    Private Sub frmMessgage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        strMsgType = "Info"
        strMsgButton = ""
        btnOk.Text = "Ok"
        btnOk.Visible = True
        btnClose.Text = "Cancel"
        btnClose.Visible = False
    End Sub

#Region " Code for Moving Form "
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        IsFormBeingDragged = True
        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTitle.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
#End Region

End Class

''' <summary>
''' The notice after a save, delete, import or backup has gone through. Ok, Enter, Escape or the
''' close picture close it; it leaves frmMessgage.strClickbtn as it is.
''' </summary>
Public Class frmDone

    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX, MouseDownY As Integer

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click, picClose.Click, Button1.Click
        Me.Close()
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

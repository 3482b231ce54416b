''' <summary>
''' Asks whether the voucher screens work for customers or suppliers. strType ("Voucher") names
''' the screens in the title; strValue comes back as "Cust" or "Sup", or "Cls" when the dialog was
''' closed without a choice.
''' </summary>
Public Class frmSelectType

    Friend strType As String = ""
    Friend strValue As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX, MouseDownY As Integer

    Private Sub frmSelectType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is preset so that any close not made through the two choices, such as Alt+F4,
        ' reports "Cls".
        strValue = "Cls"
        ' With strType "Voucher", the title reads "Voucher For".
        lblTitle.Text = strType & " For"
    End Sub

    ''' <summary>
    ''' The panel is handled too, so a click anywhere on the tile counts as choosing customers.
    ''' </summary>
    Private Sub lblCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCust.Click, pnlCust.Click
        strValue = "Cust"
        Me.Close()
    End Sub

    Private Sub lblSup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSup.Click, pnlSup.Click
        strValue = "Sup"
        Me.Close()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        strValue = "Cls"
        Me.Close()
    End Sub

    Private Sub lblCust_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCust.MouseEnter
        ' Hovering enlarges the label from 15 to 16 points, and MouseLeave puts back the 15-point
        ' font.
        lblCust.Font = New Font("Segoe UI", 16.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub

    Private Sub lblCust_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCust.MouseLeave
        ' 15 must match the designer font size.
        lblCust.Font = New Font("Segoe UI", 15.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub

    Private Sub lblSup_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSup.MouseEnter
        lblSup.Font = New Font("Segoe UI", 16.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub

    Private Sub lblSup_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSup.MouseLeave
        lblSup.Font = New Font("Segoe UI", 15.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub

#Region " Code for Moving Form "
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        ' Only the left button starts a drag. Other buttons leave the drag state unchanged.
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
            ' The new position is the old one plus the pointer's offset from the grab point. For
            ' example, grabbed at (20, 6) with the pointer now at (25, 4), the form moves 5 right
            ' and 2 up.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        ' Releasing the left button ends the drag, so later moves over the title bar do nothing.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
#End Region

End Class

''' <summary>
''' Asks which copies to print. strClsValue is "" until the dialog is used, then "Cancel", or the
''' count and the ticked copies in order, e.g. "2#Original,Triplicate", which the report forms
''' print one pass each.
''' </summary>
Public Class frmCopyPrint

    ''' <summary>
    ''' The caller reads this after ShowDialog returns. Load resets it to "Cancel" on every open.
    ''' </summary>
    Friend strClsValue As String = ""
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Drag state for the title bar. MouseDown records the press point, and MouseMove shifts the
    ''' form by the cursor's movement from that point.
    ''' </summary>
    Dim MouseDownX, MouseDownY As Integer

    Private Sub frmCopyPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set on load so that closing the dialog any other way, such as Alt+F4, also reports
        ' "Cancel".
        strClsValue = "Cancel"
        ' Print starts enabled only if the designer leaves at least one copy ticked.
        btnPrint.Enabled = chkOriginal.Checked Or chkDuplicate.Checked Or chkTriplicate.Checked
    End Sub

    ''' <summary>
    ''' Print needs at least one copy ticked.
    ''' </summary>
    Private Sub chkCopy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOriginal.CheckedChanged, chkDuplicate.CheckedChanged, chkTriplicate.CheckedChanged
        btnPrint.Enabled = chkOriginal.Checked Or chkDuplicate.Checked Or chkTriplicate.Checked
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim strCopies As New List(Of String)
        If chkOriginal.Checked Then strCopies.Add("Original")
        If chkDuplicate.Checked Then strCopies.Add("Duplicate")
        If chkTriplicate.Checked Then strCopies.Add("Triplicate")
        ' Copies are always listed in the order Original, Duplicate, Triplicate. Example: ticking
        ' Duplicate and Triplicate gives "2#Duplicate,Triplicate".
        strClsValue = strCopies.Count & "#" & String.Join(",", strCopies)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click, picClose.Click
        strClsValue = "Cancel"
        Me.Close()
    End Sub

#Region " Code for Moving Form "
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        ' Only the left button starts a drag. Other buttons leave the drag state untouched.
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

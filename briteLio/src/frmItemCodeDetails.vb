Imports System.Data.OleDb
''' <summary>
''' Item codes (serial or barcode numbers) of one GRN line, for barcode mode "DP". Up to totalQty
''' codes, each unique in ItemCode_Details and in the GRN being entered. The codes are kept in the
''' GRN form's hidden grid dgvOrdOth (Prod_Id, ItemCode, SrCode), which its save writes to
''' ItemCode_Details.
''' </summary>
Public Class frmItemCodeDetails
    ''' <summary>
    ''' Set before the form loads; Load shows it as the target, and btnAdd refuses any new code once
    ''' dgvCode already holds this many rows, so a value of 0 refuses every code.
    ''' </summary>
    Friend totalQty As Integer = 0
    ''' <summary>
    ''' Identifies the GRN line: rows of dgvOrdOth whose third column (index 2) equals this text
    ''' belong to the line, matched as exact, case-sensitive text.
    ''' </summary>
    Friend strSrNo As String = ""
    ''' <summary>
    ''' Only written into the first column of each row btnOk adds to dgvOrdOth; matching uses
    ''' strSrNo, not this value.
    ''' </summary>
    Friend strProdId As String = ""
    ''' <summary>
    ''' Drag state shared by the three pnlTop/lblTitle mouse handlers; MouseDownX/Y hold the grab
    ''' point relative to the control that was pressed.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub frmItemCodeDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTotQty.Text = totalQty.ToString
        ' The list is rebuilt from dgvOrdOth on every load, so codes kept earlier for this line
        ' reappear, and closing without Ok leaves dgvOrdOth unchanged because only btnOk writes to
        ' it.
        dgvCode.Rows.Clear()
        For i As Integer = 0 To frmGRNDetails.dgvOrdOth.Rows.Count - 1
            ' Skips the grid's blank new-row placeholder so it is never matched or removed.
            If frmGRNDetails.dgvOrdOth.Rows(i).IsNewRow Then Continue For
            ' Appending an empty string turns a Nothing cell value into text, so an empty cell
            ' compares as "" instead of failing.
            If frmGRNDetails.dgvOrdOth.Item(2, i).Value & "" = strSrNo Then
                dgvCode.Rows.Add(frmGRNDetails.dgvOrdOth.Item(1, i).Value & "")
            End If
        Next
        txtItemCode.Text = ""
        txtItemCode.Select()
    End Sub

    Private Sub showMessage(ByVal strMsg As String)
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.lblMessage.Text = strMsg
        frmMessgage.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Adds the typed code unless the line already has totalQty codes or the code is already used:
    ''' in this list, on another line of the GRN, or in ItemCode_Details under another GRN line.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim strCode As String = Trim(txtItemCode.Text)
        ' Blank or all-space input is ignored without a message.
        If strCode = "" Then Exit Sub
        ' The count check comes before the duplicate checks: with totalQty 3 and three codes
        ' listed, a fourth is refused even if it would be unique.
        If dgvCode.Rows.Count >= totalQty Then
            showMessage("Item Codes Already Entered For Qty " & totalQty)
            Exit Sub
        End If
        For i As Integer = 0 To dgvCode.Rows.Count - 1
            ' The third argument True makes the comparison ignore case, so "AB12" and "ab12" count
            ' as the same code.
            If String.Compare(dgvCode.Item(0, i).Value & "", strCode, True) = 0 Then
                showMessage("Item Code Already Entered")
                txtItemCode.SelectAll()
                Exit Sub
            End If
        Next
        For i As Integer = 0 To frmGRNDetails.dgvOrdOth.Rows.Count - 1
            If frmGRNDetails.dgvOrdOth.Rows(i).IsNewRow Then Continue For
            ' Rows of this same line are skipped because they are already in dgvCode and were
            ' checked above; rows of other lines are compared case-insensitively.
            If frmGRNDetails.dgvOrdOth.Item(2, i).Value & "" <> strSrNo AndAlso String.Compare(frmGRNDetails.dgvOrdOth.Item(1, i).Value & "", strCode, True) = 0 Then
                showMessage("Item Code Already Entered")
                txtItemCode.SelectAll()
                Exit Sub
            End If
        Next
        ' Rows whose SrCode is this line are excluded, so codes saved earlier for the same line
        ' can be listed again after the form is reopened.
        If isNoPresent("ItemCode", "ItemCode_Details", "ItemCode='" & StrQuoteReplace(strCode) & "' and SrCode<>'" & StrQuoteReplace(strSrNo) & "'") Then
            showMessage("Item Code Already Exist")
            txtItemCode.SelectAll()
            Exit Sub
        End If
        dgvCode.Rows.Add(strCode)
        txtItemCode.Text = ""
        txtItemCode.Select()
    End Sub

    Private Sub txtItemCode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemCode.KeyUp
        ' Enter in the code box runs the same checks as the Add button.
        If e.KeyCode = Keys.Enter Then btnAdd_Click(sender, e)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Removes only from the local list; dgvOrdOth changes only when Ok is pressed.
        If dgvCode.CurrentRow IsNot Nothing Then dgvCode.Rows.RemoveAt(dgvCode.CurrentRow.Index)
    End Sub

    ''' <summary>
    ''' Replaces the line's codes in the GRN form's dgvOrdOth.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With frmGRNDetails.dgvOrdOth
            ' The loop runs backwards so RemoveAt does not shift rows still to be visited; a
            ' forward loop would skip the row after each removal.
            For i As Integer = .Rows.Count - 1 To 0 Step -1
                If .Rows(i).IsNewRow Then Continue For
                If .Item(2, i).Value & "" = strSrNo Then .Rows.RemoveAt(i)
            Next
            ' Rows are appended in list order with columns Prod_Id, ItemCode, SrCode, the column
            ' positions that Load and btnAdd read (1 and 2).
            For i As Integer = 0 To dgvCode.Rows.Count - 1
                .Rows.Add(strProdId, dgvCode.Item(0, i).Value & "", strSrNo)
            Next
        End With
        Me.Close()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

    Private Sub frmItemCodeDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A disposed form cannot be shown again, so totalQty, strSrNo and strProdId must be set on
        ' a new instance before each use.
        Me.Dispose()
    End Sub

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTitle.MouseMove
        If IsFormBeingDragged Then
            ' Moves the form by the mouse movement since the grab; because e.X and e.Y are
            ' relative to the control, which moves with the form, the grab offset stays fixed
            ' while dragging.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
End Class

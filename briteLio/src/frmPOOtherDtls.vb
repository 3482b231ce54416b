''' <summary>
''' Other or job details of one item line. The calling document form keeps them in its hidden grid
''' dgvOrdOth (Ord_Details, Ord_OtherNo); this dialog edits the rows whose Ord_OtherNo is strSrNo.
''' </summary>
Public Class frmPOOtherDtls
    Friend strSrNo As String = ""
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    ''' <summary>
    ''' The owner's dgvOrdOth, found by name in its controls (every caller has one).
    ''' </summary>
    Private Function ownerGrid() As DataGridView
        If Me.Owner Is Nothing Then Return Nothing
        Dim found() As Control = Me.Owner.Controls.Find("dgvOrdOth", True)
        If found.Length = 0 Then Return Nothing
        Return DirectCast(found(0), DataGridView)
    End Function

    Private Sub frmPOOtherDtls_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvDtls.Rows.Clear()
        Dim dgv As DataGridView = ownerGrid()
        If dgv Is Nothing Then Exit Sub
        For i As Integer = 0 To dgv.Rows.Count - 1
            If dgv.Rows(i).IsNewRow Then Continue For
            If dgv.Item(1, i).Value & "" = strSrNo & "" Then
                dgvDtls.Rows.Add(dgv.Item(0, i).Value & "")
            End If
        Next
        dgvDtls.Select()
    End Sub

    ''' <summary>
    ''' Replaces the line's rows in the owner's dgvOrdOth with the non-empty rows entered here.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        dgvDtls.EndEdit()
        Dim dgv As DataGridView = ownerGrid()
        If dgv IsNot Nothing Then
            For i As Integer = dgv.Rows.Count - 1 To 0 Step -1
                If dgv.Rows(i).IsNewRow Then Continue For
                If dgv.Item(1, i).Value & "" = strSrNo & "" Then dgv.Rows.RemoveAt(i)
            Next
            For i As Integer = 0 To dgvDtls.Rows.Count - 1
                If dgvDtls.Rows(i).IsNewRow Then Continue For
                If Trim(dgvDtls.Item(0, i).Value & "") <> "" Then
                    dgv.Rows.Add(Trim(dgvDtls.Item(0, i).Value & ""), strSrNo & "")
                End If
            Next
        End If
        Me.Close()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

    Private Sub frmPOOtherDtls_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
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
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
End Class

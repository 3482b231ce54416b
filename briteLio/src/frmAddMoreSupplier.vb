' Lets the user build a supplier list in a grid and passes it back to the product form that owns
' the dialog. On load, the grid is seeded from the owner's supplier grid. Names are picked from a
' combo box filled from the supplier table, and each name is resolved to its id in a label.
' iCurRow decides whether Add appends a new row or overwrites the row chosen by double-click. Save
' hands the grid to the owner's setSuppliers and then closes. Dragging the top panel moves the
' window.
Imports System.Data.OleDb


Public Class frmAddMoreSupplier
    Dim con As New OleDb.OleDbConnection(constr)
    Dim sqlselect As New OleDb.OleDbCommand
    Friend strCurrRowOtherForm As String = ""
    ''' <summary>
    ''' Written into the third column of every row this dialog adds or edits.
    ''' </summary>
    Friend strUniqueId As String = ""
    Friend strPageFrom As String = ""
    ''' <summary>
    ''' 13494 marks that no row is being edited. Any other value is the grid index that the next add
    ''' will overwrite.
    ''' </summary>
    Dim iCurRow As Integer = 13494

#Region " Form Move "
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    Private IsFormBeingDragged As Boolean = False

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            ' These are offsets within the panel, so each move keeps the same grab point under the
            ' cursor.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' e.X is relative to the panel, so its difference from the press offset is the
            ' cursor's travel. For example, pressed at 10 and now at 25 moves the form 15 pixels
            ' right.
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
#End Region

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClos.Click, picClose.Click
        ' When strAllwEsc is the string "True", the close request is ignored.
        If strAllwEsc = "True" Then Exit Sub
        Me.Close()
    End Sub

    Private Sub frmAddMoreSupplier_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only Dispose is skipped here. The close itself still goes ahead because e.Cancel is left
        ' unset.
        If strAllwEsc = "True" Then Exit Sub
        Me.Dispose()
    End Sub

    Private Sub CmbAutoCompleteMode(ByVal cmb As ComboBox)
        cmb.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmb.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub
    Private Sub frmAddMoreSupplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbAutoCompleteMode(Me.cmbSupp)
        comboFill(Me.cmbSupp, "Supplier_Name", "Supplier_Details_tb", "")
        ' The list starts as the suppliers the calling product already has.
        dgvSupp.Rows.Clear()
        iCurRow = 13494
        If TypeOf Me.Owner Is frmProductDetails Then
            For Each dgvRow As DataGridViewRow In DirectCast(Me.Owner, frmProductDetails).dgvSupRate.Rows
                ' Name and id come from the owner's first two columns. The third column gets this
                ' dialog's strUniqueId, not the owner's value.
                Me.dgvSupp.Rows.Add(dgvRow.Cells(0).Value, dgvRow.Cells(1).Value, strUniqueId)
            Next
        End If
    End Sub

    Private Sub cmbProdNM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSupp.SelectedIndexChanged
        ' Looks the id up by exact trimmed name, passing the name through StrQuoteReplace before
        ' it is built into the condition.
        Me.lblSupId.Text = GetValuefromID("Supplier_Id", "Supplier_Details_tb", "Supplier_Name='" & StrQuoteReplace(Trim(cmbSupp.Text)) & "'")

    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click, AddToolStripMenuItem.Click
        If isBlank(cmbSupp.Text) = True Then
            Exit Sub
        End If
        ' For example, after double-clicking row 2, iCurRow is 2, so that row's three cells are
        ' replaced instead of a new row being appended.
        If iCurRow = 13494 Then
            Me.dgvSupp.Rows.Add(cmbSupp.Text, lblSupId.Text, strUniqueId)
        Else
            Me.dgvSupp.Item(0, iCurRow).Value = cmbSupp.Text
            Me.dgvSupp.Item(1, iCurRow).Value = lblSupId.Text
            Me.dgvSupp.Item(2, iCurRow).Value = strUniqueId
        End If

        ' Returned to the marker so the following add appends.
        iCurRow = 13494
        cmbSupp.Text = ""
    End Sub

    Private Sub dgvSupp_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvSupp.CellMouseDoubleClick
        Try
            ' Clicks on the header give -1 and are ignored, so iCurRow only ever holds a real row
            ' index.
            If e.RowIndex < 0 Then Exit Sub
            iCurRow = e.RowIndex
            cmbSupp.Text = Me.dgvSupp.Item(0, iCurRow).Value
            lblSupId.Text = Me.dgvSupp.Item(1, iCurRow).Value
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hands the list back to the product form that opened this dialog, which keeps the rates of
    ''' suppliers it already had.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        If TypeOf Me.Owner Is frmProductDetails Then
            DirectCast(Me.Owner, frmProductDetails).setSuppliers(dgvSupp)
        End If
        Me.Close()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If dgvSupp.CurrentRow Is Nothing Then Exit Sub
        dgvSupp.Rows.Remove(dgvSupp.CurrentRow)
        ' Removing a row shifts later rows up, so a stored edit index is cleared to avoid
        ' overwriting the wrong row.
        iCurRow = 13494
        cmbSupp.Text = ""
    End Sub
End Class

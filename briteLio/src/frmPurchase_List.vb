Imports System.Data.OleDb
''' <summary>
''' List of purchase orders: search, add, edit, delete (not once a GRN uses the order) and print.
''' </summary>
Public Class frmPurchase_List
    ''' <summary>
    ''' The form owns this connection. fill and picDelete_Click each close it if it is open, open it
    ''' fresh and close it again on both success and error.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' search fills this shared command's parameters and fill runs it. OleDb binds the ? markers by
    ''' position, so parameters must be added in the same order as the markers in qry.
    ''' </summary>
    Dim sqlSelect As New OleDbCommand
    ''' <summary>
    ''' search builds this query text and fill runs it. It stays public after the search.
    ''' </summary>
    Public qry As String = ""
    ''' <summary>
    ''' Set by a left press on the title bar or title label and cleared on left release. While it is
    ''' true, mouse moves drag the form.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTitle.MouseMove
        If IsFormBeingDragged Then
            ' The form moves by the cursor's offset from the press point, which keeps that point
            ' under the cursor. For example, a press at X=10 and a move to X=15 shift the form 5
            ' pixels right.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub

    Private Sub frmPurchase_List_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picLoading.Visible = False
        lblMsg.BringToFront()
        picLoading.BringToFront()
        txtSearch.Text = ""
        txtSearch.Select()
        ' Selecting the first page size runs search().
        TotalCount()
        ' Delete needs only bPurDel to show its picture, but its menu item also needs strDelAllw
        ' to be "True".
        picAdd.Visible = bPur
        AddToolStripMenuItem.Enabled = bPur
        picEdit.Visible = bPurEdit
        EditToolStripMenuItem.Enabled = bPurEdit
        picDelete.Visible = bPurDel
        DeleteToolStripMenuItem.Enabled = bPurDel And strDelAllw = "True"
        PrintToolStripMenuItem.Enabled = (strPrintLst <> "False")
        ' In the "TExp" and "Expire" modes, only adding stays available. Print, edit and delete
        ' are hidden or disabled.
        If strModeDtls = "TExp" Or strModeDtls = "Expire" Then
            picPrint.Visible = False
            picEdit.Visible = False
            picDelete.Visible = False
            EditToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub frmPurchase_List_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With strAllwEsc "True", the form closes only when frmMessgage.strClickbtn holds "Ok", as
        ' picClose_Click leaves it after a confirmed exit. Otherwise the close is cancelled.
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        Else
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Page sizes: 50 for up to 50 orders, steps of 50 below 500, steps of 100 from 500 on.
    ''' </summary>
    Friend Sub TotalCount()
        ' Val turns the count text into a number, so an empty result counts as 0 and gives the
        ' single size 50.
        Dim iCount As Integer = Val(GetValuefromID("count(*)", "PO_Details_tb", ""))
        cmbPages.Items.Clear()
        If iCount > 50 Then
            ' A count of 120 gives a step of 50 and Ceiling(2.4)=3 pages, listing 50, 100 and 150.
            ' A count of 1200 gives a step of 500 and 3 pages, listing 100, 200 and 300.
            Dim iStep As Integer = IIf(iCount >= 500, 500, 50)
            Dim iPages As Integer = Math.Ceiling(iCount / iStep)
            For i As Integer = 1 To iPages
                cmbPages.Items.Add(i * IIf(iCount >= 500, 100, 50))
            Next
        Else
            cmbPages.Items.Add(50)
        End If
        cmbPages.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Top orders of the working year, newest first; the search text matches the order number
    ''' (with or without the year part), the requisition number, or the start of the supplier name.
    ''' </summary>
    Friend Sub search()
        ' The command is reused, so old parameters must go before this search adds its own.
        sqlSelect.Parameters.Clear()
        If Validation.isBlank(Trim(txtSearch.Text)) Then
            ' Val keeps only the leading number of the chosen size, so the TOP clause gets a plain
            ' number. With a blank search, only the current strInvYear's orders are listed.
            qry = "select top " & Val(cmbPages.Text) & " * from PO_Details_tb p, Supplier_Details_tb s where p.Supplier_ID=s.Supplier_ID and InvYear=? order by POID desc"
            sqlSelect.Parameters.AddWithValue("?", strInvYear)
        Else
            qry = "select top " & Val(cmbPages.Text) & " * from PO_Details_tb p, Supplier_Details_tb s where p.Supplier_ID=s.Supplier_ID and (PO_No=? or PO_No=? or Req_No=? or Supplier_Name like ?) order by POID desc"
            sqlSelect.Parameters.AddWithValue("?", Trim(txtSearch.Text))
            ' For a search of "15", the four parameters match PO_No "15", PO_No strInvYear &
            ' "-15", Req_No "15", or any supplier name starting with "15".
            sqlSelect.Parameters.AddWithValue("?", strInvYear & "-" & Trim(txtSearch.Text))
            sqlSelect.Parameters.AddWithValue("?", Trim(txtSearch.Text))
            sqlSelect.Parameters.AddWithValue("?", Trim(txtSearch.Text) & "%")
        End If
        fill()
    End Sub

    Private Sub fill()
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        ' The grid is emptied before the query, so a failed query leaves it empty and the error is
        ' ignored.
        dgvInv.Rows.Clear()
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            sqlSelect.CommandText = qry
            da.SelectCommand = sqlSelect
            da.Fill(ds, "PO_Dtls")
            con.Close()
            For Each r As DataRow In ds.Tables("PO_Dtls").Rows
                ' Column 1 holds PO_No, which edit, delete and print read from the current row.
                ' Grd_Amt goes through Val, so text that is not a number shows as "0.00".
                dgvInv.Rows.Add(r("POID").ToString, r("PO_No").ToString, Format(r("PO_Date"), "dd/MM/yyyy"), r("Supplier_Name").ToString, r("Req_No").ToString, r("DeliveryType").ToString, Format(Val(r("Grd_Amt").ToString), "0.00"))
            Next
        Catch ex As Exception
            con.Close()
        End Try
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Enter's key character is code 13, the same value as Keys.Enter, so pressing Enter runs
        ' the search.
        If Asc(e.KeyChar) = Keys.Enter Then search()
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub

    ''' <summary>
    ''' Shows a one-button "Ok" info dialog with the given text, and sets strMsgType to "Info" each
    ''' time.
    ''' </summary>
    Private Sub showMessage(ByVal strMsg As String)
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.lblMessage.Text = strMsg
        frmMessgage.ShowDialog(Me)
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        If bPur = False Then Exit Sub
        ' A new order cannot start until a starting PO number is set for the current strInvYear.
        If isNoPresent("PO_StartId", "PO_No_Setting", " PO_Setting_Year='" & StrQuoteReplace(strInvYear) & "' ") = False Then
            showMessage("Please Enter Starting PO No.")
            Exit Sub
        End If
        ' The caller passes an empty strPurNo, which frmPurchase_Dtls receives for a new order,
        ' and clears strRevPo.
        frmPurchase_Dtls.strFrom = "POList"
        frmPurchase_Dtls.strPurNo = ""
        frmPurchase_Dtls.strRevPo = ""
        frmPurchase_Dtls.ShowDialog(Me)
    End Sub

    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click, EditToolStripMenuItem.Click
        If dgvInv.CurrentRow Is Nothing Then
            showMessage("Please Select PO Details")
            Exit Sub
        End If
        frmPurchase_Dtls.strFrom = "POList"
        ' Adding "" turns an empty cell's Nothing into an empty string.
        frmPurchase_Dtls.strPurNo = dgvInv.Item(1, dgvInv.CurrentRow.Index).Value & ""
        frmPurchase_Dtls.strRevPo = ""
        frmPurchase_Dtls.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Deletes the order and its lines in one transaction, unless a GRN was made against it.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        If dgvInv.CurrentRow Is Nothing Then Exit Sub
        Dim strPONo As String = dgvInv.Item(1, dgvInv.CurrentRow.Index).Value & ""
        ' Any GRN row with this PO number blocks the delete before the confirmation is asked.
        If isNoPresent("PO_No", "GRN_Details_tb", "PO_No='" & StrQuoteReplace(strPONo) & "'") Then
            frmMessgage.strMsgType = "Warning"
            showMessage("GRN Already Made Against this PO" & vbNewLine & "Can't Delete this Entry")
            Exit Sub
        End If
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        frmMessgage.lblMessage.Text = "Are you sure want to Delete?"
        frmMessgage.ShowDialog(Me)
        ' btnOk is relabelled "Yes", so "Ok" means the user confirmed the delete.
        If frmMessgage.strClickbtn <> "Ok" Then Exit Sub
        Dim tran As OleDbTransaction = Nothing
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tran = con.BeginTransaction()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            cmd.Transaction = tran
            ' The three deletes share this one positional parameter. The two detail tables are
            ' cleared before PO_Details_tb, and any failure rolls back all three and skips the
            ' refresh below.
            cmd.Parameters.AddWithValue("?", strPONo)
            cmd.CommandText = "delete from PO_OthJobDtls_tb where PO_No=?"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "delete from PO_Oth_Details where PO_No=?"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "delete from PO_Details_tb where PO_No=?"
            cmd.ExecuteNonQuery()
            tran.Commit()
            con.Close()
        Catch ex As Exception
            If tran IsNot Nothing Then tran.Rollback()
            con.Close()
            Exit Sub
        End Try
        ' After a commit, TotalCount rebuilds the page sizes, and resetting the selection searches
        ' again. frmNewMain is then refreshed too.
        frmDone.ShowDialog(Me)
        TotalCount()
        frmNewMain.search()
    End Sub

    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click
        Try
            If dgvInv.CurrentRow Is Nothing Then Exit Sub
            picLoading.Visible = True
            ' The report is set to print the current row's PO number with the company's report ID
            ' and invoice type. picLoading stays visible until the dialog closes or fails.
            rptPurchase.strPrintDefault = True
            rptPurchase.strPrintFrom = "OrdList"
            rptPurchase.strOrdNo = dgvInv.Item(1, dgvInv.CurrentRow.Index).Value & ""
            rptPurchase.strReptID = strPORepID
            rptPurchase.strPrintType = strCmpInvType
            rptPurchase.strExport = ""
            rptPurchase.strNameOfRpt = ""
            rptPurchase.ShowDialog(Me)
            picLoading.Visible = False
        Catch ex As Exception
            picLoading.Visible = False
        End Try
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' The menu checks strPrintLst again before reusing the picture's print handler.
        If strPrintLst <> "False" Then picPrint_Click(sender, e)
    End Sub

    Private Sub dgvInv_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvInv.Paint
        ' The "no records" label shows whenever a repaint finds the grid empty.
        lblMsg.Visible = (dgvInv.RowCount = 0)
    End Sub

    Private Sub dgvInv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInv.CellDoubleClick
        ' A header double-click, a missing edit right or a hidden edit picture (as in the expired
        ' modes) does nothing.
        If e.RowIndex >= 0 And bPurEdit And picEdit.Visible Then picEdit_Click(sender, e)
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' The confirmation leaves strClickbtn set, and FormClosing reads it to decide whether to
        ' cancel the close.
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub
End Class

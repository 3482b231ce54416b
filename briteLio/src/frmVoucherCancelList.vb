Imports System.Data.OleDb

''' <summary>
''' The live vouchers of one type (receipts or payments entered one by one), from which a voucher is
''' cancelled or printed. A cancelled voucher keeps its row with Status_Cancel 'Cancel', so the
''' balances and reports, which count only 'Clear' rows, leave it out. rptRcpt hides picLoading
''' once the print preview is ready.
''' </summary>
Public Class frmVoucherCancelList

    ''' <summary>
    ''' Used only by picCancel_Click; the listing goes through getVouchers.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Set by the caller before the form is shown: "Sup" selects payment vouchers, any other value
    ''' receipts.
    ''' </summary>
    Friend strType As String = ""
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Dragging works from pnlTop only.
    ''' </summary>
    Dim MouseDownX, MouseDownY As Integer

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        IsFormBeingDragged = True
        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub frmVoucherCancelList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shown only while a print preview is being prepared.
        picLoading.Visible = False
        If strType = "Sup" Then
            lblHead.Text = "Cancel Payment Voucher"
            colParty.HeaderText = "Supplier Name"
            colDocNo.HeaderText = "Bill No."
        Else
            lblHead.Text = "Cancel Receipt Voucher"
            colParty.HeaderText = "Customer Name"
            colDocNo.HeaderText = "Inv No."
        End If
        txtSearch.Text = ""
        txtSearch.Select()
        search()
        If strPrintLst = "False" Then PrintToolStripMenuItem1.Enabled = False Else PrintToolStripMenuItem1.Enabled = True
        ' Adding needs the voucher right of the type, cancelling its delete right.
        Dim bCancel As Boolean = IIf(strType = "Sup", bSupVouDel, bCustVouDel)
        ' IIf evaluates both rights and returns an Object, which is converted to Boolean here.
        picCancel.Visible = bCancel
        DeleteToolStripMenuItem.Enabled = bCancel
        ' Only "TExp" is checked here; the user list also locks its controls on "Expire".
        If strModeDtls = "TExp" Then
            picPrint.Visible = False
            picCancel.Visible = False
            PrintToolStripMenuItem1.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>The live single vouchers; the rows of a lump-sum application stay with it.</summary>
    Friend Sub search()
        ' The grid is cleared first; any error is swallowed, so the grid may be left empty or
        ' partly filled.
        dgvVou.Rows.Clear()
        Try
            For Each r As DataRow In getVouchers(strType, txtSearch.Text, True, True).Rows
                ' Column 0 keeps the ReciptId used by cancel and print, and column 1 the voucher
                ' number shown to the user; dates show day first, e.g. "05/03/…" for the fifth of
                ' March.
                dgvVou.Rows.Add(r("ReciptId").ToString, r("Recpt_No").ToString, Format(r("Recpt_Date"), "dd/MM/yyyy"), r("PartyName").ToString,
                                r("DocNo").ToString, r("Receipt_Amt").ToString, r("Payment_Type").ToString)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            search()
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click, DeleteToolStripMenuItem.Click
        ' Nothing happens without a selected row.
        If dgvVou.Rows.Count = 0 OrElse dgvVou.CurrentRow Is Nothing Then Exit Sub
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        ' The message names the number in column 1, but the update below uses the ReciptId in
        ' column 0.
        frmMessgage.lblMessage.Text = "Are you sure want to Cancel Voucher No. " & dgvVou.Item(1, dgvVou.CurrentRow.Index).Value & "?"
        frmMessgage.ShowDialog(Me)
        If frmMessgage.strClickbtn <> "Ok" Then Exit Sub
        Try
            Dim cmd As New OleDbCommand
            ' Compared with Closed rather than Open, so a connection in any other state is also
            ' closed before Open.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' getVoucherTable picks the table from strType, so one statement serves both types.
            ' strCurrDate goes into the SQL text as it stands, and the two ? are filled in order:
            ' UpdatedBy, then ReciptId.
            cmd.CommandText = "update " & getVoucherTable(strType) & " set Status_Cancel='Cancel',UpdatedBy=?,UpdationDate=" & strCurrDate & " where ReciptId=?"
            cmd.Parameters.AddWithValue("?", Val(strLoginID))
            cmd.Parameters.AddWithValue("?", Val(dgvVou.Item(0, dgvVou.CurrentRow.Index).Value))
            cmd.ExecuteNonQuery()
            con.Close()
            ' Shown only when the update succeeded.
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            MsgBox("Error in cancel :  " & ex.Message.ToString)
            con.Close()
        End Try
        ' Relists after success or failure; a cancelled voucher is no longer live, so it drops out
        ' of the list.
        search()
    End Sub

    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click
        Try
            If dgvVou.Rows.Count > 0 Then
                picLoading.Visible = True
                ' If no row is current this throws; the empty Catch swallows it, and picLoading is
                ' hidden below.
                rptRcpt.iRcptNo = Val(dgvVou.Item(0, dgvVou.CurrentRow.Index).Value)
                rptRcpt.strDataFrom = strType
                rptRcpt.ShowDialog(Me)
                ' Disposing the default instance makes the next print create a fresh rptRcpt
                ' rather than reuse the one just closed.
                rptRcpt.Dispose()
            End If
        Catch ex As Exception
        End Try
        ' Runs whether or not a print was shown, so the loading image never stays visible.
        picLoading.Visible = False
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        ' Load already disables this item when strPrintLst is "False"; the check here repeats that
        ' rule.
        If strPrintLst = "True" Then
            picPrint_Click(sender, e)
        End If
    End Sub

    Private Sub dgvVou_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvVou.Paint
        ' Shows the "no data" label only while the grid has no rows.
        lblMsg.Visible = dgvVou.RowCount = 0
    End Sub

    ''' <summary>
    ''' Unlike the user list, when Esc is not allowed the form is disposed on every close.
    ''' </summary>
    Private Sub frmVoucherCancelList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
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

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        ' FormClosing reads the same strClickbtn, so an Ok here lets the close through, and a
        ' Cancel leaves the form open.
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

''' <summary>
''' Lists all vouchers of one type in dgvVou and is the starting point for adding, cancelling and
''' printing them. Load sets the headings and the rights, then calls search, which refills the grid
''' from getVouchers. Add and cancel open frmVoucherDetails or frmVoucherCancelList modally with
''' this form's strType, then call search again so the grid shows the change. The grid's first
''' column holds ReciptId, which printing passes to rptRcpt.
''' </summary>
Public Class frmVoucherList

    ''' <summary>"Sup" lists the supplier payments, any other value the customer receipts.</summary>
    Friend strType As String = ""
    ''' <summary>
    ''' Drag state for moving the form by its top panel, handled the same way as in the details
    ''' form.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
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
            ' New location is the old one plus the pointer's movement since mouse-down; the panel
            ' moves with the form, so each event adds only the latest movement.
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

    Private Sub frmVoucherList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strType = "Sup" Then
            lblHead.Text = "Payment Voucher List"
            colParty.HeaderText = "Supplier Name"
            colDocNo.HeaderText = "Bill No."
        Else
            lblHead.Text = "Receipt Voucher List"
            colParty.HeaderText = "Customer Name"
            colDocNo.HeaderText = "Inv No."
        End If
        txtSearch.Text = ""
        txtSearch.Select()
        search()
        If strPrintLst = "False" Then PrintToolStripMenuItem1.Enabled = False Else PrintToolStripMenuItem1.Enabled = True
        ' Adding needs the voucher right of the type, cancelling its delete right.
        Dim bAdd As Boolean = IIf(strType = "Sup", bSupVou, bCustVou)
        picAdd.Visible = bAdd
        AddToolStripMenuItem.Enabled = bAdd
        Dim bCancel As Boolean = IIf(strType = "Sup", bSupVouDel, bCustVouDel)
        picCancel.Visible = bCancel
        DeleteToolStripMenuItem.Enabled = bCancel
        ' In the TExp mode, print and cancel are switched off whatever the user's rights are,
        ' while adding still follows the voucher right.
        If strModeDtls = "TExp" Then
            picPrint.Visible = False
            picCancel.Visible = False
            PrintToolStripMenuItem1.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>All vouchers of the type, cancelled ones included with their status, newest first.</summary>
    Friend Sub search()
        dgvVou.Rows.Clear()
        Try
            ' Passing False twice includes cancelled vouchers and lump-sum rows. The values are
            ' added in grid-column order, with ReciptId in column 0.
            For Each r As DataRow In getVouchers(strType, txtSearch.Text, False, False).Rows
                dgvVou.Rows.Add(r("ReciptId").ToString, r("Recpt_No").ToString, Format(r("Recpt_Date"), "dd/MM/yyyy"), r("PartyName").ToString,
                                r("DocNo").ToString, r("Receipt_Amt").ToString, r("Payment_Type").ToString, r("Status_Cancel").ToString)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Enter runs the same search as the Show button.
        If Asc(e.KeyChar) = Keys.Enter Then
            search()
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        frmVoucherDetails.strType = strType
        frmVoucherDetails.ShowDialog(Me)
        ' Refreshes after the dialog closes, so a newly saved voucher appears at the top of the
        ' grid.
        search()
    End Sub

    ''' <summary>Vouchers are cancelled from frmVoucherCancelList, opened here for the same type.</summary>
    Private Sub picCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCancel.Click, DeleteToolStripMenuItem.Click
        frmVoucherCancelList.strType = strType
        frmVoucherCancelList.ShowDialog(Me)
        search()
    End Sub

    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click
        Try
            If dgvVou.Rows.Count > 0 Then
                ' Prints the current row's ReciptId from column 0.
                rptRcpt.iRcptNo = Val(dgvVou.Item(0, dgvVou.CurrentRow.Index).Value)
                rptRcpt.strDataFrom = strType
                rptRcpt.ShowDialog(Me)
                rptRcpt.Dispose()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        ' Checks the list-print right again before printing.
        If strPrintLst = "True" Then
            picPrint_Click(sender, e)
        End If
    End Sub

    Private Sub dgvVou_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvVou.Paint
        ' The empty-list message is set on every repaint, so it follows the row count without any
        ' code in search.
        lblMsg.Visible = dgvVou.RowCount = 0
    End Sub

    Private Sub frmVoucherList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When strAllwEsc is "True", closing depends on the answer frmMessgage holds from the last
        ' dialog shown; only "Ok" lets the form close.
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
        ' Asks for confirmation only when strAllwEsc is "True". Me.Close then goes through
        ' FormClosing, which reads the same answer.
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

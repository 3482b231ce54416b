Imports System.Data.OleDb

''' <summary>
''' Form that records one payment or receipt voucher against a single open document and then closes,
''' optionally printing it first.
''' </summary>
Public Class frmVoucherDetails

    ''' <summary>
    ''' Form-level connection that is opened and closed around each database step. Each use first
    ''' closes it if it is still open, so a step that failed earlier does not block the next Open.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>"Sup" for a payment to a supplier against a GRN bill, else a receipt from a customer against an invoice.</summary>
    Friend strType As String = ""
    ''' <summary>
    ''' Drag state for moving the borderless form by its top panel. The mouse-down offsets are in
    ''' panel coordinates.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX, MouseDownY As Integer
    ''' <summary>
    ''' The chosen party's open documents, kept in the same order as the cmbDocNo items, so an
    ''' item's index is also its row index.
    ''' </summary>
    Dim dtDocs As New DataTable
    ''' <summary>
    ''' Balance of the selected document. Save rejects any amount above it, and it is 0 whenever no
    ''' document is selected.
    ''' </summary>
    Dim dblBal As Double = 0
    ''' <summary>
    ''' Set while cmbParty is bound, so the selection events raised by assigning DataSource do not
    ''' load documents mid-binding.
    ''' </summary>
    Dim bLoading As Boolean = False
    ''' <summary>
    ''' Set after a commit, so FormClosing lets the form close without asking the exit question.
    ''' </summary>
    Dim bSaved As Boolean = False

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
            ' The new location is the old one plus the pointer's movement since mouse-down.
            ' Because the panel moves with the form, the pointer is back at MouseDownX after each
            ' move, and the next event adds only the new movement, e.g. 100 + (25 - 10) = 115.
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

    Private Sub frmVoucherDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strType = "Sup" Then
            lblHead.Text = "Payment Voucher"
            lblParty.Text = "Supplier Name :"
            lblDoc.Text = "Bill No. :"
        Else
            lblHead.Text = "Receipt Voucher"
            lblParty.Text = "Customer Name :"
            lblDoc.Text = "Invoice No. :"
        End If
        ' A voucher is saved only with the user's voucher right for the type.
        Dim bRight As Boolean = IIf(strType = "Sup", bSupVou, bCustVou)
        btnSave.Enabled = bRight
        btnSavePri.Enabled = bRight
        SaveToolStripMenuItem.Enabled = bRight
        SavePrintToolStripMenuItem.Enabled = bRight
        AddHandler txtAmt.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        AddHandler txtTDS.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        cmbPayType.Items.Clear()
        cmbPayType.Items.AddRange(New Object() {"Cash", "Cheque", "Bank Transfer", "NEFT"})
        ' Moving the selection from -1 to 0 raises cmbPayType_SelectedIndexChanged, so the form
        ' starts with the cash layout and the cheque and bank fields disabled.
        cmbPayType.SelectedIndex = 0
        ' comboFill puts the usual banks before the names already used on vouchers of this type.
        comboFill(cmbBankNm, "Bank_Name", getVoucherTable(strType), "")
        dtpRcptDt.Value = Date.Today
        dtpChqDt.Value = Date.Today
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            ' This number is for display only. save reads it again inside its transaction, so the
            ' stored number follows whatever voucher was last saved at that moment.
            lblRcptNo.Text = getNextRcptNo(cmd, strType)
            con.Close()

            bLoading = True
            cmbParty.DisplayMember = "PartyName"
            cmbParty.ValueMember = "PartyID"
            cmbParty.DataSource = getParties(strType)
            ' No party is selected at start. bLoading suppresses the event, so lblPartyID is
            ' cleared and fillDocs leaves the document list empty.
            cmbParty.SelectedIndex = -1
            bLoading = False
        Catch ex As Exception
            ' If loading fails, the form still opens, but with an empty party list. bLoading is
            ' reset so that later selections still work.
            bLoading = False
            con.Close()
        End Try
        lblPartyID.Text = ""
        fillDocs()
        cmbParty.Select()
    End Sub

    ''' <summary>
    ''' Copies the selected party's ID into lblPartyID, which fillDocs and save read as the current
    ''' party, then reloads that party's documents.
    ''' </summary>
    Private Sub cmbParty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParty.SelectedIndexChanged
        If bLoading Then Exit Sub
        If cmbParty.SelectedIndex < 0 Then
            lblPartyID.Text = ""
        Else
            lblPartyID.Text = cmbParty.SelectedValue.ToString
        End If
        fillDocs()
    End Sub

    ''' <summary>The selected party's open invoices or bills; nothing is selected until the user picks one.</summary>
    Private Sub fillDocs()
        cmbDocNo.Items.Clear()
        txtBal.Text = ""
        ' Resetting the balance here stops save from checking an amount against a document of the
        ' previously chosen party.
        dblBal = 0
        dtDocs = New DataTable
        If lblPartyID.Text = "" Then Exit Sub
        Try
            dtDocs = getOpenDocs(strType, lblPartyID.Text)
            For Each r As DataRow In dtDocs.Rows
                cmbDocNo.Items.Add(r("DocNo").ToString)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDocNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDocNo.SelectedIndexChanged
        If cmbDocNo.SelectedIndex < 0 Then Exit Sub
        ' Example: a balance of 1500.5 puts "1500.5" into both txtBal and txtAmt, so the amount
        ' defaults to the full balance. The invariant culture keeps a dot as the decimal point,
        ' which Val reads back correctly.
        dblBal = CDbl(dtDocs.Rows(cmbDocNo.SelectedIndex)("Balance"))
        txtBal.Text = dblBal.ToString(Globalization.CultureInfo.InvariantCulture)
        txtAmt.Text = txtBal.Text
    End Sub

    ''' <summary>Cheque details for a cheque, the UTR number for a transfer, neither for cash.</summary>
    Private Sub cmbPayType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPayType.SelectedIndexChanged
        ' Cash enables none of the fields. Cheque enables the cheque number, date, bank and
        ' branch. Bank Transfer and NEFT enable the date, bank, branch and UTR.
        Dim bCash As Boolean = cmbPayType.Text = "Cash"
        Dim bCheque As Boolean = cmbPayType.Text = "Cheque"
        txtChqNo.Enabled = bCheque
        dtpChqDt.Enabled = Not bCash
        cmbBankNm.Enabled = Not bCash
        txtBranch.Enabled = Not bCash
        txtUTR.Enabled = Not bCash And Not bCheque
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        Call save("")
    End Sub

    Private Sub btnSavePri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePri.Click, SavePrintToolStripMenuItem.Click
        Call save("Print")
    End Sub

    ''' <summary>
    ''' The checks run in order, and the first one that fails shows its message, focuses the field
    ''' concerned and saves nothing. Only after all pass does the voucher number and row go in under
    ''' one transaction.
    ''' </summary>
    Private Sub save(ByVal print As String)
        Dim strParty As String = IIf(strType = "Sup", "Supplier", "Customer")
        Dim strDoc As String = IIf(strType = "Sup", "Bill", "Invoice")
        If lblPartyID.Text = "" Then
            showVoucherMsg(Me, "Please Select " & strParty & " Name")
            cmbParty.Select()
            Exit Sub
        End If
        ' Tells a party with no open documents apart from a document that simply has not been
        ' picked.
        If cmbDocNo.Items.Count = 0 Then
            showVoucherMsg(Me, "No Pending " & strDoc & " For This " & strParty)
            cmbParty.Select()
            Exit Sub
        End If
        If cmbDocNo.SelectedIndex < 0 Then
            showVoucherMsg(Me, "Please Select " & strDoc & " No.")
            cmbDocNo.Select()
            Exit Sub
        End If
        ' Val reads only the leading number, so a blank or non-numeric amount gives 0 and is
        ' rejected.
        If Val(txtAmt.Text) <= 0 Then
            showVoucherMsg(Me, "Please Enter Amount")
            txtAmt.Select()
            Exit Sub
        End If
        ' With a balance of 1000, an amount of 1000 is accepted but 1000.01 is rejected.
        If Val(txtAmt.Text) > dblBal Then
            showVoucherMsg(Me, "Amount Is Greater Than Balance Amount Of " & strDoc & " No. " & cmbDocNo.Text)
            txtAmt.Select()
            Exit Sub
        End If

        Dim tran As OleDbTransaction = Nothing
        Dim iRcptId As Integer = 0
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tran = con.BeginTransaction()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            cmd.Transaction = tran
            lblRcptNo.Text = getNextRcptNo(cmd, strType)
            ' A field disabled for the payment type is saved as an empty string, so leftover text
            ' in it is not stored. The cheque date is passed for every type. A lump-sum ID of 0
            ' marks a single voucher.
            iRcptId = insertVoucher(cmd, strType, lblRcptNo.Text, dtpRcptDt.Value, lblPartyID.Text, cmbDocNo.Text, Val(txtAmt.Text), Val(txtTDS.Text), cmbPayType.Text,
                                    IIf(txtChqNo.Enabled, Trim(txtChqNo.Text), ""), dtpChqDt.Value, IIf(cmbBankNm.Enabled, Trim(cmbBankNm.Text), ""),
                                    IIf(txtBranch.Enabled, Trim(txtBranch.Text), ""), IIf(txtUTR.Enabled, Trim(txtUTR.Text), ""), 0)
            tran.Commit()
            con.Close()
        Catch ex As Exception
            MsgBox("Error in save :  " & ex.Message.ToString)
            ' On any error the insert is rolled back and the form stays open with its entries, so
            ' the user can retry.
            If tran IsNot Nothing Then tran.Rollback()
            con.Close()
            Exit Sub
        End Try
        bSaved = True
        frmDone.ShowDialog(Me)

        If print = "Print" Then
            Try
                ' Printing uses the ReciptId returned by insertVoucher, not the voucher number.
                rptRcpt.iRcptNo = iRcptId
                rptRcpt.strDataFrom = strType
                rptRcpt.ShowDialog(Me)
                rptRcpt.Dispose()
            Catch ex As Exception
            End Try
        End If
        ' Because bSaved is already set, FormClosing lets this close go through without the exit
        ' question.
        Me.Close()
    End Sub

    Private Sub frmVoucherDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' After a save the form closes itself; otherwise, with strAllwEsc set, only an Ok to the
        ' exit question lets it close.
        If strAllwEsc = "True" AndAlso Not bSaved Then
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
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            ' Me.Close raises FormClosing, which reads the same strClickbtn answer to decide
            ' whether to cancel.
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub
End Class

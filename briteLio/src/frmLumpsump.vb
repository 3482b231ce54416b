Imports System.Data.OleDb

''' <summary>
''' Apply Payment: one amount received from a customer ("Cust") or paid to a supplier ("Sup") is
''' spread over the party's open invoices or GRN bills, oldest first. Each document settled gets
''' its own voucher row, all under one LumpsumpID; what is left over is kept in the party's
''' Cust_ExtraLumSum_tb / Sup_ExtraLumSum_tb, shown on invoices and GRNs as "Total Amount Cr.".
''' </summary>
Public Class frmLumpsump

    ''' <summary>
    ''' Opened and closed around each save; the lookups go through shared helpers.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' "Sup" selects the supplier side; any other value, including empty, is handled as the
    ''' customer side.
    ''' </summary>
    Friend strType As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX, MouseDownY As Integer
    ''' <summary>
    ''' Open documents of the selected party, in the order getOpenDocs returns them. spread and
    ''' btnSave index this table, dgvDocs and the adjustment array in step.
    ''' </summary>
    Dim dtDocs As New DataTable
    ''' <summary>
    ''' Stops SelectedIndexChanged from running while the party list is being bound.
    ''' </summary>
    Dim bLoading As Boolean = False
    ''' <summary>
    ''' Set only after a successful save, so FormClosing closes without the exit check.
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

    Private Sub frmLumpsump_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strType = "Sup" Then
            lblHead.Text = "Apply Payment - Supplier"
            lblParty.Text = "Supplier Name :"
            colDocNo.HeaderText = "Bill No."
        Else
            lblHead.Text = "Apply Payment - Customer"
            lblParty.Text = "Customer Name :"
            colDocNo.HeaderText = "Inv No."
        End If
        ' A payment is applied only with the user's payment right for the type.
        Dim bRight As Boolean = IIf(strType = "Sup", bSupPay, bCustPay)
        btnSave.Enabled = bRight
        SaveToolStripMenuItem.Enabled = bRight
        AddHandler txtAmt.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        cmbPayType.Items.Clear()
        cmbPayType.Items.AddRange(New Object() {"Cash", "Cheque", "Bank Transfer", "NEFT"})
        cmbPayType.SelectedIndex = 0
        comboFill(cmbBankNm, "Bank_Name", getVoucherTable(strType), "")
        dtpRcptDt.Value = Date.Today
        dtpChqDt.Value = Date.Today
        Try
            ' Setting DataSource raises SelectedIndexChanged for the first party; bLoading holds
            ' the handler off, and SelectedIndex -1 then leaves no party chosen.
            bLoading = True
            cmbParty.DisplayMember = "PartyName"
            cmbParty.ValueMember = "PartyID"
            cmbParty.DataSource = getParties(strType)
            cmbParty.SelectedIndex = -1
            bLoading = False
        Catch ex As Exception
            bLoading = False
        End Try
        ' With no party, fillDocs leaves the table empty, so the grid starts empty and the total
        ' balance shows 0.
        lblPartyID.Text = ""
        fillDocs()
        cmbParty.Select()
    End Sub

    Private Sub cmbParty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParty.SelectedIndexChanged
        If bLoading Then Exit Sub
        If cmbParty.SelectedIndex < 0 Then
            lblPartyID.Text = ""
        Else
            lblPartyID.Text = cmbParty.SelectedValue.ToString
        End If
        fillDocs()
    End Sub

    Private Sub fillDocs()
        Dim dblTot As Double = 0
        ' A new table is built each time, so a failed query leaves it empty instead of showing the
        ' previous party's documents.
        dtDocs = New DataTable
        If lblPartyID.Text <> "" Then
            Try
                dtDocs = getOpenDocs(strType, lblPartyID.Text)
            Catch ex As Exception
            End Try
        End If
        For Each r As DataRow In dtDocs.Rows
            dblTot = dblTot + CDbl(r("Balance"))
        Next
        ' The invariant culture keeps a dot as the decimal separator whatever the regional
        ' settings.
        txtTotBal.Text = Math.Round(dblTot, 2).ToString(Globalization.CultureInfo.InvariantCulture)
        ' Re-spreads the amount already typed over the newly loaded documents.
        spread()
    End Sub

    Private Sub txtAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmt.TextChanged
        spread()
    End Sub

    ''' <summary>
    ''' Shows how the amount settles the open documents, oldest first, and what is left over.
    ''' Returns the amount adjusted against each document (0 once the amount is used up).
    ''' </summary>
    Private Function spread() As Double()
        ' Val reads the leading number of the text and gives 0 for empty or non-numeric text; the
        ' result is rounded to two decimals.
        Dim dblRest As Double = Math.Round(Val(txtAmt.Text), 2)
        ' Sized to the document count; with no documents the upper bound is -1 and the array is
        ' empty.
        Dim dblAdj(dtDocs.Rows.Count - 1) As Double
        dgvDocs.Rows.Clear()
        For i As Integer = 0 To dtDocs.Rows.Count - 1
            Dim dblBal As Double = CDbl(dtDocs.Rows(i)("Balance"))
            ' Each document takes the smaller of what is left and its balance. Example: 1500 over
            ' balances 600, 300, 500 gives 600, 300, 500 with 100 left; 1200 gives 600, 300, 300
            ' with 0 left.
            dblAdj(i) = Math.Min(dblRest, dblBal)
            ' Rounding after each subtraction keeps binary fractions from building up, so the rest
            ' reaches exactly 0 and later documents get 0.
            dblRest = Math.Round(dblRest - dblAdj(i), 2)
            Dim strDt As String = ""
            If Not IsDBNull(dtDocs.Rows(i)("DocDate")) Then strDt = Format(dtDocs.Rows(i)("DocDate"), "dd/MM/yyyy")
            dgvDocs.Rows.Add(dtDocs.Rows(i)("DocNo").ToString, strDt, dtDocs.Rows(i)("DocAmt").ToString, dblBal.ToString, dblAdj(i).ToString)
        Next
        lblExtra.Text = "Extra Amount : Rs. " & dblRest
        Return dblAdj
    End Function

    ''' <summary>Cheque details for a cheque, the UTR number for a transfer, neither for cash.</summary>
    Private Sub cmbPayType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPayType.SelectedIndexChanged
        ' Cheque enables cheque number, date, bank and branch. Bank Transfer and NEFT enable the
        ' same fields except the cheque number, plus the UTR box. Cash disables them all.
        Dim bCash As Boolean = cmbPayType.Text = "Cash"
        Dim bCheque As Boolean = cmbPayType.Text = "Cheque"
        txtChqNo.Enabled = bCheque
        dtpChqDt.Enabled = Not bCash
        cmbBankNm.Enabled = Not bCash
        txtBranch.Enabled = Not bCash
        txtUTR.Enabled = Not bCash And Not bCheque
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        Dim strParty As String = IIf(strType = "Sup", "Supplier", "Customer")
        If lblPartyID.Text = "" Then
            showVoucherMsg(Me, "Please Select " & strParty & " Name")
            cmbParty.Select()
            Exit Sub
        End If
        If dtDocs.Rows.Count = 0 Then
            showVoucherMsg(Me, "No Pending " & IIf(strType = "Sup", "Bill", "Invoice") & " For This " & strParty)
            cmbParty.Select()
            Exit Sub
        End If
        ' Text that does not start with a number gives 0 through Val, so it is rejected here.
        If Val(txtAmt.Text) <= 0 Then
            showVoucherMsg(Me, "Please Enter Amount")
            txtAmt.Select()
            Exit Sub
        End If

        ' spread is run again to get the adjustments for the current amount and documents, in
        ' dtDocs order.
        Dim dblAdj() As Double = spread()
        Dim dblRest As Double = Math.Round(Val(txtAmt.Text), 2)
        Dim lngLumpsumpID As Long = 0
        Dim objMax As Object
        Dim tran As OleDbTransaction = Nothing
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tran = con.BeginTransaction()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            cmd.Transaction = tran
            ' The new LumpsumpID is the highest in the type's voucher table plus one, read inside
            ' the transaction. An empty table gives null, so the first ID is 1, which keeps it
            ' apart from 0.
            cmd.CommandText = "select max(LumpsumpID) from " & getVoucherTable(strType)
            objMax = cmd.ExecuteScalar()
            If objMax IsNot Nothing AndAlso Not IsDBNull(objMax) Then lngLumpsumpID = CLng(objMax)
            lngLumpsumpID = lngLumpsumpID + 1
            For i As Integer = 0 To dtDocs.Rows.Count - 1
                ' Adjustments are positive up to the document where the amount runs out and 0
                ' after it, so the first non-positive value ends the loop; a document whose
                ' balance is 0 or less also ends it there.
                If dblAdj(i) <= 0 Then Exit For
                ' Each voucher gets its own receipt number through the same command inside the
                ' transaction. Values from disabled controls are stored as empty text, while the
                ' cheque date is passed for every payment type.
                insertVoucher(cmd, strType, getNextRcptNo(cmd, strType), dtpRcptDt.Value, lblPartyID.Text, dtDocs.Rows(i)("DocNo").ToString, dblAdj(i), 0, cmbPayType.Text,
                              IIf(txtChqNo.Enabled, Trim(txtChqNo.Text), ""), dtpChqDt.Value, IIf(cmbBankNm.Enabled, Trim(cmbBankNm.Text), ""),
                              IIf(txtBranch.Enabled, Trim(txtBranch.Text), ""), IIf(txtUTR.Enabled, Trim(txtUTR.Text), ""), lngLumpsumpID)
                dblRest = Math.Round(dblRest - dblAdj(i), 2)
            Next
            ' Whatever the documents could not absorb becomes one extra row; in the 1500 example
            ' above, 100 is saved for the party.
            If dblRest > 0 Then
                cmd.Parameters.Clear()
                If strType = "Sup" Then
                    cmd.CommandText = "insert into Sup_ExtraLumSum_tb (Supplier_ID,Extr_Amt) values(?,?)"
                Else
                    cmd.CommandText = "insert into Cust_ExtraLumSum_tb (Customer_ID,Extr_Amt) values(?,?)"
                End If
                ' Val turns the party ID text into a number for the ID column.
                cmd.Parameters.AddWithValue("?", Val(lblPartyID.Text))
                cmd.Parameters.AddWithValue("?", dblRest)
                cmd.ExecuteNonQuery()
            End If
            ' The vouchers and the extra row are committed together, or on any error rolled back
            ' together before the form returns without saving.
            tran.Commit()
            con.Close()
        Catch ex As Exception
            MsgBox("Error in save :  " & ex.Message.ToString)
            If tran IsNot Nothing Then tran.Rollback()
            con.Close()
            Exit Sub
        End Try
        bSaved = True
        frmDone.ShowDialog(Me)
        Me.Close()
    End Sub

    Private Sub frmLumpsump_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With strAllwEsc set to "True", an unsaved form closes only if the last answer in
        ' frmMessgage was Ok, which picClose_Click asks for first; after a save it always closes.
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
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub
End Class

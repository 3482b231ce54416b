Partial Public Class frmInvoiceDtls
    Inherits System.Windows.Forms.Form

    Private Sub cmbCustNM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustNM.Leave
        ' While strFirstTime is "FT" the handler does nothing. Otherwise a non-empty name is
        ' looked up through custDetails, which leaves lblcustID blank when no customer matches;
        ' that blank is what triggers the offer to create a new customer below.
        If strFirstTime = "FT" Then Exit Sub
        If cmbCustNM.Text <> "" Then
            custDetails()
            ' The create-customer prompt is skipped when strDirctEntry is the string "True", so an
            ' unknown name is then accepted without asking.
            If strDirctEntry <> "True" Then
                If lblcustID.Text = "" Then
                    Try
                        frmMessgage.strMsgButton = "Diff"
                        frmMessgage.btnClose.Visible = True
                        frmMessgage.btnOk.Visible = True
                        frmMessgage.btnOk.Text = "Yes"
                        frmMessgage.btnClose.Text = "No"
                        frmMessgage.strMsgType = "Info"
                        frmMessgage.lblMessage.Text = "Do you want to Create New Customer?"
                        ' The dialog is set up field by field on the shared frmMessgage instance
                        ' before ShowDialog. Any exception from showing it is swallowed, and the
                        ' reply is still read from strClickbtn afterwards.
                        frmMessgage.ShowDialog(Me)
                    Catch ex As Exception
                    End Try
                    ' Only a reply of "Ok" from the message form (whose OK button is relabelled
                    ' "Yes" above) continues to the new-customer entry.
                    If frmMessgage.strClickbtn = "Ok" Then
                        ' When the customer panel's height is exactly 28, the title click handler
                        ' is run first, before OpenNewToolStripMenuItem_Click is called with this
                        ' handler's own sender and arguments.
                        If pnlCust.Height = 28 Then
                            lblCustTitle_MouseClick(Me, Nothing)
                        End If
                        OpenNewToolStripMenuItem_Click(sender, e)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub cmbCustNM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustNM.SelectedIndexChanged
        If strFirstTime = "FT" Then Exit Sub
        ' custDetails runs on every selection change, so the customer ID, address, tax defaults
        ' and balances are refreshed before the challan list is rebuilt.
        custDetails()
        ' An empty strInvNo means a new invoice, and any other value means an existing one is
        ' being edited; the two cases filter the challan list differently.
        If strInvNo = "" Then
            If cmbCustNM.Text <> "" Then
                ' Comparing with strPreCustNm stops the challan list from being refilled, and its
                ' selection cleared, when the same customer is picked again.
                If strPreCustNm = Trim(cmbCustNM.Text) Then Exit Sub
                ' For a new invoice, the list holds only this customer's challans that no invoice
                ' references yet. lblcustID is put into the SQL unquoted, so it must hold the
                ' numeric ID that custDetails set.
                comboFill(Me.cmbChallanNo, "Chl_No", "Challan_Details_tb", "Chl_No not in ( Select Challan_No from Inv_Details_tb)  and   Customer_ID=" & Me.lblcustID.Text)
                cmbChallanNo.SelectedIndex = -1
                cmbChallanNo.Text = ""
                strPreCustNm = Trim(cmbCustNM.Text)
            End If
        Else
            ' When editing, challans used by other invoices are excluded but those of this invoice
            ' stay listed, so strChlNo can be put back into the combo text right after the refill.
            comboFill(Me.cmbChallanNo, "Chl_No", "Challan_Details_tb", "Chl_No not in ( Select Challan_No from Inv_Details_tb where Inv_No not in('" & StrQuoteReplace(strInvNo) & "'))  and  Customer_ID=" & lblcustID.Text)
            cmbChallanNo.Text = strChlNo
        End If
    End Sub

    ''' <summary>
    ''' Loads the customer row whose name exactly matches the trimmed combo text and sets lblcustID
    ''' from it. It builds a display address from billing or shipping columns, resolves city and GST
    ''' state, and picks default CGST/SGST/IGST rates by comparing that state with strCmpState. It
    ''' then shows the credit and debit totals. An empty name only makes the edit button visible.
    ''' </summary>
    Private Sub custDetails()
        If cmbCustNM.Text = "" Then
            Me.btnEdit.Visible = True
            Exit Sub
        End If
        Try
            Dim strAddrss As String = ""
            Dim boolGSTEnable As Boolean = False
            Dim strAddss1 As String = ""
            Dim strAddss2 As String = ""
            Dim strAddss3 As String = ""
            ' strCustBState is reset so a state from a previously selected customer cannot carry
            ' into the tax choice or the missing-state check further down.
            strCustBState = ""
            Dim cityCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
            Dim adp1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
            Dim ds As DataSet = New DataSet
            Dim adp As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
            Dim ds2 As DataSet = New DataSet
            sqlselect.Connection = con
            sqlselect.CommandText = "select * from Customer_Details_tb where Customer_Name ='" & StrQuoteReplace(Trim(cmbCustNM.Text)) & "'"
            adp.SelectCommand = sqlselect
            adp.Fill(ds2, "Customer_Details_tb")
            Dim i As Integer = 0
            ' Because i is 0, this tests for at least one matching row. Only Rows(0) is used, so
            ' if several customers share a name, the first one returned wins.
            If i <= ds2.Tables("Customer_Details_tb").Rows.Count - 1 Then
                lblcustID.Text = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_ID").ToString

                ' The billing option reads columns AddressB1–B3, Master_ID and Pincode. Otherwise
                ' the shipping columns AddressS1–S3, Master_ID2 and Pincode2 are used through the
                ' same steps.
                If rdBilling.Checked = True Then
                    strAddrss = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressB1").ToString
                    ' Each part is joined so the text always ends in a single comma before the
                    ' next part is added. Example: B1 "12 Main Rd", B2 "", B3 "Block A", city
                    ' "Town", pin "400001", state "StateX" gives "12 Main Rd, Block A," + newline
                    ' + "Town - 400001, StateX.".
                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                        Else
                            strAddrss = strAddrss & ","
                        End If
                    End If
                    If strAddrss = "" Then
                        strAddrss = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressB2").ToString
                    Else
                        If ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressB2").ToString <> "" Then
                            strAddrss = strAddrss & " " & ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressB2").ToString
                        End If
                    End If

                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                        Else
                            strAddrss = strAddrss & ","
                        End If
                    End If

                    If strAddrss = "" Then
                        strAddrss = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressB3").ToString
                    Else
                        If ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressB3").ToString <> "" Then
                            strAddrss = strAddrss & " " & ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressB3").ToString
                        End If
                    End If

                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                        Else
                            strAddrss = strAddrss & ","
                        End If
                    End If
                    ' The newline separates the street lines from the city/pincode/state line. If
                    ' all three address columns are empty, nothing is added and the city starts
                    ' the text.
                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                            strAddrss = strAddrss & vbNewLine
                        Else
                            strAddrss = strAddrss & "," & vbNewLine
                        End If
                    End If
                    ' A Master_ID of "" or "0" skips the city lookup. strCustBState then stays
                    ' empty, which later triggers the missing-state message and closes the form.
                    If ds2.Tables("Customer_Details_tb").Rows(0).Item("Master_ID").ToString = "" Or ds2.Tables("Customer_Details_tb").Rows(0).Item("Master_ID").ToString = "0" Then
                    Else
                        cityCmd.Connection = con
                        cityCmd.CommandText = "Select * from Master_City_info where Master_ID=" & ds2.Tables("Customer_Details_tb").Rows(0).Item("Master_ID").ToString
                        adp1.SelectCommand = cityCmd
                        ' The lookup expects a matching Master_City_info row. If none is returned,
                        ' Rows(0) throws, and the Catch at the end reports it and skips the rest
                        ' of the method.
                        adp1.Fill(ds, "MasterCity")
                        strCustBState = ds.Tables("MasterCity").Rows(0).Item("Master_State").ToString
                        strAddss1 = ds.Tables("MasterCity").Rows(0).Item("Master_City").ToString
                        ds.Tables("MasterCity").Rows.Clear()
                    End If
                    If strAddss1 = "" Then
                    Else
                        strAddrss = strAddrss & "" & strAddss1
                    End If

                    ' The pincode is joined with "-" right after a trailing comma, or with " - "
                    ' when the text ends with the city name. It is then closed with a comma so the
                    ' state can follow.
                    If ds2.Tables("Customer_Details_tb").Rows(0).Item("Pincode").ToString = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                            strAddrss = strAddrss & "-" & ds2.Tables("Customer_Details_tb").Rows(0).Item("Pincode").ToString & ","
                        Else
                            strAddrss = strAddrss & " - " & ds2.Tables("Customer_Details_tb").Rows(0).Item("Pincode").ToString & ","
                        End If
                    End If
                    If strCustBState = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                            strAddrss = strAddrss & " " & strCustBState & "."
                        Else
                            strAddrss = strAddrss & "," & strCustBState & "."
                        End If
                    End If
                Else
                    ' The shipping branch mirrors the billing branch step for step, so any change
                    ' to the joining rules has to be made in both.
                    strAddrss = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressS1").ToString
                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                        Else
                            strAddrss = strAddrss & ","
                        End If
                    End If
                    If strAddrss = "" Then
                        strAddrss = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressS2").ToString
                    Else
                        If ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressS2").ToString <> "" Then
                            strAddrss = strAddrss & " " & ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressS2").ToString
                        End If
                    End If

                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                        Else
                            strAddrss = strAddrss & ","
                        End If
                    End If

                    If strAddrss = "" Then
                        strAddrss = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressS3").ToString
                    Else
                        If ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressS3").ToString <> "" Then
                            strAddrss = strAddrss & " " & ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_AddressS3").ToString
                        End If
                    End If

                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                        Else
                            strAddrss = strAddrss & ","
                        End If
                    End If
                    If strAddrss = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                            strAddrss = strAddrss & vbNewLine
                        Else
                            strAddrss = strAddrss & "," & vbNewLine
                        End If
                    End If
                    If ds2.Tables("Customer_Details_tb").Rows(0).Item("Master_ID2").ToString = "" Or ds2.Tables("Customer_Details_tb").Rows(0).Item("Master_ID2").ToString = "0" Then
                    Else
                        cityCmd.Connection = con
                        cityCmd.CommandText = "Select * from Master_City_info where Master_ID=" & ds2.Tables("Customer_Details_tb").Rows(0).Item("Master_ID2").ToString
                        adp1.SelectCommand = cityCmd
                        adp1.Fill(ds, "MasterCity")
                        strCustBState = ds.Tables("MasterCity").Rows(0).Item("Master_State").ToString
                        strAddss1 = ds.Tables("MasterCity").Rows(0).Item("Master_City").ToString
                        ds.Tables("MasterCity").Rows.Clear()
                    End If
                    If strAddss1 = "" Then
                    Else
                        strAddrss = strAddrss & "" & strAddss1
                    End If

                    If ds2.Tables("Customer_Details_tb").Rows(0).Item("Pincode2").ToString = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                            strAddrss = strAddrss & "-" & ds2.Tables("Customer_Details_tb").Rows(0).Item("Pincode2").ToString & ","
                        Else
                            strAddrss = strAddrss & " - " & ds2.Tables("Customer_Details_tb").Rows(0).Item("Pincode2").ToString & ","
                        End If
                    End If
                    If strCustBState = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strAddrss, 1) = "," Then
                            strAddrss = strAddrss & " " & strCustBState & "."
                        Else
                            strAddrss = strAddrss & "," & strCustBState & "."
                        End If
                    End If
                End If
                ' Customer_GSTApplicable is read into the local boolGSTEnable, which nothing later
                ' in this method uses.
                boolGSTEnable = ds2.Tables("Customer_Details_tb").Rows(0).Item("Customer_GSTApplicable").ToString
                txtAddr.Text = strAddrss
                txtAddr.Enabled = False
                lblcustID.Text = ds2.Tables("Customer_Details_tb").Rows(i).Item("Customer_ID").ToString
                txtAddr.ForeColor = System.Drawing.ColorTranslator.FromHtml("#0, 130, 198")

                Me.btnEdit.Visible = True
            Else
                lblcustID.Text = ""
                txtAddr.Enabled = False
                Me.btnEdit.Visible = False
            End If
            ' The customer rows are cleared after use; ds2 is a local, new DataSet on each call.
            ds2.Tables("Customer_Details_tb").Rows.Clear()
            ' A known customer with no GST state, or state "NA", cannot get a tax split. The user
            ' is told to enter it, and the form is closed before any tax fields are set.
            If lblcustID.Text <> "" And (strCustBState = "" Or strCustBState = "NA") Then
                frmMessgage.strMsgType = "Info"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "Please Enter GST State Of " & cmbCustNM.Text
                frmMessgage.ShowDialog(Me)
                Me.Close()
                Exit Sub
            End If

            ' getTaxClearance disables and zeroes the tax fields first, so the branch below only
            ' has to fill in the invoice-level rates.
            getTaxClearance()

            ' Item-type invoices keep the cleared invoice-level tax fields. Otherwise the same
            ' state as the company gives the CGST and SGST rates with IGST 0, and a different
            ' state gives IGST only with CGST and SGST 0.
            If strCmpInvType = "Item" Then
            ElseIf strCustBState = strCmpState Then
                comboFill(Me.txtInvTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                txtInvTaxNm1.SelectedIndex = 0
                txtInvTaxPer1.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='CGST'")
                comboFill(Me.txtInvTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                txtInvTaxNM2.SelectedIndex = 0
                txtInvTaxPer2.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='SGST'")
                comboFill(Me.txtInvTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                txtInvTaxNM3.SelectedIndex = 0
                txtInvTaxPer3.Text = "0"
            Else
                comboFill(Me.txtInvTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                txtInvTaxNm1.SelectedIndex = 0
                txtInvTaxPer1.Text = "0"
                comboFill(Me.txtInvTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                txtInvTaxNM2.SelectedIndex = 0
                txtInvTaxPer2.Text = "0"
                comboFill(Me.txtInvTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                txtInvTaxNM3.SelectedIndex = 0
                txtInvTaxPer3.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='IGST'")
            End If
            getCreditDebit()
            ' Particulars auto-completion suggests from the text box's own list items.
            txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txtParti.AutoCompleteSource = AutoCompleteSource.ListItems
        Catch ex As Exception
            ' Any failure is shown as a message box. Fields already set earlier in this call keep
            ' their new values.
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Both labels are hidden and cleared first, so a customer with no balance shows nothing rather
    ''' than a previous customer's figures. A blank or "0" ID exits before that reset, leaving the
    ''' labels as they were.
    ''' </summary>
    Private Sub getCreditDebit()
        If lblcustID.Text = "" Or lblcustID.Text = "0" Then Exit Sub
        Me.lblCr.Visible = False
        Me.lblCr.Text = ""
        Me.lblDb.Text = ""
        Me.lblDb.Visible = False
        Dim dblCr As Double = 0
        dblCr = 0
        ' The credit is the sum of Extr_Amt for this customer and is shown only when it is above
        ' zero. Val turns a non-numeric lookup result into 0.
        dblCr = Val(GetValuefromID("sum(Extr_Amt)", "Cust_ExtraLumSum_tb", "Customer_ID=" & Me.lblcustID.Text))
        If dblCr > 0 Then
            Me.lblCr.Visible = True
            Me.lblCr.Text = "Total Amount Cr. :  Rs. " & dblCr
        End If
        Dim dblDb As Double = 0
        Dim dblRec As Double = 0
        Dim dblCal As Double = 0
        dblDb = 0
        dblRec = 0
        dblCal = 0
        dblDb = Val(GetValuefromID("sum(Balance_Amt)", "Inv_Details_tb", "Customer_ID=" & Me.lblcustID.Text))
        dblRec = Val(GetValuefromID("sum(Receipt_Amt)", "Cust_ReceptVoucher_Dtls", "Status_Cancel='Clear' and Customer_ID=" & Me.lblcustID.Text))
        ' The debit is the summed invoice Balance_Amt minus the receipts whose Status_Cancel is
        ' 'Clear'. For example, balances 5000 and receipts 3000 show "Total Amount Dr. :  Rs.
        ' 2000"; zero or negative results show no label.
        dblCal = dblDb - dblRec
        If dblCal > 0 Then
            Me.lblDb.Visible = True
            Me.lblDb.Text = "Total Amount Dr. :  Rs. " & dblCal
        End If

    End Sub

    ''' <summary>
    ''' All eighteen line and invoice tax fields become read-only. For "Item" invoices, the
    ''' invoice-level name/percent/amount fields are reset and the method exits; for any other type,
    ''' the line-item tax fields are reset instead.
    ''' </summary>
    Private Sub getTaxClearance()
        txtTaxNM1.Enabled = False
        txtTaxPer1.Enabled = False
        txtTaxAmt1.Enabled = False
        txtTaxNM2.Enabled = False
        txtTaxPer2.Enabled = False
        txtTaxAmt2.Enabled = False
        txtTaxNM3.Enabled = False
        txtTaxPer3.Enabled = False
        txtTaxAmt3.Enabled = False
        txtInvTaxNm1.Enabled = False
        txtInvTaxPer1.Enabled = False
        txtInvTaxAmt1.Enabled = False
        txtInvTaxNM2.Enabled = False
        txtInvTaxPer2.Enabled = False
        txtInvTaxAmt2.Enabled = False
        txtInvTaxNM3.Enabled = False
        txtInvTaxPer3.Enabled = False
        txtInvTaxAmt3.Enabled = False

        If strCmpInvType = "Item" Then
            txtInvTaxNm1.Text = ""
            txtInvTaxPer1.Text = "0"
            txtInvTaxAmt1.Text = "0"
            txtInvTaxNM2.Text = ""
            txtInvTaxPer2.Text = "0"
            txtInvTaxAmt2.Text = "0"
            txtInvTaxNM3.Text = ""
            txtInvTaxPer3.Text = "0"
            txtInvTaxAmt3.Text = "0"
            Exit Sub
        End If

        txtTaxNM1.Text = ""
        txtTaxPer1.Text = "0"
        txtTaxAmt1.Text = "0"
        txtTaxNM2.Text = ""
        txtTaxPer2.Text = "0"
        txtTaxAmt2.Text = "0"
        txtTaxNM3.Text = ""
        txtTaxPer3.Text = "0"
        txtTaxAmt3.Text = "0"

    End Sub

    Private Function CleanInputAlphabet(ByVal str As String) As String
        ' Strips digits, whitespace, hyphens and the backspace character (inside a character class
        ' \b means backspace), leaving letters and other symbols.
        Return System.Text.RegularExpressions.Regex.Replace(str, "[0-9\b\s-]", "")
    End Function

    Private Function CleanInputNumber(ByVal str As String) As String
        ' Strips ASCII letters together with whitespace, backspace and the other characters listed
        ' in the class.
        Return System.Text.RegularExpressions.Regex.Replace(str, "[a-zA-Z\b\s-.]", "")
    End Function

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        ' Before a quantity key is handled, the per value defaults to "1" when isBlank accepts it.
        ' Asc then takes the character code of its first character, and if IsAlpha accepts that
        ' code, the field is reset to "1".
        If isBlank(txtPer.Text) Then txtPer.Text = "1"
        Dim c As Integer = Asc(txtPer.Text)
        If IsAlpha(c) Then
            txtPer.Text = "1"
        End If

    End Sub

    ''' <summary>
    ''' Copies the double-clicked grid row back into the edit fields by fixed column index. Columns
    ''' 13–15 fill the third tax set and 16–18 the second; columns 32–34, 37 and 38 are not read. A
    ''' header double-click (row index -1) or an empty cell throws, and the copy stops silently with
    ''' earlier fields already filled.
    ''' </summary>
    Private Sub dgvInvoicePrevious_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseDoubleClick
        Try
            ' iCurRow keeps the row being edited, so the grid position loaded here stays available
            ' to the rest of the form after the double-click.
            iCurRow = e.RowIndex
            txtParti.Text = dgvPurOrd.Item(0, iCurRow).Value.ToString
            txtSubHead.Text = dgvPurOrd.Item(1, iCurRow).Value.ToString
            txtQty.Text = dgvPurOrd.Item(2, iCurRow).Value.ToString
            cmbUnit.Text = dgvPurOrd.Item(3, iCurRow).Value.ToString
            txtPer.Text = dgvPurOrd.Item(4, iCurRow).Value.ToString
            txtRate.Text = dgvPurOrd.Item(5, iCurRow).Value.ToString
            txtDisPer.Text = dgvPurOrd.Item(6, iCurRow).Value.ToString
            txtDisAmt.Text = dgvPurOrd.Item(7, iCurRow).Value.ToString
            txtPkg.Text = dgvPurOrd.Item(8, iCurRow).Value.ToString
            txtAssVal.Text = dgvPurOrd.Item(9, iCurRow).Value.ToString
            txtTaxNM1.Text = dgvPurOrd.Item(10, iCurRow).Value.ToString
            txtTaxPer1.Text = dgvPurOrd.Item(11, iCurRow).Value.ToString
            txtTaxAmt1.Text = dgvPurOrd.Item(12, iCurRow).Value.ToString
            txtTaxNM3.Text = dgvPurOrd.Item(13, iCurRow).Value.ToString
            txtTaxPer3.Text = dgvPurOrd.Item(14, iCurRow).Value.ToString
            txtTaxAmt3.Text = dgvPurOrd.Item(15, iCurRow).Value.ToString
            txtTaxNM2.Text = dgvPurOrd.Item(16, iCurRow).Value.ToString
            txtTaxPer2.Text = dgvPurOrd.Item(17, iCurRow).Value.ToString
            txtTaxAmt2.Text = dgvPurOrd.Item(18, iCurRow).Value.ToString
            txtOth.Text = dgvPurOrd.Item(19, iCurRow).Value.ToString
            txtOthAmt.Text = dgvPurOrd.Item(20, iCurRow).Value.ToString
            txtGrdTot.Text = dgvPurOrd.Item(21, iCurRow).Value.ToString
            txtWdth.Text = dgvPurOrd.Item(22, iCurRow).Value.ToString
            txtHgt.Text = dgvPurOrd.Item(23, iCurRow).Value.ToString
            txtDpth.Text = dgvPurOrd.Item(24, iCurRow).Value.ToString
            txtLen.Text = dgvPurOrd.Item(25, iCurRow).Value.ToString
            txtCol1.Text = dgvPurOrd.Item(26, iCurRow).Value.ToString
            txtCol2.Text = dgvPurOrd.Item(27, iCurRow).Value.ToString
            txtCol3.Text = dgvPurOrd.Item(28, iCurRow).Value.ToString
            txtCol4.Text = dgvPurOrd.Item(29, iCurRow).Value.ToString
            txtCol5.Text = dgvPurOrd.Item(30, iCurRow).Value.ToString
            txtUnitId.Text = dgvPurOrd.Item(31, iCurRow).Value.ToString
            txtProdID.Text = dgvPurOrd.Item(35, iCurRow).Value.ToString
            cmbSize.Text = dgvPurOrd.Item(36, iCurRow).Value.ToString
            txtProdCode.Text = dgvPurOrd.Item(39, iCurRow).Value.ToString
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtInv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInv.LostFocus
        ' With automatic numbering the label is not touched. With manual numbering it becomes
        ' strInvYear, a hyphen and the typed number, e.g. "P" and "15" give "P-15".
        If strInvNoSettin = "auto" Then Exit Sub
        Me.lblPoNo.Text = strInvYear & "-" & txtInv.Text
    End Sub

    Private Sub VScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar.Scroll
        Try
            ' The scroll bar's maximum is reset to the row count on every scroll, and its value is
            ' used directly as the first displayed row index. Any out-of-range assignment is
            ' ignored.
            VScrollBar.Maximum = dgvPurOrd.Rows.Count
            dgvPurOrd.FirstDisplayedScrollingRowIndex = VScrollBar.Value
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgvInvoicePrevious_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvPurOrd.Paint
        ' The invoice total is rebuilt from column 21 (the line grand total) on every repaint. For
        ' example, rows 100.5 and 20 give "120.50". STROthFormula then runs on the fresh total.
        txtInvTotAmt.Text = "0.00"

        For i As Integer = 0 To dgvPurOrd.RowCount - 1
            txtInvTotAmt.Text = Format(Val(txtInvTotAmt.Text) + Val(dgvPurOrd.Item(21, i).Value.ToString), "0.00")
        Next
        STROthFormula()

    End Sub

    Private Sub dgvInvoicePrevious_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPurOrd.RowEnter

    End Sub
 
#Region "Save Data "

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        ' The Save button and menu item share this handler; the empty argument saves without
        ' printing.
        save("")
    End Sub

    Private Sub btnSavePri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePri.Click, SavePrintToolStripMenuItem.Click
        ' The Save & Print button and menu item pass "Print", so the shared save routine also
        ' prints after saving.
        save("Print")
    End Sub


#End Region


End Class

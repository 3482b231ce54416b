' Resets the goods-received entry form and fills in supplier details when a supplier name is
' picked or typed. It also sets the purchase-tax fields by comparing the supplier's state with the
' company state. clearData blanks the inputs and reloads the lookup combos. custDetails then reads
' Supplier_Details_tb and Master_City_info to build a two-line address, chooses CGST/SGST or IGST,
' loads the PO or product list and calls getCreditDebit for the balances. Double-clicking a
' dgvPurOrd row copies its cells back into the edit fields, and the grid's Paint handler
' recomputes the total on every repaint. Shared flags such as strFirstTime, strGRNRequired,
' strCmpInvType and strInvYear decide which branch each step takes.
Imports System
Imports System.Data
Imports System.Data.OleDb
Partial Public Class frmGRNDetails
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the entry controls to blank and reloads the delivery-type, supplier and unit combos.
    ''' It then bounds and sets the two date pickers from strInvYear. With strGRNRequired "True" the
    ''' supplier list is narrowed to suppliers that still have an open purchase order.
    ''' </summary>
    Private Sub clearData()
        dgvOrdOth.Rows.Clear()
        dgvHeader.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvHeader.AllowUserToResizeRows = False
        dgvPurOrd.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvPurOrd.AllowUserToResizeRows = False
        dgvPurOrd.AllowUserToResizeColumns = False
        VScrollBar.Visible = False
        cmbCustNM.Text = ""
        txtRevPO.Text = ""
        txtAddr.Text = ""
        comboFill(cmbDelType, "DeliveryType", "GRN_Details_tb", "")
        cmbDelType.SelectedItem = -1
        cmbDelType.Text = ""
        cmbDelType.Text = ""
        txtOrdr.Text = ""
        txtGRN.Text = ""
        dgvPurOrd.Rows.Clear()
        cmbCustNM.Text = ""
        txtAddr.Text = ""
        txtParti.Text = ""
        txtSubHead.Text = ""
        txtParti.Text = ""
        txtParti.SelectedIndex = -1
        txtQty.Text = ""
        cmbUnit.Text = ""
        cmbUnit.SelectedIndex = -1
        txtPer.Text = ""
        txtRate.Text = ""
        txtAssVal.Text = ""
        txtDisAmt.Text = ""
        txtPurDisPer.Text = ""
        txtIPurDisAmt.Text = ""
        txtPurDisPer.Text = ""
        txtPkg.Text = ""
        txtPurPkg.Text = ""
        txtOth.Text = ""
        txtPurOth.Text = ""
        txtOthAmt.Text = ""
        txtPurOthAmt.Text = ""
        txtWdth.Text = ""
        txtHgt.Text = ""
        txtDpth.Text = ""
        txtLen.Text = ""

        txtCol1.Text = ""
        txtCol2.Text = ""
        txtCol3.Text = ""
        txtCol4.Text = ""
        txtCol5.Text = ""
        txtUnitId.Text = ""

        Dim str As String = ""
        ' A supplier is listed only if one of its PO_Details_tb rows joins a PO_Oth_Details row
        ' whose PO_Flag is 'False'. Otherwise the empty filter lists every supplier.
        If strGRNRequired = "True" Then str = " Supplier_ID in(select po.Supplier_ID from PO_Details_tb po,PO_Oth_Details pod where po.PO_No=pod.PO_No and pod.PO_Flag='False')"
        comboFill(cmbCustNM, "Supplier_Name", "Supplier_Details_tb", str)
        cmbCustNM.SelectedItem = -1

        comboFill(cmbUnit, "Unit_Name", "Unit_Dtls", "")
        cmbUnit.SelectedItem = -1

        Try
            ' Both pickers are widened to the full DateTimePicker range before the narrower bounds
            ' are set. DateTimePicker raises an error when MinDate would pass MaxDate, so stale
            ' bounds from an earlier reset could otherwise block the new ones.
            dtpDateDt.MinDate = DateTimePicker.MinimumDateTime
            dtpDateDt.MaxDate = DateTimePicker.MaximumDateTime
            dtpOrdrDt.MinDate = DateTimePicker.MinimumDateTime
            dtpOrdrDt.MaxDate = DateTimePicker.MaximumDateTime
            ' With strInvYear = Y, the order date is held between 01/04/(Y-1) and 31/03/(Y+1). The
            ' strings are converted with the current culture's date format, and any failure is
            ' swallowed, which leaves the full range in place.
            dtpOrdrDt.MinDate = "01/04/" & (Val(strInvYear) - 1)
            dtpOrdrDt.MaxDate = "31/03/" & (Val(strInvYear) + 1)
        Catch ex As Exception

        End Try

        ' Today's date is tried first. If assigning it throws, for example because it lies outside
        ' dtpOrdrDt's range, the Catch moves both pickers to a fixed edge date instead.
        Try
            dtpDateDt.Value = DateTime.Today.ToShortDateString
            dtpOrdrDt.Value = DateTime.Today.ToShortDateString
        Catch ex As Exception
            ' In January to March both pickers get 31/03/(Y+1); in any other month they get
            ' 01/04/Y.
            If DateTime.Today.Month <= 3 Then
                dtpDateDt.Value = "31/03/" & (Val(strInvYear) + 1)
                dtpOrdrDt.Value = "31/03/" & (Val(strInvYear) + 1)
            Else
                dtpDateDt.Value = "01/04/" & (Val(strInvYear))
                dtpOrdrDt.Value = "01/04/" & (Val(strInvYear))
            End If
        End Try

        ' For strType "WO" the particulars list comes from product names already on
        ' PO_Oth_Details.
        If strType = "WO" Then
            comboFill(txtParti, "Product_Name", "PO_Oth_Details", "")
        End If
    End Sub


    ''' <summary>
    ''' When focus leaves the supplier box, custDetails is run again. If a name was typed that
    ''' matched no supplier (lblcustID empty) and strDirctEntry isn't "True", the user is offered
    ''' the chance to create a new supplier. Nothing happens while strFirstTime is "FT".
    ''' </summary>
    Private Sub cmbCustNM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustNM.Leave

        If strFirstTime = "FT" Then Exit Sub

        custDetails()

        If cmbCustNM.Text <> "" Then
            If strDirctEntry <> "True" Then
                If lblcustID.Text = "" Then
                    Try
                        frmMessgage.strMsgButton = "Diff"
                        frmMessgage.btnClose.Visible = True
                        frmMessgage.btnOk.Visible = True
                        frmMessgage.btnOk.Text = "Yes"
                        frmMessgage.btnClose.Text = "No"
                        frmMessgage.strMsgType = "Info"
                        frmMessgage.lblMessage.Text = "Do you want to Create New Supplier?"
                        ' Errors raised while showing the dialog are ignored. The choice is read
                        ' afterwards from frmMessgage.strClickbtn.
                        frmMessgage.ShowDialog(Me)
                    Catch ex As Exception

                    End Try
                    If frmMessgage.strClickbtn = "Ok" Then
                        ' When pnlCust.Height is exactly 28, lblCustTitle_MouseClick runs before
                        ' OpenNewToolStripMenuItem_Click, which receives this handler's own sender
                        ' and arguments.
                        If pnlCust.Height = 28 Then
                            lblCustTitle_MouseClick(Me, Nothing)
                        End If
                        OpenNewToolStripMenuItem_Click(sender, e)
                    End If
                End If
            End If
        End If
    End Sub

    
    ''' <summary>
    ''' Picking from the list refreshes the supplier details the same way as leaving the box, so
    ''' both paths fill the address and tax fields.
    ''' </summary>
    Private Sub cmbCustNM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustNM.SelectedIndexChanged
        If strFirstTime = "FT" Then Exit Sub
        custDetails()
    End Sub

    ''' <summary>
    ''' Finds the supplier by exact name and fills lblcustID and the formatted address. It then
    ''' resolves the state through Master_City_info and sets up tax, the PO or product list and the
    ''' balances. An empty name only shows btnEdit and returns. Any exception in the lookups is
    ''' swallowed by the outer Catch, which can leave the controls partly updated.
    ''' </summary>
    Private Sub custDetails()

        If cmbCustNM.Text = "" Then
            btnEdit.Visible = True
            Exit Sub
        End If

        Try

            Dim cuAdd As String = "", filled As Boolean = False, strCustAddr As String = "", strCity As String = "", strMastCustid As String = ""
            Dim oleCommSel As New OleDbCommand
            Dim oleAdapSel As New OleDbDataAdapter
            Dim dsSel As New DataSet
            Dim oleAdapCo As New OleDbDataAdapter
            Dim dsCo As New DataSet

            sqlselect.Connection = con
            ' The name is trimmed and passed through StrQuoteReplace before it is placed in the
            ' query. If several suppliers share the name, only the first row returned is used.
            sqlselect.CommandText = "select * from Supplier_Details_tb where Supplier_Name ='" & mdlCmbFunction.StrQuoteReplace(Trim(cmbCustNM.Text)) & "'"
            oleAdapCo.SelectCommand = sqlselect
            oleAdapCo.Fill(dsCo, "Supplier_Details_tb")
            Dim i As Integer = 0
            If dsCo.Tables("Supplier_Details_tb").Rows.Count - 1 >= 0 Then
                lblcustID.Text = dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_ID").ToString()
                strCustAddr = dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB1").ToString()
                ' Address lines B1, B2 and B3 are joined with ", " and empty lines are skipped.
                ' For B1 "A", B2 "" and B3 "C", the text goes "A," then stays "A," then becomes
                ' "A, C," before the line break is added.
                If strCustAddr = "" Then
                ElseIf Microsoft.VisualBasic.Right(strCustAddr, 1) = "," Then
                Else
                    strCustAddr = strCustAddr & ","
                End If
                If strCustAddr = "" Then
                    strCustAddr = dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB2").ToString()
                Else
                    If dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB2").ToString() <> "" Then
                        strCustAddr = strCustAddr & " " & dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB2").ToString()
                    End If
                End If
                If strCustAddr = "" Then
                ElseIf Microsoft.VisualBasic.Right(strCustAddr, 1) = "," Then
                Else
                    strCustAddr = strCustAddr & ","
                End If
                If strCustAddr = "" Then
                    strCustAddr = dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB3").ToString()
                Else
                    If dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB3").ToString() <> "" Then
                        strCustAddr = strCustAddr & " " & dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB3").ToString()
                    End If
                End If
                If strCustAddr = "" Then
                ElseIf Microsoft.VisualBasic.Right(strCustAddr, 1) = "," Then
                Else
                    strCustAddr = strCustAddr & ","
                End If
                ' Ends the street part with a line break, so city, pincode and state go on a
                ' second line. An empty address gets no break.
                If strCustAddr = "" Then
                ElseIf Microsoft.VisualBasic.Right(strCustAddr, 1) = "," Then
                    strCustAddr = strCustAddr & vbCrLf
                Else
                    strCustAddr = strCustAddr & "," & vbCrLf
                End If
                ' An empty or "0" Master_ID skips the city lookup. strSuppBState is cleared
                ' first, so no state from an earlier supplier is kept.
                strSuppBState = ""
                If dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID").ToString() = "" Or dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID").ToString() = "0" Then

                Else
                    oleCommSel.Connection = con
                    ' Master_ID is placed in the query unquoted, so it is expected to hold a
                    ' number.
                    oleCommSel.CommandText = "Select * from Master_City_info where Master_ID=" & dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID").ToString()
                    oleAdapSel.SelectCommand = oleCommSel
                    oleAdapSel.Fill(dsSel, "MasterCity")
                    ' Without a matching Master_City_info row the state and city stay empty.
                    If dsSel.Tables("MasterCity").Rows.Count > 0 Then
                        strSuppBState = dsSel.Tables("MasterCity").Rows(0).Item("Master_State").ToString()
                        strCity = dsSel.Tables("MasterCity").Rows(0).Item("Master_City").ToString()
                    End If
                    ' The rows are cleared after reading, so later fills of dsSel start from an
                    ' empty table.
                    dsSel.Tables("MasterCity").Rows.Clear()
                End If

                If strCity = "" Then
                Else
                    ' The city goes straight after the line break with no separator.
                    strCustAddr = strCustAddr & "" & strCity
                End If

                ' The pincode is joined with "-" when the text ends in a comma and with " - "
                ' otherwise, and a comma is added after it. For city "X" and pincode "P" the
                ' result is "X - P,". With no city the text ends in the line break, so it gets " -
                ' P,".
                If dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Pincode").ToString() = "" Then
                ElseIf Microsoft.VisualBasic.Right(strCustAddr, 1) = "," Then
                    strCustAddr = strCustAddr & "-" & dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Pincode").ToString() & ","
                Else
                    strCustAddr = strCustAddr & " - " & dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Pincode").ToString() & ","
                End If

                ' The state is added after a space and closed with a full stop, giving for example
                ' "X - P, S." A text that doesn't end in a comma gets ",S." instead.
                If strSuppBState = "" Then
                ElseIf Microsoft.VisualBasic.Right(strCustAddr, 1) = "," Then
                    strCustAddr = strCustAddr & " " & strSuppBState & "."
                Else
                    strCustAddr = strCustAddr & "," & strSuppBState & "."
                End If

                ' The column text should convert to Boolean, for example "True" or "False". Any
                ' other text leaves it False.
                Boolean.TryParse(dsCo.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_GSTApplicable").ToString(), filled)
                txtAddr.Text = strCustAddr
                txtAddr.Enabled = False
                ' i is still 0 here, so this reads the same row as the earlier ID assignment.
                lblcustID.Text = dsCo.Tables("Supplier_Details_tb").Rows(i).Item("Supplier_ID").ToString()
                txtAddr.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                btnEdit.Visible = True
            Else
                ' With no matching supplier the ID is cleared and btnEdit hidden. The method
                ' returns before any tax setup, and cmbCustNM_Leave uses the empty ID to offer
                ' creating a supplier.
                lblcustID.Text = ""
                txtAddr.Enabled = False
                btnEdit.Visible = False
                Exit Sub
            End If
            dsCo.Tables("Supplier_Details_tb").Rows.Clear()
            ' A supplier whose state is empty or "NA" can't be used for GST, and this includes one
            ' with no Master_ID or no city row. The user is told to enter the state, and the whole
            ' form closes.
            If strSuppBState = "" Or strSuppBState = "NA" Then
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
            '-------------------------------------------------------------------------------------GST Apllicable-------------------------------

            getTaxClearance()

            ' Under the "Item" invoice type the purchase-tax set stays as getTaxClearance left it.
            ' Otherwise a supplier in the same state as strCmpState gets the CGST and SGST rates
            ' and 0 for IGST, and any other supplier gets 0 for CGST and SGST and the IGST rate.
            ' All three combos are loaded either way, so the tax names show even at 0.
            If strCmpInvType = "Item" Then
            Else
                If strSuppBState = strCmpState Then

                    comboFill(txtPurTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                    txtPurTaxNm1.SelectedIndex = 0
                    txtPurTaxPer1.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='CGST'")

                    comboFill(txtPurTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                    txtPurTaxNM2.SelectedIndex = 0
                    txtPurTaxPer2.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='SGST'")

                    comboFill(txtPurTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                    txtPurTaxNM3.SelectedIndex = 0
                    txtPurTaxPer3.Text = "0"
                Else

                    comboFill(txtPurTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                    txtPurTaxNm1.SelectedIndex = 0
                    txtPurTaxPer1.Text = "0"

                    comboFill(txtPurTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                    txtPurTaxNM2.SelectedIndex = 0
                    txtPurTaxPer2.Text = "0"

                    comboFill(txtPurTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                    txtPurTaxNM3.SelectedIndex = 0
                    txtPurTaxPer3.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='IGST'")

                End If
            End If
            ' Editing an existing GRN (strGRNNo not empty) lists every PO of the supplier, closed
            ' ones included, and restores strPrePONo. A new GRN lists only POs with
            ' PO_Flag='False', and the list is reloaded only when the name differs from
            ' strPreSupNm, so leaving the same supplier again keeps the current list.
            If strGRNRequired = "True" Then
                If strGRNNo <> "" Then
                    comboFill(txtPO, "PO_No", "PO_Oth_Details", "PO_No in(select PO_No from PO_Details_tb  where Supplier_ID=" & lblcustID.Text & " )")
                    txtPO.Text = strPrePONo
                Else
                    If strPreSupNm = Trim(cmbCustNM.Text) Then
                    Else
                        comboFill(txtPO, "PO_No", "PO_Oth_Details", "PO_No in(select PO_No from PO_Details_tb  where Supplier_ID=" & lblcustID.Text & " ) and PO_Flag='False'")
                    End If
                    strPreSupNm = Trim(cmbCustNM.Text)
                End If
            Else
                ' Without the GRN requirement, the particulars are the products linked to this
                ' supplier in Product_SupProvider_dtls.
                comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select Prod_Id from Product_SupProvider_dtls where Supplier_Id=" & lblcustID.Text & ")")
                ' Count > 0 needs at least one product linked to the supplier. With no linked
                ' product, every product is listed instead.
                If txtParti.Items.Count > 0 Then
                Else
                    comboFill(txtParti, "Product_Name", "Product_Details_tb", "")
                End If

            End If
            
            getCreditDebit()

            ' Autocomplete draws on whichever particulars list was just loaded.
            txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txtParti.AutoCompleteSource = AutoCompleteSource.ListItems

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows two running balances for the current supplier. Without a supplier ID it returns before
    ''' touching the labels, so their previous text and visibility stay as they were.
    ''' </summary>
    Private Sub getCreditDebit()
        If lblcustID.Text = "" Or lblcustID.Text = "0" Then
            Exit Sub
        End If

        lblCr.Visible = False
        lblCr.Text = ""
        lblDb.Text = ""
        lblDb.Visible = False

        Dim BalancePer As Double = 0, Cramt As Double = 0, GSTamt As Double = 0, GLamt As Double = 0

        Cramt = 0
        ' The credit is the sum of Extr_Amt for the supplier, and its label appears only when that
        ' sum is positive. Val turns an empty result into 0.
        Cramt = Val(GetValuefromID("sum(Extr_Amt)", "Sup_ExtraLumSum_tb", "Supplier_ID=" & lblcustID.Text))
        If Cramt > 0 Then
            lblCr.Visible = True
            lblCr.Text = "Total Amount Cr. :  Rs. " & Cramt
        End If

        GSTamt = 0
        GLamt = 0
        BalancePer = 0

        GSTamt = Val(GetValuefromID("sum(Grd_Amt)", "GRN_Details_tb", "Supplier_ID=" & lblcustID.Text))
        GLamt = Val(GetValuefromID("sum(Receipt_Amt)", "Sup_ReceptVoucher_Dtls", "Status_Cancel='Clear' and Supplier_ID=" & lblcustID.Text))
        ' The debit is the GRN grand totals minus the cleared receipts. For example, 5000 minus
        ' 3000 shows "Total Amount Dr. :  Rs. 2000", while a difference of zero or less keeps the
        ' label hidden.
        BalancePer = GSTamt - GLamt
        If BalancePer > 0 Then
            lblDb.Visible = True
            lblDb.Text = "Total Amount Dr. :  Rs. " & BalancePer
        End If
    End Sub

    ''' <summary>
    ''' Locks all eighteen tax controls, both the txtTax set and the txtPurTax set, so users can't
    ''' edit tax rates by hand. It then blanks one set: "Item" invoice type clears the purchase set,
    ''' and any other type clears the txtTax set.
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
        txtPurTaxNm1.Enabled = False
        txtPurTaxPer1.Enabled = False
        txtPurTaxAmt1.Enabled = False
        txtPurTaxNM2.Enabled = False
        txtPurTaxPer2.Enabled = False
        txtPurTaxAmt2.Enabled = False
        txtPurTaxNM3.Enabled = False
        txtPurTaxPer3.Enabled = False
        txtPurTaxAmt3.Enabled = False

        If strCmpInvType = "Item" Then
            txtPurTaxNm1.Text = ""
            txtPurTaxPer1.Text = "0"
            txtPurTaxAmt1.Text = "0"
            txtPurTaxNM2.Text = ""
            txtPurTaxPer2.Text = "0"
            txtPurTaxAmt2.Text = "0"
            txtPurTaxNM3.Text = ""
            txtPurTaxPer3.Text = "0"
            txtPurTaxAmt3.Text = "0"
        Else
            txtTaxNM1.Text = ""
            txtTaxPer1.Text = "0"
            txtTaxAmt1.Text = "0"
            txtTaxNM2.Text = ""
            txtTaxPer2.Text = "0"
            txtTaxAmt2.Text = "0"
            txtTaxNM3.Text = ""
            txtTaxPer3.Text = "0"
            txtTaxAmt3.Text = "0"
        End If

    End Sub

    Private Function CleanInputAlphabet(ByVal str As String) As String
        ' Removes digits, backspace characters, whitespace and hyphens; inside a character class
        ' \b means backspace.
        Return System.Text.RegularExpressions.Regex.Replace(str, "[0-9\b\s-]", "")
    End Function
    Private Function CleanInputNumber(ByVal str As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(str, "[a-zA-Z\b\s-.]", "")
    End Function
    ''' <summary>
    ''' Before a quantity key is handled, txtPer defaults to "1" when it is blank or when
    ''' Validation.IsAlpha accepts the code of its first character. The blank check comes first
    ''' because Asc raises an error on an empty string.
    ''' </summary>
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If Validation.isBlank(txtPer.Text) Then
            txtPer.Text = "1"
        End If
        If Validation.IsAlpha((Asc(txtPer.Text))) Then
            txtPer.Text = "1"
        End If
    End Sub
    ''' <summary>
    ''' Copies a purchase row back into the edit fields by fixed column index. Columns 0 to 9 hold
    ''' the item values; 10 to 12 go to tax 1, 13 to 15 to tax 3 and 16 to 18 to tax 2. Column 21 is
    ''' the grand total, 22 to 25 the dimensions, 26 to 31 the extra columns and unit ID, then 35
    ''' product ID, 36 size and 39 received quantity. iCurRow keeps the row for later use. A header
    ''' click (RowIndex -1) or an empty cell throws, and the Catch leaves the fields partly filled.
    ''' </summary>
    Private Sub dgvInvoicePrevious_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseDoubleClick
        Try
            iCurRow = e.RowIndex
            txtParti.Text = dgvPurOrd.Item(0, iCurRow).Value.ToString()
            txtSubHead.Text = dgvPurOrd.Item(1, iCurRow).Value.ToString()
            txtQty.Text = dgvPurOrd.Item(2, iCurRow).Value.ToString()
            cmbUnit.Text = dgvPurOrd.Item(3, iCurRow).Value.ToString()
            txtPer.Text = dgvPurOrd.Item(4, iCurRow).Value.ToString()
            txtRate.Text = dgvPurOrd.Item(5, iCurRow).Value.ToString()
            txtDisPer.Text = dgvPurOrd.Item(6, iCurRow).Value.ToString()
            txtDisAmt.Text = dgvPurOrd.Item(7, iCurRow).Value.ToString()
            txtPkg.Text = dgvPurOrd.Item(8, iCurRow).Value.ToString()
            txtAssVal.Text = dgvPurOrd.Item(9, iCurRow).Value.ToString()
            txtTaxNM1.Text = dgvPurOrd.Item(10, iCurRow).Value.ToString()
            txtTaxPer1.Text = dgvPurOrd.Item(11, iCurRow).Value.ToString()
            txtTaxAmt1.Text = dgvPurOrd.Item(12, iCurRow).Value.ToString()

            txtTaxNM3.Text = dgvPurOrd.Item(13, iCurRow).Value.ToString()
            txtTaxPer3.Text = dgvPurOrd.Item(14, iCurRow).Value.ToString()
            txtTaxAmt3.Text = dgvPurOrd.Item(15, iCurRow).Value.ToString()
            txtTaxNM2.Text = dgvPurOrd.Item(16, iCurRow).Value.ToString()
            txtTaxPer2.Text = dgvPurOrd.Item(17, iCurRow).Value.ToString()
            txtTaxAmt2.Text = dgvPurOrd.Item(18, iCurRow).Value.ToString()

            txtOth.Text = dgvPurOrd.Item(19, iCurRow).Value.ToString()
            txtOthAmt.Text = dgvPurOrd.Item(20, iCurRow).Value.ToString()
            txtGrdTot.Text = dgvPurOrd.Item(21, iCurRow).Value.ToString()
            txtWdth.Text = dgvPurOrd.Item(22, iCurRow).Value.ToString()
            txtHgt.Text = dgvPurOrd.Item(23, iCurRow).Value.ToString()
            txtDpth.Text = dgvPurOrd.Item(24, iCurRow).Value.ToString()
            txtLen.Text = dgvPurOrd.Item(25, iCurRow).Value.ToString()

            txtCol1.Text = dgvPurOrd.Item(26, iCurRow).Value.ToString()
            txtCol2.Text = dgvPurOrd.Item(27, iCurRow).Value.ToString()
            txtCol3.Text = dgvPurOrd.Item(28, iCurRow).Value.ToString()
            txtCol4.Text = dgvPurOrd.Item(29, iCurRow).Value.ToString()
            txtCol5.Text = dgvPurOrd.Item(30, iCurRow).Value.ToString()
            txtUnitId.Text = dgvPurOrd.Item(31, iCurRow).Value.ToString()
            txtProdID.Text = dgvPurOrd.Item(35, iCurRow).Value.ToString()

            cmbSize.Text = dgvPurOrd.Item(36, iCurRow).Value.ToString()

            txtRQty.Text = dgvPurOrd.Item(39, iCurRow).Value.ToString()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With manual numbering, lblPoNo shows the year and GRN number; for example, Y and 15 give
    ''' "Y-15".
    ''' </summary>
    Private Sub txtInv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGRN.LostFocus
        If strPONoSettin = "auto" Then Exit Sub
        lblPoNo.Text = strInvYear & "-" & txtGRN.Text
    End Sub

    Private Sub VScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar.Scroll
        Try
            ' Maximum is reset to the current row count on each scroll, so rows added since the
            ' last scroll can be reached.
            VScrollBar.Maximum = dgvPurOrd.Rows.Count
            dgvPurOrd.FirstDisplayedScrollingRowIndex = VScrollBar.Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the purchase total each time the grid repaints by adding up column 21, the grand
    ''' total of each row. For example, rows of 100 and 250.5 give "350.5". STROthFormula runs after
    ''' the total is set, and btnRemv shows only while there is at least one row.
    ''' </summary>
    Private Sub dgvInvoicePrevious_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvPurOrd.Paint
        Dim i As Integer

        txtPurTotAmt.Text = "0"
        For i = 0 To dgvPurOrd.RowCount - 1
            txtPurTotAmt.Text = Val(txtPurTotAmt.Text) + Val(dgvPurOrd.Item(21, i).Value.ToString())
        Next
        STROthFormula()
        If dgvPurOrd.RowCount - 1 >= 0 Then btnRemv.Visible = True Else btnRemv.Visible = False
    End Sub

    Private Sub dgvInvoicePrevious_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPurOrd.RowEnter

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, btnSave.Click
        ' Saves with an empty mode; the Save & Print button passes "Print" instead.
        save("")
    End Sub
    Private Sub btnSavePri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePri.Click, SavePrintToolStripMenuItem.Click
        save("Print")
    End Sub
End Class

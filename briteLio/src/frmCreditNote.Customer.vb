Imports System.Data.OleDb

Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles customer selection, tax setup and line-item entry on the credit note form. When a
    ''' customer name is picked or left, custDetails looks up the customer row by name, builds a
    ''' formatted billing or shipping address, and sets the invoice-level tax rows to CGST and SGST
    ''' or to IGST, depending on whether strCustBState equals strCmpState. Picking a name also
    ''' refills cmbInvNo with that customer's invoices. When strCrdNo is set, the list leaves out
    ''' invoices already used on other credit notes. strFirstTime set to "FT" makes both customer
    ''' handlers do nothing, and strCustBState is written by custDetails before the tax choice reads
    ''' it. Double-clicking a dgvPurOrd row copies its cells into the entry fields, and every
    ''' repaint of that grid re-totals it into txtInvTotAmt.
    ''' </summary>
    Friend WithEvents txtParti As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInvNo As System.Windows.Forms.ComboBox
    Friend WithEvents rdBilling As System.Windows.Forms.RadioButton
    Friend WithEvents txtProdCode As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Runs custDetails first, so lblcustID reflects the name just typed. An empty lblcustID means
    ''' no Customer_Details_tb row matched, and the user is then offered a new customer unless
    ''' strDirctEntry is "True".
    ''' </summary>
    Private Sub cmbCustNM_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustNM.Leave
        If (strFirstTime = "FT") Then
            Exit Sub
        End If

        Call custDetails()

        If cmbCustNM.Text <> "" Then
            If strDirctEntry <> "True" Then
                If lblcustID.Text = "" Then
                    ' An exception while preparing or showing the dialog is ignored. strClickbtn
                    ' is still read afterwards, so it keeps whatever the dialog last left there.
                    Try

                        frmMessgage.strMsgButton = "Diff"
                        frmMessgage.btnClose.Visible = True
                        frmMessgage.btnOk.Visible = True
                        frmMessgage.btnOk.Text = "Yes"
                        frmMessgage.btnClose.Text = "No"
                        frmMessgage.strMsgType = "Info"
                        frmMessgage.lblMessage.Text = "Do you want to Create New Customer?"
                        frmMessgage.ShowDialog(Me)
                    Catch ex As Exception
                    End Try

                    ' The "Yes" caption is on btnOk, so a Yes click arrives as "Ok". Any other
                    ' answer leaves the unmatched name in place and does nothing more.
                    If frmMessgage.strClickbtn = "Ok" Then
                        ' When pnlCust is exactly 28 high, lblCustTitle_MouseClick is called with
                        ' Nothing as its event argument before the new-customer handler runs.
                        If pnlCust.Height = 28 Then
                            Call lblCustTitle_MouseClick(Me, Nothing)
                        End If
                        Call OpenNewToolStripMenuItem_Click(sender, e)

                    Else
                        Exit Sub
                    End If
                End If
            End If


        End If

    End Sub
    ''' <summary>
    ''' Has two modes. With strCrdNo empty, every invoice whose customer has this exact name is
    ''' listed. With strCrdNo set, the list is limited to lblcustID's invoices that appear on no
    ''' credit note other than strCrdNo. For example, while editing credit note C1, an invoice
    ''' already on C2 is dropped, but one on C1 itself stays.
    ''' </summary>
    Private Sub cmbCustNM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustNM.SelectedIndexChanged

        If (strFirstTime = "FT") Then
            Exit Sub
        End If

        Call custDetails()
        If strCrdNo = "" Then
            If cmbCustNM.Text <> "" Then
                ' The name is passed through StrQuoteReplace before it goes into the subquery, as
                ' in custDetails' own lookup.
                comboFill(cmbInvNo, "Inv_No", "Inv_Details_tb", "Customer_ID in(select Customer_ID  from Customer_Details_tb where Customer_Name='" & StrQuoteReplace(cmbCustNM.Text) & "' )")
            End If
        Else
            ' lblcustID.Text is placed unquoted in the clause, so this branch relies on
            ' custDetails having just set it to the numeric Customer_ID.
            comboFill(cmbInvNo, "Inv_No", "Inv_Details_tb", "Inv_No not in ( Select Inv_No from CreditNote_Details_tb where " _
                      & "Crd_No not in('" & StrQuoteReplace(strCrdNo) & "'))  and  Customer_ID=" & lblcustID.Text & "")
            ' The list has just been refilled, so the invoice already saved on the credit note
            ' being edited is put back as the combo text.
            cmbInvNo.Text = strInvNo
        End If

    End Sub
    ''' <summary>
    ''' Looks up the customer by trimmed name, uses only the first matching row, and writes
    ''' lblcustID, txtAddr, strCustBState and the invoice tax rows. An empty name only shows btnEdit
    ''' and leaves all other fields as they were.
    ''' </summary>
    Private Sub custDetails()

        If cmbCustNM.Text = "" Then
            btnEdit.Visible = True
            Exit Sub
        End If
        Dim Cust_Add As String
        Dim Cust_State As Boolean
        Dim Master_ID As String
        Dim Master_Column As String
        Dim Master_City As String
        Dim iRow As Integer

        Try

            Cust_Add = ""
            Cust_State = False
            Master_ID = ""
            Master_Column = ""
            Master_City = ""
            ' strCustBState is reset here, so a customer with no city master record ends with an
            ' empty state and gets the GST state prompt below.
            strCustBState = ""

            Dim sqlCust As New OleDbCommand
            Dim AdapterCust As New OleDbDataAdapter
            Dim dsCust As New DataSet
            Dim AdapterSelect As New OleDbDataAdapter
            Dim ds As New DataSet
            ' con is not opened here. OleDbDataAdapter.Fill opens a closed connection for the
            ' query and closes it again afterwards.
            sqlselect.Connection = con
            sqlselect.CommandText = "select * from Customer_Details_tb where Customer_Name ='" & StrQuoteReplace(Trim(cmbCustNM.Text)) & "'"
            AdapterSelect.SelectCommand = sqlselect
            AdapterSelect.Fill(ds, "Customer_Details_tb")

            iRow = 0
            ' iRow is 0, so this only tests that at least one customer row matched.
            If iRow <= ds.Tables("Customer_Details_tb").Rows.Count - 1 Then

                lblcustID.Text = ds.Tables("Customer_Details_tb").Rows(0)("Customer_ID").ToString

                If rdBilling.Checked = True Then
                    Cust_Add = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB1").ToString

                    ' The address is built part by part. Each non-empty part is made to end in
                    ' ",", the next part follows after a space, and empty parts are skipped. For
                    ' example, B1 "12 Main St", B2 "" and B3 "Block A" give "12 Main St, Block
                    ' A,", then a new line, then city "Springfield", pincode "411001" and state
                    ' "Goa" give "Springfield - 411001, Goa.".
                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                    Else
                        Cust_Add = Cust_Add & ","

                    End If
                    If Cust_Add = "" Then
                        Cust_Add = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB2").ToString
                    ElseIf ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB2").ToString <> "" Then
                        Cust_Add = Cust_Add & " " & ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB2").ToString
                    End If
                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                    Else
                        Cust_Add = Cust_Add & ","
                    End If
                    If Cust_Add = "" Then
                        Cust_Add = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB3").ToString
                    ElseIf ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB3").ToString <> "" Then
                        Cust_Add = Cust_Add & " " & ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB3").ToString
                    End If
                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                    Else
                        Cust_Add = Cust_Add & ","
                    End If

                    ' A line break is added only when some address line was non-empty, so an
                    ' address with no lines starts directly with the city.
                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                        Cust_Add = Cust_Add & vbNewLine
                    Else
                        Cust_Add = Cust_Add & "," & vbNewLine
                    End If

                    ' A Master_ID that is empty or "0" skips the city lookup. Master_City and
                    ' strCustBState then stay empty, which triggers the GST state prompt further
                    ' down.
                    If ds.Tables("Customer_Details_tb").Rows(0)("Master_ID").ToString = "" _
                        Or ds.Tables("Customer_Details_tb").Rows(0)("Master_ID").ToString = "0" Then

                    Else
                        sqlCust.Connection = con
                        sqlCust.CommandText = "Select * from Master_City_info where Master_ID=" & ds.Tables("Customer_Details_tb").Rows(0)("Master_ID").ToString
                        AdapterCust.SelectCommand = sqlCust
                        AdapterCust.Fill(dsCust, "MasterCity")
                        ' Rows(0) throws when Master_ID has no Master_City_info row. The catch
                        ' then shows the message, and neither txtAddr nor the tax rows are set.
                        strCustBState = dsCust.Tables("MasterCity").Rows(0)("Master_State").ToString

                        Master_City = dsCust.Tables("MasterCity").Rows(0)("Master_City").ToString
                        dsCust.Tables("MasterCity").Rows.Clear()

                    End If
                    If Master_City = "" Then
                    Else
                        Cust_Add = Cust_Add & "" & Master_City
                    End If


                    ' The pincode separator depends on the last character. It is "-" right after a
                    ' comma and " - " otherwise, and a trailing comma is always added.
                    If ds.Tables("Customer_Details_tb").Rows(0)("Pincode").ToString = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                        Cust_Add = Cust_Add & "-" & ds.Tables("Customer_Details_tb").Rows(0)("Pincode").ToString & ","
                    Else
                        Cust_Add = Cust_Add & " - " & ds.Tables("Customer_Details_tb").Rows(0)("Pincode").ToString & ","
                    End If

                    If strCustBState = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                        Cust_Add = Cust_Add & " " & strCustBState & "."
                    Else
                        Cust_Add = Cust_Add & "," & strCustBState & "."
                    End If
                Else
                    ' The shipping branch follows the same joining rules with the S columns,
                    ' Master_ID2 and Pincode2. Its state also goes into strCustBState, so the tax
                    ' choice follows the shipping state when rdBilling is unchecked.
                    Cust_Add = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressS1").ToString
                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                    Else
                        Cust_Add = Cust_Add & ","

                    End If
                    If Cust_Add = "" Then
                        Cust_Add = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressS2").ToString
                    ElseIf ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressS2").ToString <> "" Then
                        Cust_Add = Cust_Add & " " & ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressS2").ToString
                    End If
                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                    Else
                        Cust_Add = Cust_Add & ","
                    End If
                    If Cust_Add = "" Then
                        Cust_Add = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressS3").ToString
                    ElseIf ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressS3").ToString <> "" Then
                        Cust_Add = Cust_Add & " " & ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressS3").ToString
                    End If
                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                    Else
                        Cust_Add = Cust_Add & ","
                    End If

                    If Cust_Add = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                        Cust_Add = Cust_Add & vbNewLine
                    Else
                        Cust_Add = Cust_Add & "," & vbNewLine
                    End If

                    If ds.Tables("Customer_Details_tb").Rows(0)("Master_ID2").ToString = "" Or ds.Tables("Customer_Details_tb").Rows(0)("Master_ID2").ToString = "0" Then

                    Else
                        sqlCust.Connection = con
                        sqlCust.CommandText = "Select * from Master_City_info where Master_ID=" & ds.Tables("Customer_Details_tb").Rows(0)("Master_ID2").ToString
                        AdapterCust.SelectCommand = sqlCust
                        AdapterCust.Fill(dsCust, "MasterCity")
                        strCustBState = dsCust.Tables("MasterCity").Rows(0)("Master_State").ToString

                        Master_City = dsCust.Tables("MasterCity").Rows(0)("Master_City").ToString
                        dsCust.Tables("MasterCity").Rows.Clear()

                    End If
                    If Master_City = "" Then
                    Else
                        Cust_Add = Cust_Add & "" & Master_City
                    End If

                    If ds.Tables("Customer_Details_tb").Rows(0)("Pincode2").ToString = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                        Cust_Add = Cust_Add & "-" & ds.Tables("Customer_Details_tb").Rows(0)("Pincode2").ToString & ","
                    Else
                        Cust_Add = Cust_Add & " - " & ds.Tables("Customer_Details_tb").Rows(0)("Pincode2").ToString & ","
                    End If

                    If strCustBState = "" Then
                    ElseIf Microsoft.VisualBasic.Right(Cust_Add, 1) = "," Then
                        Cust_Add = Cust_Add & " " & strCustBState & "."
                    Else
                        Cust_Add = Cust_Add & "," & strCustBState & "."
                    End If
                End If
                ' The column's text is converted to Boolean. Text that is not "True" or "False",
                ' including an empty value, throws into the catch before txtAddr is filled.
                Cust_State = ds.Tables("Customer_Details_tb").Rows(0)("Customer_GSTApplicable").ToString
                txtAddr.Text = Cust_Add
                txtAddr.Enabled = False
                lblcustID.Text = ds.Tables("Customer_Details_tb").Rows(iRow)("Customer_ID").ToString
                txtAddr.ForeColor = ColorTranslator.FromHtml("#0, 130, 198")
                btnEdit.Visible = True
            Else
                ' The cleared lblcustID is what cmbCustNM_Leave reads as "no such customer". The
                ' tax rows are left untouched on this path.
                lblcustID.Text = ""
                txtAddr.Enabled = False
                btnEdit.Visible = False
                Exit Sub
            End If
            ds.Tables("Customer_Details_tb").Rows.Clear()

            ' A missing state or "NA" cannot decide between intra-state and inter-state tax. The
            ' user is told to enter it, and the whole form closes once the message is
            ' acknowledged.
            If strCustBState = "" Or strCustBState = "NA" Then
                With frmMessgage
                    .strMsgType = "Info"
                    .strMsgButton = "Diff"
                    .btnClose.Visible = False
                    .btnOk.Visible = True

                    .btnOk.Text = "Ok"
                    .lblMessage.Text = "Please Enter GST State Of " & cmbCustNM.Text
                    .ShowDialog(Me)
                    Me.Close()
                End With
                Exit Sub
            End If

            ' All tax controls are disabled and one set is zeroed before the rates below are
            ' filled in.
            Call getTaxClearance()

            ' In "Item" mode the invoice-level tax rows keep the blank names and zeros set by
            ' getTaxClearance.
            If strCmpInvType = "Item" Then

            ElseIf strCustBState = strCmpState Then
                comboFill(txtInvTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                txtInvTaxNm1.SelectedIndex = 0
                txtInvTaxPer1.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='CGST'")

                comboFill(txtInvTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                txtInvTaxNM2.SelectedIndex = 0
                txtInvTaxPer2.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='SGST'")

                comboFill(txtInvTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                txtInvTaxNM3.SelectedIndex = 0
                txtInvTaxPer3.Text = "0"
            Else
                comboFill(txtInvTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                txtInvTaxNm1.SelectedIndex = 0
                txtInvTaxPer1.Text = "0"

                comboFill(txtInvTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                txtInvTaxNM2.SelectedIndex = 0
                txtInvTaxPer2.Text = "0"

                comboFill(txtInvTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                txtInvTaxNM3.SelectedIndex = 0
                txtInvTaxPer3.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='IGST'")

            End If

        Catch ex As Exception
            ' Errors from either lookup are shown in the shared message dialog, and the form stays
            ' open with whatever fields were already written.
            With frmMessgage
                .strMsgType = "Info"
                .strMsgButton = "Diff"
                .btnClose.Visible = False
                .btnOk.Visible = True
                .btnOk.Text = "Ok"
                .lblMessage.Text = ex.Message
                .ShowDialog(Me)
            End With
        End Try

    End Sub
    ''' <summary>
    ''' Disables all eighteen line-level and invoice-level tax controls, so they can only be changed
    ''' by code. It then blanks one set only: the invoice-level fields when strCmpInvType is "Item",
    ''' and the line-level fields otherwise.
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
    ''' <summary>
    ''' Inside the character class \b means backspace. Digits, backspaces, whitespace and hyphens
    ''' are removed, so "AB 12-c" becomes "ABc".
    ''' </summary>
    Private Function CleanInputAlphabet(ByVal str As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(str, "[0-9\b\s-]", "")
    End Function
    Private Function CleanInputNumber(ByVal str As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(str, "[a-zA-Z\b\s-.]", "")
    End Function
    ''' <summary>
    ''' On each key pressed in txtQty, txtPer is checked. If it is blank, or if IsAlpha accepts the
    ''' code of its first character, txtPer is reset to "1". Only the first character is tested, so
    ''' "x5" becomes "1" while "5x" is kept.
    ''' </summary>
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown

        Dim StrChar As Integer
        If isBlank(txtPer.Text) = True Then
            txtPer.Text = "1"
        End If

        StrChar = Asc(txtPer.Text)
        If IsAlpha(StrChar) = True Then
            txtPer.Text = "1"
        End If

    End Sub
    ''' <summary>
    ''' Copies cells by fixed column index, so this mapping must follow the grid's column order.
    ''' Columns 10–12 go to tax set 1, 13–15 to set 3 and 16–18 to set 2, and columns 32–34, 37 and
    ''' 38 are not read. A header double-click (RowIndex -1) or an empty cell throws into the silent
    ''' catch, and any fields already copied keep their new values.
    ''' </summary>
    Private Sub dgvInvoicePrevious_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseDoubleClick
        Try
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
    ''' <summary>
    ''' With manual numbering, any setting other than "auto", lblPoNo shows strInvYear, a hyphen and
    ''' the typed number. For example, txtCrd "15" gives strInvYear &amp; "-15".
    ''' </summary>
    Private Sub txtInv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCrd.LostFocus
        If strCrdNoSettin = "auto" Then
            Exit Sub
        End If
        lblPoNo.Text = strInvYear & "-" & txtCrd.Text
    End Sub
    ''' <summary>
    ''' The bar's value is used directly as the first visible row index, and Maximum is reset to the
    ''' current row count on every scroll. A value the grid rejects is ignored.
    ''' </summary>
    Private Sub VScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar.Scroll
        Try
            VScrollBar.Maximum = dgvPurOrd.Rows.Count
            dgvPurOrd.FirstDisplayedScrollingRowIndex = VScrollBar.Value
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' On every repaint, txtInvTotAmt is rebuilt from zero by summing column 21, the per-line total
    ''' that the double-click handler copies into txtGrdTot. For example, rows of 100 and 50.5 give
    ''' "150.5". Val counts non-numeric text as 0, and STROthFormula runs after each new total.
    ''' </summary>
    Private Sub dgvInvoicePrevious_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvPurOrd.Paint
        Dim i As Integer
        txtInvTotAmt.Text = "0"
        For i = 0 To dgvPurOrd.RowCount - 1
            txtInvTotAmt.Text = Val(txtInvTotAmt.Text) + Val(dgvPurOrd.Item(21, i).Value.ToString)
        Next
        Call STROthFormula()
    End Sub

    Private Sub dgvInvoicePrevious_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPurOrd.RowEnter

    End Sub
    ''' <summary>
    ''' Both save entry points call save. The button and the menu item pass "", while
    ''' btnSavePri_Click passes "Print".
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        Call save("")
    End Sub

    Private Sub btnSavePri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePri.Click, SavePrintToolStripMenuItem.Click
        Call save("Print")
    End Sub


End Class

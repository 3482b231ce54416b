' Drives the supplier side of the debit note form. Choosing a supplier looks up its record, builds
' a display address from either the billing or the shipping columns, and sets the invoice tax
' split by comparing the supplier's GST state with strCmpState. Leaving the supplier box with a
' name that matches no record offers to create a new supplier. Changing the selection also reloads
' the bill-number list from GRN_Details_tb. Grid handlers copy a double-clicked line back into the
' entry controls, rebuild the invoice total from column 21 on every repaint and tie the scroll bar
' to the grid. Shared form state such as strFirstTime, strCmpInvType, strCustBState and lblcustID
' links these steps, and both save buttons end in save, with or without "Print".
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives column 0 of a double-clicked grid row.
    ''' </summary>
    Friend WithEvents txtParti As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Receives column 39 of a double-clicked grid row.
    ''' </summary>
    Friend WithEvents txtProdCode As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the Bill_No values of the GRN_Details_tb rows whose supplier has the selected name,
    ''' refilled on each selection change.
    ''' </summary>
    Friend WithEvents cmbBillNo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' When checked, custDetails reads the billing columns with Master_ID and Pincode; otherwise it
    ''' reads the shipping columns with Master_ID2 and Pincode2.
    ''' </summary>
    Friend WithEvents rdBilling As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Runs custDetails when focus leaves the supplier box, then offers supplier creation only when
    ''' a name was typed, strDirctEntry is not "True" and lblcustID is still empty after the lookup.
    ''' Nothing happens while strFirstTime is "FT".
    ''' </summary>
    Private Sub cmbCustNM_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustNM.Leave
        If strFirstTime = "FT" Then
        Else
            custDetails()
            If cmbCustNM.Text <> "" Then
                If strDirctEntry <> "True" Then
                    If lblcustID.Text = "" Then
                        Try
                            ' The shared message dialog is reused with its buttons relabelled, so
                            ' "Ok" in strClickbtn means Yes was pressed. An error while preparing
                            ' the dialog is swallowed, and the answer left in strClickbtn is still
                            ' read below.
                            frmMessgage.strMsgButton = "Diff"
                            frmMessgage.btnClose.Visible = True
                            frmMessgage.btnOk.Visible = True
                            frmMessgage.btnOk.Text = "Yes"
                            frmMessgage.btnClose.Text = "No"
                            frmMessgage.strMsgType = "Info"
                            frmMessgage.lblMessage.Text = "Do you want to Create New Supplier?"
                            frmMessgage.ShowDialog(Me)
                        Catch ex As Exception
                        End Try
                        If frmMessgage.strClickbtn = "Ok" Then
                            ' When pnlCust is 28 high, the title click handler runs before the
                            ' new-supplier action.
                            If pnlCust.Height = 28 Then
                                Call lblCustTitle_MouseClick(Me, Nothing)
                            End If
                            Call OpenNewToolStripMenuItem_Click(sender, e)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same strFirstTime guard as the Leave handler. After the lookup, the bill list is
    ''' filtered by supplier name through a subquery, with single quotes doubled for the SQL
    ''' literal.
    ''' </summary>
    Private Sub cmbCustNM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustNM.SelectedIndexChanged
        If strFirstTime = "FT" Then
        Else
            custDetails()
            mdlCmbFunction.comboFill(cmbBillNo, "Bill_No", "GRN_Details_tb", "Supplier_ID in(select Supplier_ID  from Supplier_Details_tb where Supplier_Name='" & Replace(cmbCustNM.Text, "'", "''") & "' )")
        End If
    End Sub
    ''' <summary>
    ''' Looks up the supplier by exact name and builds the billing or shipping address from it. The
    ''' GST state found here decides the tax split. If no name matches, the supplier id is cleared.
    ''' If a matched supplier's state is blank or "NA", the screen closes.
    ''' </summary>
    Private Sub custDetails()
        ' With no name, only the edit button changes, so the address, id and tax fields keep their
        ' previous values.
        If cmbCustNM.Text = "" Then
            btnEdit.Visible = True
        Else
            Try
                Dim CustAdrs As String
                CustAdrs = ""
                Dim Gst As Boolean
                Gst = False
                Dim CustMstID As String
                CustMstID = ""
                Dim CustMstMst1ID As String
                CustMstMst1ID = ""
                Dim CustCity As String
                CustCity = ""
                Dim cmd As New OleDbCommand
                Dim DA As New OleDbDataAdapter
                Dim DS As New DataSet
                Dim da1 As New OleDbDataAdapter
                Dim ds1 As New DataSet
                sqlselect.Connection = con
                ' The name is trimmed and passed through StrQuoteReplace before going into the
                ' literal, so only a row whose stored name equals the trimmed text matches.
                sqlselect.CommandText = "select * from Supplier_Details_tb where Supplier_Name ='" & StrQuoteReplace(Trim(cmbCustNM.Text)) & "'"
                da1.SelectCommand = sqlselect
                da1.Fill(ds1, "Supplier_Details_tb")
                Dim i As Integer
                i = 0
                ' Because i is 0, this tests for at least one matching row. With several matches,
                ' only the first row is used here and at the later Rows(i) read.
                If i <= ds1.Tables("Supplier_Details_tb").Rows.Count - 1 Then
                    lblcustID.Text = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_ID").ToString
                    ' strCustBState is shared with the GST check and the tax split below. It is
                    ' reset for each matched supplier so that a previous supplier's state does not
                    ' carry over.
                    strCustBState = ""
                    ' Each address part is joined so that a non-empty result ends in "," before
                    ' the next part. Example: B1 "12 Main St", B2 empty and B3 "Block A" give "12
                    ' Main St," then "12 Main St, Block A," then a line break. City "Pune" follows
                    ' directly, pincode "411001" adds " - 411001," and state "Kerala" ends the
                    ' address as "Pune - 411001, Kerala."
                    If rdBilling.Checked = True Then
                        CustAdrs = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB1").ToString
                        If CustAdrs = "" Then
                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                        Else
                            CustAdrs = CustAdrs & ","
                        End If
                        If CustAdrs = "" Then
                            CustAdrs = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB2").ToString
                        Else
                            If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB2").ToString <> "" Then
                                CustAdrs = CustAdrs & " " & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB2").ToString
                            End If
                        End If
                        If CustAdrs = "" Then
                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                        Else
                            CustAdrs = CustAdrs & ","
                        End If
                        If CustAdrs = "" Then
                            CustAdrs = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB3").ToString
                        Else
                            If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB3").ToString <> "" Then
                                CustAdrs = CustAdrs & " " & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB3").ToString
                            End If
                        End If
                        If CustAdrs = "" Then
                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                        Else
                            CustAdrs = CustAdrs & ","
                        End If
                        ' After the step above, a non-empty address ends in ",", so a line break
                        ' is added here and city, pincode and state go on a second line.
                        If CustAdrs = "" Then
                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                            CustAdrs = CustAdrs & vbNewLine
                        Else
                            CustAdrs = CustAdrs & "," & vbNewLine
                        End If
                        ' An empty or "0" Master_ID skips the city lookup, so no city is added and
                        ' strCustBState stays blank.
                        If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID").ToString = "" Or ds1.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID").ToString = "0" Then
                        Else
                            cmd.Connection = con
                            ' Master_ID goes into the query unquoted, as a number. If no
                            ' Master_City_info row has that id, Rows(0) raises an error and the
                            ' catch shows its message. lblcustID keeps the id set above, but the
                            ' address and tax fields are not updated.
                            cmd.CommandText = "Select * from Master_City_info where Master_ID=" & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID").ToString
                            DA.SelectCommand = cmd
                            DA.Fill(DS, "MasterCity")
                            strCustBState = DS.Tables("MasterCity").Rows(0).Item("Master_State").ToString
                            CustCity = DS.Tables("MasterCity").Rows(0).Item("Master_City").ToString
                            DS.Tables("MasterCity").Rows.Clear()
                        End If
                        ' The city is appended straight after the line break with no separator.
                        If CustCity = "" Then
                        Else
                            CustAdrs = CustAdrs & "" & CustCity
                        End If
                        If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Pincode").ToString = "" Then
                        Else
                            ' After a trailing comma the pincode gets "-" with no spaces;
                            ' otherwise it gets " - ". The pincode is always followed by ",".
                            If Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                                CustAdrs = CustAdrs & "-" & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Pincode").ToString & ","
                            Else
                                CustAdrs = CustAdrs & " - " & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Pincode").ToString & ","
                            End If
                        End If
                        If strCustBState = "" Then
                        Else
                            If Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                                CustAdrs = CustAdrs & " " & strCustBState & "."
                            Else
                                CustAdrs = CustAdrs & "," & strCustBState & "."
                            End If
                        End If
                    Else
                        ' The shipping variant repeats the billing steps with columns S1 to S3,
                        ' Master_ID2 and Pincode2. In this case the GST state used for the tax
                        ' split comes from the shipping city.
                        CustAdrs = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS1").ToString
                        If CustAdrs = "" Then
                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                        Else
                            CustAdrs = CustAdrs & ","
                        End If
                        If CustAdrs = "" Then
                            CustAdrs = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS2").ToString
                        Else
                            If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS2").ToString <> "" Then
                                CustAdrs = CustAdrs & " " & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS2").ToString
                            End If
                        End If
                        If CustAdrs = "" Then

                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                        Else
                            CustAdrs = CustAdrs & ","
                        End If
                        If CustAdrs = "" Then
                            CustAdrs = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS3").ToString
                        Else
                            If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS3").ToString <> "" Then
                                CustAdrs = CustAdrs & " " & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS3").ToString
                            End If
                        End If
                        If CustAdrs = "" Then
                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                        Else
                            CustAdrs = CustAdrs & ","
                        End If
                        If CustAdrs = "" Then
                        ElseIf Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                            CustAdrs = CustAdrs & vbNewLine
                        Else
                            CustAdrs = CustAdrs & "," & vbNewLine
                        End If
                        If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID2").ToString = "" Or ds1.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID2").ToString = "0" Then
                        Else
                            cmd.Connection = con
                            cmd.CommandText = "Select * from Master_City_info where Master_ID=" & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID2").ToString
                            DA.SelectCommand = cmd
                            DA.Fill(DS, "MasterCity")
                            strCustBState = DS.Tables("MasterCity").Rows(0).Item("Master_State").ToString
                            CustCity = DS.Tables("MasterCity").Rows(0).Item("Master_City").ToString
                            DS.Tables("MasterCity").Rows.Clear()
                        End If
                        If CustCity = "" Then
                        Else
                            CustAdrs = CustAdrs & "" & CustCity
                        End If
                        If ds1.Tables("Supplier_Details_tb").Rows(0).Item("Pincode2").ToString = "" Then
                        Else
                            If Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                                CustAdrs = CustAdrs & "-" & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Pincode2").ToString & ","
                            Else
                                CustAdrs = CustAdrs & " - " & ds1.Tables("Supplier_Details_tb").Rows(0).Item("Pincode2").ToString & ","
                            End If
                        End If
                        If strCustBState = "" Then
                        Else
                            If Microsoft.VisualBasic.Right(CustAdrs, 1) = "," Then
                                CustAdrs = CustAdrs & " " & strCustBState & "."
                            Else
                                CustAdrs = CustAdrs & "," & strCustBState & "."
                            End If
                        End If
                    End If
                    ' Assigning the column text to a Boolean uses VB string conversion, so "True",
                    ' "False" or numeric text converts and any other text raises an error. The
                    ' catch handles that error before txtAddr is set.
                    Gst = ds1.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_GSTApplicable").ToString
                    txtAddr.Text = CustAdrs
                    ' The address box is disabled, so the built text is shown without being
                    ' editable.
                    txtAddr.Enabled = False
                    lblcustID.Text = ds1.Tables("Supplier_Details_tb").Rows(i).Item("Supplier_ID").ToString
                    txtAddr.ForeColor = ColorTranslator.FromHtml("#0, 130, 198")
                    btnEdit.Visible = True
                Else
                    ' The edit button is hidden, while txtAddr keeps whatever text it had before.
                    ' strCustBState is not reset on this path, so the tax split below uses the
                    ' state left by the previous lookup.
                    lblcustID.Text = ""
                    txtAddr.Enabled = False
                    btnEdit.Visible = False
                End If
                ' Clearing the rows leaves ds1 empty, although it is local to this call.
                ds1.Tables("Supplier_Details_tb").Rows.Clear()
                ' And and Or evaluate both sides here. The check applies only when an id was set,
                ' and Exit Sub stops the method so no tax fields are touched after Close.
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
                ' Disables all tax controls and zeroes the group not used by the current
                ' strCmpInvType before the invoice rates are chosen.
                Call getTaxClearance()
                ' In "Item" mode the invoice-level tax fields stay as getTaxClearance zeroed them.
                ' Otherwise a supplier in the company's state gets CGST and SGST at their
                ' Tax_Details_tb rates with IGST 0, and any other state gets IGST at its rate with
                ' CGST and SGST 0. Example: company "Kerala" and supplier "Kerala" fill rates 1
                ' and 2, while supplier "Goa" fills only rate 3.
                If strCmpInvType = "Item" Then
                Else
                    If strCustBState = strCmpState Then
                        mdlCmbFunction.comboFill(txtInvTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                        ' Index 0 selects the single name just loaded. If Tax_Details_tb has no
                        ' such row, setting the index raises an error that the catch below
                        ' reports.
                        txtInvTaxNm1.SelectedIndex = 0
                        txtInvTaxPer1.Text = mdlCmbFunction.GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='CGST'")
                        mdlCmbFunction.comboFill(txtInvTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                        txtInvTaxNM2.SelectedIndex = 0
                        txtInvTaxPer2.Text = mdlCmbFunction.GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='SGST'")
                        mdlCmbFunction.comboFill(txtInvTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                        txtInvTaxNM3.SelectedIndex = 0
                        txtInvTaxPer3.Text = "0"
                    Else
                        mdlCmbFunction.comboFill(txtInvTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                        txtInvTaxNm1.SelectedIndex = 0
                        txtInvTaxPer1.Text = "0"
                        mdlCmbFunction.comboFill(txtInvTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                        txtInvTaxNM2.SelectedIndex = 0
                        txtInvTaxPer2.Text = "0"
                        mdlCmbFunction.comboFill(txtInvTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                        txtInvTaxNM3.SelectedIndex = 0
                        txtInvTaxPer3.Text = mdlCmbFunction.GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='IGST'")
                    End If
                End If
            Catch ex As Exception
                ' Any lookup or conversion error above is shown here, and the remaining steps of
                ' the method are skipped.
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Disables all eighteen item-level and invoice-level tax controls, then clears one group
    ''' according to strCmpInvType: the invoice-level txtInv fields in "Item" mode, otherwise the
    ''' item-level txtTax fields. Names become empty, and rates and amounts become "0".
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
    ''' Removes digits, whitespace, the backspace character (what \b means inside a character class)
    ''' and hyphens, and keeps every other character.
    ''' </summary>
    Private Function CleanInputAlphabet(ByVal str As String) As String
        Return Regex.Replace(str, "[0-9\b\s-]", "")
    End Function

    Private Function CleanInputNumber(ByVal str As String) As String
        Return Regex.Replace(str, "[a-zA-Z\b\s-.]", "")
    End Function
    ''' <summary>
    ''' On each key press in the quantity box, txtPer is forced to "1" when it is blank or when
    ''' Validation.IsAlpha accepts the code of its first character.
    ''' </summary>
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If Validation.isBlank(txtPer.Text) Then
            txtPer.Text = "1"
        End If
        ' Asc reads only the first character and raises an error on an empty string, which is why
        ' blank text is replaced first.
        Dim key As Integer = Asc(txtPer.Text)

        Dim val As Boolean = Validation.IsAlpha(key)
        If val = True Then
            txtPer.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Loads the double-clicked grid row back into the entry controls by fixed column positions and
    ''' keeps its index in iCurRow. Columns 10 to 12 go to tax slot 1, 13 to 15 to slot 3 and 16 to
    ''' 18 to slot 2. Columns 32 to 34, 37 and 38 are not read. A header double-click (row -1) or an
    ''' empty cell raises an error that is swallowed, and fields copied before it keep their new
    ''' values.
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
            txtProdCode.Text = dgvPurOrd.Item(39, iCurRow).Value.ToString()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Unless strDbtNoSettin is "auto", leaving the debit-number box sets lblPoNo to strInvYear, a
    ''' hyphen and the typed number, so "A" and "15" give "A-15". In auto mode the label is left
    ''' unchanged.
    ''' </summary>
    Private Sub txtInv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDbt.LostFocus
        If strDbtNoSettin = "auto" Then
            GoTo sas
        End If
        lblPoNo.Text = strInvYear & "-" & txtDbt.Text
sas:
    End Sub
    ''' <summary>
    ''' The maximum is reset to the current row count on each scroll, and the bar's value becomes
    ''' the first visible row. An out-of-range index, as with an empty grid, raises an error that is
    ''' swallowed.
    ''' </summary>
    Private Sub VScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar.Scroll
        Try
            VScrollBar.Maximum = dgvPurOrd.Rows.Count
            dgvPurOrd.FirstDisplayedScrollingRowIndex = VScrollBar.Value
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the invoice total from zero on every repaint by summing column 21, the line total
    ''' that a double-click copies into txtGrdTot, and then runs STROthFormula.
    ''' </summary>
    Private Sub dgvInvoicePrevious_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvPurOrd.Paint
        txtInvTotAmt.Text = "0"
        For i As Integer = 0 To dgvPurOrd.RowCount - 1
            ' Val takes the leading number of each cell's text and gives 0 for non-numeric text,
            ' so rows "100.5", "20" and "abc" sum to 120.5.
            txtInvTotAmt.Text = Val(txtInvTotAmt.Text) + Val(dgvPurOrd.Item(21, i).Value.ToString())
        Next
        STROthFormula()
    End Sub
    Private Sub dgvInvoicePrevious_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPurOrd.RowEnter

    End Sub
    ''' <summary>
    ''' The button and its menu item both save without printing.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        save("")
    End Sub
    ''' <summary>
    ''' Passes "Print" to the same save routine used by the plain save handler.
    ''' </summary>
    Private Sub btnSavePri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePri.Click, SavePrintToolStripMenuItem.Click
        save("Print")
    End Sub
End Class

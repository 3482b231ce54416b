' Drives the supplier side of the purchase form. Choosing or leaving the supplier combo runs
' custDetails, which looks up the supplier and builds a display address. It then lists that
' supplier's products and sets CGST/SGST or IGST rates by comparing the supplier's state with
' strCmpState. Leaving the combo with an unmatched name offers to create a new supplier. Other
' handlers copy a double-clicked grid row into the entry fields, re-add the purchase total on
' every grid paint, and send both save commands to save. Form fields such as strFirstTime,
' strSuppBState, strCmpInvType and iCurRow carry state between these handlers.
Option Explicit On
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Drawing
Imports VB = Microsoft.VisualBasic
Imports System.Text.RegularExpressions
Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Product combo that custDetails refills for each supplier and the grid double-click fills
    ''' from column 0.
    ''' </summary>
    Friend WithEvents txtParti As System.Windows.Forms.ComboBox

    Private Sub cmbCustNM_Leave(sender As Object, e As EventArgs) Handles cmbCustNM.Leave
        ' While strFirstTime is "FT" the handler does nothing, so no lookup or prompt runs in that
        ' state.
        If strFirstTime = "FT" Then Exit Sub
        ' custDetails runs first because it blanks lblcustID and sets it only when a supplier row
        ' matches; the prompt below relies on that.
        custDetails()

        If cmbCustNM.Text <> "" Then
            If strDirctEntry <> "True" Then
                If lblcustID.Text = "" Then
                    Try
                        ' frmMessgage is one shared dialog, so its buttons, texts and type are set
                        ' before each ShowDialog, and its strClickbtn reports the choice
                        ' afterwards.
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

                    ' btnOk was relabelled "Yes", so "Ok" here means the user agreed to create the
                    ' supplier.
                    If frmMessgage.strClickbtn = "Ok" Then
                        ' At height 28 the panel's title click is simulated first, so the panel is
                        ' toggled before the new-entry handler runs.
                        If pnlCust.Height = 28 Then
                            lblCustTitle_MouseClick(Me, Nothing)
                        End If
                        OpenNewToolStripMenuItem_Click(sender, e)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub cmbCustNM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCustNM.SelectedIndexChanged
        If strFirstTime = "FT" Then Exit Sub
        custDetails()
    End Sub


    ''' <summary>
    ''' Resolves the typed supplier name into ID, address, state, product list and tax rates. Empty
    ''' text only shows btnEdit and leaves the earlier values in place.
    ''' </summary>
    Private Sub custDetails()
        If cmbCustNM.Text = "" Then
            btnEdit.Visible = True

        Else
            ' Any exception inside this block is swallowed, so the fields keep whatever values had
            ' been set when it failed.
            Try
                lblcustID.Text = ""
                txtAddr.Text = ""
                strSuppBState = ""
                txtPurTaxPer1.Text = "0"
                txtPurTaxPer2.Text = "0"
                txtPurTaxPer3.Text = "0"
                Dim strCustAdd As String = ""
                Dim IGStCust As Boolean = False
                Dim strCustAdd1 As String = ""
                Dim strCustAdd3 As String = ""
                Dim strAdd2 As String = ""
                Dim sqlda As New OleDbDataAdapter
                Dim ds As New DataSet
                Dim sqlcmd As New OleDbCommand
                Dim cmd As New OleDbDataAdapter
                Dim ds1 As New DataSet
                ' sqlselect is a shared command, so its parameters are cleared before and after
                ' use to keep stale values from binding to another query.
                sqlselect.Connection = con
                sqlselect.Parameters.Clear()
                sqlselect.CommandText = "select * from Supplier_Details_tb where Supplier_Name = ?"
                sqlselect.Parameters.AddWithValue("@Supplier_Name", Trim(cmbCustNM.Text))
                cmd.SelectCommand = sqlselect
                cmd.Fill(ds1, "Supplier_Details_tb")
                sqlselect.Parameters.Clear()
                Dim i As Integer = 0
                ' i is always 0 here, so this only tests for at least one row; with duplicate
                ' names only the first row is used.
                If i <= ds1.Tables("Supplier_Details_tb").Rows.Count - 1 Then
                    lblcustID.Text = ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_ID").ToString()
                    ' The address is built piece by piece, and each non-empty piece gets a
                    ' trailing comma before the next is joined with a space. Example: B1 "12 Hill
                    ' St", B2 "", B3 "Block C", city "Riverton", pincode "400001", state "Kerala"
                    ' gives "12 Hill St, Block C," then a new line, then "Riverton - 400001,
                    ' Kerala.".
                    strCustAdd = ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_AddressB1").ToString()
                    If strCustAdd = "" Then
                    ElseIf Microsoft.VisualBasic.Right(strCustAdd, 1) = "," Then
                    Else
                        strCustAdd = strCustAdd & ","
                    End If

                    If strCustAdd = "" Then
                        strCustAdd = ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_AddressB2").ToString()
                    Else
                        If ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_AddressB2").ToString() = "" Then
                        Else
                            strCustAdd = strCustAdd & " " & ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_AddressB2").ToString()
                        End If
                    End If
                    If strCustAdd = "" Then
                    ElseIf Microsoft.VisualBasic.Right(strCustAdd, 1) = "," Then
                    Else
                        strCustAdd = strCustAdd & ","
                    End If

                    If strCustAdd = "" Then
                        strCustAdd = ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_AddressB3").ToString()
                    Else
                        If ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_AddressB3").ToString() = "" Then
                        Else
                            strCustAdd = strCustAdd & " " & ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_AddressB3").ToString()
                        End If
                    End If

                    If strCustAdd = "" Then
                    ElseIf Microsoft.VisualBasic.Right(strCustAdd, 1) = "," Then
                    Else
                        strCustAdd = strCustAdd & ","
                    End If

                    ' The first part always ends in a comma and line break before the city, unless
                    ' no address line was filled.
                    If strCustAdd = "" Then
                    ElseIf Microsoft.VisualBasic.Right(strCustAdd, 1) = "," Then
                        strCustAdd = strCustAdd & vbNewLine
                    Else
                        strCustAdd = strCustAdd & "," & vbNewLine
                    End If

                    ' A Master_ID of "" or "0" skips the city lookup. strSuppBState is a form
                    ' field and is reset at the start of the lookup, so it then stays empty.
                    If ds1.Tables("Supplier_Details_tb").Rows(0)("Master_ID").ToString() = "" Or ds1.Tables("Supplier_Details_tb").Rows(0)("Master_ID").ToString() = "0" Then
                    Else
                        sqlcmd.Connection = con
                        ' A second lookup by the supplier's Master_ID supplies both the state,
                        ' used for the tax choice, and the city appended to the address.
                        sqlcmd.CommandText = "Select * from Master_City_info where Master_ID=" & ds1.Tables("Supplier_Details_tb").Rows(0)("Master_ID").ToString()
                        sqlda.SelectCommand = sqlcmd
                        sqlda.Fill(ds, "MasterCity")
                        ' Without a matching city row the state and city stay empty.
                        If ds.Tables("MasterCity").Rows.Count > 0 Then
                            strSuppBState = ds.Tables("MasterCity").Rows(0)("Master_State").ToString()
                            strAdd2 = ds.Tables("MasterCity").Rows(0)("Master_City").ToString()
                        End If
                        ds.Tables("MasterCity").Rows.Clear()
                    End If
                    If strAdd2 = "" Then
                    Else
                        strCustAdd = strCustAdd & "" & strAdd2
                    End If


                    ' The separator before the pincode depends on the current ending: "-" directly
                    ' after a comma, " - " otherwise. In both cases a comma follows the pincode.
                    If ds1.Tables("Supplier_Details_tb").Rows(0)("Pincode").ToString() = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd, 1) = "," Then
                            strCustAdd = strCustAdd & "-" & ds1.Tables("Supplier_Details_tb").Rows(0)("Pincode").ToString() & ","
                        Else
                            strCustAdd = strCustAdd & " - " & ds1.Tables("Supplier_Details_tb").Rows(0)("Pincode").ToString() & ","
                        End If
                    End If


                    ' The state is always closed with a full stop. After a comma it gets a leading
                    ' space; otherwise a comma is inserted first.
                    If strSuppBState = "" Then
                    Else
                        If Microsoft.VisualBasic.Right(strCustAdd, 1) = "," Then
                            strCustAdd = strCustAdd & " " & strSuppBState & "."
                        Else
                            strCustAdd = strCustAdd & "," & strSuppBState & "."
                        End If
                    End If

                    Boolean.TryParse(ds1.Tables("Supplier_Details_tb").Rows(0)("Supplier_GSTApplicable").ToString(), IGStCust)
                    txtAddr.Text = strCustAdd
                    txtAddr.Enabled = False
                    lblcustID.Text = ds1.Tables("Supplier_Details_tb").Rows(i)("Supplier_ID").ToString()
                    txtAddr.ForeColor = System.Drawing.ColorTranslator.FromHtml("#0, 130, 198")
                    btnEdit.Visible = True
                Else
                    ' With no matching row the ID stays blank and editing is hidden. Exit Try
                    ' skips the products and taxes, but the autocomplete lines after the block
                    ' still run.
                    lblcustID.Text = ""
                    txtAddr.Enabled = False
                    btnEdit.Visible = False
                    Exit Try
                End If
                ds1.Tables("Supplier_Details_tb").Rows.Clear()

                ' The product list is limited to products linked to this supplier ID through
                ' Product_SupProvider_dtls.
                comboFill(Me.txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select Prod_Id from Product_SupProvider_dtls where Supplier_Id=" & lblcustID.Text & ")")
                ' A supplier with no linked product gets the full product list instead.
                If txtParti.Items.Count > 0 Then
                Else
                    comboFill(Me.txtParti, "Product_Name", "Product_Details_tb", "")
                End If
                ' Without a usable state, CGST/SGST cannot be told apart from IGST. The user is
                ' told to enter it, the form is closed, and Exit Sub also skips the autocomplete
                ' setup.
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
                ' Disables all tax fields and zeroes the set that is unused for the current
                ' invoice type before any rates are filled in.
                getTaxClearance()
                ' In "Item" mode the purchase tax fields stay as getTaxClearance left them. If the
                ' states match, the CGST and SGST rates are loaded and IGST is "0". Otherwise only
                ' the IGST rate is loaded and the other two are "0". All three name combos still
                ' show their tax names.
                If strCmpInvType = "Item" Then
                ElseIf strSuppBState = strCmpState Then
                    comboFill(Me.txtPurTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                    txtPurTaxNm1.SelectedIndex = 0
                    txtPurTaxPer1.Text = mdlCmbFunction.GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='CGST'")
                    comboFill(Me.txtPurTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                    txtPurTaxNM2.SelectedIndex = 0
                    txtPurTaxPer2.Text = mdlCmbFunction.GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='SGST'")
                    comboFill(Me.txtPurTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                    txtPurTaxNM3.SelectedIndex = 0
                    txtPurTaxPer3.Text = "0"
                Else
                    comboFill(Me.txtPurTaxNm1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                    txtPurTaxNm1.SelectedIndex = 0
                    txtPurTaxPer1.Text = "0"
                    comboFill(Me.txtPurTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                    txtPurTaxNM2.SelectedIndex = 0
                    txtPurTaxPer2.Text = "0"
                    comboFill(Me.txtPurTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                    txtPurTaxNM3.SelectedIndex = 0
                    txtPurTaxPer3.Text = mdlCmbFunction.GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='IGST'")
                End If
            Catch ex As Exception

            End Try
            ' Autocomplete draws on the combo's current items, so it reflects the list just
            ' refilled for this supplier.
            txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txtParti.AutoCompleteSource = AutoCompleteSource.ListItems

        End If
    End Sub

    ''' <summary>
    ''' Disables all eighteen tax fields, both the item-level txtTax* and the purchase-level
    ''' txtPurTax* sets. It then blanks names and zeroes rates and amounts for one set only: the
    ''' purchase set in "Item" mode, the item set otherwise.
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

    ''' <summary>
    ''' Strips digits, backspace characters (\b inside a class), whitespace and hyphens, so "AB
    ''' 12-c" becomes "ABc".
    ''' </summary>
    Private Function CleanInputAlphabet(ByVal str As String) As String
        Return Regex.Replace(str, "[0-9\b\s-]", "")
    End Function

    Private Function CleanInputNumber(ByVal str As String) As String
        Return Regex.Replace(str, "[a-zA-Z\b\s-.]", "")
    End Function

    ''' <summary>
    ''' On any key in the quantity box, txtPer is reset to "1" when it is blank or when it starts
    ''' with a letter.
    ''' </summary>
    Private Sub txtQty_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQty.KeyDown
        Dim intOthType As Integer
        If Validation.isBlank(txtPer.Text) Then
            txtPer.Text = "1"
        End If
        ' Asc reads only the first character, so "kg" resets to "1" while "5x" is kept.
        intOthType = Asc(txtPer.Text)
        If Validation.IsAlpha(intOthType) Then
            txtPer.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Copies the clicked row into the entry fields by fixed column position: 0 to 31, then 35 and
    ''' 36. Columns 13 to 15 feed the third tax fields and 16 to 18 the second. Any change to the
    ''' grid's column order must be matched here. Errors are swallowed, so a failure leaves the
    ''' fields partly filled.
    ''' </summary>
    Private Sub dgvInvoicePrevious_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseDoubleClick
        ' A header double-click (RowIndex -1) is ignored, and an empty cell loads as "".
        If e.RowIndex < 0 Then Exit Sub
        Try
            ' The loaded row index is kept in a form field so other code can tell which row is
            ' being edited.
            iCurRow = e.RowIndex
            txtParti.Text = Convert.ToString(dgvPurOrd.Item(0, iCurRow).Value)
            txtSubHead.Text = Convert.ToString(dgvPurOrd.Item(1, iCurRow).Value)
            txtQty.Text = Convert.ToString(dgvPurOrd.Item(2, iCurRow).Value)
            cmbUnit.Text = Convert.ToString(dgvPurOrd.Item(3, iCurRow).Value)
            txtPer.Text = Convert.ToString(dgvPurOrd.Item(4, iCurRow).Value)
            txtRate.Text = Convert.ToString(dgvPurOrd.Item(5, iCurRow).Value)
            txtDisPer.Text = Convert.ToString(dgvPurOrd.Item(6, iCurRow).Value)
            txtDisAmt.Text = Convert.ToString(dgvPurOrd.Item(7, iCurRow).Value)
            txtPkg.Text = Convert.ToString(dgvPurOrd.Item(8, iCurRow).Value)
            txtAssVal.Text = Convert.ToString(dgvPurOrd.Item(9, iCurRow).Value)
            txtTaxNM1.Text = Convert.ToString(dgvPurOrd.Item(10, iCurRow).Value)
            txtTaxPer1.Text = Convert.ToString(dgvPurOrd.Item(11, iCurRow).Value)
            txtTaxAmt1.Text = Convert.ToString(dgvPurOrd.Item(12, iCurRow).Value)
            txtTaxNM3.Text = Convert.ToString(dgvPurOrd.Item(13, iCurRow).Value)
            txtTaxPer3.Text = Convert.ToString(dgvPurOrd.Item(14, iCurRow).Value)
            txtTaxAmt3.Text = Convert.ToString(dgvPurOrd.Item(15, iCurRow).Value)
            txtTaxNM2.Text = Convert.ToString(dgvPurOrd.Item(16, iCurRow).Value)
            txtTaxPer2.Text = Convert.ToString(dgvPurOrd.Item(17, iCurRow).Value)
            txtTaxAmt2.Text = Convert.ToString(dgvPurOrd.Item(18, iCurRow).Value)
            txtOth.Text = Convert.ToString(dgvPurOrd.Item(19, iCurRow).Value)
            txtOthAmt.Text = Convert.ToString(dgvPurOrd.Item(20, iCurRow).Value)
            txtGrdTot.Text = Convert.ToString(dgvPurOrd.Item(21, iCurRow).Value)
            txtWdth.Text = Convert.ToString(dgvPurOrd.Item(22, iCurRow).Value)
            txtHgt.Text = Convert.ToString(dgvPurOrd.Item(23, iCurRow).Value)
            txtDpth.Text = Convert.ToString(dgvPurOrd.Item(24, iCurRow).Value)
            txtLen.Text = Convert.ToString(dgvPurOrd.Item(25, iCurRow).Value)
            txtCol1.Text = Convert.ToString(dgvPurOrd.Item(26, iCurRow).Value)
            txtCol2.Text = Convert.ToString(dgvPurOrd.Item(27, iCurRow).Value)
            txtCol3.Text = Convert.ToString(dgvPurOrd.Item(28, iCurRow).Value)
            txtCol4.Text = Convert.ToString(dgvPurOrd.Item(29, iCurRow).Value)
            txtCol5.Text = Convert.ToString(dgvPurOrd.Item(30, iCurRow).Value)
            txtUnitId.Text = Convert.ToString(dgvPurOrd.Item(31, iCurRow).Value)
            txtProdID.Text = Convert.ToString(dgvPurOrd.Item(35, iCurRow).Value)
            cmbSize.Text = Convert.ToString(dgvPurOrd.Item(36, iCurRow).Value)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtInv_LostFocus(sender As Object, e As EventArgs) Handles txtPO.LostFocus
        ' With "auto" PO numbering the label is left alone. Otherwise it becomes the year prefix,
        ' a hyphen and the typed number: strInvYear "X" and "17" give "X-17".
        If strPONoSettin = "auto" Then Exit Sub
        lblPoNo.Text = strInvYear & "-" & txtPO.Text
    End Sub

    Private Sub VScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBar.Scroll
        Try
            ' Maximum is reset to the row count on every scroll before the grid is moved to Value.
            ' An out-of-range index throws and is ignored.
            VScrollBar.Maximum = dgvPurOrd.Rows.Count
            dgvPurOrd.FirstDisplayedScrollingRowIndex = VScrollBar.Value
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgvInvoicePrevious_Paint(sender As Object, e As PaintEventArgs) Handles dgvPurOrd.Paint
        ' The total is rebuilt from column 21, the same column loaded into txtGrdTot, on every
        ' repaint, so it follows row changes without an explicit call. Rows of 100 and 250.5 give
        ' "350.5".
        txtPurTotAmt.Text = "0"
        For i = 0 To dgvPurOrd.RowCount - 1 Step 1
            ' Val reads the leading number and treats non-numeric text as 0, so a bad cell does
            ' not stop the sum.
            txtPurTotAmt.Text = Val(txtPurTotAmt.Text) + Val(dgvPurOrd.Item(21, i).Value.ToString)
        Next
        ' STROthFormula runs after the total is refreshed, so it sees the new txtPurTotAmt.
        STROthFormula()
    End Sub
    Private Sub dgvInvoicePrevious_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPurOrd.RowEnter
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        ' The button and the menu item share one plain save; an empty argument means no print.
        save("")
    End Sub

    Private Sub btnSavePri_Click(sender As Object, e As EventArgs) Handles btnSavePri.Click, SavePrintToolStripMenuItem.Click
        ' Same save path with "Print" passed in, for both the button and its menu item.
        save("Print")
    End Sub
End Class

' Handles the item lines of a purchase entry form: choosing a product, then its size, fills in
' product ID, description, tax rates, unit and rate before a line is added to the dgvPurOrd grid.
' The product and size handlers read the shared connection con, closing it if it is open and
' opening it again before each query. The grid handlers remove lines, show how far a line's rate
' exceeds its allowed fluctuation, and number a line before its other details open. The top
' panel's mouse handlers drag the form, and the menu items open the supplier, product and
' product-search dialogs modally.
Imports System.Data.OleDb

Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cursor position inside pnlTop when the left button went down; each mouse move shifts the
    ''' form by the offset from this point.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    ''' <summary>
    ''' Read after frmSelectProduct closes to fill the product and size boxes.
    ''' </summary>
    Friend strSelectedProd, strSelectedSubHead As String

    ''' <summary>
    ''' Loads Product_size1 of every product row whose name matches txtParti into cmbSize, sorted by
    ''' the three size columns. If there is exactly one size, it is selected. Any exception ends the
    ''' load without a message, but autocomplete is still switched on.
    ''' </summary>
    Private Sub txtParti_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParti.LostFocus

        cmbSize.Items.Clear()
        cmbSize.SelectedIndex = -1
        Dim Partname As String
        Partname = ""


        Dim cmd As New OleDbCommand
        Dim adp As New OleDbDataAdapter
        Dim dset As DataSet
        Dim i As Integer
        dset = New DataSet
        i = 0
        Try
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "Select Tax1,Tax2,Tax3,Product_size1,Product_size2,Product_size3 from  Product_Details_tb where Product_Name=? order by Product_size1,Product_size2,Product_size3"
            cmd.Parameters.AddWithValue("@Product_Name", txtParti.Text)
            adp.SelectCommand = cmd
            adp.Fill(dset, "PrdList")

            Do While (i <= dset.Tables("PrdList").Rows.Count - 1)

                Partname = dset.Tables("PrdList").Rows(i).Item("Product_size1").ToString
                cmbSize.Items.Add(Partname)
                i = i + 1
            Loop
            dset.Tables("PrdList").Rows.Clear()
            dset.Dispose()
            adp.Dispose()
            con.Close()
            ' Count - 1 = 0 means exactly one item.
            If cmbSize.Items.Count - 1 = 0 Then
                cmbSize.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try
        Me.cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub


    ''' <summary>
    ''' Resolves the product from its name plus size, then fills the description, taxes, unit list
    ''' and rate in that order, because the later lookups use txtProdID.
    ''' </summary>
    Private Sub cmbSize_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSize.LostFocus
        Try
            Dim strFilter As String
            ' StrQuoteReplace is applied to both typed values placed in the quoted filter.
            strFilter = " and Product_size1='" & StrQuoteReplace(Trim(cmbSize.Text)) & "'"
            txtProdID.Text = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name='" & StrQuoteReplace(Trim(txtParti.Text)) & "'  " & strFilter)

            If txtParti.Text = "" Then
            Else
                Dim dadp As OleDbDataAdapter
                Dim dset As DataSet
                dadp = New OleDbDataAdapter
                dset = New DataSet
                Try
                    If Not con.State = ConnectionState.Closed Then con.Close()
                    con.Open()
                    sqlselect.Connection = con
                    sqlselect.CommandText = "Select * from Product_Details_tb where Prod_Id=" & Val(Trim(txtProdID.Text)) & ""
                    dadp.SelectCommand = sqlselect
                    dadp.Fill(dset, "Prod_dtls")
                    ' The sub-head joins name, description, type and location with ", ".
                    txtSubHead.Text = dset.Tables("Prod_dtls").Rows(0).Item("Product_Name").ToString
                    txtSubHead.Text = txtSubHead.Text + ", " + dset.Tables("Prod_dtls").Rows(0).Item("Product_Description").ToString
                    txtSubHead.Text = txtSubHead.Text + ", " + dset.Tables("Prod_dtls").Rows(0).Item("Prod_Type").ToString
                    txtSubHead.Text = txtSubHead.Text + ", " + dset.Tables("Prod_dtls").Rows(0).Item("Prod_Location").ToString
                    ' For item invoices, CGST and SGST take Tax1 and Tax2 with IGST at 0 when the
                    ' supplier's state matches the company's state. Otherwise only IGST carries a
                    ' rate, Tax3.
                    If strCmpInvType = "Item" Then
                        If strSuppBState = strCmpState Then
                            comboFill(Me.txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = dset.Tables("Prod_dtls").Rows(0).Item("Tax1").ToString

                            comboFill(Me.txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = dset.Tables("Prod_dtls").Rows(0).Item("Tax2").ToString
                            comboFill(Me.txtTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                            txtTaxNM3.SelectedIndex = 0
                            txtTaxPer3.Text = "0"
                        Else
                            comboFill(Me.txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = "0"

                            comboFill(Me.txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = "0"
                            comboFill(Me.txtTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                            txtTaxNM3.SelectedIndex = 0
                            txtTaxPer3.Text = dset.Tables("Prod_dtls").Rows(0).Item("Tax3").ToString
                        End If

                    End If
                    dset.Tables.Clear()
                    dset.Dispose()
                    dadp.Dispose()
                    con.Close()

                Catch ex As Exception

                End Try
                ' The sub-head stays editable only when strType is "WO".
                If strType = "WO" Then
                    txtSubHead.Enabled = True
                Else
                    txtSubHead.Enabled = False
                End If
            End If

            ' With no product named, units come from every product; otherwise only from this
            ' product's unit rows.
            If txtParti.Text = "" Then
                comboFill(cmbUnit, "Unit_Name", "Product_Details_tb p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id")
            Else
                comboFill(cmbUnit, "Unit_Name", "Product_Unit_dtls p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id" + " and  Prod_Id=" & Val(txtProdID.Text) & "")
            End If
            ' A single unit is selected and locked. With several, the first is selected and the
            ' box stays open for change. With none, nothing is selected.
            If Me.cmbUnit.Items.Count = 1 Then
                Me.cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = False
            ElseIf cmbUnit.Items.Count > 0 Then
                Me.cmbUnit.SelectedIndex = 0

                cmbUnit.Enabled = True
            End If
            ' A supplier-specific rate from Product_SupProvider_dtls wins over the list price. For
            ' example, with no supplier row and a list price of 150, txtRate shows 150.00.
            Dim dSuppRate As Double
            dSuppRate = 0
            If isNoPresent("Supplier_Id", "Product_SupProvider_dtls", "Supplier_Id=" & Val(Trim(lblcustID.Text)) & " and Prod_Id=" & Val(Trim(txtProdID.Text))) Then
                dSuppRate = Val(GetValuefromID("Sup_Rate", "Product_SupProvider_dtls", "Supplier_Id=" & Val(Trim(lblcustID.Text)) & " and Prod_Id=" & Val(Trim(txtProdID.Text))))
            Else
                dSuppRate = Val(GetValuefromID("Product_Price", "Product_Details_tb", " Prod_Id=" & Val(Trim(txtProdID.Text))))
            End If
            txtRate.Text = Format(dSuppRate, "0.00")
            ' The list price is the base of the rate-fluctuation check (grid column 33).
            basicCost.Text = Val(GetValuefromID("Product_Price", "Product_Details_tb", " Prod_Id=" & Val(Trim(txtProdID.Text))))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSubHead_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubHead.LostFocus

    End Sub

    ''' <summary>
    ''' Removes the current grid line, except a line whose column 38 holds "N", which gets a warning
    ''' instead. An exception, for example when there is no current row, ends the handler without a
    ''' message.
    ''' </summary>
    Private Sub btnRemv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemv.Click
        Dim i As Integer
        Try


            i = dgvPurOrd.CurrentRow.Index

            If dgvPurOrd.Item(38, i).Value = "N" Then
                With frmMessgage
                    .strMsgType = "Warning"
                    .strMsgButton = "Diff"

                    .btnClose.Visible = False
                    .btnOk.Visible = True
                    .btnOk.Text = "Ok"

                    .lblMessage.Text = "You Already Received this Product in GRN" & vbNewLine & "Can't Delete this Entry"
                    .ShowDialog(Me)
                End With
                Exit Sub
            End If

            dgvPurOrd.Rows.RemoveAt(i)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Only the left button starts a drag. The shared IsFormBeingDragged flag lets MouseMove act
    ''' until MouseUp clears it.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged = True Then
            Dim point As Point
            ' e.X and e.Y are relative to pnlTop, so the difference from the press point is how
            ' far to move the form.
            point.X = Me.Location.X + (e.X - MouseDownX)
            point.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = point
            point = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = MouseButtons.Left Then
            ' End dragging
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' The colour of lblCustTitle chooses the dialog: at the given colour it opens a new supplier,
    ''' otherwise a new product, both marked as coming from "PO".
    ''' </summary>
    Private Sub OpenNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewToolStripMenuItem.Click
        If lblCustTitle.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
            ' A typed name is passed on only when no supplier ID is loaded, so the new-supplier
            ' form starts with that name.
            If lblcustID.Text = "" Then
                frmSupplierDetails.strCustNM = cmbCustNM.Text
            Else
                frmSupplierDetails.strCustNM = ""
            End If
            frmSupplierDetails.strFrom = "PO"
            frmSupplierDetails.strID = ""
            frmSupplierDetails.lblSup.Text = "Add New Supplier"
            frmSupplierDetails.ShowDialog(Me)
            cmbCustNM.Select()

        Else
            frmProductDetails.strFrom = "PO"
            frmProductDetails.strMode = ""
            frmProductDetails.lblSup.Text = "Add New Product Details"
            frmProductDetails.strProdId = ""
            frmProductDetails.ShowDialog(Me)
            If lblPart.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
            End If
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If lblcustID.Text = "" Then
            frmSupplierDetails.strCustNM = cmbCustNM.Text
        Else
            frmSupplierDetails.strCustNM = ""
        End If
        frmSupplierDetails.strID = ""
        frmSupplierDetails.lblSup.Text = "Add New Supplier"
        frmSupplierDetails.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Editing needs a loaded supplier ID, which is handed to the supplier form with the update
    ''' caption.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lblcustID.Text = "" Then
            Exit Sub
        End If
        frmSupplierDetails.strCustNM = ""
        frmSupplierDetails.strID = lblcustID.Text
        frmSupplierDetails.lblSup.Text = "Update Supplier"
        frmSupplierDetails.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' For purchase orders, shows how far the clicked line's rate (column 5) exceeds the list price
    ''' (column 33) plus the supplier's Flu_Variable percent of it. For example, a price of 200 with
    ''' 10 percent allows 220, so a rate of 230 shows 10.
    ''' </summary>
    Private Sub dgvPurOrd_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseClick
        If strType = "PO" Then
            Dim dDiffVal, dRate, dSuppVal, dRateWithFlu As Double
            lblFluc.Text = ""

            dDiffVal = 0
            dSuppVal = 0
            dRate = 0
            dRateWithFlu = 0
            dSuppVal = Val(GetValuefromID("Flu_Variable", "Supplier_Details_tb", "Supplier_ID=" & Val(Trim(lblcustID.Text))))
            ' The supplier lookup runs before this check, so a header click still reads it but
            ' then leaves the label blank.
            If e.RowIndex < 0 Then Exit Sub
            dRate = Val(dgvPurOrd.Item(5, e.RowIndex).Value & "")
            dDiffVal = Val(dgvPurOrd.Item(33, e.RowIndex).Value & "")
            dRateWithFlu = dSuppVal * dDiffVal / 100
            If dRate > dRateWithFlu + dDiffVal Then
                lblFluc.Text = dRate - (dRateWithFlu + dDiffVal)
            Else
                lblFluc.Text = ""
            End If
        End If


    End Sub
    ''' <summary>
    ''' Fills txtRndof with the rupee fraction of the total, or 100 minus it above 50, and shows the
    ''' total rounded to whole rupees.
    ''' </summary>
    Private Sub calcROundOffTax(ByVal dGrandTot As Double)
        Dim lpnts, i, ipnts As Integer
        Dim strTot As Double
        Dim strP1 As String
        Dim strPV() As String
        Dim k As Integer
        Try
            lpnts = 0
            strTot = dGrandTot
            strP1 = Convert.ToString(strTot)
            strPV = strP1.Split(".")
            ' Padding with "0" reads one decimal as tenths. For example, 1234.5 gives "50", so
            ' ipnts is 50, which is not over 50, and the round-off shows 0.50.
            ipnts = CInt(Microsoft.VisualBasic.Left(strPV(1) & "0", 2))
            ' The fraction is read in paise. For example, 1234.75 gives 75, which
            ' is over 50, so the round-off is 25 and the total shows 1235. A value with no decimal
            ' point has no second part, so the exception sets the round-off to 0.
            If ipnts > 50 Then lpnts = 100 - ipnts Else lpnts = ipnts
        Catch ex As Exception
            lpnts = 0
        End Try
        txtRndof.Text = "0." & Format(lpnts, "00")
        txtPurGrdTot.Text = Round(dGrandTot, 0)
    End Sub

    ''' <summary>
    ''' A supplier must be chosen before the product picker opens. Without one, a message appears
    ''' and focus goes back to the supplier box.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchDataToolStripMenuItem.Click
        Try
            With frmMessgage
                .strMsgType = "Info"
                .strMsgButton = "Diff"

                .btnClose.Visible = False
                .btnOk.Visible = True
                .btnOk.Text = "Ok"
                If Validation.isBlank(cmbCustNM.Text) Then
                    .lblMessage.Text = "Please Select Supplier Name"
                    .ShowDialog(Me)
                    ' When pnlParti is not 28 high, the title's click handler runs first.
                    If pnlParti.Height <> 28 Then
                        lblCustTitle_MouseClick(Me, Nothing)
                    End If

                    cmbCustNM.Select()
                    Exit Sub
                End If
            End With
            ' The picker gets the supplier ID and then sets strSelectedProd and
            ' strSelectedSubHead.
            frmSelectProduct.strPartyId = lblcustID.Text
            frmSelectProduct.strFrom = "PO"
            frmSelectProduct.ShowDialog(Me)
            txtParti.Text = strSelectedProd
            ' Selecting txtParti and then focusing cmbSize moves focus off txtParti, so its
            ' LostFocus handler loads the sizes for the chosen product.
            txtParti.Select()
            cmbSize.Text = strSelectedSubHead
            cmbSize.Focus()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Before the other-details dialog opens, the current line is given a number if it has none.
    ''' </summary>
    Private Sub AddNewDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewDataToolStripMenuItem.Click
        If dgvPurOrd.Rows.Count = 0 Then Exit Sub
        ' Column 37 holds the line's other-details number (Ord_OtherNo) and column 0 the product.
        ' A line without one gets the next free number, so its details stay its own.
        If dgvPurOrd.Item(37, dgvPurOrd.CurrentRow.Index).Value & "" = "" Then
            Dim iNo As Integer = 0
            ' The new number is one more than the highest in column 37. For example, with lines
            ' numbered 1 and 3 and one blank, the blank line gets 4.
            For i As Integer = 0 To dgvPurOrd.Rows.Count - 1
                If Val(dgvPurOrd.Item(37, i).Value & "") > iNo Then iNo = Val(dgvPurOrd.Item(37, i).Value & "")
            Next
            dgvPurOrd.Item(37, dgvPurOrd.CurrentRow.Index).Value = (iNo + 1).ToString
        End If
        frmPOOtherDtls.strSrNo = dgvPurOrd.Item(37, dgvPurOrd.CurrentRow.Index).Value
        frmPOOtherDtls.txtProdCode.Text = dgvPurOrd.Item(0, dgvPurOrd.CurrentRow.Index).Value
        frmPOOtherDtls.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' Wraps text and autosizes rows for column 0 values other than "OK". Nothing values and
    ''' "Error" are skipped first, so the comparison never sees them.
    ''' </summary>
    Private Sub dgvOrdOth_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvOrdOth.CellFormatting
        If e.Value Is Nothing OrElse e.Value.Equals("Error") Then Return
        If e.Value <> "OK" And e.ColumnIndex = 0 Then
            e.CellStyle.WrapMode = DataGridViewTriState.True
            dgvOrdOth.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            dgvOrdOth.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        End If
    End Sub


End Class

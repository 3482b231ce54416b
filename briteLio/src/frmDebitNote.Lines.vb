' Handles the line-entry part of a debit-note form that is tied to a bill of received goods.
' Leaving the product field loads that product's sizes, limited to items received against the
' selected bill; leaving the size field then finds the product id and fills the description, the
' tax names and rates, the unit list, and the received quantity and rate. Every query shares the
' connection `con`, which is closed if open, reopened and then closed again. The rest handles grid
' rows, dragging the form by its top panel, supplier dialogs, the PO quantity check and rounding
' of the grand total.
Imports System.Data.OleDb
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    Private Sub txtParti_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParti.LostFocus


        ' Sizes from the previous product are cleared so that a new product never shows stale
        ' entries.
        cmbSize.Items.Clear()
        cmbSize.SelectedIndex = -1
        Dim strQuery As String = ""
        strQuery = ""
        Dim cmdCustMaster As New OleDbCommand
        Dim daCustMaster As New OleDbDataAdapter
        Dim dsCustMaster As New DataSet
        Dim iIndex As Integer = 0

        Try

            ' The shared connection may have been left open by an earlier handler whose error was
            ' swallowed, so it is closed before Open is called.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmdCustMaster.Connection = con
            ' OleDb binds the ? placeholders by position, so the parameter names are ignored and
            ' the two AddWithValue calls must stay in this order. The subquery limits the result
            ' to products that appear in GRNs for the chosen bill.
            cmdCustMaster.CommandText = "Select Tax1,Tax2,Tax3,Product_size1,Product_size2,Product_size3 from  Product_Details_tb where Product_Name=? and Prod_Id in(select gd.Prod_Id from GRN_Oth_Details gd, GRN_Details_tb g where g.GRN_No=gd.GRN_No and  g.Bill_No=?) order by Product_size1,Product_size2,Product_size3"
            cmdCustMaster.Parameters.AddWithValue("@ProdName", txtParti.Text)
            cmdCustMaster.Parameters.AddWithValue("@BillNo", Trim(cmbBillNo.Text))

            daCustMaster.SelectCommand = cmdCustMaster
            daCustMaster.Fill(dsCustMaster, "PrdList")
            ' Only Product_size1 is taken from each row, one entry per matching product row, so
            ' two products with the same size1 appear twice.
            Do While iIndex <= dsCustMaster.Tables("PrdList").Rows.Count - 1
                strQuery = dsCustMaster.Tables("PrdList").Rows(iIndex)("Product_size1").ToString()
                cmbSize.Items.Add(strQuery)
                iIndex = iIndex + 1

            Loop
            dsCustMaster.Tables("PrdList").Rows.Clear()

            dsCustMaster.Dispose()
            daCustMaster.Dispose()
            con.Close()
            ' Count - 1 = 0 means exactly one size, which is selected at once; with none or
            ' several the user must choose.
            If cmbSize.Items.Count - 1 = 0 Then
                cmbSize.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbSize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSize.LostFocus
        Try
            Dim strWhere As String = ""
            strWhere = ""

            ' The size filter is added to the product-name condition; StrQuoteReplace is applied
            ' to both values because they are concatenated into the SQL text.
            strWhere = " and Product_size1='" & StrQuoteReplace(Trim(cmbSize.Text)) & "'"

            ' The id is written to txtProdID and read back with Val below, so an empty or
            ' non-numeric result becomes 0.
            txtProdID.Text = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name='" & StrQuoteReplace(Trim(txtParti.Text)) & "'  " & strWhere)


            Dim cmdCustMaster As New OleDbCommand
            If txtParti.Text = "" Then
            Else
                Dim daCustMaster As New OleDbDataAdapter
                Dim dsCustMaster As New DataSet
                Try

                    If con.State <> ConnectionState.Closed Then
                        con.Close()
                    End If


                    con.Open()
                    cmdCustMaster.Connection = con
                    cmdCustMaster.CommandText = "Select * from Product_Details_tb where Prod_Id=?"
                    cmdCustMaster.Parameters.Clear()
                    cmdCustMaster.Parameters.AddWithValue("@ProdId", Val(Trim(txtProdID.Text)))
                    daCustMaster.SelectCommand = cmdCustMaster
                    daCustMaster.Fill(dsCustMaster, "Prod_dtls")
                    ' If no product matched, Rows(0) throws and the inner Catch skips the tax fill
                    ' and the cleanup, leaving the earlier field values in place.
                    txtSubHead.Text = dsCustMaster.Tables("Prod_dtls").Rows(0)("Product_Name").ToString()
                    txtSubHead.Text = txtSubHead.Text & ", " & dsCustMaster.Tables("Prod_dtls").Rows(0)("Product_Description").ToString()
                    txtSubHead.Text = txtSubHead.Text & ", " & dsCustMaster.Tables("Prod_dtls").Rows(0)("Prod_Type").ToString()
                    txtSubHead.Text = txtSubHead.Text & ", " & dsCustMaster.Tables("Prod_dtls").Rows(0)("Prod_Location").ToString()

                    ' Taxes are filled only when the invoice type is Item. A customer in the
                    ' company's state gets CGST and SGST from Tax1 and Tax2 with IGST at 0; any
                    ' other state gets CGST and SGST at 0 and IGST from Tax3. Each tax combo is
                    ' filled with a single name and index 0 is selected.
                    If strCmpInvType = "Item" Then
                        If strCustBState = strCmpState Then
                            comboFill(txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = dsCustMaster.Tables("Prod_dtls").Rows(0)("Tax1").ToString()

                            comboFill(txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = dsCustMaster.Tables("Prod_dtls").Rows(0)("Tax2").ToString()

                            comboFill(txtTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                            txtTaxNM3.SelectedIndex = 0
                            txtTaxPer3.Text = "0"
                        Else
                            comboFill(txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = "0"

                            comboFill(txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = "0"

                            comboFill(txtTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                            txtTaxNM3.SelectedIndex = 0
                            txtTaxPer3.Text = dsCustMaster.Tables("Prod_dtls").Rows(0)("Tax3").ToString()
                        End If


                    End If
                    dsCustMaster.Tables.Clear()
                    dsCustMaster.Dispose()
                    daCustMaster.Dispose()
                    con.Close()

                Catch ex As Exception
                End Try

                ' The composed subhead stays editable only for WO entries.
                If strType = "WO" Then
                    txtSubHead.Enabled = True
                Else
                    txtSubHead.Enabled = False
                End If
            End If

            ' With no product, the list shows units linked to any product; otherwise it shows the
            ' units from Product_Unit_dtls for this product id.
            If txtParti.Text = "" Then

                comboFill(cmbUnit, "Unit_Name", "Product_Details_tb p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id")

            Else

                comboFill(cmbUnit, "Unit_Name", "Product_Unit_dtls p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id and  Prod_Id=" & Val(txtProdID.Text) & "")

            End If

            ' One unit is selected and locked, several leave the first selected and editable, and
            ' an empty list leaves the combo as it was.
            If cmbUnit.Items.Count = 1 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = False
            ElseIf cmbUnit.Items.Count > 0 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = True
            End If

            Dim strQuery As String = ""

            Dim daGrnDtls As New OleDbDataAdapter
            Dim dsGrnDtls As New DataSet

            Try
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If

                con.Open()
                ' The same command object is reused, so Parameters.Clear below is required or the
                ' old positional parameter would be bound first.
                cmdCustMaster.Connection = con
                ' Only the first GRN line for this bill and product is used. For example, Qty 12
                ' and Rate 12.5 fill the fields as 12 and 12.50.
                cmdCustMaster.CommandText = "Select Qty,Prod_Id,Rate from GRN_Oth_Details where GRN_No in (select GRN_No from GRN_Details_tb where Bill_No=?) and Prod_Id=?"
                cmdCustMaster.Parameters.Clear()
                cmdCustMaster.Parameters.AddWithValue("@BillNo", cmbBillNo.Text)
                cmdCustMaster.Parameters.AddWithValue("@ProdId", Val(Trim(txtProdID.Text)))
                daGrnDtls.SelectCommand = cmdCustMaster
                daGrnDtls.Fill(dsGrnDtls, "Prod_Dtls")
                If dsGrnDtls.Tables("Prod_Dtls").Rows.Count - 1 >= 0 Then
                    txtQty.Text = dsGrnDtls.Tables("Prod_Dtls").Rows(0)("Qty").ToString()
                    txtRate.Text = Format(Val(dsGrnDtls.Tables("Prod_Dtls").Rows(0)("Rate").ToString()), "0.00")
                End If
                dsGrnDtls.Tables("Prod_Dtls").Rows.Clear()

            Catch ex As Exception
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtSubHead_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubHead.LostFocus
    End Sub


    Private Sub btnRemv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemv.Click
        Try
            ' If there is no current row this line throws and the exception is swallowed.
            Dim rowIndex As Integer = dgvPurOrd.CurrentRow.Index
            ' Column 38 holding N marks a line already received in a GRN, and such a line cannot
            ' be removed.
            If dgvPurOrd.Item(38, rowIndex).Value = "N" Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "You Already Received this Product in GRN" & vbNewLine & "Can't Delete this Entry"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            Else

                dgvPurOrd.Rows.RemoveAt(rowIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' These hold the cursor position inside pnlTop at the moment the left button goes down.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown

        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If

    End Sub

    ''' <summary>
    ''' e.X is measured relative to the panel, and the panel moves with the form. Shifting the form
    ''' by the difference keeps the cursor over the same point: down at X 10 and a move to X 25
    ''' moves the form 15 pixels right.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp

        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If

    End Sub

    Private Sub OpenNewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenNewToolStripMenuItem.Click

        ' The menu acts only when the customer title label has this highlight colour; the
        ' part-label branch does nothing.
        If lblCustTitle.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
            If lblcustID.Text = "" Then
                ' The typed name is passed as a starting value only when no supplier id has been
                ' resolved.
                frmSupplierDetails.strCustNM = cmbCustNM.Text
            Else
                frmSupplierDetails.strCustNM = ""
            End If
            frmSupplierDetails.strID = ""
            frmSupplierDetails.lblSup.Text = "Add New Supplier"
            frmSupplierDetails.ShowDialog(Me)
            cmbCustNM.Select()
        ElseIf lblPart.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then

        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If lblcustID.Text = "" Then
            frmSupplierDetails.strCustNM = cmbCustNM.Text
        Else
            frmSupplierDetails.strCustNM = ""
        End If
        frmSupplierDetails.strID = ""
        frmSupplierDetails.lblSup.Text = "Add New Supplier"
        frmSupplierDetails.ShowDialog(Me)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        ' Editing requires a resolved supplier id; without one the click does nothing.
        If lblcustID.Text <> "" Then
            frmSupplierDetails.strCustNM = ""
            frmSupplierDetails.strID = lblcustID.Text
            frmSupplierDetails.lblSup.Text = "Update Supplier"
            frmSupplierDetails.ShowDialog(Me)
        End If

    End Sub
    Private Sub dgvPurOrd_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseClick

        ' For PO entries the allowed quantity is the old quantity (column 33) plus Flu_Variable
        ' percent of it, and any excess of the current quantity (column 5) is shown. Example: Flu
        ' 10, old 100, qty 115 gives 110 allowed, so the label shows 5.
        If strType = "PO" Then
            lblFluc.Text = ""
            If e.RowIndex < 0 Then Exit Sub
            Dim dFlu As Double
            Dim dQty As Double
            Dim dOldQty As Double
            Dim dNewQty As Double
            dFlu = Val(GetValuefromID("Flu_Variable", "Supplier_Details_tb", "Supplier_ID=" & lblcustID.Text))
            dQty = dgvPurOrd.Item(5, e.RowIndex).Value
            dOldQty = dgvPurOrd.Item(33, e.RowIndex).Value
            dNewQty = (dFlu * dOldQty / 100)
            If dQty > dNewQty + dOldQty Then
                lblFluc.Text = dQty - (dNewQty + dOldQty)
            Else
                lblFluc.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Takes the first two decimal digits of the total as text. For 1234.67 the digits are 67,
    ''' which is above 50, so the round-off is 33 and the field shows 0.33. For 1234.5, "5" &amp;
    ''' "0" gives 50, which is not above 50, so 0.50 is shown. A whole number has no ".", so strs(1)
    ''' throws and the round-off becomes 0.
    ''' </summary>
    Private Sub calcROundOffTax(ByVal dGrandTot As Double)
        Dim iRndOff As Integer = 0
        Dim dgrdTotal As Double
        Try

            dgrdTotal = dGrandTot
            Dim iG As Integer

            Dim strGrn As String = System.Convert.ToString(dgrdTotal)

            Dim strs() As String = strGrn.Split(".")
            iG = Microsoft.VisualBasic.Left(strs(1) & "0", 2)
            If iG > 50 Then

                iRndOff = 100 - iG
            Else
                iRndOff = iG
            End If
        Catch ex As Exception
            iRndOff = 0
        End Try
        txtRndof.Text = "0." & Format(iRndOff, "00")
        ' The grand total is rounded to whole units, and the balance is that figure minus the
        ' advance, rounded again.
        txtInvGrdTot.Text = Round(dGrandTot, 0)
        txtBalance.Text = Round(Val(Val(txtInvGrdTot.Text) - Val(txtAdvance.Text)), 0)

    End Sub

    Private Sub SearchDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchDataToolStripMenuItem.Click
    End Sub


    Private Sub AddNewDataToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewDataToolStripMenuItem.Click
        If dgvPurOrd.Rows.Count = 0 Then Exit Sub
        ' The row's serial from column 40 and its product code from column 0 tell the detail
        ' dialog which line it belongs to.
        frmPOOtherDtls.strSrNo = dgvPurOrd.Item(40, dgvPurOrd.CurrentRow.Index).Value

        frmPOOtherDtls.txtProdCode.Text = dgvPurOrd.Item(0, dgvPurOrd.CurrentRow.Index).Value
        frmPOOtherDtls.ShowDialog(Me)
    End Sub

    Private Sub dgvOrdOth_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvOrdOth.CellFormatting
        ' Empty cells and the Error marker keep their default formatting.
        If e.Value Is Nothing OrElse e.Value.Equals("Error") Then
            Exit Sub
        End If

        ' Column 0 values other than OK are wrapped, and rows grow to fit, so long messages show
        ' in full.
        If e.Value <> "OK" And e.ColumnIndex = 0 Then
            e.CellStyle.WrapMode = DataGridViewTriState.True
            dgvOrdOth.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            dgvOrdOth.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        End If
    End Sub

End Class

Imports System.Data.OleDb

Imports Microsoft.Office.Interop


Partial Public Class frmGRNDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cursor position inside pnlTop when the left button went down; pnlTop_MouseMove measures
    ''' later pointer movement against this point.
    ''' </summary>
    Dim MouseDownX, MouseDownY As Integer

    ''' <summary>
    ''' Read right after the frmSelectProduct dialog closes in SearchDataToolStripMenuItem_Click and
    ''' copied into txtParti and cmbSize.
    ''' </summary>
    Friend strSelectedProd As String
    Friend strSelectedSubHead As String

    Friend WithEvents txtTaxPer2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTaxNM2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTaxPer3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTaxNM3 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the Prod_Id resolved from the particular and size in cmbSize_LostFocus; later queries
    ''' insert it into SQL unquoted, so it must hold a plain number.
    ''' </summary>
    Friend WithEvents txtProdID As System.Windows.Forms.TextBox
    Friend WithEvents cmbSize As System.Windows.Forms.ComboBox
    Friend WithEvents txtParti As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Receives the quantity still outstanding on the PO (ordered minus already received) when GRN
    ''' against PO is required.
    ''' </summary>
    Friend WithEvents txtRQty As System.Windows.Forms.TextBox

    'to avoid list of Size of all products...
    'only size of products which are procured using selected Particular will be displayed
    Private Sub txtParti_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParti.LostFocus

        ' The list is cleared before querying, so sizes from the previously chosen particular
        ' never remain, even when the query below fails.
        cmbSize.Items.Clear()
        cmbSize.SelectedIndex = -1
        Dim strNow As String = ""
        strNow = ""
        Dim sqlselect As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim i As Integer = 0
        Try
Ret:
            Dim strGRN As String = ""
            'if grn is allowed from po then...
            If strGRNRequired = "True" Then
                ' When GRN must come from a PO, only products listed on the PO in txtPO are
                ' offered.
                strGRN = " and Prod_Id in(select Prod_Id from PO_Oth_Details where PO_No='" & StrQuoteReplace(Trim(txtPO.Text)) & "')"
            End If
            'end grn
            If con.State Then con.Close()
            ' The shared connection is closed if it is already open (a non-zero State converts to
            ' True) and then reopened, so Open never runs on an open connection.
            con.Open()
            sqlselect.Connection = con
            sqlselect.CommandText = "Select Tax1,Tax2,Tax3,Product_size1,Product_size2,Product_size3 from  Product_Details_tb where Product_Name='" & StrQuoteReplace(txtParti.Text) & "' " & strGRN & "  order by Product_size1,Product_size2,Product_size3"
            da.SelectCommand = sqlselect
            da.Fill(ds, "PrdList")
            ' Adds one entry per matching product row with no de-duplication, so two products
            ' sharing the same Product_size1 show that size twice; the ORDER BY keeps the list
            ' sorted by size.
            While i <= ds.Tables("PrdList").Rows.Count - 1
                strNow = ds.Tables("PrdList").Rows(i)("Product_size1").ToString()
                cmbSize.Items.Add(strNow)
                i = i + 1
            End While

            ds.Tables("PrdList").Rows.Clear()
            ds.Dispose()
            da.Dispose()
            con.Close()
            ' Count - 1 = 0 means exactly one size matched, so it is preselected; with zero rows
            ' nothing is selected.
            If (cmbSize.Items.Count - 1 = 0) Then 'only single product matches current search so...
                cmbSize.SelectedIndex = 0
            End If

        Catch ex As Exception
        End Try
        ' This sits outside the Try, so autocomplete is set even if the query threw and the list
        ' is empty or partly filled.
        cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    Private Sub cmbSize_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSize.LostFocus
        Try
            Dim rate As Double

            Dim strNow As String = ""
            strNow = " and Product_size1='" & StrQuoteReplace(Trim(cmbSize.Text)) & "' "
            ' Product name plus Product_size1 identify a single product; its Prod_Id drives every
            ' lookup below.
            txtProdID.Text = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name='" & StrQuoteReplace(Trim(txtParti.Text)) & "'  " & strNow)

            If (txtParti.Text = "") Then

            Else
                Dim da As New OleDbDataAdapter
                Dim ds As New DataSet
                Try
                    If con.State = ConnectionState.Open Then con.Close()
                    con.Open()
                    ' sqlselect here is not the local of txtParti_LostFocus but a command object
                    ' shared with the rest of the class.
                    sqlselect.Connection = con
                    ' With an empty txtProdID this SQL is malformed; the exception goes to the
                    ' inner Catch, leaving the description and tax fields unchanged, while the
                    ' code after that Catch still runs.
                    sqlselect.CommandText = "Select * from Product_Details_tb where Prod_Id=" & Trim(txtProdID.Text) & ""
                    da.SelectCommand = sqlselect
                    da.Fill(ds, "Prod_dtls")
                    ' The description is built from the first row as "Name, Description, Type,
                    ' Location".
                    txtSubHead.Text = ds.Tables("Prod_dtls").Rows(0).Item("Product_Name").ToString()
                    txtSubHead.Text = txtSubHead.Text & ", " & ds.Tables("Prod_dtls").Rows(0).Item("Product_Description").ToString()
                    txtSubHead.Text = txtSubHead.Text & ", " & ds.Tables("Prod_dtls").Rows(0).Item("Prod_Type").ToString()
                    txtSubHead.Text = txtSubHead.Text & ", " & ds.Tables("Prod_dtls").Rows(0).Item("Prod_Location").ToString()
                    ' Tax fields are filled only for item-type invoices; otherwise they keep their
                    ' previous values.
                    If (strCmpInvType = "Item") Then
                        ' Same state as the company: CGST and SGST take Tax1 and Tax2 and IGST is
                        ' 0; otherwise CGST and SGST are 0 and IGST takes Tax3. For example,
                        ' Tax1=9, Tax2=9, Tax3=18 gives 9/9/0 in one case and 0/0/18 in the other.
                        If (strSuppBState = strCmpState) Then
                            comboFill(txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                            ' Setting SelectedIndex to 0 throws if comboFill added no item, and
                            ' that exception goes to the inner Catch.
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = ds.Tables("Prod_dtls").Rows(0).Item("Tax1").ToString()

                            comboFill(txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = ds.Tables("Prod_dtls").Rows(0).Item("Tax2").ToString()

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
                            txtTaxPer3.Text = ds.Tables("Prod_dtls").Rows(0).Item("Tax3").ToString()

                        End If
                    End If

                    ds.Tables.Clear()

                    ds.Dispose()
                    da.Dispose()
                    con.Close()

                Catch ex As Exception

                End Try
                ' The description field is editable only for WO entries.
                If (strType = "WO") Then
                    txtSubHead.Enabled = True
                Else
                    txtSubHead.Enabled = False
                End If

            End If

            'fill units of product
            If txtParti.Text = "" Then
                comboFill(cmbUnit, "Unit_Name", "Product_Details_tb p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id")
            Else
                comboFill(cmbUnit, "Unit_Name", "Product_Unit_dtls p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id and  Prod_Id=" & Val(txtProdID.Text) & "")
            End If

            ' A single unit is selected and locked; with several, the first is selected and the
            ' field is left editable; with none, the combo is left as it is.
            If (cmbUnit.Items.Count = 1) Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = False
            ElseIf (cmbUnit.Items.Count > 0) Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = True
            End If
            'end fill unit

            rate = 0

            ' A supplier-specific rate takes priority over the product's list price; for example,
            ' Sup_Rate 120.5 is shown as "120.50".
            If (isNoPresent("Supplier_Id", "Product_SupProvider_dtls", "Supplier_Id=" & lblcustID.Text & " and Prod_Id=" & txtProdID.Text)) Then
                rate = Val(GetValuefromID("Sup_Rate", "Product_SupProvider_dtls", "Supplier_Id=" & lblcustID.Text & " and Prod_Id=" & txtProdID.Text))
            Else
                rate = Val(GetValuefromID("Product_Price", "Product_Details_tb", " Prod_Id=" & txtProdID.Text))
            End If

            txtRate.Text = Format(rate, "0.00")

            'GRN Qty 
            If (strGRNRequired = "True") Then


                Dim POQty, GRNQty As Double
                POQty = 0
                GRNQty = 0

                ' POQty sums this product's quantity on the PO; GRNQty sums what earlier GRNs
                ' against the same PO already received (Val gives 0 when there are none). PO 100
                ' and received 60 puts 40 into both txtRQty and txtQty.
                POQty = Val(GetValuefromID("sum(Qty)", "PO_Oth_Details", " Prod_Id=" & txtProdID.Text & " and PO_No='" & StrQuoteReplace(txtPO.Text) & "'"))

                GRNQty = Val(GetValuefromID("sum(Qty)", "GRN_Oth_Details", " Prod_Id=" & txtProdID.Text & " and GRN_No  in(select  GRN_No from GRN_Details_tb where PO_No='" & StrQuoteReplace(txtPO.Text) & "')"))

                ' The Double is converted implicitly to text when assigned.
                txtRQty.Text = POQty - GRNQty
                txtQty.Text = POQty - GRNQty

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtSubHead_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubHead.LostFocus
    End Sub

    Private Sub btnRemv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemv.Click
        Try

            Dim rowIndx As Integer
            ' With no current row this throws, and the outer Catch leaves both grids unchanged.
            rowIndx = dgvPurOrd.CurrentRow.Index
            ' Column 38 holding "N" marks a line already received, and such a line must not be
            ' deleted.
            If dgvPurOrd.Item(38, rowIndx).Value = "N" Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "You Already Received this Product in GRN" & vbNewLine & "Can't Delete this Entry"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If

            Dim rowno As Integer
            Try
                ' Column 37 of the main row is the key matched against column 2 of dgvOrdOth. The
                ' loop runs backwards so that removing a row does not shift the indexes still to
                ' be visited.
                rowno = dgvOrdOth.Rows.Count - 1
                While (rowno >= 0)
                    If dgvPurOrd.Rows(rowIndx).Cells(37).Value = dgvOrdOth(2, rowno).Value Then
                        dgvOrdOth.Rows.Remove(dgvOrdOth.Rows(rowno))
                    End If
                    rowno = rowno - 1
                End While
            Catch ex As Exception

            End Try
            ' The main row is removed even if removing the linked rows threw, because that inner
            ' Catch swallows the error.
            dgvPurOrd.Rows.RemoveAt(rowIndx)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' IsFormBeingDragged is shared with MouseMove and MouseUp; only the left button starts
            ' a drag.
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim tmp As System.Drawing.Point = New System.Drawing.Point()
            ' e.X is relative to pnlTop, which moves with the form, so the offset from the press
            ' point is the movement. Pressing at X=10 and moving to X=15 shifts the form 5 pixels
            ' right.
            tmp.X = Me.Location.X + (e.X - MouseDownX)
            tmp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = tmp
            tmp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub OpenNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewToolStripMenuItem.Click
        ' The color of lblCustTitle decides whether the menu opens the supplier form or the
        ' product form.
        If lblCustTitle.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
            frmSupplierDetails.strFrom = "GRN"
            'New from context menu on right side click after selecting supplier or in all cases
            If lblcustID.Text = "" Then
                frmSupplierDetails.strCustNM = cmbCustNM.Text
            Else
                frmSupplierDetails.strCustNM = ""
            End If
            frmSupplierDetails.strID = ""
            frmSupplierDetails.lblSup.Text = "Add New Supplier"
            frmSupplierDetails.ShowDialog(Me)
            ' Focus goes back to the supplier combo once the modal dialog closes.
            cmbCustNM.Select()
        Else
            frmProductDetails.strFrom = "GRN"
            frmProductDetails.strMode = ""

            frmProductDetails.lblSup.Text = "Add New Product Details"
            frmProductDetails.strProdId = ""
            frmProductDetails.ShowDialog(Me)
            If lblPart.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
            End If

        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        'New from left side new button 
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
        ' Editing needs a loaded supplier id, which is passed as strID.
        If lblcustID.Text <> "" Then
            frmSupplierDetails.strCustNM = ""
            frmSupplierDetails.strID = lblcustID.Text
            frmSupplierDetails.lblSup.Text = "Update Supplier"
            frmSupplierDetails.ShowDialog(Me)
        End If
    End Sub

    Private Sub dgvPurOrd_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseClick
        Dim rujQty As Double

        ' Fluctuation is checked only for PO entries; a click on the header row (RowIndex < 0)
        ' exits.
        If (strType = "PO") Then

            lblFluc.Text = ""
            If e.RowIndex < 0 Then Exit Sub
            Dim flu As Double
            Dim grnQty, poQty As Double

            'Verify if RUJ
            flu = Val(GetValuefromID("Flu_Variable", "Supplier_Details_tb", "Supplier_ID=" & lblcustID.Text))
            grnQty = dgvPurOrd.Item(5, e.RowIndex).Value
            poQty = dgvPurOrd.Item(33, e.RowIndex).Value
            ' Flu_Variable is a percentage of the PO quantity (column 33) that the received
            ' quantity (column 5) may exceed. With flu 5 and poQty 200 the allowance is 10, so
            ' grnQty 215 shows an excess of 5.
            rujQty = (flu * poQty) / 100

            If grnQty > rujQty + poQty Then
                lblFluc.Text = grnQty - (rujQty + poQty)
            Else
                lblFluc.Text = ""
            End If


        End If
    End Sub
    ''' <summary>
    ''' Sets the round-off text from the first two decimal digits and shows the grand total rounded
    ''' to whole units; dGrdTotal keeps the unrounded value.
    ''' </summary>
    Private Sub calcROundOffTax(ByVal dGrandTot As Double)
        'round off only positive values...
        Dim rpOff As Integer = 0
        Dim [cDbl] As Double
        Dim tempINT As Integer
        Dim stCDbl As String
        Dim semiString() As String


        Try
            [cDbl] = dGrandTot
            stCDbl = Convert.ToString([cDbl])
            semiString = stCDbl.Split(".")
            ' Appending "0" makes one decimal digit count as tens: 1234.3 gives "30", so 0.30.
            ' 1234.567 gives "56", which is above 50, so 100-56=44 and "0.44". A whole number has
            ' no second split part, so the index throws and rpOff becomes 0.
            tempINT = CInt(Microsoft.VisualBasic.Left(semiString(1) & "0", 2))
            ' The sign of the total is not considered, so -12.75 also yields 0.25. If the current
            ' culture writes a comma as the decimal separator, the split finds no "." and the
            ' result is 0.
            If tempINT > 50 Then
                rpOff = 100 - tempINT
            Else
                rpOff = tempINT
            End If


        Catch ex As Exception
            rpOff = 0
        End Try

        dGrdTotal = dGrandTot
        txtRndof.Text = "0." & Format(rpOff, "00")
        txtPurGrdTot.Text = Round(dGrandTot, 0)
    End Sub

    Private Sub SearchDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchDataToolStripMenuItem.Click
        ' e1 is never assigned, so lblCustTitle_MouseClick receives Nothing as its event
        ' arguments.
        Dim e1 As System.Windows.Forms.MouseEventArgs
        Try

            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"

            ' A supplier must be chosen first, because the product picker is filtered by
            ' strPartyId.
            If isBlank(cmbCustNM.Text) Then
                frmMessgage.lblMessage.Text = "Please Select Supplier Name"
                frmMessgage.ShowDialog(Me)
                If pnlParti.Height <> 28 Then
                    lblCustTitle_MouseClick(Me, e1)
                End If
                cmbCustNM.Select()
                Exit Sub
            End If

            frmSelectProduct.strPartyId = lblcustID.Text
            frmSelectProduct.strFrom = "GRN"
            frmSelectProduct.ShowDialog(Me)
            txtParti.Text = strSelectedProd
            ' Selecting txtParti and then focusing cmbSize can raise txtParti.LostFocus, which
            ' reloads the size list for the chosen particular; leaving cmbSize later loads the
            ' product details.
            txtParti.Select()
            cmbSize.Text = strSelectedSubHead
            cmbSize.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AddNewDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewDataToolStripMenuItem.Click
        ' Barcode setting "NR" disables this menu; only "DP" opens the item code form, and any
        ' other value does nothing.
        If strBarCodeSetting = "NR" Then Exit Sub

        If strBarCodeSetting = "DP" Then
            If dgvPurOrd.Rows.Count = 0 Then Exit Sub

            ' The label combines columns 0 and 36 of the current row; column 2 is the quantity
            ' (CInt throws on non-numeric text), column 37 is the line key and column 35 is the
            ' product id.
            frmItemCodeDetails.lblProdDtls.Text = dgvPurOrd.Item(0, dgvPurOrd.CurrentRow.Index).Value & " " & dgvPurOrd.Item(36, dgvPurOrd.CurrentRow.Index).Value
            frmItemCodeDetails.totalQty = CInt(dgvPurOrd.Item(2, dgvPurOrd.CurrentRow.Index).Value)
            frmItemCodeDetails.strSrNo = dgvPurOrd.Item(37, dgvPurOrd.CurrentRow.Index).Value
            frmItemCodeDetails.strProdId = dgvPurOrd.Item(35, dgvPurOrd.CurrentRow.Index).Value

            frmItemCodeDetails.ShowDialog(Me)

            Exit Sub
        End If

    End Sub


    Private Sub dgvOrdOth_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvOrdOth.CellFormatting

    End Sub

End Class

' Fills and checks the invoice line fields and handles several other form events. When the product
' name loses focus, its sizes load from Product_Details_tb. When the size loses focus, the
' matching Prod_Id fills in the description, the GST split, the unit list and the rate. Each query
' closes the shared con if it is open, opens it, and closes it after the data is read, and
' exceptions are caught inside the handlers. Other handlers drag the form by pnlTop, open
' customer, product and selection dialogs, guard row removal in dgvPurOrd, show a purchase-order
' price fluctuation and split a grand total into a round-off.
Imports System.Data.OleDb

Partial Public Class frmInvoiceDtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cursor offset inside pnlTop at the moment the left button went down, so the form keeps the
    ''' same grip point while it is dragged.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    ''' <summary>
    ''' Read after frmSelectProduct closes, to put the chosen product name and size into txtParti
    ''' and cmbSize.
    ''' </summary>
    Friend strSelectedProd, strSelectedSubHead As String

    Friend WithEvents txtParti As System.Windows.Forms.ComboBox
    Friend WithEvents txtProdCode As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Rebuilds the size list for the typed product name, adding each row's Product_size1 in sort
    ''' order, one entry per row even when sizes repeat.
    ''' </summary>
    Private Sub txtParti_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParti.LostFocus
        cmbSize.Items.Clear()
        cmbSize.SelectedIndex = -1
        Dim strName As String = ""
        strName = ""

        Dim cmdSearch As New OleDbCommand ' Search Command
        Dim dtaParty As New OleDbDataAdapter ' adapter
        Dim dtsParty As New DataSet ' dataset
        Dim I As Integer = 0
        Try
            ' OleDbConnection.Open throws when the connection is already open, so the shared con
            ' is closed first.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmdSearch.Connection = con

            cmdSearch.CommandText = "Select Tax1,Tax2,Tax3,Product_size1,Product_size2,Product_size3 from " & _
                  " Product_Details_tb where Product_Name=?" & _
                  " order by Product_size1,Product_size2,Product_size3"
            ' The name is passed as a positional parameter that fills the single ? in the query.
            cmdSearch.Parameters.AddWithValue("@Product_Name", txtParti.Text)

            dtaParty.SelectCommand = cmdSearch
            dtaParty.Fill(dtsParty, "PrdList")
            While I <= dtsParty.Tables("PrdList").Rows.Count - 1

                strName = dtsParty.Tables("PrdList").Rows(I)("Product_size1").ToString
                cmbSize.Items.Add(strName)

                I = I + 1
            End While
            dtsParty.Tables("PrdList").Rows.Clear()
            dtsParty.Dispose()
            dtaParty.Dispose()
            con.Close()

            ' Picks the first size only when the list holds exactly one entry. With several sizes,
            ' the user still has to choose.
            If (cmbSize.Items.Count - 1 = 0) Then cmbSize.SelectedIndex = 0

        Catch ex As Exception

        End Try

        ' Autocomplete is set even when the query failed, and then it works against whatever items
        ' the list holds.
        cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Resolves the product and size into a Prod_Id, then uses that row to fill the description,
    ''' taxes, units and rate. txtProdID must be set before the unit and rate lookups below, because
    ''' they read it.
    ''' </summary>
    Private Sub cmbSize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSize.LostFocus
        Try
            Dim str As String = ""
            ' StrQuoteReplace is applied to both values because they are spliced into the SQL text
            ' for GetValuefromID.
            str = " and Product_size1='" & mdlCmbFunction.StrQuoteReplace(Trim(cmbSize.Text)) & "'"
            txtProdID.Text = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name='" & mdlCmbFunction.StrQuoteReplace(Trim(txtParti.Text)) & "'  " & str)
            If txtParti.Text = "" Then

            Else
                Dim sqlDad As New OleDbDataAdapter
                Dim sqlDst As New DataSet

                Try
                    If con.State <> ConnectionState.Closed Then con.Close()
                    con.Open()

                    ' sqlselect is shared, so its parameters are cleared before and after use to
                    ' keep a stale Prod_Id from binding into another query.
                    sqlselect.Connection = con
                    sqlselect.Parameters.Clear()
                    sqlselect.CommandText = "Select * from Product_Details_tb" & _
                                            " where Prod_Id=?"
                    sqlselect.Parameters.AddWithValue("@Prod_Id", Trim(txtProdID.Text))

                    sqlDad.SelectCommand = sqlselect
                    sqlDad.Fill(sqlDst, "Prod_dtls")
                    sqlselect.Parameters.Clear()

                    ' If no row matches, Rows(0) throws and the inner Catch skips the description,
                    ' taxes and con.Close, but the unit and rate steps below still run.
                    txtSubHead.Text = sqlDst.Tables("Prod_dtls").Rows(0).Item("Product_Name").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & sqlDst.Tables("Prod_dtls").Rows(0).Item("Product_Description").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & sqlDst.Tables("Prod_dtls").Rows(0).Item("Prod_Type").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & sqlDst.Tables("Prod_dtls").Rows(0).Item("Prod_Location").ToString

                    ' Only for "Item" invoices. When the customer's state equals the company
                    ' state, Tax1 and Tax2 go to CGST and SGST and IGST is 0. Otherwise CGST and
                    ' SGST are 0 and IGST takes Tax3.
                    If strCmpInvType = "Item" Then
                        If strCustBState = strCmpState Then
                            comboFill(txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")  'CGST
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = sqlDst.Tables("Prod_dtls").Rows(0).Item("Tax1").ToString

                            'SGST
                            comboFill(txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = sqlDst.Tables("Prod_dtls").Rows(0).Item("Tax2").ToString

                            'IGST
                            comboFill(txtTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                            txtTaxNM3.SelectedIndex = 0
                            txtTaxPer3.Text = "0"

                        Else

                            'CGST
                            comboFill(txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")  'CGST
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = "0"

                            'SGST
                            comboFill(txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = "0"

                            'IGST
                            comboFill(txtTaxNM3, "Tax_Name", "Tax_Details_tb", "Tax_Name='IGST'")
                            txtTaxNM3.SelectedIndex = 0
                            txtTaxPer3.Text = sqlDst.Tables("Prod_dtls").Rows(0).Item("Tax3").ToString

                        End If
                    End If

                    sqlDst.Tables.Clear()
                    sqlDst.Dispose()
                    sqlDad.Dispose()
                    con.Close()

                Catch ex As Exception
                End Try

                ' The description box can be edited only when strType is "WO".
                If strType = "WO" Then
                    txtSubHead.Enabled = True
                Else
                    txtSubHead.Enabled = False
                End If
            End If

            ' With no product name, the unit list is drawn from the units of all products.
            ' Otherwise it uses only the units linked to this Prod_Id in Product_Unit_dtls.
            If txtParti.Text = "" Then
                comboFill(cmbUnit, "Unit_Name", "Product_Details_tb p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id")
            Else
                comboFill(cmbUnit, "Unit_Name", "Product_Unit_dtls p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id and " & _
                              " Prod_Id=" & Val(txtProdID.Text) & "")
            End If

            ' A single unit is selected and locked. With several units the first is selected and
            ' the list stays editable. An empty list is left as it was.
            If cmbUnit.Items.Count = 1 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = False
            ElseIf cmbUnit.Items.Count > 0 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = True
            End If

            'MM_4 Define variable in terms of double-------------------------------------------------------
            Dim dItRate As Double
            dItRate = 0
            'MM_4--------------------------------------------------------------------------------------

            If isNoPresent("Customer_Id", "Product_CustProvider_dtls", "Customer_Id=" & lblcustID.Text & " and Prod_Id=" & Val(txtProdID.Text)) Then
                dItRate = Val(GetValuefromID("Cust_Rate", "Product_CustProvider_dtls", "Customer_Id=" & lblcustID.Text & " and Prod_Id=" & Val(txtProdID.Text)))
            Else
                dItRate = Val(GetValuefromID("Product_Price", "Product_Details_tb", " Prod_Id=" & Val(txtProdID.Text)))
            End If
            txtRate.Text = Format(dItRate, "0.00")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSubHead_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubHead.LostFocus

    End Sub
    ''' <summary>
    ''' Removes the current dgvPurOrd row unless column 38 holds "N", in which case the warning
    ''' below is shown and the row stays. With no current row, CurrentRow is Nothing, and the
    ''' exception is caught.
    ''' </summary>
    Private Sub btnRemv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemv.Click
        Try
            Dim rowIndex As Integer = dgvPurOrd.CurrentRow.Index
            If dgvPurOrd.Item(38, rowIndex).Value = "N" Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "You Already Received this Product in GRN" & vbCrLf & "Can't Delete this Entry"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            dgvPurOrd.Rows.RemoveAt(rowIndex)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A left press on pnlTop starts a drag of the whole form, and the release handler ends it.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' Moves the form by how far the cursor moved from its grip point. Example: with the form at
    ''' (100,200) and the grip at (10,5), a move to (15,9) sets the location to (105,204).
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As System.Drawing.Point = New System.Drawing.Point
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

    ''' <summary>
    ''' The branch follows lblCustTitle's back colour. With the colour given here, it opens the
    ''' customer dialog in add mode, otherwise the product dialog in add mode.
    ''' </summary>
    Private Sub OpenNewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenNewToolStripMenuItem.Click
        If lblCustTitle.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
            frmCustomerDetails.strFrom = "Inv"
            ' The typed customer name is passed on only when no customer is chosen yet, so the new
            ' record starts from that text.
            If lblcustID.Text = "" Then
                frmCustomerDetails.strCustNM = cmbCustNM.Text
            Else
                frmCustomerDetails.strCustNM = ""
            End If
            frmCustomerDetails.strID = ""
            frmCustomerDetails.lblSup.Text = "Add New Customer"
            frmCustomerDetails.ShowDialog(Me)
            cmbCustNM.Select()

        Else
            frmProductDetails.strFrom = "Inv"
            frmProductDetails.strMode = ""
            frmProductDetails.lblSup.Text = "Add New Product Details"
            frmProductDetails.strProdId = ""
            frmProductDetails.ShowDialog(Me)
            If lblPart.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer dialog to add a record, passing the typed name only when lblcustID is
    ''' still empty.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If lblcustID.Text = "" Then
            frmCustomerDetails.strCustNM = cmbCustNM.Text
        Else
            frmCustomerDetails.strCustNM = ""
        End If
        frmCustomerDetails.strID = ""
        frmCustomerDetails.lblSup.Text = "Add New Customer"
        frmCustomerDetails.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Editing needs a chosen customer. With an empty lblcustID, the click does nothing.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lblcustID.Text <> "" Then

            frmCustomerDetails.strCustNM = ""
            frmCustomerDetails.strID = lblcustID.Text
            frmCustomerDetails.lblSup.Text = "Update Customer"

            frmCustomerDetails.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' For purchase orders, shows how far a row's column 5 value exceeds column 33 plus the
    ''' customer's Flu_Variable percent of it. Example: percent 10 on 200 allows 220, so 230 shows
    ''' 10.
    ''' </summary>
    Private Sub dgvPurOrd_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseClick
        If strType = "PO" Then
            lblFluc.Text = ""
            ' A header click has row index -1 and is ignored.
            If e.RowIndex < 0 Then Exit Sub
            Dim dPur_FlValue As Double


            dPur_FlValue = Val(GetValuefromID("Flu_Variable", "Customer_Details_tb", "Customer_ID=" & lblcustID.Text))
            Dim dPur_PurValue As Double
            dPur_PurValue = dgvPurOrd.Item(5, e.RowIndex).Value
            Dim dPur_ProdValue As Double
            dPur_ProdValue = dgvPurOrd.Item(33, e.RowIndex).Value

            Dim dPur_CalcFluVal As Double
            dPur_CalcFluVal = (dPur_FlValue * dPur_ProdValue) / 100

            If dPur_PurValue > dPur_CalcFluVal + dPur_ProdValue Then
                lblFluc.Text = dPur_PurValue - (dPur_CalcFluVal + dPur_ProdValue)
            Else
                lblFluc.Text = ""
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shows the two-digit fraction of the total in txtRndof, puts the total rounded to no decimals
    ''' in txtInvGrdTot, and puts that rounded total minus txtAdvance in txtBalance.
    ''' </summary>
    Private Sub calcROundOffTax(ByVal dGrandTot As Double)
        Dim dVal As Integer = 0
        Dim dGrndTot As Double
        Dim iRndOff As Integer

        Try
            dGrndTot = dGrandTot
            ' Splitting the text at "." gives the fraction digits. A whole total such as 1234 has
            ' no strNo(1), so the Catch sets dVal to 0 and txtRndof shows "0.00".
            Dim rtnStr As String = Convert.ToString(dGrndTot)
            Dim strNo() As String = rtnStr.Split(".")

            ' A "0" is appended so a single digit reads in tens: "5" becomes "50".
            iRndOff = CInt(Microsoft.VisualBasic.Left(strNo(1) & "0", 2))

            ' The fraction is read in paise: a total of 1234.56 gives 56, which is over 50, so dVal
            ' is 100 - 56 = 44 and txtRndof shows "0.44"; 1234.6 gives 60 and 1234.05 gives "0.05".
            If iRndOff > 50 Then
                dVal = 100 - iRndOff
            Else
                dVal = iRndOff
            End If

        Catch ex As Exception
            dVal = 0
        End Try

        txtRndof.Text = "0." & Format(dVal, "00")

        txtInvGrdTot.Text = mdlRoundOff.Round(dGrandTot, 0)
        txtBalance.Text = mdlRoundOff.Round(Val(Val(txtInvGrdTot.Text) - Val(txtAdvance.Text)), 0)

    End Sub
    ''' <summary>
    ''' A customer must be chosen before a product can be picked. Without one, a message appears and
    ''' focus returns to the customer box.
    ''' </summary>
    Private Sub SearchDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchDataToolStripMenuItem.Click
        Try

            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            If Validation.isBlank(cmbCustNM.Text) = True Then

                frmMessgage.lblMessage.Text = "Please Select Customer Name"
                frmMessgage.ShowDialog(Me)
                ' When pnlParti is not 28 high, the customer title's click handler runs before
                ' focus moves.
                If Me.pnlParti.Height <> 28 Then

                    Call lblCustTitle_MouseClick(Me, Nothing)
                End If
                cmbCustNM.Select()
                Exit Sub
            End If
            frmSelectProduct.strPartyId = lblcustID.Text
            frmSelectProduct.strFrom = "Inv"
            frmSelectProduct.ShowDialog(Me)
            ' Selecting txtParti and then focusing cmbSize moves focus away from txtParti, so its
            ' LostFocus handler reloads the sizes.
            txtParti.Text = strSelectedProd
            txtParti.Select()
            cmbSize.Text = strSelectedSubHead
            cmbSize.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the other-details dialog for the current dgvPurOrd row and does nothing when the grid
    ''' has no rows.
    ''' </summary>
    Private Sub AddNewDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewDataToolStripMenuItem.Click
        If dgvPurOrd.Rows.Count = 0 Then Exit Sub
        ' Column 37 holds the line's other-details number (Ord_OtherNo) and column 0 the product.
        frmPOOtherDtls.strSrNo = dgvPurOrd.Item(37, dgvPurOrd.CurrentRow.Index).Value

        frmPOOtherDtls.txtProdCode.Text = dgvPurOrd.Item(0, dgvPurOrd.CurrentRow.Index).Value

        frmPOOtherDtls.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Cells whose value is "Error" keep their default style. Any other value in column 0 except
    ''' "OK", including an empty cell, wraps and makes the column and rows size to fit.
    ''' </summary>
    Private Sub dgvOrdOth_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvOrdOth.CellFormatting
        If e.Value IsNot Nothing AndAlso e.Value.Equals("Error") Then
            Exit Sub
        End If
        ' Under late binding a Nothing value compares as an empty string, so it is not equal to
        ' "OK" and still takes this branch.
        If e.Value <> "OK" And e.ColumnIndex = 0 Then
            e.CellStyle.WrapMode = DataGridViewTriState.True
            dgvOrdOth.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            dgvOrdOth.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        End If
    End Sub
End Class

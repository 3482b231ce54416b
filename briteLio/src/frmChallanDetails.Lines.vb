' Handles product-line entry and window behaviour on a challan form. When the product name box
' loses focus, a size list is built for that product. When the size box loses focus, SizeWhereCnd
' turns the chosen entry back into conditions that resolve the product ID, and the description,
' unit list and rate are filled from it. Both steps rely on the same " X " separator between size
' values. Other handlers open the customer, product, product-search and other-details dialogs by
' setting their shared fields first, remove grid rows, drag the form by its top panel and wrap
' long text in dgvOrdOth.
Imports System.Data.OleDb

Partial Public Class frmChallanDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cursor position inside pnlTop when the left button went down, kept as the grab offset while
    ''' dragging.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Read back into txtParti and cmbSize after the product selection dialog closes.
    ''' </summary>
    Friend strSelectedProd As String
    Friend strSelectedSubHead As String

    ''' <summary>
    ''' WithEvents lets dgvOrdOth_CellFormatting attach to this grid through its Handles clause.
    ''' </summary>
    Friend WithEvents dgvOrdOth As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Rebuilds cmbSize with one display string per matching product row, so the later size lookup
    ''' can work from the chosen text.
    ''' </summary>
    Private Sub txtParti_LostFocus(sender As Object, e As System.EventArgs) Handles txtParti.LostFocus

        ' Clearing first stops sizes from a previously entered product staying in the list.
        cmbSize.Items.Clear()
        cmbSize.SelectedIndex = -1

        Dim strSubHead As String = ""

        strSubHead = ""

        Dim sqlselect As New OleDbCommand
        Dim adpt As New OleDbDataAdapter
        Dim set1 As New DataSet
        Dim i As Integer
        i = 0
        Try
            ' The shared connection is closed if open and then reopened, so the fill always starts
            ' from an open connection.
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlselect.Connection = con
            ' Ordering by the three size columns keeps the combo entries sorted by size.
            sqlselect.CommandText = "Select Tax1,Tax2,Tax3,Product_size1,Product_size2,Product_size3 from  Product_Details_tb where Product_Name='" & StrQuoteReplace(txtParti.Text) & "' order by Product_size1,Product_size2,Product_size3"
            adpt.SelectCommand = sqlselect
            adpt.Fill(set1, "PrdList")

            While i <= set1.Tables("PrdList").Rows.Count - 1
                strSubHead = ""
                ' A size that is empty or "NA" counts as absent. The second and third sizes are
                ' appended only after a first size exists. For example, sizes 10, NA, 20 give "10
                ' X 20".
                If set1.Tables("PrdList").Rows(i)("Product_size1").ToString = "" Or set1.Tables("PrdList").Rows(i)("Product_size1").ToString = "NA" Then
                Else
                    strSubHead = set1.Tables("PrdList").Rows(i)("Product_size1").ToString
                End If


                If set1.Tables("PrdList").Rows(i)("Product_size2").ToString = "" Or set1.Tables("PrdList").Rows(i)("Product_size2").ToString = "NA" Then
                Else
                    If strSubHead = "" Then
                    Else
                        strSubHead = strSubHead & " X " & set1.Tables("PrdList").Rows(i)("Product_size2").ToString
                    End If

                End If

                If set1.Tables("PrdList").Rows(i)("Product_size3").ToString = "" Or set1.Tables("PrdList").Rows(i)("Product_size3").ToString = "NA" Then
                Else
                    If strSubHead = "" Then
                    Else
                        strSubHead = strSubHead & " X " & set1.Tables("PrdList").Rows(i)("Product_size3").ToString
                    End If

                End If
                ' Every row adds an entry, so rows with equal sizes give duplicate entries.
                cmbSize.Items.Add(strSubHead)
                i += 1
            End While


            set1.Tables("PrdList").Rows.Clear()
            set1.Dispose()
            adpt.Dispose()
            con.Close()

            ' Count - 1 = 0 means exactly one size, which is selected automatically. With several
            ' sizes the user must choose.
            If cmbSize.Items.Count - 1 = 0 Then
                cmbSize.SelectedIndex = 0
            End If
            cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Turns the chosen product name and size into a product ID, then fills the description, the
    ''' unit choices and the rate for that product.
    ''' </summary>
    Private Sub cmbSize_LostFocus(sender As Object, e As System.EventArgs) Handles cmbSize.LostFocus
        Dim strWhereCnd As String
        Dim adpt As OleDbDataAdapter
        Dim set1 As DataSet
        Dim price As Double
        Try
            ' Gives the size part of the condition, starting with " and ", so it can be appended
            ' directly after the product name test.
            strWhereCnd = SizeWhereCnd(Trim(cmbSize.Text))

            ' The product ID is resolved from the name plus the size columns that make up the chosen entry.
            txtProdID.Text = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name='" & StrQuoteReplace(Trim(txtParti.Text)) & "'  " & strWhereCnd)

            ' With no product name the detail lookup is skipped, but the unit and rate steps below
            ' still run.
            If txtParti.Text = "" Then

            Else
                adpt = New OleDbDataAdapter
                set1 = New DataSet

                Try
                    If Not con.State = ConnectionState.Closed Then
                        con.Close()
                    End If
                    con.Open()
                    sqlselect.Connection = con
                    ' Val turns an empty or non-numeric ID into 0, so the query stays valid but
                    ' matches whatever has Prod_Id 0.
                    sqlselect.CommandText = "Select * from Product_Details_tb where Prod_Id=" & Val(Trim(txtProdID.Text)) & ""
                    adpt.SelectCommand = sqlselect

                    adpt.Fill(set1, "Prod_dtls")

                    ' Rows(0) throws when nothing matched. The inner Catch absorbs that, so the
                    ' unit and rate steps still run.
                    txtSubHead.Text = set1.Tables("Prod_dtls").Rows(0)("Product_Name").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & set1.Tables("Prod_dtls").Rows(0)("Product_Description").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & set1.Tables("Prod_dtls").Rows(0)("Prod_Type").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & set1.Tables("Prod_dtls").Rows(0)("Prod_Location").ToString

                    set1.Tables.Clear()
                    set1.Dispose()
                    adpt.Dispose()
                    con.Close()
                Catch ex As Exception
                End Try
                ' The description stays editable only when strType is "WO".
                If strType = "WO" Then
                    txtSubHead.Enabled = True
                Else
                    txtSubHead.Enabled = False
                End If

            End If

            ' With no product name, units come from every product. Otherwise only units linked to
            ' this product in Product_Unit_dtls are listed.
            If txtParti.Text = "" Then
                comboFill(cmbUnit, "Unit_Name", "Product_Details_tb p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id")
            Else
                comboFill(cmbUnit, "Unit_Name", "Product_Unit_dtls p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id and  Prod_Id=" & Val(txtProdID.Text) & "")
            End If

            ' A single unit is selected and locked, several units default to the first, and an
            ' empty list leaves the combo untouched.
            If cmbUnit.Items.Count = 1 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = False
            ElseIf cmbUnit.Items.Count > 0 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = True
            End If


            price = 0

            ' A rate stored for this customer and product takes precedence over the product's list
            ' price. A price of 12.5 shows as "12.50".
            If isNoPresent("Customer_Id", "Product_CustProvider_dtls", "Customer_Id=" & Val(lblcustID.Text) & " and Prod_Id=" & Val(txtProdID.Text)) = True Then
                price = Val(GetValuefromID("Cust_Rate", "Product_CustProvider_dtls", "Customer_Id=" & Val(lblcustID.Text) & " and Prod_Id=" & Val(txtProdID.Text)))
            Else
                price = Val(GetValuefromID("Product_Price", "Product_Details_tb", " Prod_Id=" & Val(txtProdID.Text)))
            End If
            txtRate.Text = Format(price, "0.00")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reverses the size display format built in txtParti_LostFocus. For "10 X 20", the two parts
    ''' match size1=10 plus either size2=20 with size3 blank or NA, or size2 blank or NA with
    ''' size3=20. Both row shapes display the same text. Three parts match all three columns
    ''' exactly. A single part constrains only size1.
    ''' </summary>
    Private Function SizeWhereCnd(ByVal strSize As String) As String
        Dim parts() As String = Split(strSize, " X ")
        Dim strCnd As String = "  and Product_size1='" & StrQuoteReplace(Trim(parts(0))) & "' "
        If parts.Length = 2 Then
            strCnd = strCnd & " and ((Product_size2='" & StrQuoteReplace(Trim(parts(1))) & "' and (Product_size3 is null or Product_size3='' or Product_size3='NA')) or ((Product_size2 is null or Product_size2='' or Product_size2='NA') and Product_size3='" & StrQuoteReplace(Trim(parts(1))) & "')) "
        ElseIf parts.Length >= 3 Then
            strCnd = strCnd & " and Product_size2='" & StrQuoteReplace(Trim(parts(1))) & "' and Product_size3='" & StrQuoteReplace(Trim(parts(2))) & "' "
        End If
        Return strCnd
    End Function

    Private Sub txtSubHead_LostFocus(sender As Object, e As System.EventArgs) Handles txtSubHead.LostFocus
    End Sub
    ''' <summary>
    ''' Removes the grid's current row. With no current row the exception is caught and nothing
    ''' changes.
    ''' </summary>
    Private Sub btnRemv_Click(sender As System.Object, e As System.EventArgs) Handles btnRemv.Click
        Dim intRow As Integer
        Try
            intRow = dgvChallan.CurrentRow.Index
            dgvChallan.Rows.RemoveAt(intRow)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Starts a drag of the borderless form from its top panel. Only the left button counts.
    ''' </summary>
    Private Sub pnlTop_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' Shifts the form by how far the cursor moved from the grab point, so the grabbed spot stays
    ''' under the cursor.
    ''' </summary>
    Private Sub pnlTop_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
    ''' <summary>
    ''' The customer title label's colour decides which dialog opens: the customer dialog when it
    ''' has the colour tested here, otherwise the product dialog.
    ''' </summary>
    Private Sub OpenNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewToolStripMenuItem.Click
        If lblCustTitle.BackColor = System.Drawing.ColorTranslator.FromHtml("114, 115, 118") Then
            ' "Chl" identifies this form to the dialog as the caller.
            frmCustomerDetails.strFrom = "Chl"
            ' When no customer is selected yet, the typed name is passed on to prefill the new
            ' customer.
            If lblcustID.Text = "" Then
                frmCustomerDetails.strCustNM = cmbCustNM.Text
            Else
                frmCustomerDetails.strCustNM = ""
            End If
            frmCustomerDetails.strID = ""
            frmCustomerDetails.lblSup.Text = "Add New Customer"
            frmCustomerDetails.ShowDialog(Me)
            ' Focus goes back to the customer combo after the modal dialog closes.
            cmbCustNM.Select()
        Else
            frmProductDetails.strFrom = "Chl"
            frmProductDetails.strMode = ""
            frmProductDetails.lblSup.Text = "Add New Product Details"
            frmProductDetails.strProdId = ""
            frmProductDetails.ShowDialog(Me)

            If lblPart.BackColor = System.Drawing.ColorTranslator.FromHtml("114, 115, 118") Then

            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the customer dialog in add mode, prefilled with the typed name only when no customer
    ''' ID is set.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        If lblcustID.Text = "" Then
            frmCustomerDetails.strCustNM = cmbCustNM.Text
        Else
            frmCustomerDetails.strCustNM = ""
        End If
        frmCustomerDetails.strID = ""
        frmCustomerDetails.lblSup.Text = "Add New Customer"
        frmCustomerDetails.ShowDialog(Me)
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click

        ' Edit opens only when a customer is selected, and it passes that customer's ID.
        If lblcustID.Text <> "" Then

            frmCustomerDetails.strCustNM = ""
            frmCustomerDetails.strID = lblcustID.Text
            frmCustomerDetails.lblSup.Text = "Update Customer"
            frmCustomerDetails.ShowDialog(Me)
        End If

    End Sub

    Private Sub dgvPurOrd_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvChallan.CellMouseClick

    End Sub

    ''' <summary>
    ''' Product search requires a customer name first and shows a message otherwise.
    ''' </summary>
    Private Sub SearchDataToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SearchDataToolStripMenuItem.Click
        Try
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"

            If Validation.isBlank(cmbCustNM.Text) = True Then
                frmMessgage.lblMessage.Text = "Please Select Customer Name"
                frmMessgage.ShowDialog(Me)
                If pnlParti.Height <> 28 Then
                    lblCustTitle_MouseClick(Me, Nothing)
                End If
                cmbCustNM.Select()
                Exit Sub
            End If

            ' The dialog receives the current customer ID and the "Chl" caller code before it is
            ' shown.
            frmSelectProduct.strPartyId = lblcustID.Text
            frmSelectProduct.strFrom = "Chl"
            frmSelectProduct.ShowDialog(Me)
            ' Focusing txtParti before moving focus to cmbSize raises txtParti's LostFocus, which
            ' loads the size list for the chosen product.
            txtParti.Text = strSelectedProd
            txtParti.Select()
            cmbSize.Text = strSelectedSubHead
            cmbSize.Focus()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub AddNewDataToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles AddNewDataToolStripMenuItem.Click
        ' Does nothing on an empty grid, because CurrentRow would not exist.
        If dgvChallan.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Column 19 holds the line's other-details number (Ord_OtherNo) and column 0 the product.
        frmPOOtherDtls.strSrNo = dgvChallan.Item(19, dgvChallan.CurrentRow.Index).Value
        frmPOOtherDtls.txtProdCode.Text = dgvChallan.Item(0, dgvChallan.CurrentRow.Index).Value
        frmPOOtherDtls.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Wraps text in the first column when it is not "OK", and switches the column and rows to
    ''' auto-size so the wrapped text fits.
    ''' </summary>
    Private Sub dgvOrdOth_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvOrdOth.CellFormatting
        If e.Value Is Nothing OrElse e.Value.Equals("Error") Then
            Exit Sub
        End If
        If e.Value <> "OK" And e.ColumnIndex = 0 Then
            e.CellStyle.WrapMode = DataGridViewTriState.True
            dgvOrdOth.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            dgvOrdOth.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        End If
    End Sub

End Class

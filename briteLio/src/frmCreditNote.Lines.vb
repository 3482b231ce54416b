' Handles the product-line part of a credit note form: leaving the product name lists that
' product's sizes on the chosen invoice, and leaving the size resolves the product id, builds a
' description, sets GST rates, loads units and copies quantity and rate from the invoice line.
' Fill txtParti and cmbInvNo before cmbSize, because the size step queries with both. Every query
' closes and reopens the shared connection con, and empty Catch blocks swallow errors, so a failed
' step simply leaves its later fields unset. Other handlers edit the line grid, drag the form by
' its top panel, open customer dialogs, show price fluctuation and compute round-off and balance.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System

Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cursor position inside pnlTop at the left-button press; MouseMove shifts the form by the
    ''' distance from this point.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    ''' <summary>
    ''' calcROundOffTax reads txtAdvance and writes txtBalance as the rounded grand total minus this
    ''' advance.
    ''' </summary>
    Friend WithEvents txtAdvance As System.Windows.Forms.TextBox
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Refills cmbSize with Product_size1 of every product row that has this name and whose Prod_Id
    ''' appears on invoice cmbInvNo, sorted by the three size columns; a size found on several rows
    ''' is added once per row.
    ''' </summary>
    Private Sub txtParti_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParti.LostFocus
        cmbSize.Items.Clear()
        cmbSize.SelectedIndex = -1
        Dim strSize As String = ""
        strSize = ""

        Dim cmdPrd As New OleDbCommand
        Dim daPrd As New OleDbDataAdapter
        Dim dsPrd As New DataSet
        Dim i As Integer = 0
        Try
            ' A State other than Closed is nonzero, so an open connection is closed first and Open
            ' does not fail.
            If con.State Then con.Close()
            con.Open()
            cmdPrd.Connection = con
            ' OleDb binds parameters by position, not name, so the AddWithValue order must match
            ' the ? order: product name first, then invoice number.
            cmdPrd.CommandText = "Select Tax1,Tax2,Tax3,Product_size1,Product_size2,Product_size3 from  Product_Details_tb where Product_Name=? and Prod_Id in(select Prod_Id from Inv_Oth_Details where Inv_No=?) order by Product_size1,Product_size2,Product_size3"
            cmdPrd.Parameters.AddWithValue("@Product_Name", txtParti.Text)
            cmdPrd.Parameters.AddWithValue("@Inv_No", Trim(cmbInvNo.Text))
            daPrd.SelectCommand = cmdPrd

            daPrd.Fill(dsPrd, "PrdList")
            For i = 0 To dsPrd.Tables("PrdList").Rows.Count - 1
                strSize = dsPrd.Tables("PrdList").Rows(i).Item("Product_size1").ToString
                cmbSize.Items.Add(strSize)
            Next
            dsPrd.Tables("PrdList").Rows.Clear()
            dsPrd.Dispose()
            daPrd.Dispose()
            con.Close()
            ' Count - 1 = 0 means exactly one size, which is preselected; with none or several,
            ' SelectedIndex stays -1.
            If cmbSize.Items.Count - 1 = 0 Then cmbSize.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the name and size to find Prod_Id, then fills the description, tax fields, unit list,
    ''' quantity and rate; every later query here depends on txtProdID.
    ''' </summary>
    Private Sub cmbSize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSize.LostFocus
        Try
            Dim strProdValues As String = ""
            strProdValues = " and Product_size1='" & StrQuoteReplace(Trim(cmbSize.Text)) & "'"
            ' StrQuoteReplace escapes quotes because the name and size are concatenated into the
            ' SQL text, not passed as parameters.
            txtProdID.Text = GetValuefromID("Prod_Id", "Product_Details_tb", "Product_Name='" & StrQuoteReplace(Trim(txtParti.Text)) & "'  " & strProdValues)
            Dim cmdChkPhone As OleDbCommand
            cmdChkPhone = New OleDbCommand
            If txtParti.Text = "" Then
            Else
                Dim da_Prod As New OleDbDataAdapter
                Dim ds_Prod As New DataSet
                Try
                    If con.State Then con.Close()
                    con.Open()
                    cmdChkPhone.Connection = con
                    cmdChkPhone.CommandText = "Select * from Product_Details_tb where Prod_Id=?"
                    ' Val turns an empty or non-numeric id into 0, which matches no product.
                    cmdChkPhone.Parameters.AddWithValue("@Prod_Id", Val(Trim(txtProdID.Text)))
                    da_Prod.SelectCommand = cmdChkPhone
                    da_Prod.Fill(ds_Prod, "Prod_dtls")
                    ' Rows(0) throws when no product matched; the inner Catch then skips the rest
                    ' of this block, including the tax fields.
                    txtSubHead.Text = ds_Prod.Tables("Prod_dtls").Rows(0).Item("Product_Name").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & ds_Prod.Tables("Prod_dtls").Rows(0).Item("Product_Description").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & ds_Prod.Tables("Prod_dtls").Rows(0).Item("Prod_Type").ToString
                    txtSubHead.Text = txtSubHead.Text & ", " & ds_Prod.Tables("Prod_dtls").Rows(0).Item("Prod_Location").ToString
                    ' For item invoices, when the customer billing state equals the company state,
                    ' Tax1 goes to CGST and Tax2 to SGST with IGST at 0; otherwise CGST and SGST
                    ' are 0 and Tax3 goes to IGST. Each tax combo is refilled with one name, which
                    ' is then selected.
                    If strCmpInvType = "Item" Then
                        If strCustBState = strCmpState Then
                            comboFill(Me.txtTaxNM1, "Tax_Name", "Tax_Details_tb", "Tax_Name='CGST'")
                            txtTaxNM1.SelectedIndex = 0
                            txtTaxPer1.Text = ds_Prod.Tables("Prod_dtls").Rows(0).Item("Tax1").ToString
                            comboFill(Me.txtTaxNM2, "Tax_Name", "Tax_Details_tb", "Tax_Name='SGST'")
                            txtTaxNM2.SelectedIndex = 0
                            txtTaxPer2.Text = ds_Prod.Tables("Prod_dtls").Rows(0).Item("Tax2").ToString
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
                            txtTaxPer3.Text = ds_Prod.Tables("Prod_dtls").Rows(0).Item("Tax3").ToString
                        End If
                    End If

                    ds_Prod.Tables.Clear()
                    ds_Prod.Dispose()
                    da_Prod.Dispose()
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
            ' With no product name, units of all products are listed; otherwise only the units
            ' linked to this Prod_Id.
            If txtParti.Text = "" Then
                comboFill(Me.cmbUnit, "Unit_Name", "Product_Details_tb p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id")
            Else
                comboFill(Me.cmbUnit, "Unit_Name", "Product_Unit_dtls p, Unit_Dtls u", " u.Unit_Id=p.Unit_Id and  Prod_Id=" & Val(txtProdID.Text) & "")
            End If
            ' A single unit is selected and locked; with several, the first is selected and the
            ' user may change it; with none, the combo is left as it is.
            If cmbUnit.Items.Count = 1 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = False
            ElseIf cmbUnit.Items.Count > 0 Then
                cmbUnit.SelectedIndex = 0
                cmbUnit.Enabled = True
            End If
            Dim daUt As New OleDbDataAdapter
            Dim dsUt As New DataSet
            Try
                If con.State Then con.Close()
                con.Open()
                cmdChkPhone.Connection = con
                ' The command still holds the Prod_Id parameter from the product query, so it is
                ' cleared; otherwise the positional parameters would not match this query.
                cmdChkPhone.Parameters.Clear()
                cmdChkPhone.CommandText = "Select Qty,Prod_Id,Rate from Inv_Oth_Details where Inv_No=? and  Prod_Id=?"
                cmdChkPhone.Parameters.AddWithValue("@Inv_No", cmbInvNo.Text)
                cmdChkPhone.Parameters.AddWithValue("@Prod_Id", Val(Trim(txtProdID.Text)))
                daUt.SelectCommand = cmdChkPhone
                daUt.Fill(dsUt, "Prod_Dtls")
                ' Only the first matching invoice line supplies Qty and Rate; with no match, the
                ' fields keep their old values.
                If dsUt.Tables("Prod_Dtls").Rows.Count - 1 >= 0 Then
                    txtQty.Text = dsUt.Tables("Prod_Dtls").Rows(0).Item("Qty").ToString
                    txtRate.Text = dsUt.Tables("Prod_Dtls").Rows(0).Item("Rate").ToString
                End If
                dsUt.Tables("Prod_Dtls").Rows.Clear()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSubHead_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubHead.LostFocus
    End Sub

    ''' <summary>
    ''' Column 38 holding "N" marks a line already received in GRN, so it is kept and a warning
    ''' shown; an error such as having no current row is ignored.
    ''' </summary>
    Private Sub btnRemv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemv.Click
        Try
            Dim Index As Integer

            Index = dgvPurOrd.CurrentRow.Index

            If dgvPurOrd.Item(38, Index).Value = "N" Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "You Already Received this Product in GRN" & vbCrLf & "Can't Delete this Entry"
                frmMessgage.ShowDialog(Me)
            Else
                dgvPurOrd.Rows.RemoveAt(Index)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to pnlTop, which moves with the form, so each event moves the form
    ''' by the offset from the press point; pressing at X=40 and moving to X=55 moves the form 15 px
    ''' right.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim point As Point = New Point
            point.X = Me.Location.X + (e.X - MouseDownX)
            point.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = point
            point = Nothing
        End If

    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub OpenNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewToolStripMenuItem.Click
        ' Acts only when lblCustTitle has the colour parsed from this string; the lblPart branch
        ' does nothing.
        If lblCustTitle.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
            ' A blank lblcustID means no existing customer is loaded, so the typed name is passed
            ' to prefill the new customer dialog.
            If lblcustID.Text = "" Then
                frmCustomerDetails.strCustNM = Me.cmbCustNM.Text
            Else
                frmCustomerDetails.strCustNM = ""
            End If
            frmCustomerDetails.strID = ""
            frmCustomerDetails.lblSup.Text = "Add New Customer"
            frmCustomerDetails.ShowDialog(Me)
            Me.cmbCustNM.Select()
        ElseIf lblPart.BackColor = ColorTranslator.FromHtml("114, 115, 118") Then
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If lblcustID.Text = "" Then
            frmCustomerDetails.strCustNM = Me.cmbCustNM.Text
        Else
            frmCustomerDetails.strCustNM = ""
        End If
        frmCustomerDetails.strID = ""
        frmCustomerDetails.lblSup.Text = "Add New Customer"
        frmCustomerDetails.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Editing opens only when a customer id is loaded; strCustNM is cleared so the dialog loads by
    ''' strID.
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
    ''' For PO rows, shows how far the current rate (column 5) exceeds the default rate (column 33)
    ''' plus the customer's Flu_Variable percent: with 10%, a default of 200 and a current of 230,
    ''' the limit is 220 and 10 is shown. Header clicks (RowIndex &lt; 0) are ignored.
    ''' </summary>
    Private Sub dgvPurOrd_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvPurOrd.CellMouseClick
        If strType = "PO" Then
            lblFluc.Text = ""
            If e.RowIndex < 0 Then Exit Sub
            Dim dFlcVal As Double = Val(GetValuefromID("Flu_Variable", "Customer_Details_tb", "Customer_ID=" & lblcustID.Text))
            Dim dCurrntValue As Double = dgvPurOrd.Item(5, e.RowIndex).Value
            Dim dDefValue As Double = dgvPurOrd.Item(33, e.RowIndex).Value
            Dim dFlcDiffValue As Double = (dFlcVal * dDefValue) / 100

            If dCurrntValue > dFlcDiffValue + dDefValue Then
                lblFluc.Text = dCurrntValue - (dFlcDiffValue + dDefValue)
            Else
                lblFluc.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Takes the first two decimal digits of the total's string form: above 50 it shows 100 minus
    ''' them, otherwise the digits, as "0.xx". For 1234.67, the digits 67 give "0.33". A whole
    ''' number has no "." part, so s(1) throws and the round-off is "0.00".
    ''' </summary>
    Private Sub calcROundOffTax(ByVal dGrandTot As Double)
        Dim GrandTot As Integer = 0


        Dim dAns As Double = dGrandTot
        Dim GrndTot As String
        GrndTot = System.Convert.ToString(dAns)
        Dim s() As String
        Try
            Dim strstring As String
            strstring = GrndTot
            Dim ch As Char

            ch = "."

            s = strstring.Split(ch)

            ' Appending "0" makes one decimal digit count as tens: 1234.5 gives "50", not "5".
            Dim StartDec As Integer = Microsoft.VisualBasic.Left(s(1) & "0", 2)
            If StartDec > 50 Then
                GrandTot = 100 - StartDec
            Else
                GrandTot = StartDec
            End If
        Catch ex As Exception
            GrandTot = 0
        End Try

        txtRndof.Text = "0." & Format(GrandTot, "00")
        txtInvGrdTot.Text = Round(dGrandTot, 0)
        ' The balance is the rounded grand total minus the advance, rounded to a whole number.
        txtBalance.Text = Round(Val(Val(txtInvGrdTot.Text) - Val(txtAdvance.Text)), 0)
    End Sub
    Private Sub SearchDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchDataToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Needs at least one row; passes the current row's column 40 as strSrNo and column 0 as the
    ''' product code to the detail dialog.
    ''' </summary>
    Private Sub AddNewDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewDataToolStripMenuItem.Click
        If dgvPurOrd.Rows.Count = 0 Then Exit Sub

        frmPOOtherDtls.strSrNo = dgvPurOrd.Item(40, dgvPurOrd.CurrentRow.Index).Value
        frmPOOtherDtls.txtProdCode.Text = dgvPurOrd.Item(0, dgvPurOrd.CurrentRow.Index).Value
        frmPOOtherDtls.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' Wraps non-"OK" text in column 0 and autosizes that column and all rows so the full text
    ''' shows; Nothing and "Error" values return first, which also keeps the &lt;&gt; comparison
    ''' away from Nothing.
    ''' </summary>
    Private Sub dgvOrdOth_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvOrdOth.CellFormatting

        If e.Value Is Nothing OrElse e.Value.Equals("Error") Then Exit Sub
        If (e.Value <> "OK" And e.ColumnIndex = 0) Then
            e.CellStyle.WrapMode = DataGridViewTriState.True

            Me.dgvOrdOth.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            Me.dgvOrdOth.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        End If

    End Sub
End Class

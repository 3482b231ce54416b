' Builds the customer address and the product list on the challan form once a customer is picked,
' and can lock a product into the entry fields from its item code. It loads a grid row back into
' those fields, keeps a running total of the grid's sixth column, and sends the save buttons to
' save with or without printing. The methods share the form's connection con, the reusable command
' sqlselect and lblcustID. custDetails must set lblcustID before it builds the customer-filtered
' product query, and txtProdCode_LostFocus fills the same txtParti and cmbSize controls that a
' grid double-click sets.
Imports System.Data.OleDb
Partial Public Class frmChallanDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnEdit As System.Windows.Forms.Button

    'Customer Info
    Private Sub custDetails()
        If cmbCustNM.Text = "" Then
            btnEdit.Visible = True
            Exit Sub
        End If
        Try
            Dim strVal2 As String = ""
            Dim bGSTApp As Boolean = False
            Dim strCust As String = ""
            Dim strcity As String = ""
            Dim strPincode As String = ""

            Dim SelectCommand As New OleDbCommand
            Dim das_1 As New OleDbDataAdapter
            Dim ds_1 As New DataSet

            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            ' sqlselect is a shared command, so its parameters are cleared both before and after
            ' the fill. The Finally clears them even when Fill throws, so the next caller never
            ' inherits this customer-name parameter.
            sqlselect.Connection = con

            sqlselect.CommandText = "select * from Customer_Details_tb where Customer_Name = ?"
            sqlselect.Parameters.Clear()
            sqlselect.Parameters.AddWithValue("?", Trim(cmbCustNM.Text))
            da.SelectCommand = sqlselect
            Try
                da.Fill(ds, "Customer_Details_tb")
            Finally
                sqlselect.Parameters.Clear()
            End Try
            Dim i As Integer = 0

            ' i is always 0, so this only tests whether at least one row came back, and only the
            ' first row is used. Zero rows gives 0 <= -1, which takes the Else branch.
            If i <= (ds.Tables("Customer_Details_tb").Rows.Count - 1) Then
                lblcustID.Text = ds.Tables("Customer_Details_tb").Rows(0)("Customer_ID").ToString
                strCust = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB1").ToString()

                ' Each non-empty address line is made to end in one comma before the next is
                ' joined with a space. For B1 "12 Hill Rd", B2 "Block 4," and an empty B3, this
                ' gives "12 Hill Rd, Block 4,".
                If strCust = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strCust, 1) = "," Then

                    Else
                        strCust = strCust & ","
                    End If
                End If
                ' If the first address line was empty, the second line starts the address with no
                ' leading space.
                If strCust = "" Then
                    strCust = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB2").ToString()
                Else
                    If ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB2").ToString <> "" Then
                        strCust = strCust & " " & ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB2").ToString()
                    End If

                End If

                If strCust = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strCust, 1) = "," Then

                    Else
                        strCust = strCust & ","
                    End If
                End If

                ' The third line follows the same rule: it starts the text if all is still empty,
                ' or is appended after a space.
                If strCust = "" Then
                    strCust = ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB3").ToString()
                Else
                    If ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB3").ToString <> "" Then
                        strCust = strCust & " " & ds.Tables("Customer_Details_tb").Rows(0)("Customer_AddressB3").ToString()
                    End If
                End If

                If strCust = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strCust, 1) = "," Then

                    Else
                        strCust = strCust & ","
                    End If
                End If

                ' Closes the street part with a comma and a line break, so the city begins on a
                ' new line. The example becomes "12 Hill Rd, Block 4," followed by CRLF.
                If strCust = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strCust, 1) = "," Then
                        strCust = strCust & vbCrLf

                    Else
                        strCust = strCust & "," & vbCrLf
                    End If
                End If


                ' A Master_ID that is empty or "0" skips the city lookup, so no city is added.
                If ds.Tables("Customer_Details_tb").Rows(0)("Master_ID").ToString = "" Or ds.Tables("Customer_Details_tb").Rows(0)("Master_ID").ToString = "0" Then
                Else
                    SelectCommand.Connection = con
                    ' Rows(0) expects a matching Master_City_info row. If none exists, the read
                    ' throws and the outer Catch shows the message.
                    SelectCommand.CommandText = "Select * from Master_City_info where Master_ID=" & ds.Tables("Customer_Details_tb").Rows(0)("Master_ID").ToString
                    das_1.SelectCommand = SelectCommand
                    das_1.Fill(ds_1, "MasterCity")

                    strSuppBState = ds_1.Tables("MasterCity").Rows(0)("Master_State").ToString()
                    strcity = ds_1.Tables("MasterCity").Rows(0)("Master_City").ToString()

                    ds_1.Tables("MasterCity").Rows.Clear()
                End If

                If strcity = "" Then
                Else
                    ' The city is appended with no separator, because the text already ends in a
                    ' line break or is empty.
                    strCust = strCust & "" & strcity
                End If

                ' The pincode joins as "-" after a trailing comma, otherwise as " - ", and always
                ' gets its own trailing comma. With city "Riverton" and pin "400001" the text ends
                ' "Riverton - 400001,".
                If ds.Tables("Customer_Details_tb").Rows(0)("Pincode").ToString = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strCust, 1) = "," Then
                        strCust = strCust & "-" & ds.Tables("Customer_Details_tb").Rows(0)("Pincode").ToString & ","

                    Else
                        strCust = strCust & " - " & ds.Tables("Customer_Details_tb").Rows(0)("Pincode").ToString & ","
                    End If
                End If
                ' The state follows the pin's comma after a space and closes with a period, giving
                ' "..., 400001, Coastal." If it follows no comma, one is added first.
                If strSuppBState = "" Then
                Else
                    If Microsoft.VisualBasic.Right(strCust, 1) = "," Then
                        strCust = strCust & " " & strSuppBState & "."

                    Else
                        strCust = strCust & "," & strSuppBState & "."
                    End If
                End If


                ' The column text is converted to Boolean. A value that cannot convert throws and
                ' lands in the Catch.
                bGSTApp = ds.Tables("Customer_Details_tb").Rows(0)("Customer_GSTApplicable").ToString
                txtAddr.Text = strCust
                txtAddr.Enabled = False
                lblcustID.Text = ds.Tables("Customer_Details_tb").Rows(i)("Customer_ID").ToString
                ' The string is read as red, green and blue parts, giving a grey that marks the
                ' address as read-only.
                txtAddr.ForeColor = ColorTranslator.FromHtml("114,115,118")
                btnEdit.Visible = True

            Else
                ' No matching customer clears the ID and hides the edit button.
                lblcustID.Text = ""
                txtAddr.Enabled = False
                btnEdit.Visible = False
            End If

            ds.Tables("Customer_Details_tb").Rows.Clear()

            ' Limits the product list to products linked to this customer's ID in
            ' Product_CustProvider_dtls. This is why lblcustID must be set above first.
            comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select Prod_Id from Product_CustProvider_dtls where Customer_Id=" & lblcustID.Text & ")")
            ' A customer with no linked product gets the full product list instead.
            If txtParti.Items.Count > 0 Then
            Else
                comboFill(txtParti, "Product_Name", "Product_Details_tb", "")
            End If
            ' Autocomplete suggests from the items just loaded into the combo.
            txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txtParti.AutoCompleteSource = AutoCompleteSource.ListItems

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Strips digits, backspace characters, whitespace and hyphens. For example, "AB 12-c" becomes
    ''' "ABc".
    ''' </summary>
    Private Function CleanInputAlphabet(str As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(str, "[0-9\b\s-]", "")
    End Function

    Private Function CleanInputNumber(str As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(str, "[a-zA-Z\b\s-.]", "")
    End Function

    ''' <summary>
    ''' Gives txtPer a default of "1" before a quantity is typed. The blank check must come first,
    ''' because Asc raises an error on an empty string.
    ''' </summary>
    Private Sub txtQty_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If Validation.isBlank(txtPer.Text) Then
            txtPer.Text = "1"
        End If

        ' Asc reads only the first character, so "x5" is reset to "1" while "5x" is kept.
        If Validation.IsAlpha(Asc(txtPer.Text)) Then
            txtPer.Text = "1"
        End If
    End Sub

    Private Sub txtProdCode_LostFocus(sender As Object, e As System.EventArgs) Handles txtProdCode.LostFocus
        Dim strProdId, strItemCodeNoWholeSale As String
        strItemCodeNoWholeSale = ""

        If txtProdCode.Text = "" Then
            Exit Sub
        End If

        ' Looks up the product ID for the typed item code in ItemCode_Details.
        strProdId = GetValuefromID("Prod_Id", "ItemCode_Details", "ItemCode='" & StrQuoteReplace(Trim(txtProdCode.Text)) & "'")

        ' The fields are unlocked first and locked again below only when a product row is found.
        txtParti.Enabled = True
        cmbSize.Enabled = True
        ' Unless the setting is "NR", an unknown code shows a warning and returns focus to the
        ' code box. Under "NR" the lookup goes on with an empty ID, the query text is incomplete,
        ' and the empty Catch leaves the fields unlocked.
        If strBarCodeSetting = "NR" Then
        Else
            If strProdId = "" Then
                Try
                    frmMessgage.strMsgType = "Warning"
                    frmMessgage.strMsgButton = "Diff"
                    frmMessgage.btnClose.Visible = False
                    frmMessgage.btnOk.Visible = True
                    frmMessgage.btnOk.Text = "Ok"
                    frmMessgage.lblMessage.Text = "No Item Code Found."
                    frmMessgage.ShowDialog(Me)
                    txtProdCode.Select()
                    Exit Sub
                Catch ex As Exception
                End Try
            End If
        End If

        Dim SelectCommand As New OleDbCommand
        Dim das_1 As New OleDbDataAdapter
        Dim ds_1 As New DataSet
        Try
            ' Closes any open connection and reopens it before this lookup.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            SelectCommand.Connection = con
            ' strItemCodeNoWholeSale is empty here, so it adds nothing to the query.
            SelectCommand.CommandText = "Select * from Product_Details_tb where Prod_Id=" & strProdId & " " & strItemCodeNoWholeSale
            das_1.SelectCommand = SelectCommand
            das_1.Fill(ds_1, "Prod_Dtls")
            ' A found product fills the name and size, then disables both fields so they match the
            ' item code.
            If ds_1.Tables("Prod_Dtls").Rows.Count - 1 >= 0 Then
                txtParti.Text = ds_1.Tables("Prod_Dtls").Rows(0)("Product_Name").ToString
                cmbSize.Text = ds_1.Tables("Prod_Dtls").Rows(0)("Product_size1").ToString
                txtParti.Select()
                cmbSize.Select()
                txtParti.Enabled = False
                cmbSize.Enabled = False
            End If

            ds_1.Tables("Prod_Dtls").Rows.Clear()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Copies grid columns 0 to 16, 20, 21 and 24 of the double-clicked row into the entry fields
    ''' and keeps its index in iCurRow. A header double-click (RowIndex -1) or an empty cell throws,
    ''' and the method leaves any fields already copied as they are.
    ''' </summary>
    Private Sub dgvInvoicePrevious_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvChallan.CellMouseDoubleClick
        Try
            iCurRow = e.RowIndex
            txtParti.Text = dgvChallan.Item(0, iCurRow).Value.ToString
            txtSubHead.Text = dgvChallan.Item(1, iCurRow).Value.ToString
            txtQty.Text = dgvChallan.Item(2, iCurRow).Value.ToString
            cmbUnit.Text = dgvChallan.Item(3, iCurRow).Value.ToString
            txtPer.Text = dgvChallan.Item(4, iCurRow).Value.ToString
            txtRate.Text = dgvChallan.Item(5, iCurRow).Value.ToString
            txtAssVal.Text = dgvChallan.Item(6, iCurRow).Value.ToString
            txtWdth.Text = dgvChallan.Item(7, iCurRow).Value.ToString
            txtHgt.Text = dgvChallan.Item(8, iCurRow).Value.ToString
            txtDpth.Text = dgvChallan.Item(9, iCurRow).Value.ToString
            txtLen.Text = dgvChallan.Item(10, iCurRow).Value.ToString
            txtCol1.Text = dgvChallan.Item(11, iCurRow).Value.ToString
            txtCol2.Text = dgvChallan.Item(12, iCurRow).Value.ToString
            txtCol3.Text = dgvChallan.Item(13, iCurRow).Value.ToString
            txtCol4.Text = dgvChallan.Item(14, iCurRow).Value.ToString
            txtCol5.Text = dgvChallan.Item(15, iCurRow).Value.ToString
            txtUnitId.Text = dgvChallan.Item(16, iCurRow).Value.ToString
            txtProdID.Text = dgvChallan.Item(20, iCurRow).Value.ToString

            cmbSize.Text = dgvChallan.Item(21, iCurRow).Value.ToString
            txtProdCode.Text = dgvChallan.Item(24, iCurRow).Value.ToString

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' With manual numbering, the label shows the year prefix, a hyphen and the typed number. For
    ''' example, prefix "A" and number "15" give "A-15".
    ''' </summary>
    Private Sub txtInv_LostFocus(sender As Object, e As System.EventArgs) Handles txtCHNo.LostFocus
        If strChlNoSettin = "auto" Then
            Exit Sub
        End If

        lblPoNo.Text = strInvYear & "-" & txtCHNo.Text
    End Sub

    ''' <summary>
    ''' Re-sums column 6, the value copied into txtAssVal, on every repaint. Val reads the leading
    ''' number, so rows of "100.5" and "20" give "120.5".
    ''' </summary>
    Private Sub dgvInvoicePrevious_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles dgvChallan.Paint
        txtChlTotAmt.Text = "0"
        For JCol As Integer = 0 To dgvChallan.RowCount - 1
            txtChlTotAmt.Text = Val(txtChlTotAmt.Text) + Val(dgvChallan.Item(6, JCol).Value.ToString)
        Next
    End Sub

    Private Sub dgvInvoicePrevious_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvChallan.RowEnter

    End Sub

    ''' <summary>
    ''' The Save button and its menu item share this handler. An empty argument saves without
    ''' printing.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        save("")
    End Sub

    ''' <summary>
    ''' Passes "Print" so the same save routine also prints.
    ''' </summary>
    Private Sub btnSavePri_Click(sender As System.Object, e As System.EventArgs) Handles btnSavePri.Click, SavePrintToolStripMenuItem.Click
        save("Print")
    End Sub
End Class

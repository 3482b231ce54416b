' Loads an existing invoice into the credit-note form from an OLE DB database through the shared
' connection con and the shared command sqlselect. Each handler closes con if it is open and then
' reopens it before querying. Choosing an invoice in txtRevPO fills the header fields, the item
' grid dgvPurOrd and the job grid dgvOrdOth. Leaving cmbInvNo fills the customer, dates and order
' number and calls comboFill with filters on that invoice. Leaving txtProdCode then reads
' quantity, rate and product for that code within the invoice, so cmbInvNo must already hold the
' invoice number.
Imports System.Data.OleDb
Imports System.Exception
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the invoice date in cmbInvNo_LostFocus; the txtRevPO handler writes its invoice
    ''' date to dtpDateDt instead.
    ''' </summary>
    Friend WithEvents dtpInvDt As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Goes on only when strRevPo is non-empty, a value this handler reads but does not set, and
    ''' when the number in txtRevPO resolves to a POID. The invoice is then loaded in three stages:
    ''' header, item lines, then job details.
    ''' </summary>
    Private Sub txtRevPO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRevPO.SelectedIndexChanged
        ' The grids are cleared before the checks, so an empty or unresolved selection leaves both
        ' grids empty.
        dgvPurOrd.Rows.Clear()
        dgvOrdOth.Rows.Clear()
        If strRevPo <> "" Then
            ' Apostrophes are doubled so an invoice number containing one stays inside the SQL
            ' string literal. An empty result from GetValuefromID is treated as no matching
            ' invoice.
            strRevPoId = GetValuefromID("POID", "Inv_Details_tb", "Inv_No='" & Replace(Trim(txtRevPO.Text), "'", "''") & "'")
            If strRevPoId <> "" Then
                Dim strCustId As String
                Try
                    strCustId = ""
                    Dim AdapterPODsp2 As New OleDbDataAdapter
                    Dim DsPODsp2 As New DataSet
                    Dim SelectDetails As New OleDbCommand
                    If con.State = ConnectionState.Open Then con.Close()
                    con.Open()
                    sqlselect.Connection = con
                    SelectDetails.Connection = con
                    ' The join to Customer_Details_tb supplies Customer_Name. Val turns the POID
                    ' text into a number, so "0042" becomes 42 and non-numeric text becomes 0.
                    ' strInvYear limits the match to that invoice year.
                    sqlselect.CommandText = "Select * from Inv_Details_tb i , Customer_Details_tb c Where i.Customer_Id=c.Customer_Id and POID ='" & Val(strRevPoId) & "' and InvYear=" & strInvYear
                    AdapterPODsp2.SelectCommand = sqlselect
                    AdapterPODsp2.Fill(DsPODsp2, "Inv_Tb")

                    ' Rows(0) throws when no invoice matches. The outer catch then ends the load
                    ' with its message, leaving the header fields as they were.
                    cmbCustNM.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Customer_Name").ToString
                    ' Fields read without ToString need non-null values. A DBNull there throws,
                    ' and the fields already assigned keep their new values.
                    dtpDateDt.Value = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Inv_Date")
                    strCustId = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Customer_Id")
                    strPORepID = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("RepId")
                    txtInvTotAmt.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Inv_Tot_Amt").ToString
                    txtOrdr.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Req_No").ToString
                    dtpOrdrDt.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Req_Date")
                    cmbDelType.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("DeliveryType").ToString
                    txtInvDisPer.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Dis_Per")
                    txtIInvDisAmt.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Dis_Amt")
                    txtInvPkg.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("P_F_Charg").ToString
                    txtSub.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Sub_Total").ToString
                    txtInvTaxNm1.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("ExiseNm").ToString
                    txtInvTaxPer1.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("ExisePer")
                    txtInvTaxAmt1.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("ExiseAmt")

                    txtInvTaxNM3.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("EdCess").ToString
                    txtInvTaxPer3.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("EdCessPer")
                    txtInvTaxAmt3.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("EdCessAmt")

                    txtInvTaxNM2.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Cess").ToString
                    txtInvTaxPer2.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("CessPer")
                    txtInvTaxAmt2.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("CessAmt")

                    txtInvOth.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Other_ChrNm")
                    txtInvOthAmt.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Other_Amt")
                    txtInvGrdTot.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Grd_Amt")
                    txtNote.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Inv_Note").ToString
                    txtCustm.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Inv_Cust1").ToString
                    txtCustm2.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Inv_Cust2").ToString
                    txtCustm3.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Inv_Cust3").ToString
                    txtCustm4.Text = DsPODsp2.Tables("Inv_Tb").Rows(0).Item("Inv_Cust4").ToString

                    ' The tables are dropped so the same dataset, adapter and command can be
                    ' refilled for the item lines.
                    DsPODsp2.Tables.Clear()
                    ' Item lines are matched by the invoice number text and year, not by POID.
                    sqlselect.CommandText = "Select * from Inv_Oth_Details Where Inv_No ='" & Replace(Trim(txtRevPO.Text), "'", "''") & "'  and InvYear=" & strInvYear
                    AdapterPODsp2.SelectCommand = sqlselect
                    AdapterPODsp2.Fill(DsPODsp2, "Inv_Oth_Details")
                    Dim strProdNm As String = ""
                    Dim strUnit As String = ""
                    Dim AdapPrdt As New OleDbDataAdapter
                    Dim DsPrd As New DataSet
                    Dim sqlSelctPrdt As String = ""
                    ' Each item line gets its product details looked up separately and is then
                    ' added as one grid row.
                    For i As Integer = 0 To DsPODsp2.Tables("Inv_Oth_Details").Rows.Count - 1
                        ' Reset on every pass so a failed product lookup leaves blanks rather than
                        ' the previous row's values.
                        strProdNm = ""
                        sqlSelctPrdt = ""
                        strUnit = ""
                        ' A missing product makes Rows(0) throw. The empty catch lets the line
                        ' still be added, with blank name and description.
                        Try
                            ' SelectDetails was given con earlier, so it runs on the connection
                            ' opened above.
                            SelectDetails.CommandText = "Select * from Raw_Product_dtls where Prod_Id=" & Val(DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Prod_Id")) & ""
                            AdapPrdt.SelectCommand = SelectDetails
                            AdapPrdt.Fill(DsPrd, "P")
                            ' sqlSelctPrdt keeps the bare name for the first column. strProdNm
                            ' builds the joined text, so "Bolt", "M8", "Steel" and "Rack 2" give
                            ' "Bolt, M8, Steel, Rack 2".
                            sqlSelctPrdt = DsPrd.Tables(0).Rows(0).Item("Product_Name").ToString
                            strProdNm = DsPrd.Tables(0).Rows(0).Item("Product_Name").ToString
                            ' Overwritten on every pass, so after the loop txtProdCode holds the
                            ' code of the last product found.
                            txtProdCode.Text = DsPrd.Tables(0).Rows(0).Item("Product_Code").ToString
                            strProdNm = strProdNm & ", " & DsPrd.Tables(0).Rows(0).Item("Product_Description").ToString
                            strProdNm = strProdNm & ", " & DsPrd.Tables(0).Rows(0).Item("Prod_Type").ToString
                            strProdNm = strProdNm & ", " & DsPrd.Tables(0).Rows(0).Item("Prod_Location").ToString
                            ' Clearing the tables lets the next pass fill a fresh "P" table that
                            ' Tables(0) refers to again.
                            DsPrd.Tables.Clear()
                            DsPrd.Dispose()
                            AdapPrdt.Dispose()
                        Catch ex As Exception
                        End Try
                        ' Unit_Id is concatenated without quotes, so it is compared as a number.
                        ' This lookup is outside the inner Try, so an error here goes to the outer
                        ' catch and stops the remaining lines.
                        strUnit = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Unit_Id"))
                        ' The argument order must match the column order of dgvPurOrd. It runs
                        ' from names, quantity, unit and rate through the discount, excise, tax,
                        ' local-tax and size fields, then Unit_Id, Inv_Oth_ID, an empty string,
                        ' the cess fields, Ord_OtherNo and the numeric Prod_Id last.
                        dgvPurOrd.Rows.Add(Trim(sqlSelctPrdt), strProdNm, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Qty"), strUnit, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Per"), DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Rate").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Dis_Per").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Dis_Amt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("P_F_Charg").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Ass_Value").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("ExiseNm").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("ExisePer").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("ExiseAmt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("TaxNm").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("TaxPer").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Tax_Amt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("LBTNm").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("LBT_Per").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("LBT_Amt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Other_ChrNm").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Other_Amt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Amt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Wdth").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Height").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Depth").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Length").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Cust1").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Cust2").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Cust3").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Cust4").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Cust5").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Unit_Id"), DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Inv_Oth_ID"), "", DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("EdCess").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("EdCessPer").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("EdCessAmt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Cess").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("CessPer").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("CessAmt").ToString, DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Ord_OtherNo").ToString, Val(DsPODsp2.Tables("Inv_Oth_Details").Rows(i)("Prod_Id")))
                    Next
                    ' Rows are cleared and the job details are filled under a different table
                    ' name.
                    DsPODsp2.Tables("Inv_Oth_Details").Rows.Clear()
                    ' Job details are matched on invoice number alone, with no year condition,
                    ' unlike the item query.
                    sqlselect.CommandText = "Select * from Inv_OthJobDtls_tb Where Inv_No ='" & Replace(Trim(txtRevPO.Text), "'", "''") & "' "
                    AdapterPODsp2.SelectCommand = sqlselect
                    AdapterPODsp2.Fill(DsPODsp2, "Inv_OrdOth_Details")
                    For i As Integer = 0 To DsPODsp2.Tables("Inv_OrdOth_Details").Rows.Count - 1
                        ' Each job row shows only its Ord_Details text and Ord_OtherNo.
                        dgvOrdOth.Rows.Add(DsPODsp2.Tables("Inv_OrdOth_Details").Rows(i)("Ord_Details").ToString, DsPODsp2.Tables("Inv_OrdOth_Details").Rows(i)("Ord_OtherNo").ToString)
                    Next
                    DsPODsp2.Tables("Inv_OrdOth_Details").Rows.Clear()
                    DsPODsp2.Dispose()
                    AdapterPODsp2.Dispose()
                    ' Reached only when every step succeeds. When an exception skips it, the
                    ' close-before-open step at the start of the next handler resets the
                    ' connection.
                    con.Close()

                Catch ex As Exception
                    ' Shows the error text. Fields and grid rows filled before the failure stay on
                    ' the form.
                    MsgBox(ex.Message)
                End Try
            End If
        End If


    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the option is checked and when it is unchecked, so customer
    ''' details reload on either change.
    ''' </summary>
    Private Sub rdBilling_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBilling.CheckedChanged
        custDetails()
    End Sub

    ''' <summary>
    ''' Looks up the invoice by number alone, with no year filter. It fills customer, dates and
    ''' order number, then limits the item-code and product lists to the lines of that invoice.
    ''' </summary>
    Private Sub cmbInvNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInvNo.LostFocus
        If Trim(cmbInvNo.Text) <> "" Then
            Try
                Dim AdapterPODsp2 As New OleDbDataAdapter
                Dim DsPODsp2 As New DataSet
                If con.State = ConnectionState.Open Then con.Close()
                con.Open()
                sqlselect.Connection = con
                sqlselect.CommandText = "Select * from Inv_Details_tb cd , Customer_Details_tb c Where cd.Customer_ID=c.Customer_ID and Inv_No ='" & Replace(Trim(cmbInvNo.Text), "'", "''") & "' "
                AdapterPODsp2.SelectCommand = sqlselect
                AdapterPODsp2.Fill(DsPODsp2, "Invoice_tb")
                ' An unknown invoice number makes Rows(0) throw, and the outer catch shows the
                ' message.
                cmbCustNM.Text = DsPODsp2.Tables("Invoice_tb").Rows(0).Item("Customer_Name")
                Try
                    ' If either date cannot be assigned, this catch widens dtpDateDt and dtpOrdrDt
                    ' to the full picker range. It does not retry, so a date that was not assigned
                    ' keeps its previous value, and dtpInvDt keeps the new invoice date when only
                    ' the order date fails.
                    dtpInvDt.Value = DsPODsp2.Tables("Invoice_tb").Rows(0).Item("Inv_Date")
                    dtpOrdrDt.Value = DsPODsp2.Tables("Invoice_tb").Rows(0).Item("Ord_Dt")
                Catch ex As Exception
                    ' These bounds are the DateTimePicker limits, 1 January 1753 and 31 December 9998.
                    dtpDateDt.MinDate = DateTimePicker.MinimumDateTime
                    dtpDateDt.MaxDate = DateTimePicker.MaximumDateTime
                    dtpOrdrDt.MinDate = DateTimePicker.MinimumDateTime
                    dtpOrdrDt.MaxDate = DateTimePicker.MaximumDateTime

                End Try
                ' The order number comes from Order_No here, while the txtRevPO handler reads
                ' Req_No.
                txtOrdr.Text = DsPODsp2.Tables("Invoice_tb").Rows(0).Item("Order_No").ToString
                DsPODsp2.Tables("Invoice_tb").Rows.Clear()
                ' Item codes come straight from the invoice lines. Product names come through a
                ' subquery on the Prod_Id values used in those lines.
                comboFill(txtProdCode, "Item_Code", "Inv_Oth_Details", "  Inv_No='" & Replace(Trim(cmbInvNo.Text), "'", "''") & "'")
                comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select Prod_Id from Inv_Oth_Details where Inv_No='" & Replace(Trim(cmbInvNo.Text), "'", "''") & "')")
                ' con is left open here, and the next handler closes it before reopening.
                DsPODsp2.Dispose()
                AdapterPODsp2.Dispose()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills quantity and rate from the invoice line with this item code, then name and size from
    ''' Product_Details_tb. Name and size are locked only when the product is found.
    ''' </summary>
    Private Sub txtProdCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProdCode.LostFocus

        ' An empty code skips every lookup and leaves the enabled state of name and size
        ' unchanged.
        If txtProdCode.Text = "" Then
            Exit Sub
        End If
        Dim strPrdId As String
        Dim strSearchString As String = ""
        strPrdId = ""
        Dim sqlPrdtComand As New OleDbCommand
        Dim AdapterPrdt As New OleDbDataAdapter
        Dim DsPrdt As New DataSet
        Try
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlPrdtComand.Connection = con
            ' The invoice number is trimmed as when the item list was filled. When an item code
            ' repeats, only the first row is used.
            sqlPrdtComand.CommandText = "Select Qty,Prod_Id,Rate from Inv_Oth_Details where Inv_No='" & Replace(Trim(cmbInvNo.Text), "'", "''") & "' and Item_Code='" & Replace(Trim(txtProdCode.Text), "'", "''") & "'"
            AdapterPrdt.SelectCommand = sqlPrdtComand
            AdapterPrdt.Fill(DsPrdt, "Prod_Dtls")
            ' Count - 1 >= 0 is the test for at least one matching line.
            If DsPrdt.Tables("Prod_Dtls").Rows.Count - 1 >= 0 Then
                txtQty.Text = DsPrdt.Tables("Prod_Dtls").Rows(0).Item("Qty").ToString
                strPrdId = DsPrdt.Tables("Prod_Dtls").Rows(0).Item("Prod_Id").ToString
                txtRate.Text = DsPrdt.Tables("Prod_Dtls").Rows(0).Item("Rate").ToString
            End If
            ' The second query fills the same Prod_Dtls table, so these rows are cleared to leave
            ' only the product row.
            DsPrdt.Tables("Prod_Dtls").Rows.Clear()
        Catch ex As Exception
        End Try
        ' Closing here is safe for the second query, because the adapter's Fill opens a closed
        ' connection and closes it again afterwards.
        If con.State = ConnectionState.Open Then con.Close()
        ' Name and size are re-enabled for manual entry. They are disabled again only when a
        ' product row is found below.
        txtParti.Enabled = True
        cmbSize.Enabled = True
        ' With the setting "NR" nothing happens here. With any other setting, an unmatched code
        ' shows a warning and stops the handler.
        If strBarCodeSetting = "NR" Then

        Else
            If strPrdId = "" Then
                Try
                    ' The message form is set up through its public fields before ShowDialog.
                    ' Focus then returns to the code box and the handler exits.
                    briteLio.frmMessgage.strMsgType = "Warning"
                    briteLio.frmMessgage.strMsgButton = "Diff"
                    briteLio.frmMessgage.btnClose.Visible = False
                    briteLio.frmMessgage.btnOk.Visible = True
                    briteLio.frmMessgage.btnOk.Text = "Ok"
                    briteLio.frmMessgage.lblMessage.Text = "No Item Code Found."
                    frmMessgage.ShowDialog(Me)
                    txtProdCode.Select()
                    Exit Sub
                Catch ex As Exception
                End Try
            End If
        End If
        Try
            ' strSearchString is still empty at this point. When strPrdId is empty under "NR", the
            ' statement has no value after "=", and the empty catch leaves name and size editable.
            sqlPrdtComand.CommandText = "Select * from Product_Details_tb where Prod_Id=" & strPrdId & " " & strSearchString
            AdapterPrdt.SelectCommand = sqlPrdtComand
            AdapterPrdt.Fill(DsPrdt, "Prod_Dtls")
            If DsPrdt.Tables("Prod_Dtls").Rows.Count - 1 >= 0 Then
                txtParti.Text = DsPrdt.Tables("Prod_Dtls").Rows(0).Item("Product_Name").ToString
                cmbSize.Text = DsPrdt.Tables("Prod_Dtls").Rows(0).Item("Product_size1").ToString
                ' Both controls are selected before being disabled, so the last control selected
                ' is cmbSize.
                txtParti.Select()
                cmbSize.Select()
                txtParti.Enabled = False
                cmbSize.Enabled = False
            End If
            DsPrdt.Tables("Prod_Dtls").Rows.Clear()
        Catch ex As Exception
        End Try
    End Sub
End Class

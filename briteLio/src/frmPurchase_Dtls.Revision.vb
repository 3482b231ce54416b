' Fills the purchase-order form from the revised order picked in the txtRevPO list. It runs three
' queries on the form-level connection con: the order header joined with its supplier goes into
' the header fields, the order's line items go into dgvPurOrd, and its job-detail rows go into
' dgvOrdOth. Each line item also takes a product description and a unit name from separate
' lookups. The form-level fields it uses are strRevPo, strInvYear and the form's shared sqlselect
' command, and it writes strRevPoId and strPORepID. The grids are cleared before anything loads,
' and the connection is closed in a Finally block however the load ends.
Imports System.Data.OleDb

Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the chosen revised order into the header fields, the line-item grid and the job-detail
    ''' grid. Any error outside the per-product lookup stops the load and shows its message.
    ''' </summary>
    Private Sub txtRevPO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRevPO.SelectedIndexChanged
        ' Both grids are emptied first, so they stay empty when no revision is selected or the
        ' order number is not found.
        dgvPurOrd.Rows.Clear()
        dgvOrdOth.Rows.Clear()
        If strRevPo <> "" Then
            ' Single quotes in the typed order number are doubled so the number stays one SQL
            ' string literal; an empty result from this lookup skips the whole load.
            strRevPoId = GetValuefromID("POID", "PO_Details_tb", "PO_No='" + Trim(txtRevPO.Text).Replace("'", "''") + "'")
            If strRevPoId <> "" Then
                Try
                    Dim strId As String = ""
                    Dim sqldata As OleDbDataAdapter
                    sqldata = New OleDbDataAdapter
                    Dim Newds As DataSet
                    Newds = New DataSet
                    Dim sqlCmd1 As OleDbCommand
                    sqlCmd1 = New OleDbCommand
                    ' The connection may have been left open elsewhere. Closing first keeps Open
                    ' from throwing on an already open connection.
                    If con.State <> ConnectionState.Closed Then
                        con.Close()
                    End If
                    con.Open()
                    ' The header, line-item and job queries share the form's sqlselect command,
                    ' and sqlCmd1 serves the per-product lookups; both run on the connection
                    ' opened just above.
                    sqlselect.Connection = con
                    sqlCmd1.Connection = con

                    ' Val turns the stored id into a number before it is quoted into the filter,
                    ' and strInvYear is appended unquoted, so it must hold numeric text; the
                    ' supplier table is joined only to supply Supplier_Name.
                    sqlselect.CommandText = "Select * from PO_Details_tb i , Supplier_Details_tb c Where i.Supplier_Id=c.Supplier_Id and POID ='" & Val(strRevPoId) & "' and InvYear=" & strInvYear
                    sqldata.SelectCommand = sqlselect
                    sqldata.Fill(Newds, "PO_Tb")

                    ' Only the first returned row is read; if the query returns no row, Rows(0)
                    ' throws and the outer handler shows the message and closes the connection.
                    cmbCustNM.Text = Newds.Tables("PO_Tb").Rows(0).Item("Supplier_Name").ToString
                    dtpDateDt.Value = CDate(Newds.Tables("PO_Tb").Rows(0).Item("PO_Date"))
                    strId = Newds.Tables("PO_Tb").Rows(0).Item("Supplier_Id")
                    ' RepId is kept in a form-level field, so it is still available after this
                    ' handler returns.
                    strPORepID = Newds.Tables("PO_Tb").Rows(0).Item("RepId")
                    txtPurTotAmt.Text = Newds.Tables("PO_Tb").Rows(0).Item("PO_Tot_Amt").ToString
                    txtOrdr.Text = Newds.Tables("PO_Tb").Rows(0).Item("Req_No").ToString
                    dtpOrdrDt.Text = Newds.Tables("PO_Tb").Rows(0).Item("Req_Date")
                    cmbDelType.Text = Newds.Tables("PO_Tb").Rows(0).Item("DeliveryType").ToString

                    ' Columns assigned without ToString, here and in several lines below, raise a
                    ' conversion error on a database null and end the load through the outer
                    ' handler; the ToString columns turn a null into empty text.
                    txtPurDisPer.Text = Newds.Tables("PO_Tb").Rows(0).Item("Dis_Per")
                    txtIPurDisAmt.Text = Newds.Tables("PO_Tb").Rows(0).Item("Dis_Amt")
                    txtPurPkg.Text = Newds.Tables("PO_Tb").Rows(0).Item("P_F_Charg").ToString
                    txtSub.Text = Newds.Tables("PO_Tb").Rows(0).Item("Sub_Total").ToString
                    txtPurTaxNm1.Text = Newds.Tables("PO_Tb").Rows(0).Item("ExiseNm").ToString
                    txtPurTaxPer1.Text = Newds.Tables("PO_Tb").Rows(0).Item("ExisePer")
                    txtPurTaxAmt1.Text = Newds.Tables("PO_Tb").Rows(0).Item("ExiseAmt")
                    txtPurTaxNM3.Text = Newds.Tables("PO_Tb").Rows(0).Item("EdCess").ToString
                    txtPurTaxPer3.Text = Newds.Tables("PO_Tb").Rows(0).Item("EdCessPer")
                    txtPurTaxAmt3.Text = Newds.Tables("PO_Tb").Rows(0).Item("EdCessAmt")
                    txtPurTaxNM2.Text = Newds.Tables("PO_Tb").Rows(0).Item("Cess").ToString
                    txtPurTaxPer2.Text = Newds.Tables("PO_Tb").Rows(0).Item("CessPer")
                    txtPurTaxAmt2.Text = Newds.Tables("PO_Tb").Rows(0).Item("CessAmt")

                    txtPurOth.Text = Newds.Tables("PO_Tb").Rows(0).Item("Other_ChrNm")
                    txtPurOthAmt.Text = Newds.Tables("PO_Tb").Rows(0).Item("Other_Amt")
                    txtPurGrdTot.Text = Newds.Tables("PO_Tb").Rows(0).Item("Grd_Amt")
                    txtNote.Text = Newds.Tables("PO_Tb").Rows(0).Item("PO_Note").ToString
                    txtCustm.Text = Newds.Tables("PO_Tb").Rows(0).Item("PO_Cust1").ToString
                    txtCustm2.Text = Newds.Tables("PO_Tb").Rows(0).Item("PO_Cust2").ToString
                    txtCustm3.Text = Newds.Tables("PO_Tb").Rows(0).Item("PO_Cust3").ToString
                    txtCustm4.Text = Newds.Tables("PO_Tb").Rows(0).Item("PO_Cust4").ToString

                    ' Dropping the header table lets the next Fill build a fresh line-item table
                    ' in the same DataSet.
                    Newds.Tables.Clear()
                    ' Line items are matched by the order number text and the invoice year, not by
                    ' the POID found above.
                    sqlselect.CommandText = "Select * from PO_Oth_Details Where PO_No ='" & Trim(txtRevPO.Text).Replace("'", "''") & "'  and InvYear=" & strInvYear
                    sqldata.SelectCommand = sqlselect
                    sqldata.Fill(Newds, "PO_Oth_Details")
                    Dim StrRawPro As String = ""
                    Dim StrUnit As String = ""
                    Dim sqldata1 As OleDbDataAdapter
                    sqldata1 = New OleDbDataAdapter
                    Dim Newds1 As DataSet
                    Newds1 = New DataSet
                    Dim strPROdid As String = ""
                    Dim z As Integer

                    For z = 0 To Newds.Tables("PO_Oth_Details").Rows.Count - 1
                        ' The three strings are reset for each line, so a failed product lookup
                        ' leaves blanks instead of the previous line's values.
                        StrRawPro = ""
                        StrUnit = ""
                        strPROdid = ""
                        ' Errors in the product lookup are swallowed, so a missing product row
                        ' still adds the line, only with an empty name and description.
                        Try
                            sqlCmd1.CommandText = "Select * from Raw_Product_dtls where Prod_Id=" & Val(Newds.Tables("PO_Oth_Details").Rows(z).Item("Prod_Id")) & ""
                            sqldata1.SelectCommand = sqlCmd1
                            sqldata1.Fill(Newds1, "P")
                            ' For example, a product named Bolt with description M8, type Steel
                            ' and location Rack 2 gives Bolt in the first column and "Bolt, M8,
                            ' Steel, Rack 2" in the second.
                            strPROdid = Newds1.Tables(0).Rows(0).Item("Product_Name").ToString
                            StrRawPro = Newds1.Tables(0).Rows(0).Item("Product_Name").ToString
                            StrRawPro = StrRawPro & ", " & Newds1.Tables(0).Rows(0).Item("Product_Description").ToString
                            StrRawPro = StrRawPro & ", " & Newds1.Tables(0).Rows(0).Item("Prod_Type").ToString
                            StrRawPro = StrRawPro & ", " & Newds1.Tables(0).Rows(0).Item("Prod_Location").ToString
                            ' Clearing the tables here makes the next Fill build a new table, so
                            ' Tables(0).Rows(0) is the next product's row and not this one.
                            Newds1.Tables.Clear()
                            Newds1.Dispose()
                            sqldata1.Dispose()
                        Catch ex As Exception

                        End Try

                        ' This lookup sits outside the inner Try, so a failure here ends the whole
                        ' load; Unit_Id is concatenated unquoted as a numeric filter.
                        StrUnit = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & Newds.Tables("PO_Oth_Details").Rows(z).Item("Unit_Id"))

                        ' Values are passed by position, so their order must match the grid's
                        ' column order; the row carries Unit_Id, PO_Oth_ID and the numeric Prod_Id
                        ' as raw values beside the display text.
                        Me.dgvPurOrd.Rows.Add(Trim(strPROdid), StrRawPro, Newds.Tables("PO_Oth_Details").Rows(z).Item("Qty"), _
                          StrUnit, Newds.Tables("PO_Oth_Details").Rows(z).Item("Per"), _
                        Newds.Tables("PO_Oth_Details").Rows(z).Item("Rate").ToString, Newds.Tables("PO_Oth_Details").Rows(z).Item("Dis_Per").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("Dis_Amt").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("P_F_Charg").ToString, _
                        Newds.Tables("PO_Oth_Details").Rows(z).Item("Ass_Value").ToString, _
                        Newds.Tables("PO_Oth_Details").Rows(z).Item("ExiseNm").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("ExisePer").ToString, _
                              Newds.Tables("PO_Oth_Details").Rows(z).Item("ExiseAmt").ToString, _
                            Newds.Tables("PO_Oth_Details").Rows(z).Item("TaxNm").ToString, _
                           Newds.Tables("PO_Oth_Details").Rows(z).Item("TaxPer").ToString, _
                           Newds.Tables("PO_Oth_Details").Rows(z).Item("Tax_Amt").ToString, _
                           Newds.Tables("PO_Oth_Details").Rows(z).Item("LBTNm").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("LBT_Per").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("LBT_Amt").ToString, _
                            Newds.Tables("PO_Oth_Details").Rows(z).Item("Other_ChrNm").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("Other_Amt").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Amt").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Wdth").ToString, _
                            Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Height").ToString, _
                            Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Depth").ToString, _
                           Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Length").ToString, _
                             Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Cust1").ToString, _
                            Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Cust2").ToString, _
                           Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Cust3").ToString, _
                          Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Cust4").ToString, _
                          Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Cust5").ToString, _
                          Newds.Tables("PO_Oth_Details").Rows(z).Item("Unit_Id"), _
                           Newds.Tables("PO_Oth_Details").Rows(z).Item("PO_Oth_ID"), _
                          "", _
                           Newds.Tables("PO_Oth_Details").Rows(z).Item("EdCess").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("EdCessPer").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("EdCessAmt").ToString, _
                          Newds.Tables("PO_Oth_Details").Rows(z).Item("Cess").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("CessPer").ToString, _
                         Newds.Tables("PO_Oth_Details").Rows(z).Item("CessAmt").ToString, _
                        Newds.Tables("PO_Oth_Details").Rows(z).Item("Ord_OtherNo").ToString, _
                         Val(Newds.Tables("PO_Oth_Details").Rows(z).Item("Prod_Id")))
                    Next
                    ' The line-item rows are no longer needed once copied into the grid.
                    Newds.Tables("PO_Oth_Details").Rows.Clear()

                    ' Unlike the line-item query, the job-detail query filters only by order
                    ' number and has no invoice-year condition.
                    sqlselect.CommandText = "Select * from PO_OthJobDtls_tb Where PO_No ='" & Trim(txtRevPO.Text).Replace("'", "''") & "' "
                    sqldata.SelectCommand = sqlselect
                    sqldata.Fill(Newds, "PO_OrdOth_Details")
                    Dim x As Integer
                    For x = 0 To Newds.Tables("PO_OrdOth_Details").Rows.Count - 1
                        ' Each job row shows its details text and Ord_OtherNo, the same column
                        ' that each line-item row carries near its end.
                        Me.dgvOrdOth.Rows.Add(Newds.Tables("PO_OrdOth_Details").Rows(x).Item("Ord_Details").ToString, Newds.Tables("PO_OrdOth_Details").Rows(x).Item("Ord_OtherNo").ToString)
                    Next
                    Newds.Tables("PO_OrdOth_Details").Rows.Clear()

                    Newds.Dispose()
                    sqldata.Dispose()
                Catch ex As Exception
                    ' Rows already added to either grid before the failure stay in place, and only
                    ' the message is shown.
                    MessageBox.Show(ex.Message)
                Finally
                    ' Closing in Finally releases the shared connection after success or any
                    ' error, including a header query that returned no row.
                    con.Close()
                End Try
            End If
        End If
    End Sub

End Class

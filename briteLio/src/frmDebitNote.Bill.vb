' Fills this form from stored records through two event paths that share the form-level connection
' con and command sqlselect. Choosing an entry in txtRevPO resolves its bill number to a POID,
' then loads the invoice header with supplier, the item lines and the job lines, in that order,
' into the text boxes, dgvPurOrd and dgvOrdOth. Leaving cmbBillNo loads the matching GRN header's
' supplier and bill date and fills txtParti with the products received on that bill. Each path
' closes con if it is not closed before reopening it, so an earlier handler's state never blocks
' Open.
Imports System.Data.OleDb
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the GRN Bill_Date when cmbBillNo loses focus; no other handler here writes it.
    ''' </summary>
    Friend WithEvents dtpBillDt As System.Windows.Forms.DateTimePicker


#Region "Events"

    ''' <summary>
    ''' Reloads everything for the chosen bill. Both grids are emptied first, so a failed or skipped
    ''' load leaves them blank rather than showing the previous bill's lines.
    ''' </summary>
    Private Sub txtRevPO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRevPO.SelectedIndexChanged

        dgvPurOrd.Rows.Clear()
        dgvOrdOth.Rows.Clear()
        ' The guard is on the form-level strRevPo, not on the combo text, so nothing loads while
        ' strRevPo is empty even if an entry is selected.
        If (strRevPo <> "") Then
            ' The bill number is trimmed and each single quote is doubled before being placed in
            ' the filter, so a bill such as O'Neil becomes O''Neil inside the literal.
            strRevPoId = GetValuefromID("POID", "Inv_Details_tb", "Bill_No='" & Trim(txtRevPO.Text).Replace("'", "''") & "'")

            If (strRevPoId <> "") Then
                Try
                    Dim dbAdap As New OleDbDataAdapter
                    Dim dbs As New DataSet
                    Dim sqlProd As New OleDbCommand
                    Dim dbAddr As String = ""
                    ' OleDbConnection.Open throws on an already open connection, so it is closed
                    ' first and then reopened.
                    If con.State <> ConnectionState.Closed Then con.Close()
                    con.Open()
                    sqlselect.Connection = con
                    sqlProd.Connection = con
                    ' Val turns the stored POID text into a number before it is quoted back in;
                    ' for example "0042" is sent as '42'. InvYear limits the match to the current
                    ' year from strInvYear.
                    sqlselect.CommandText = "Select * from Inv_Details_tb i , Supplier_Details_tb c Where i.Supplier_Id=c.Supplier_Id and POID ='" & Val(strRevPoId) & "' and InvYear=" & strInvYear
                    dbAdap.SelectCommand = sqlselect
                    dbAdap.Fill(dbs, "Inv_Tb")

                    ' With no matching row, Rows(0) throws and the outer Catch reports it and ends
                    ' the load after the grids were cleared.
                    cmbCustNM.Text = dbs.Tables("Inv_Tb").Rows(0)!Supplier_Name.ToString
                    ' CDate requires Inv_Date to hold a date; a null or non-date value raises an
                    ' error here and the outer Catch ends the load.
                    dtpDateDt.Value = CDate(dbs.Tables("Inv_Tb").Rows(0)!Inv_Date)
                    dbAddr = dbs.Tables("Inv_Tb").Rows(0)!Supplier_Id
                    ' strPORepID keeps the invoice's RepId at form level for use beyond this
                    ' handler.
                    strPORepID = dbs.Tables("Inv_Tb").Rows(0)!RepId
                    txtInvTotAmt.Text = dbs.Tables("Inv_Tb").Rows(0)!Inv_Tot_Amt.ToString
                    txtOrdr.Text = dbs.Tables("Inv_Tb").Rows(0)!Req_No.ToString
                    dtpOrdrDt.Text = dbs.Tables("Inv_Tb").Rows(0)!Req_Date
                    cmbDelType.Text = dbs.Tables("Inv_Tb").Rows(0)!DeliveryType.ToString
                    ' These fields are assigned with ToString, so a null in the database shows
                    ' as empty text.
                    txtInvDisPer.Text = dbs.Tables("Inv_Tb").Rows(0)!Dis_Per.ToString
                    txtIInvDisAmt.Text = dbs.Tables("Inv_Tb").Rows(0)!Dis_Amt.ToString
                    txtInvPkg.Text = dbs.Tables("Inv_Tb").Rows(0)!P_F_Charg.ToString
                    txtSub.Text = dbs.Tables("Inv_Tb").Rows(0)!Sub_Total.ToString
                    txtInvTaxNm1.Text = dbs.Tables("Inv_Tb").Rows(0)!ExiseNm.ToString
                    txtInvTaxPer1.Text = dbs.Tables("Inv_Tb").Rows(0)!ExisePer.ToString
                    txtInvTaxAmt1.Text = dbs.Tables("Inv_Tb").Rows(0)!ExiseAmt.ToString
                    txtInvTaxNM3.Text = dbs.Tables("Inv_Tb").Rows(0)!EdCess.ToString
                    txtInvTaxPer3.Text = dbs.Tables("Inv_Tb").Rows(0)!EdCessPer.ToString
                    txtInvTaxAmt3.Text = dbs.Tables("Inv_Tb").Rows(0)!EdCessAmt.ToString
                    txtInvTaxNM2.Text = dbs.Tables("Inv_Tb").Rows(0)!Cess.ToString
                    txtInvTaxPer2.Text = dbs.Tables("Inv_Tb").Rows(0)!CessPer.ToString
                    txtInvTaxAmt2.Text = dbs.Tables("Inv_Tb").Rows(0)!CessAmt.ToString
                    txtInvOth.Text = dbs.Tables("Inv_Tb").Rows(0)!Other_ChrNm.ToString
                    txtInvOthAmt.Text = dbs.Tables("Inv_Tb").Rows(0)!Other_Amt.ToString
                    txtInvGrdTot.Text = dbs.Tables("Inv_Tb").Rows(0)!Grd_Amt.ToString
                    txtNote.Text = dbs.Tables("Inv_Tb").Rows(0)!Bill_Note.ToString
                    txtCustm.Text = dbs.Tables("Inv_Tb").Rows(0)!Inv_Cust1.ToString
                    txtCustm2.Text = dbs.Tables("Inv_Tb").Rows(0)!Inv_Cust2.ToString
                    txtCustm3.Text = dbs.Tables("Inv_Tb").Rows(0)!Inv_Cust3.ToString
                    txtCustm4.Text = dbs.Tables("Inv_Tb").Rows(0)!Inv_Cust4.ToString


                    ' Dropping the header table lets the same DataSet take the item lines next
                    ' without the earlier columns.
                    dbs.Tables.Clear()
                    ' Item lines are matched by bill number and year, not by POID.
                    sqlselect.CommandText = "Select * from Inv_Oth_Details Where Bill_No ='" & Trim(txtRevPO.Text).Replace("'", "''") & "'  and InvYear=" & strInvYear
                    dbAdap.SelectCommand = sqlselect
                    dbAdap.Fill(dbs, "Inv_Oth_Details")
                    Dim stAdd As String = ""
                    Dim DispPrd As String = ""
                    Dim dbAdduot As New OleDbDataAdapter
                    Dim dbAdd As New DataSet
                    ' DbAddrs is reset when a product lookup fails, so that grid row shows an
                    ' empty name.
                    Dim DbAddrs As String = ""
                    ' Each item line takes one lookup in Raw_Product_dtls and one in Unit_Dtls
                    ' before its grid row is added, so the number of queries grows with the number
                    ' of lines.
                    For ij As Integer = 0 To dbs.Tables("Inv_Oth_Details").Rows.Count - 1
                        stAdd = ""
                        DispPrd = ""
                        Try
                            ' The inner Try confines a bad or missing product to this line; the
                            ' row is still added, with empty name and description.
                            sqlProd.CommandText = "Select * from Raw_Product_dtls where Prod_Id=" & Val(dbs.Tables("Inv_Oth_Details").Rows(ij)!Prod_Id) & ""
                            dbAdduot.SelectCommand = sqlProd
                            dbAdduot.Fill(dbAdd, "P")
                            DbAddrs = dbAdd.Tables(0).Rows(0)!Product_Name.ToString
                            stAdd = dbAdd.Tables(0).Rows(0)!Product_Name.ToString
                            ' txtProdCode is overwritten on every line, so after the loop it shows
                            ' the product code of the last line whose lookup succeeded.
                            txtProdCode.Text = dbAdd.Tables(0).Rows(0)!Product_Code.ToString
                            ' The description column joins four fields with comma-space; Bolt, M8,
                            ' Steel and Rack2 give "Bolt, M8, Steel, Rack2", and a null field
                            ' leaves an empty slot such as "Bolt, , Steel, Rack2".
                            stAdd = stAdd & ", " & dbAdd.Tables(0).Rows(0)!Product_Description.ToString
                            stAdd = stAdd & ", " & dbAdd.Tables(0).Rows(0)!Prod_Type.ToString
                            stAdd = stAdd & ", " & dbAdd.Tables(0).Rows(0)!Prod_Location.ToString
                            ' This clear keeps Tables(0).Rows(0) on the current product. A failed
                            ' lookup clears the table in the Catch instead.
                            dbAdd.Tables.Clear()
                            ' The DataSet and adapter are disposed here and then used again on the
                            ' next pass of the loop.
                            dbAdd.Dispose()
                            dbAdduot.Dispose()
                        Catch ex As Exception
                            DbAddrs = ""
                            stAdd = ""
                            dbAdd.Tables.Clear()
                        End Try

                        ' The unit lookup sits outside the inner Try, so an error here goes to the
                        ' outer Catch and stops the remaining lines and the job-detail load.
                        DispPrd = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & dbs.Tables("Inv_Oth_Details").Rows(ij)!Unit_Id)

                        ' Values are added by position, so their order must match dgvPurOrd's
                        ' column order. Unit_Id and Inv_Oth_ID go in unconverted, an empty string
                        ' fills the column between Inv_Oth_ID and EdCess, and Prod_Id goes last as
                        ' a number through Val.
                        dgvPurOrd.Rows.Add(Trim(DbAddrs), stAdd, dbs.Tables("Inv_Oth_Details").Rows(ij)!Qty, DispPrd, dbs.Tables("Inv_Oth_Details").Rows(ij)!Per, dbs.Tables("Inv_Oth_Details").Rows(ij)!Rate.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Dis_Per.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Dis_Amt.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!P_F_Charg.ToString, _
                                            dbs.Tables("Inv_Oth_Details").Rows(ij)!Ass_Value.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!ExiseNm.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!ExisePer.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!ExiseAmt.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!TaxNm.ToString, _
                                            dbs.Tables("Inv_Oth_Details").Rows(ij)!TaxPer.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Tax_Amt.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!LBTNm.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!LBT_Per.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!LBT_Amt.ToString, _
                                             dbs.Tables("Inv_Oth_Details").Rows(ij)!Other_ChrNm.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Other_Amt.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Amt.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Wdth.ToString, _
                                             dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Height.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Depth.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Length.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Cust1.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Cust2.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Cust3.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Cust4.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Cust5.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Unit_Id, dbs.Tables("Inv_Oth_Details").Rows(ij)!Inv_Oth_ID, _
                                              "", _
                                            dbs.Tables("Inv_Oth_Details").Rows(ij)!EdCess.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!EdCessPer.ToString, _
                                            dbs.Tables("Inv_Oth_Details").Rows(ij)!EdCessAmt.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Cess.ToString, _
                                            dbs.Tables("Inv_Oth_Details").Rows(ij)!CessPer.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!CessAmt.ToString, dbs.Tables("Inv_Oth_Details").Rows(ij)!Ord_OtherNo.ToString, Val(dbs.Tables("Inv_Oth_Details").Rows(ij)!Prod_Id))

                    Next
                    ' Only the rows are removed; the Inv_Oth_Details table stays in the DataSet,
                    ' and the next Fill uses a different table name.
                    dbs.Tables("Inv_Oth_Details").Rows.Clear()

                    ' Job lines are filtered on Bill_No alone, with no InvYear condition, unlike
                    ' the item lines.
                    sqlselect.CommandText = "Select * from Inv_OthJobDtls_tb Where Bill_No ='" & Trim(txtRevPO.Text).Replace("'", "''") & "' "
                    dbAdap.SelectCommand = sqlselect
                    dbAdap.Fill(dbs, "Inv_OrdOth_Details")
                    For i As Integer = 0 To dbs.Tables("Inv_OrdOth_Details").Rows.Count - 1

                        ' Each job line shows its detail text and Ord_OtherNo, the same field also
                        ' carried in the last columns of the item grid.
                        dgvOrdOth.Rows.Add(dbs.Tables("Inv_OrdOth_Details").Rows(i)!Ord_Details.ToString, dbs.Tables("Inv_OrdOth_Details").Rows(i)!Ord_OtherNo.ToString)
                    Next

                    dbs.Tables("Inv_OrdOth_Details").Rows.Clear()
                    dbs.Dispose()
                    dbAdap.Dispose()
                    ' The connection is closed only on this success path; the Catch below shows
                    ' the message without closing it.
                    con.Close()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when the button becomes checked and when it becomes unchecked, so
    ''' custDetails runs on each change.
    ''' </summary>
    Private Sub rdBilling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdBilling.CheckedChanged
        custDetails()
    End Sub

    ''' <summary>
    ''' Runs each time cmbBillNo loses focus with non-blank text, so tabbing through it again
    ''' repeats the queries.
    ''' </summary>
    Private Sub cmbInvNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBillNo.LostFocus
        If Trim(cmbBillNo.Text) <> "" Then
            Try
                Dim dbAdap As New OleDbDataAdapter
                Dim dbs As New DataSet
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                sqlselect.Connection = con
                ' The GRN header is joined to its supplier on Supplier_ID. With no match, Rows(0)
                ' on the next line throws and the outer Catch shows the message.
                sqlselect.CommandText = "Select * from GRN_Details_tb cd , Supplier_Details_tb c Where cd.Supplier_ID=c.Supplier_ID and Bill_No ='" & Trim(cmbBillNo.Text).Replace("'", "''") & "' "
                dbAdap.SelectCommand = sqlselect
                dbAdap.Fill(dbs, "Invoice_tb")

                ' Supplier_Name is assigned without ToString, unlike the other handler's fields.
                cmbCustNM.Text = dbs.Tables("Invoice_tb").Rows(0)!Supplier_Name
                Try
                    ' A failed date assignment goes to the inner Catch, so the supplier name stays
                    ' and the product list below still loads.
                    dtpBillDt.Value = dbs.Tables("Invoice_tb").Rows(0)!Bill_Date
                Catch ex As Exception
                    ' The Catch widens the allowed ranges of dtpDateDt and dtpOrdrDt to the full
                    ' DateTimePicker range, not of dtpBillDt.
                    dtpDateDt.MinDate = DateTimePicker.MinimumDateTime
                    dtpDateDt.MaxDate = DateTimePicker.MaximumDateTime
                    dtpOrdrDt.MinDate = DateTimePicker.MinimumDateTime
                    dtpOrdrDt.MaxDate = DateTimePicker.MaximumDateTime
                End Try
                ' The header rows are emptied after use; the product list below uses its own
                ' subquery and not this table.
                dbs.Tables("Invoice_tb").Rows.Clear()
                ' The filter keeps products whose Prod_Id appears in any GRN_Oth_Details line of
                ' any GRN carrying this bill number, so several GRNs on one bill all contribute.
                comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select gd.Prod_Id from GRN_Oth_Details gd, GRN_Details_tb g where g.GRN_No=gd.GRN_No and  g.Bill_No='" & Trim(cmbBillNo.Text).Replace("'", "''") & "')")

                dbs.Dispose()
                dbAdap.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

#End Region

End Class

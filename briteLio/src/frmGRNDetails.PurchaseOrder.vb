' Loads a saved goods receipt for a purchase order back into the form, and narrows the product
' list to a typed order number. Choosing an entry in txtRevPO finds the receipt id by order
' number. It then reads the receipt header joined with its supplier, the order's line items and
' its extra job lines, putting the lines into two grids. These loads share the connection con and
' the command sqlselect, and the header and line queries also filter on strInvYear, so that value
' must be set before a selection is made. Leaving txtPO fills txtParti with the products on that
' order.
Imports System.Data.OleDb
Imports System
Imports System.IO.TextReader
Imports System.Data
Imports System.Globalization.CultureInfo
Imports System.Security.AccessControl
Imports CrystalDecisions.Shared
Imports excel1 = Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmGRNDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so its SelectedIndexChanged handler below runs each time a different
    ''' order is chosen.
    ''' </summary>
    Friend WithEvents txtRevPO As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Loads the order named in txtRevPO into the header fields and both grids. Nothing runs unless
    ''' strRevPo is non-empty, and any exception ends the load with its message, with only the fields
    ''' filled so far.
    ''' </summary>
    Private Sub txtRevPO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRevPO.SelectedIndexChanged
        'this index changed is to fill the data from the PO details to the diff data controls

        Dim Da As OleDbDataAdapter
        Dim ds As DataSet
        Dim strRepId As String
        Dim objCmd As OleDbCommand
        Dim strProdNm As String
        Dim UnitName As String
        Dim i As Integer

        ' Both grids are cleared before any check, so a selection that finds no receipt leaves
        ' them empty instead of showing the previous order's rows.
        dgvPurOrd.Rows.Clear()
        dgvOrdOth.Rows.Clear()

        If strRevPo <> "" Then
            ' The receipt id is looked up by the trimmed order number, with single quotes doubled
            ' so a value such as PO'12 stays inside the SQL literal. An empty result skips the
            ' whole load.
            strRevPoId = GetValuefromID("GRNID", "GRN_Details_tb", "PO_No='" & Replace(Trim(txtRevPO.Text), "'", "''") & "'")
            If strRevPoId <> "" Then
                Try

                    strRepId = ""
                    Da = New OleDbDataAdapter
                    ds = New DataSet


                    objCmd = New OleDbCommand
                    ' Open throws on a connection that is already open, so any state other than
                    ' Closed is closed first. This also reopens cleanly when an earlier load
                    ' failed before reaching con.Close.
                    If con.State <> ConnectionState.Closed Then
                        con.Close()
                    End If
                    con.Open()
                    sqlselect.Connection = con
                    objCmd.Connection = con

                    'select all the fields where the id  =  strrev id
                    sqlselect.CommandText = "Select * from GRN_Details_tb i , Supplier_Details_tb c Where i.Supplier_Id=c.Supplier_Id and GRNID ='" & Val(strRevPoId) & "'" & " and InvYear=" & strInvYear
                    Da.SelectCommand = sqlselect
                    Da.Fill(ds, "PO_Tb")

                    'fill the controls from the ds now
                    cmbCustNM.Text = ds.Tables("PO_Tb").Rows(0).Item("Supplier_Name").ToString
                    ' CDate and the plain assignments of Supplier_Id, RepId and Req_Date below
                    ' have no ToString, so a null in those columns can throw and stop the load
                    ' part way.
                    dtpDateDt.Value = CDate(ds.Tables("PO_Tb").Rows(0).Item("PO_Date"))
                    strRepId = ds.Tables("PO_Tb").Rows(0).Item("Supplier_Id")
                    ' strPORepID is a field, so the receipt's RepId stays available after this
                    ' handler ends.
                    strPORepID = ds.Tables("PO_Tb").Rows(0).Item("RepId")

                    txtPurTotAmt.Text = ds.Tables("PO_Tb").Rows(0).Item("PO_Tot_Amt").ToString

                    txtOrdr.Text = ds.Tables("PO_Tb").Rows(0).Item("Req_No").ToString
                    dtpOrdrDt.Text = ds.Tables("PO_Tb").Rows(0).Item("Req_Date")
                    cmbDelType.Text = ds.Tables("PO_Tb").Rows(0).Item("DeliveryType").ToString
                    ' These columns are assigned through ToString, so a null in any of them shows
                    ' as empty text.
                    txtPurDisPer.Text = ds.Tables("PO_Tb").Rows(0).Item("Dis_Per").ToString

                    txtIPurDisAmt.Text = ds.Tables("PO_Tb").Rows(0).Item("Dis_Amt").ToString
                    txtPurPkg.Text = ds.Tables("PO_Tb").Rows(0).Item("P_F_Charg").ToString
                    txtSub.Text = ds.Tables("PO_Tb").Rows(0).Item("Sub_Total").ToString
                    txtPurTaxNm1.Text = ds.Tables("PO_Tb").Rows(0).Item("ExiseNm").ToString
                    txtPurTaxPer1.Text = ds.Tables("PO_Tb").Rows(0).Item("ExisePer").ToString
                    txtPurTaxAmt1.Text = ds.Tables("PO_Tb").Rows(0).Item("ExiseAmt").ToString
                    txtPurTaxNM3.Text = ds.Tables("PO_Tb").Rows(0).Item("EdCess").ToString
                    txtPurTaxPer3.Text = ds.Tables("PO_Tb").Rows(0).Item("EdCessPer").ToString
                    txtPurTaxAmt3.Text = ds.Tables("PO_Tb").Rows(0).Item("EdCessAmt").ToString

                    txtPurTaxNM2.Text = ds.Tables("PO_Tb").Rows(0).Item("Cess").ToString
                    txtPurTaxPer2.Text = ds.Tables("PO_Tb").Rows(0).Item("CessPer").ToString
                    txtPurTaxAmt2.Text = ds.Tables("PO_Tb").Rows(0).Item("CessAmt").ToString

                    txtPurOth.Text = ds.Tables("PO_Tb").Rows(0).Item("Other_ChrNm").ToString
                    txtPurOthAmt.Text = ds.Tables("PO_Tb").Rows(0).Item("Other_Amt").ToString
                    txtPurGrdTot.Text = ds.Tables("PO_Tb").Rows(0).Item("Grd_Amt").ToString

                    txtNote.Text = ds.Tables("PO_Tb").Rows(0).Item("PO_Note").ToString
                    txtCustm.Text = ds.Tables("PO_Tb").Rows(0).Item("PO_Cust1").ToString
                    txtCustm2.Text = ds.Tables("PO_Tb").Rows(0).Item("PO_Cust2").ToString
                    txtCustm3.Text = ds.Tables("PO_Tb").Rows(0).Item("PO_Cust3").ToString
                    txtCustm4.Text = ds.Tables("PO_Tb").Rows(0).Item("PO_Cust4").ToString

                    ' Clearing the tables lets the same DataSet and adapter be reused for the line
                    ' query without the header table lingering.
                    ds.Tables.Clear()

                    'NOW WE HAVE FILLED THE DS AND WILL BE FILLING THE GRID FROM DS
                    sqlselect.CommandText = "Select * from PO_Oth_Details Where PO_No ='" & Replace(Trim(txtRevPO.Text), "'", "''") & "'  and InvYear=" & strInvYear

                    Da.SelectCommand = sqlselect
                    Da.Fill(ds, "PO_Oth_Details")

                    strProdNm = ""
                    UnitName = ""
                    Dim ds1 As New DataSet
                    Dim Da1 As New OleDbDataAdapter
                    Dim strTemp As String
                    ' strTemp is reset per row. When a product lookup fails, the first column and
                    ' the description are both left empty.
                    strTemp = ""

                    ' Each line becomes one grid row, in the order the rows come back.
                    For i = 0 To ds.Tables("PO_Oth_Details").Rows.Count - 1
                        strTemp = ""
                        strProdNm = ""
                        UnitName = ""

                        'Get details of product from Raw_Product_dtls
                        Try

                            ' The product lookup uses the separate command objCmd on the same open
                            ' connection, and its own DataSet ds1 and adapter Da1.
                            objCmd.CommandText = "Select * from Raw_Product_dtls where Prod_Id=" & Val(ds.Tables("PO_Oth_Details").Rows(i).Item("Prod_Id")) & ""
                            Da1.SelectCommand = objCmd
                            Da1.Fill(ds1, "P")

                            ' strTemp keeps the bare product name for the first column, while
                            ' strProdNm joins name, description, type and location with commas.
                            ' Name Bolt, description M6, type Steel and location Rack 2 give
                            ' "Bolt, M6, Steel, Rack 2", and an empty description still leaves its
                            ' comma, as in "Bolt, , Steel, Rack 2".
                            strTemp = ds1.Tables(0).Rows(0).Item("Product_Name").ToString
                            strProdNm = ds1.Tables(0).Rows(0).Item("Product_Name").ToString
                            strProdNm = strProdNm + ", " + ds1.Tables(0).Rows(0).Item("Product_Description").ToString
                            strProdNm = strProdNm + ", " + ds1.Tables(0).Rows(0).Item("Prod_Type").ToString
                            strProdNm = strProdNm + ", " + ds1.Tables(0).Rows(0).Item("Prod_Location").ToString
                            ' Clearing ds1 makes the next row's Fill create a new table at index
                            ' 0, so Tables(0) holds the current product and not the first one
                            ' read.
                            ds1.Tables.Clear()
                            ds1.Dispose()
                            Da1.Dispose()

                        Catch ex As Exception

                        End Try

                        ' The unit name is looked up outside the inner Try, so a failure here goes
                        ' to the outer Catch and ends the whole load.
                        UnitName = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & ds.Tables("PO_Oth_Details").Rows(i).Item("Unit_Id"))


                        ' Values are added by position, so their order must match the column order
                        ' of dgvPurOrd. Qty, Per, Unit_Id and PO_Oth_ID go in as stored while most
                        ' others become text. Unit_Id, PO_Oth_ID, an empty string and the numeric
                        ' Prod_Id sit near the end of each row.
                        dgvPurOrd.Rows.Add(Trim(strTemp), strProdNm, ds.Tables("PO_Oth_Details").Rows(i).Item("Qty"), UnitName, ds.Tables("PO_Oth_Details").Rows(i).Item("Per"), ds.Tables("PO_Oth_Details").Rows(i).Item("Rate").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Dis_Per").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Dis_Amt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("P_F_Charg").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Ass_Value").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("ExiseNm").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("ExisePer").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("ExiseAmt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("TaxNm").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("TaxPer").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Tax_Amt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("LBTNm").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("LBT_Per").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("LBT_Amt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Other_ChrNm").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Other_Amt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Amt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Wdth").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Height").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Depth").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Length").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Cust1").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Cust2").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Cust3").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Cust4").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Cust5").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Unit_Id"), ds.Tables("PO_Oth_Details").Rows(i).Item("PO_Oth_ID"), "", ds.Tables("PO_Oth_Details").Rows(i).Item("EdCess").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("EdCessPer").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("EdCessAmt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Cess").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("CessPer").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("CessAmt").ToString, ds.Tables("PO_Oth_Details").Rows(i).Item("Ord_OtherNo").ToString, Val(ds.Tables("PO_Oth_Details").Rows(i).Item("Prod_Id")))
                    Next

                    ds.Tables("PO_Oth_Details").Rows.Clear()

                    ' Job lines are matched by order number only, with no year filter.
                    sqlselect.CommandText = "Select * from PO_OthJobDtls_tb Where PO_No ='" & Replace(Trim(txtRevPO.Text), "'", "''") & "' "

                    Da.SelectCommand = sqlselect

                    Da.Fill(ds, "PO_OrdOth_Details")

                    For i = 0 To ds.Tables("PO_OrdOth_Details").Rows.Count - 1

                        ' Each job line fills two columns: its details text and its other-order
                        ' number.
                        dgvOrdOth.Rows.Add(ds.Tables("PO_OrdOth_Details").Rows(i).Item("Ord_Details").ToString, ds.Tables("PO_OrdOth_Details").Rows(i).Item("Ord_OtherNo").ToString)
                    Next
                    ds.Tables("PO_OrdOth_Details").Rows.Clear()

                    ds.Dispose()

                    Da.Dispose()

                    ' The connection is closed only on this path. After an earlier exception it
                    ' stays open until the next load closes it at the top.
                    con.Close()

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists in txtParti the names of products on the order typed in txtPO. When strGRNNo is set,
    ''' only lines with PO_Flag='False' count, and otherwise every line of the order does. comboFill
    ''' receives the combo, the column to show, the table and the condition.
    ''' </summary>
    Private Sub txtPO_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPO.LostFocus

        'here if the grn is a not alone grn 

        If strGRNNo <> "" Then
            comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select Prod_Id from PO_Oth_Details where PO_No='" & Replace(Trim(txtPO.Text), "'", "''") & "' and PO_Flag='False')")


        Else

            comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select Prod_Id from PO_Oth_Details where PO_No='" & Replace(Trim(txtPO.Text), "'", "''") & "' )")

        End If
    End Sub

    ''' <summary>
    ''' These handlers have empty bodies, so the events are wired but change nothing.
    ''' </summary>
    Private Sub txtRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.LostFocus
    End Sub

    Private Sub txtRate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.MouseLeave
    End Sub

    Private Sub dgvPurOrd_RightToLeftChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvPurOrd.RightToLeftChanged


    End Sub

End Class

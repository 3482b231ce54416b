' Runs the main window's live stock grid and its menu commands. TotalCount counts the products and
' fills cmbPages with row limits. Selecting an entry raises cmbPages_SelectedIndexChanged, which
' calls search. search puts the query in qry$ and the LIKE pattern in searchPattern, and fill
' reads both to load products and work out each one's stock from goods received, invoices,
' unbilled challans, credit notes and debit notes. The database methods share the connection con,
' closing it if it is open before reopening it, and the remaining handlers open other forms'
' default instances, most of them behind permission flags.
Imports briteLio.mdlConnect
Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empty means no filter; otherwise it holds the search text wrapped in % that fill binds to
    ''' each of the six placeholders. search always sets this together with qry$, so the two match
    ''' when fill runs.
    ''' </summary>
    Private searchPattern As String = ""

    ''' <summary>
    ''' Runs on every repaint, so an empty grid shows the message label in place of the paging panel
    ''' without any other code toggling them.
    ''' </summary>
    Private Sub dgvLiveLst_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvLiveLst.Paint
        If dgvLiveLst.RowCount = 0 Then
            lblMsg.Visible = True
            pnlPage.Visible = False
        Else
            lblMsg.Visible = False
            pnlPage.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the row-limit choices in cmbPages from the number of rows in Product_Details_tb, then
    ''' selects the first choice, which loads the grid.
    ''' </summary>
    Friend Sub TotalCount()
        Dim cmd As New OleDb.OleDbCommand()
        Dim adp As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim page50 As Integer = 0
        Dim bPage500 As Boolean = False
        Dim PageNo As Integer = 0
        Try
            cmbPages.Items.Clear()
            ' OleDbConnection.Open throws if the connection is already open, so any open state
            ' left by another method is closed first; the other database methods here do the same.
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Prod_Id from Product_Details_tb "
            adp.SelectCommand = cmd
            adp.Fill(ds, "Raw_count")
            ' Fifty rows or fewer get a single choice of 50.
            If (Val(ds.Tables("Raw_count").Rows.Count) > 50) Then
                Dim TotCount As Integer = Val(ds.Tables("Raw_count").Rows.Count)
                ' Counts pages by repeated subtraction, which rounds up: 1200 rows go 700, 200,
                ' -300, giving 3; below 500, 120 rows go 70, 20, -30, also giving 3.
                If TotCount >= 500 Then
                    bPage500 = True
                    Do
                        PageNo = PageNo + 1
                        TotCount = TotCount - 500
                    Loop Until (TotCount <= 0)
                Else
                    Do
                        PageNo = PageNo + 1
                        TotCount = TotCount - 50
                    Loop Until (TotCount <= 0)
                End If
                ' Each page number becomes an item: 1200 rows give 100, 200, 300, and 120 rows
                ' give 50, 100, 150.
                For i As Integer = 1 To PageNo Step 1
                    If bPage500 = True Then
                        cmbPages.Items.Add(i * 100)
                    Else
                        cmbPages.Items.Add(i * 50)
                    End If
                Next
            Else
                cmbPages.Items.Add(50)
            End If
            ds.Tables("Raw_count").Rows.Clear()
            ds.Dispose()
            adp.Dispose()
            con.Close()
            ' Items.Clear left the index at -1, so setting it to 0 raises SelectedIndexChanged and
            ' runs search; if an exception occurs earlier, this line is skipped and the grid is
            ' not reloaded.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prepares qry$ and searchPattern for fill from the chosen row limit and the search box, then
    ''' runs fill.
    ''' </summary>
    Friend Sub search()
        Dim pageSize As Integer
        ' An empty or non-numeric entry in cmbPages clears the grid and runs no query.
        If Not Integer.TryParse(Trim(cmbPages.Text), pageSize) Then
            dgvLiveLst.Rows.Clear()
            Exit Sub
        End If
        If isBlank(Trim(txtSearch.Text)) Then
            searchPattern = ""
            ' TOP limits the result to the first pageSize products by name; for example, choosing
            ' 100 shows the first 100 alphabetically, not a later block of rows.
            qry$ = "select Top " & pageSize & "  * from Product_Details_tb order by Product_Name asc "
        Else
            ' The % on both sides lets the text match anywhere inside a field.
            searchPattern = "%" & Trim(txtSearch.Text) & "%"
            ' The six ? placeholders are filled positionally by fill, one per searched column, all
            ' with the same pattern.
            qry$ = "select Top " & pageSize & " * from Product_Details_tb where Product_Name like ?" _
            & " or Product_size1 like ? or Product_size2 like ? " _
            & "or Product_size3 like ? or Prod_Type like ? or Prod_Location like ? order by Product_Name asc"
        End If

        fill()

    End Sub

    ''' <summary>
    ''' Runs qry$ and then, for each product row, five aggregate queries on cmd1 to work out its
    ''' stock, adding one grid row per product; on any exception control goes to the empty Catch,
    ''' and rows already added stay in the grid.
    ''' </summary>
    Private Sub fill()
        dgvLiveLst.Rows.Clear()
        Dim adp As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As New OleDb.OleDbCommand
        Dim str$ = ""
        Dim str1 As String = ""
        Dim cmd1 As New OleDb.OleDbCommand
        Dim adp1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet
        Dim totqty As Integer = 0
        Dim cnt As Integer = 0
        Try
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            cmd1.Connection = con
            cmd.CommandText = qry$
            ' OleDb binds ? placeholders by order, not by name, so only the count of six and their
            ' order matter; "@p1" to "@p6" are just labels.
            If searchPattern <> "" Then
                For p As Integer = 1 To 6
                    cmd.Parameters.AddWithValue("@p" & p, searchPattern)
                Next
            End If
            adp.SelectCommand = cmd
            adp.Fill(ds, "StockList")
            Dim grnqty As Double = 0
            Dim sellQty As Integer = 0
            Dim tot_SaleAmt As Integer = 0
            Dim stktot As Double = 0
            Dim tot_StkAmt As Double = 0
            Dim sales_CRqty As Integer = 0
            Dim dbtQty As Integer = 0
            Dim tot_qty As Integer = 0
            Dim ppOpeningStk As Integer = 0
            Dim purch_CRqty As Integer = 0
            ' cnt walks the product rows; each pass issues its own queries keyed by that row's
            ' Prod_Id.
            Do While cnt <= ds.Tables("StockList").Rows.Count - 1
                ' All totals are reset at the start of each product so a value from the previous
                ' product is never carried over when a query leaves it unset.
                purch_CRqty = 0
                grnqty = 0
                sellQty = 0
                tot_SaleAmt = 0
                tot_StkAmt = 0
                sales_CRqty = 0
                dbtQty = 0
                ' The price goes through applyRuppeesformat and CDbl before it is shown in the
                ' grid.
                stktot = CDbl(applyRuppeesformat(Val(ds.Tables("StockList").Rows(cnt).Item("Product_Price").ToString())))
                tot_qty = 0
                ppOpeningStk = Val(ds.Tables("StockList").Rows(cnt).Item("Opening_Stock").ToString())
                'select the goods receive qty for the example product
                cmd1.CommandText = "select  sum(god.Qty) as Qty from GRN_Details_tb gd,GRN_Oth_Details god where  (god.Prod_Id=" & ds.Tables("StockList").Rows(cnt).Item("Prod_Id") & "" _
                & "   and god.GRN_No=gd.GRN_No) "
                adp1.SelectCommand = cmd1
                adp1.Fill(ds1, "god")
                ' An aggregate without GROUP BY returns one row even when nothing matches; Qty is
                ' then DBNull, ToString gives "" and Val turns that into 0.
                If ds1.Tables("god").Rows.Count - 1 >= 0 Then
                    grnqty = Val(ds1.Tables("god").Rows(0).Item("Qty").ToString())
                End If

                ' Fill appends to an existing table, so clearing its rows keeps Rows(0) holding
                ' this product's result rather than the first product's.
                ds1.Tables("god").Rows.Clear()

                'total qty form invoice 
                cmd1.CommandText = "select sum(io.Qty) as Qty,sum(io.Inv_Amt) as tot_Saling from Inv_Details_tb i,Inv_Oth_Details io where  (io.Prod_Id=" & ds.Tables("StockList").Rows(cnt).Item("Prod_Id") & "" _
                & "  and io.Inv_No=i.Inv_No)  "
                adp1.SelectCommand = cmd1
                adp1.Fill(ds1, "iod")
                ' Invoiced quantity starts sellQty; the challan query adds to it next.
                If ds1.Tables("iod").Rows.Count - 1 >= 0 Then
                    sellQty = Val(ds1.Tables("iod").Rows(0).Item("Qty").ToString())
                End If
                ds1.Tables("iod").Rows.Clear()

                '''''''qty for challan'''''''''''''

                cmd1.CommandText = "select  sum(chOd.Qty) as Qty from Challan_Details_tb ch,Challan_Oth_Details chOd where  (chOd.Prod_Id=" & ds.Tables("StockList").Rows(cnt).Item("Prod_Id") & "" _
                & "  and chOd.Chl_No=ch.Chl_No)   and ch.Chl_No not in( select Challan_No from Inv_Details_tb)  "
                ' The subquery excludes challans whose number appears as a Challan_No on an
                ' invoice, so goods already counted by the invoice query are not counted twice.
                adp1.SelectCommand = cmd1
                adp1.Fill(ds1, "challan")
                If ds1.Tables("challan").Rows.Count - 1 >= 0 Then
                    sellQty = sellQty + Val(ds1.Tables("challan").Rows(0).Item("Qty").ToString())
                End If
                ds1.Tables("challan").Rows.Clear()
                'credit note quantity (sales)
                cmd1.CommandText = "select sum(cod.Qty) as Qty from CreditNote_Oth_Details cod,CreditNote_Details_tb cd where  (cod.Prod_Id=" & ds.Tables("StockList").Rows(cnt).Item("Prod_Id") & "" _
                & "  and cod.Crd_No=cd.Crd_No)  "
                adp1.SelectCommand = cmd1
                adp1.Fill(ds1, "crnod")
                If ds1.Tables("crnod").Rows.Count - 1 >= 0 Then
                    ' Credit-note quantity is later added back to stock in tot_qty.
                    sales_CRqty = Val(ds1.Tables("crnod").Rows(0).Item("Qty").ToString())
                End If
                ds1.Tables("crnod").Rows.Clear()
                'qty from debit note

                cmd1.CommandText = "select  sum(Qty) as Qty   from DebitNote_Details_tb dn,DebitNote_Oth_Details dno where (Prod_Id =" & ds.Tables("StockList").Rows(cnt).Item("Prod_Id") & "" _
                & " and dno.Dbt_No=dn.Dbt_No) "
                adp1.SelectCommand = cmd1
                adp1.Fill(ds1, "dbtNote")
                If ds1.Tables("dbtNote").Rows.Count - 1 >= 0 Then
                    ' Debit-note quantity is later subtracted from stock together with sellQty.
                    dbtQty = Val(ds1.Tables("dbtNote").Rows(0).Item("Qty").ToString())
                End If
                ds1.Tables("dbtNote").Rows.Clear()
                ' Live stock is opening plus received, less sales (invoiced plus unbilled challans)
                ' and goods returned to suppliers (debit notes), plus credit notes. Example:
                ' opening 10, received 20, invoiced 8, unbilled challans 3 (sellQty 11), debit 2,
                ' credit 1 gives 10 + 20 - (11 + 2) + 1 = 18.
                tot_qty = (ppOpeningStk + grnqty) - (sellQty + dbtQty) + sales_CRqty
                ' Values are added in the grid's column order: id, name, size1, HSN, type,
                ' location, price, computed stock and the WQty threshold.
                dgvLiveLst.Rows.Add(ds.Tables("StockList").Rows(cnt).Item("Prod_Id").ToString(), ds.Tables("StockList").Rows(cnt).Item("Product_Name").ToString(), ds.Tables("StockList").Rows(cnt).Item("Product_size1").ToString(), ds.Tables("StockList").Rows(cnt).Item("Prod_HSN").ToString(), ds.Tables("StockList").Rows(cnt).Item("Prod_Type").ToString(), ds.Tables("StockList").Rows(cnt).Item("Prod_Location").ToString(), stktot, tot_qty, ds.Tables("StockList").Rows(cnt).Item("WQty").ToString())
                ' Stock at or below WQty marks the row; for example, stock 18 with WQty 20, or
                ' stock 20 with WQty 20, turns red, while 21 does not.
                If tot_qty <= Val(ds.Tables("StockList").Rows(cnt).Item("WQty").ToString()) Then
                    ' Mono's rows share the row template's style object: the marked row gets its own.
                    dgvLiveLst.Rows(dgvLiveLst.Rows.Count - 1).DefaultCellStyle = New DataGridViewCellStyle(dgvLiveLst.RowTemplate.DefaultCellStyle)
                    ' Red text, a red selection background and white selection text keep the mark
                    ' visible when the row is selected.
                    dgvLiveLst.Rows(dgvLiveLst.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.ColorTranslator.FromHtml("#FF0000")
                    dgvLiveLst.Rows(dgvLiveLst.Rows.Count - 1).DefaultCellStyle.SelectionBackColor = System.Drawing.ColorTranslator.FromHtml("#FF0000")
                    dgvLiveLst.Rows(dgvLiveLst.Rows.Count - 1).DefaultCellStyle.SelectionForeColor = System.Drawing.ColorTranslator.FromHtml("#FFF")
                End If
                cnt = cnt + 1
            Loop
            ' Clearing and disposing the product set and closing con leave the connection closed
            ' for the next database method.
            ds.Tables("StockList").Rows.Clear()
            ds.Dispose()
            adp.Dispose()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' KeyChar code 13 is the Enter key; VB converts the string "13" for the numeric comparison, so
    ''' pressing Enter runs the search.
    ''' </summary>
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        If Asc(e.KeyChar) = "13" Then
            search()
        End If

    End Sub

    ''' <summary>
    ''' The button, the Enter key and a change in cmbPages all reach search, so they all give the
    ''' same result.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

    Private Sub NewOrderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewChallanToolStripMenuItem1.Click
        ChlnClick()
    End Sub
    ''' <summary>
    ''' Opens a new challan only when bChl allows it and a starting challan number exists for the
    ''' year in strInvYear.
    ''' </summary>
    Private Sub ChlnClick()
        If bChl = True Then
            ' isNoPresent looks for a Chl_StartId in Chl_No_Setting for that year; when it finds
            ' none, the user is prompted and may be taken to the challan section of settings, and
            ' the method ends either way without opening the challan form.
            Dim bAvail As Boolean = isNoPresent("Chl_StartId", "Chl_No_Setting", " Chl_Setting_Year='" & strInvYear & "' ")
            If bAvail = True Then
            Else
                frmMessgage.lblMessage.Text = "Please Enter Starting Challan No."
                frmMessgage.ShowDialog(Me)
                If frmMessgage.strClickbtn = "Ok" Then
                    frmSettings.strLoadValue = "Chl"
                    frmSettings.ShowDialog(Me)
                End If
                Exit Sub
            End If
            ' These members on the shared default form instance are blanked so values set by an
            ' earlier opening elsewhere are not reused.
            frmChallanDetails.strFrom = ""
            frmChallanDetails.strChlNo = ""
            frmChallanDetails.strRevPo = ""
            frmChallanDetails.ShowDialog(Me)
        End If
    End Sub
    Private Sub OrderListToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChallanListToolStripMenuItem1.Click
        ChlnList()
    End Sub
    Private Sub ChlnList()
        If bChlLst = True Then
            frmChallanList.ShowDialog(Me)
        End If
    End Sub
    ''' <summary>
    ''' frmSelectType returns its choice in strValue; "Cls" stops here, and any other value is
    ''' passed as strType to the voucher form. The voucher list and payment handlers below follow
    ''' the same pattern.
    ''' </summary>
    Private Sub ReceiptVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiptVoucherToolStripMenuItem.Click
        frmSelectType.strType = "Voucher"
        frmSelectType.ShowDialog(Me)
        If frmSelectType.strValue = "Cls" Then
            Exit Sub
        End If
        frmVoucherDetails.strType = frmSelectType.strValue
        frmVoucherDetails.ShowDialog(Me)
    End Sub
    Private Sub SettingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingToolStripMenuItem1.Click
        frmSettings.strLoadValue = ""
        frmSettings.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Same gate as ChlnClick but for invoices, using bInv and Inv_StartId in Inv_No_Setting;
    ''' strMsgType is set first so the prompt, if shown, is in "Info" mode.
    ''' </summary>
    Private Sub InvClick()
        frmMessgage.strMsgType = "Info"
        If bInv = True Then
            Dim bAvail As Boolean = isNoPresent("Inv_StartId", "Inv_No_Setting", " Inv_Setting_Year='" & strInvYear & "' ")
            If bAvail = True Then
            Else
                frmMessgage.lblMessage.Text = "Please Enter Starting Invoice No."
                frmMessgage.ShowDialog(Me)
                If frmMessgage.strClickbtn = "Ok" Then
                    frmSettings.strLoadValue = "Inv"
                    frmSettings.ShowDialog(Me)
                End If
                Exit Sub
            End If

            ' Blanked for the same reason as the challan form's members above.
            frmInvoiceDtls.strFrom = ""
            frmInvoiceDtls.strType = ""
            frmInvoiceDtls.strInvNo = ""
            frmInvoiceDtls.ShowDialog(Me)
        End If
    End Sub
    Private Sub InvListClick()
        If bInvList = True Then
            frmInvoiceLIst.strType = ""
            frmInvoiceLIst.ShowDialog(Me)

        End If
    End Sub
    Private Sub NewInvoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewInvoiceToolStripMenuItem.Click
        InvClick()
    End Sub

    Private Sub InvoiceLisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceLisToolStripMenuItem.Click
        InvListClick()
    End Sub

    Private Sub TaxDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxDetailsToolStripMenuItem.Click
        frmTax_Dtls.strRefTaxId = ""
        frmTax_Dtls.ShowDialog(Me)
    End Sub

    Private Sub TaxListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxListToolStripMenuItem.Click
        frmTaxList.ShowDialog(Me)
    End Sub
    Private Sub NewUserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewUserToolStripMenuItem.Click
        If bUser = True Then
            frmAddNewUser.strEdit = ""
            frmAddNewUser.lblUserText.Text = "Add New User"
            frmAddNewUser.ShowDialog(Me)
        End If

    End Sub

    Private Sub UserListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserListToolStripMenuItem.Click
        If (bUserLst = True) Then
            frmUserList.ShowDialog(Me)
        End If
    End Sub

    Private Sub VoucherListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoucherListToolStripMenuItem.Click
        frmSelectType.strType = "Voucher"
        frmSelectType.ShowDialog(Me)
        If frmSelectType.strValue = "Cls" Then
            Exit Sub
        End If
        frmVoucherList.strType = frmSelectType.strValue
        frmVoucherList.ShowDialog(Me)
    End Sub

    Private Sub ApplyPaymentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyPaymentToolStripMenuItem.Click
        frmSelectType.strType = "Voucher"
        frmSelectType.ShowDialog(Me)
        If frmSelectType.strValue = "Cls" Then
            Exit Sub
        End If
        frmLumpsump.strType = frmSelectType.strValue
        frmLumpsump.ShowDialog(Me)
    End Sub

    Private Sub FinaYearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinaYearToolStripMenuItem.Click
        frmSelectDate.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Passes the first cell of the current row, the Prod_Id column filled by fill, to the history
    ''' form; with no current row the exception is caught and nothing opens.
    ''' </summary>
    Private Sub GetDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetDetailsToolStripMenuItem.Click
        Try
            frmPurchaseHistory.strProdId = dgvLiveLst.Item(0, dgvLiveLst.CurrentRow.Index).Value
            frmPurchaseHistory.ShowDialog(Me)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PaymentLIstToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentLIstToolStripMenuItem.Click
        frmSelectType.strType = "Voucher"
        frmSelectType.ShowDialog(Me)
        If frmSelectType.strValue = "Cls" Then
            Exit Sub
        End If
        frmLumpsumpList.strType = frmSelectType.strValue
        frmLumpsumpList.ShowDialog(Me)
    End Sub

    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub

    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        frmUpdateChecker.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Rewrites every GRN_Details_tb row in GRNID order, storing Total_Amt rounded to a whole
    ''' number and Round_Off from calcROundOffTax applied to the old total.
    ''' </summary>
    Private Sub UpdateGRNNOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateGRNNOToolStripMenuItem.Click
        Dim cmd As New OleDb.OleDbCommand
        Dim adp As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd1 As New OleDb.OleDbCommand
        Dim cnt As Integer = 0
        Dim cmd2 As New OleDb.OleDbCommand
        Try
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            cmd2.Connection = con
            cmd.CommandText = "select GRNID,Round_Off,Total_Amt from GRN_Details_tb Order By GRNID"
            adp.SelectCommand = cmd
            adp.Fill(ds, "GRN_Details_tb")
            Do While cnt <= ds.Tables("GRN_Details_tb").Rows.Count - 1
                ' Example: a stored Total_Amt of 123.75 is written back as 124, with Round_Off
                ' 0.25; the values are concatenated into the SQL text, not bound as parameters.
                cmd2.CommandText = "Update GRN_Details_tb set Total_Amt=" & Round(Val(ds.Tables("GRN_Details_tb").Rows(cnt)("Total_Amt").ToString()), 0) & ", Round_Off=" & calcROundOffTax(Val(ds.Tables("GRN_Details_tb").Rows(cnt).Item("Total_Amt").ToString())) & " where GRNID=" & ds.Tables("GRN_Details_tb").Rows(cnt)("GRNID").ToString()
                cmd2.ExecuteNonQuery()
                cnt = cnt + 1
            Loop
            ds.Tables("GRN_Details_tb").Rows.Clear()
        Catch ex As Exception

        End Try
        ' frmDone is shown after the Try block, whether the loop finished or an exception ended
        ' it.
        frmDone.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Returns the fraction in paise as a round-off, taking the distance to the next
    ''' whole number when above 50. Example: 123.75 gives 75, then 100 - 75 = 25, returned as
    ''' "0.25"; 123.7 gives 70, returned as "0.30".
    ''' </summary>
    Private Function calcROundOffTax(ByVal dGrandTot As Double)
        Dim RoundOffTax As Integer = 0
        Try
            Dim dInvTot As Double = dGrandTot
            ' The split relies on "." being the decimal separator in the current culture; with any
            ' other separator, or a whole number, str(1) does not exist and the result is "0.00".
            Dim strInvTot As String = Convert.ToString(dInvTot)
            Dim str As String() = strInvTot.Split(".")
            ' Appending "0" pads a one-digit fraction and Left keeps two digits: "7" becomes "70",
            ' and "756" becomes "75".
            Dim num1 As Integer = CInt(Microsoft.VisualBasic.Left(str(1) & "0", 2))
            ' A fraction of exactly 50 is not above 50, so it is returned as 50.
            If num1 > 50 Then
                RoundOffTax = 100 - num1
            Else
                RoundOffTax = num1
            End If
        Catch ex As Exception
            RoundOffTax = 0
        End Try
        ' The result is a string, and "00" keeps two digits: 5 gives "0.05".
        Return "0." & Format(RoundOffTax, "00")
    End Function

    Private Sub RG23PartIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmReportWizard.cmbRptNm.SelectedIndex = 3
        frmReportWizard.ShowDialog(Me)
    End Sub
    Private Sub RG23PartIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmReportWizard.cmbRptNm.SelectedIndex = 4
        frmReportWizard.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Either the add or the edit permission is enough to open the new-customer form.
    ''' </summary>
    Private Sub AddNewCustToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewCustToolStripMenuItem.Click
        If bCust = True Or bCustEdit = True Then
            frmCustomerDetails.strFrom = ""
            frmCustomerDetails.lblSup.Text = "Add New Customer"
            frmCustomerDetails.strMode = ""
            frmCustomerDetails.strID = ""
            frmCustomerDetails.strCustNM = ""
            frmCustomerDetails.ShowDialog(Me)
        End If
    End Sub

    Private Sub CustomerLilstToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerLilstToolStripMenuItem.Click
        ' Any one of the four customer permissions opens the list.
        If bCustEdit = True Or bCust = True Or bCustDel = True Or bCustList = True Then
            frmCust_List.ShowDialog(Me)
        End If
    End Sub

    Private Sub AddNewSupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewSupToolStripMenuItem.Click
        If bSup = True Or bSupEdit = True Then
            frmSupplierDetails.strFrom = "CustList"
            frmSupplierDetails.lblSup.Text = "Add New Supplier"
            frmSupplierDetails.strMode = ""
            frmSupplierDetails.strID = ""
            frmSupplierDetails.strCustNM = ""
            frmSupplierDetails.ShowDialog(Me)
        End If
    End Sub

    Private Sub SupplierListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierListToolStripMenuItem.Click
        If bSupEdit = True Or bSup = True Or bSupDel = True Or bSupList = True Then
            frmSupplierList.ShowDialog(Me)
        End If
    End Sub
    ''' <summary>
    ''' Contractors and workers (below) share frmContractorDtls; in this code only the heading text
    ''' set on lblSup tells them apart.
    ''' </summary>
    Private Sub AddNewContrToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewContrToolStripMenuItem2.Click
        If bVend = True Or bVendEdit = True Then
            frmContractorDtls.lblSup.Text = "Add New Contractor"
            frmContractorDtls.strMode = ""
            frmContractorDtls.strID = ""
            frmContractorDtls.strCustNM = ""
            frmContractorDtls.ShowDialog(Me)

        End If
    End Sub

    Private Sub ContractorListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContractorListToolStripMenuItem.Click
        If bVendEdit = True Or bVend = True Or bVendDel = True Or bVendList = True Then
            frmContractorList.lblTitle.Text = "Contractor List"
            frmContractorList.ShowDialog(Me)
        End If
    End Sub

    Private Sub SupplierPaymentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierPaymentToolStripMenuItem.Click
        getReportOpen("Supplier Payment")
    End Sub

    Private Sub CustomerPaymentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerPaymentToolStripMenuItem.Click
        getReportOpen("Customer Payment")
    End Sub

    ''' <summary>
    ''' Selects the report by setting the combo's text before showing the wizard, so each caller's
    ''' string has to match a report entry's text.
    ''' </summary>
    Private Sub getReportOpen(ByVal str As String)
        frmReportWizard.cmbRptNm.Text = str
        frmReportWizard.ShowDialog(Me)
    End Sub

    Private Sub CustomerPhBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerPhBookToolStripMenuItem.Click
        getReportOpen("Customer Ph. Book")
    End Sub

    Private Sub SupplierPhBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierPhBookToolStripMenuItem.Click
        getReportOpen("Supplier Ph. Book")
    End Sub

    Private Sub ContractorPhBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContractorPhBookToolStripMenuItem.Click
        getReportOpen("Contractor Ph. Book")
    End Sub

    Private Sub EmailSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailSetupToolStripMenuItem.Click
        frmSMTP.ShowDialog(Me)
    End Sub

    Private Sub AddNewToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewToolStripMenuItem8.Click
        If bWorker = True Or bWorkerEdit = True Then
            frmContractorDtls.lblSup.Text = "Add New Worker"
            frmContractorDtls.strMode = ""
            frmContractorDtls.strID = ""
            frmContractorDtls.strCustNM = ""
            frmContractorDtls.ShowDialog(Me)
        End If
    End Sub
End Class

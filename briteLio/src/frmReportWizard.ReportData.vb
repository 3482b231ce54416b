Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmReportWizard
    Inherits Form


    ''' <summary>
    ''' Builds the form's dtTbl for the report named in strReportNm. Each branch adds its own
    ''' columns, queries the database through the shared con with the filter text in strWhrClause
    ''' where used, and adds one row per result. Sort order goes on dtTbl.DefaultView. Any exception
    ''' is shown in a message box. Control still falls through to the closing Invoke of dataAdded,
    ''' so the grid receives whatever dtTbl holds at that point, including a partly filled table.
    ''' </summary>
    Private Sub FillSearchData()

        ' A fresh table each call, so columns added by the previously chosen report never mix with
        ' the columns of this one.
        dtTbl = New DataTable
        Dim sqlAdpDtls As New OleDbDataAdapter
        Dim dtSet As New DataSet
        ' pp is the row index into each branch's fetched result; the For loops reuse it as their
        ' counter, and most branches reset it to 0 before their Do While loop.
        Dim pp As Integer = 0
        Dim pp1 As Integer = 0
        ' pp2 is the serial number printed in the phone book; it starts at 1 and is advanced only
        ' when a row is actually added.
        Dim pp2 As Integer = 1



        Try

            ' con.State is a ConnectionState enum, and only Closed has the value 0, so any other
            ' state counts as true here; closing and reopening hands every branch a newly opened
            ' connection.
            If con.State Then con.Close()
            con.Open()
            ' sqlSelct is the form's shared command; only the phone book branch below uses it, and
            ' it is pointed at the newly opened connection.
            sqlSelct.Connection = con

            ' The three phone book reports share one path; they differ only in the source table
            ' and in the prefix used for every column name.
            If strReportNm = "Customer Ph. Book" Or strReportNm = "Supplier Ph. Book" Or strReportNm = "Contractor Ph. Book" Then
                Dim strCDName As String
                Dim strTableNm, strHead As String
                strTableNm = ""
                strHead = ""

                ' strHead serves twice, as the heading word of the name column and as the prefix
                ' of each column read. "Vendor", for example, reads Vendor_Name, Vendor_Tele1 and
                ' so on from VendorType_Dtls.
                If strReportNm = "Customer Ph. Book" Then
                    strHead = "Customer"
                    strTableNm = "Customer_Details_tb"
                ElseIf strReportNm = "Supplier Ph. Book" Then
                    strHead = "Supplier"
                    strTableNm = "Supplier_Details_tb"
                ElseIf strReportNm = "Contractor Ph. Book" Then
                    strHead = "Vendor"
                    strTableNm = "VendorType_Dtls"
                End If
                Dim strPhNo, strEmailId As String
                strPhNo = ""
                strEmailId = ""
                ' All four columns are strings, so the serial numbers added later are stored as
                ' text.
                dtTbl.Columns.Add("Sr No.", GetType(String))
                dtTbl.Columns.Add(strHead + " Name.", GetType(String))
                dtTbl.Columns.Add("Contact No", GetType(String))
                dtTbl.Columns.Add("Email ID.", GetType(String))
                ' Table name, prefix and strWhrClause are joined into the SQL text. strWhrClause
                ' follows an existing condition, so it must be empty or start with " and". The
                ' name ordering makes serial numbers run alphabetically.
                sqlSelct.CommandText = "select * from " & strTableNm & "  where " & strHead & "_Name is not null " & strWhrClause & " Order By " & strHead & "_Name asc"
                sqlAdpDtls.SelectCommand = sqlSelct
                sqlAdpDtls.Fill(dtSet, "customerdtls")
                ' Walks every fetched row; an empty result leaves the loop at once and the report
                ' has headings only.
                Do While pp <= dtSet.Tables("customerdtls").Rows.Count - 1
                    ' Both strings are cleared per row so one contact's numbers never carry into
                    ' the next contact.
                    strPhNo = ""
                    strEmailId = ""
                    ' An empty value or the text "NA" counts as no number. A database null also
                    ' reads as empty here, because DBNull.ToString returns an empty string.
                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele1").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele1").ToString = "NA" Then
                    Else
                        strPhNo = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele1").ToString
                    End If

                    ' Every further number is joined with " / ". With Tele1 empty, Tele2 "111" and
                    ' Mob1 "222", the result is "111 / 222". The first number found is placed
                    ' without a separator, so the result never starts with " / ".
                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele2").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele2").ToString = "NA" Then
                    Else
                        If strPhNo = "" Then
                            strPhNo = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele2").ToString
                        Else
                            strPhNo = strPhNo + " / " & dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele2").ToString
                        End If
                    End If

                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele3").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele3").ToString = "NA" Then
                    Else
                        If strPhNo = "" Then
                            strPhNo = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele3").ToString
                        Else
                            strPhNo = strPhNo + " / " & dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele3").ToString
                        End If
                    End If

                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele4").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele4").ToString = "NA" Then
                    Else
                        If strPhNo = "" Then
                            strPhNo = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele4").ToString
                        Else
                            strPhNo = strPhNo + " / " & dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Tele4").ToString
                        End If
                    End If

                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob1").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob1").ToString = "NA" Then
                    Else
                        If strPhNo = "" Then
                            strPhNo = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob1").ToString
                        Else
                            strPhNo = strPhNo + " / " & dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob1").ToString
                        End If
                    End If

                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob2").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob2").ToString = "NA" Then
                    Else
                        If strPhNo = "" Then
                            strPhNo = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob2").ToString
                        Else
                            strPhNo = strPhNo + " / " & dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Mob2").ToString
                        End If
                    End If

                    ' E-mail addresses follow the same rule as the phone numbers, over two
                    ' columns, with "NA" and empty values skipped.
                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Email1").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Email1").ToString = "NA" Then
                    Else
                        strEmailId = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Email1").ToString
                    End If

                    If dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Email2").ToString = "" Or dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Email2").ToString = "NA" Then
                    Else
                        If strEmailId = "" Then
                            strEmailId = dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Email2").ToString
                        Else
                            strEmailId = strEmailId + " / " & dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Email2").ToString
                        End If
                    End If
                    ' Contacts with no usable phone number are left out, whatever their e-mail
                    ' holds. Because pp2 only grows on an added row, serials stay unbroken. Three
                    ' contacts with the middle one lacking numbers are listed as 1 and 2.
                    If strPhNo = "" Then
                    Else
                        dtTbl.Rows.Add(pp2, dtSet.Tables("customerdtls").Rows(pp).Item("" & strHead & "_Name").ToString, strPhNo, strEmailId)
                        pp2 = pp2 + 1
                    End If
                    pp = pp + 1
                Loop
                ' The fetched rows are dropped and the adapter freed; this branch is the only one
                ' that closes con itself before the grid is loaded.
                dtSet.Tables("customerdtls").Rows.Clear()
                dtSet.Dispose()
                sqlAdpDtls.Dispose()
                con.Close()
            ElseIf strReportNm = "Low Level Stock Report" Then
                Dim sqlCmdProd As OleDbCommand
                Dim sqlAdpInv As OleDbDataAdapter
                Dim dtsetInv As DataSet
                Dim sqlCmdGrnQty As OleDbCommand
                Dim sqlAdpGrnQty As OleDbDataAdapter
                Dim dtSetGrnQty As DataSet
                ' dblOrder and dblStock are Integers despite their prefix. When the Double sum is
                ' assigned to dblStock, it is rounded to a whole number, with halves going to the
                ' even neighbour. 9.5 becomes 10 and 8.5 becomes 8.
                Dim dblOrder, dblStock As Integer
                Dim dblGRN As Double
                Dim dblSalQty As Integer
                Dim dblCRNQty As Double

                sqlCmdProd = New OleDbCommand
                sqlAdpInv = New OleDbDataAdapter
                dtsetInv = New DataSet
                sqlCmdGrnQty = New OleDbCommand
                sqlAdpGrnQty = New OleDbDataAdapter
                dtSetGrnQty = New DataSet


                ' Stock is typed Double, unlike the other text columns, so the "Stock asc" sort at
                ' the end compares numbers instead of text.
                dtTbl.Columns.Add("Sr. No.", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Size", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Type", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Location", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Stock", System.Type.GetType("System.Double"))
                dtTbl.Columns.Add("Order in month", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Code", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Warning Qty.", System.Type.GetType("System.String"))

                If con.State Then con.Close()
                con.Open()
                sqlCmdProd.Connection = con
                ' Every product is read; strWhrClause plays no part in this report.
                sqlCmdProd.CommandText = "select Prod_Id,Product_Code,Product_Name,Product_size1,Prod_Location,WQty,Opening_Stock,Prod_Type from Product_Details_tb"
                ' sqlCmdGrnQty is reused for each of the per product aggregate queries below, with
                ' its text and parameter replaced before each one.
                sqlCmdGrnQty.Connection = con
                sqlAdpInv.SelectCommand = sqlCmdProd
                sqlAdpInv.Fill(dtsetInv, "inv")
                pp = 0
                dblGRN = 0
                dblStock = 0
                dblCRNQty = 0
                dblSalQty = 0
                dblOrder = 0
                Dim dblOpeingQty As Integer
                Dim dblLoc As Integer
                dblLoc = 0
                Dim intDebitQty As Integer
                Do While pp <= dtsetInv.Tables("inv").Rows.Count - 1
                    ' All movement totals are reset per product, so a query that sets nothing
                    ' cannot leave the previous product's figure in place.
                    dblLoc = 0
                    dblGRN = 0
                    dblStock = 0
                    dblCRNQty = 0
                    dblSalQty = 0
                    dblOrder = 0
                    intDebitQty = 0
                    ' Val reads the leading number of the text and gives 0 for empty or
                    ' non-numeric text, so a missing opening stock counts as zero.
                    dblOpeingQty = Val(dtsetInv.Tables("inv").Rows(pp).Item("Opening_Stock").ToString)

                    ' Total received quantity over goods receipt lines joined to their headers.
                    ' The ? is bound by position, and the parameter name is only a label.
                    sqlCmdGrnQty.CommandText = "select  sum(god.Qty) as Qty from GRN_Details_tb gd,GRN_Oth_Details god where  (god.Prod_Id=?   and god.GRN_No=gd.GRN_No) "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    ' Results go into a named table inside dtSetGrnQty that lives across products.
                    ' Clearing its rows after reading is what keeps Rows(0) pointing at the
                    ' current product's total on the next pass.
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "god")
                    ' A SUM without GROUP BY returns one row even when nothing matches, with a
                    ' null total; Val of its empty text gives 0.
                    If dtSetGrnQty.Tables("god").Rows.Count - 1 >= 0 Then
                        dblGRN = Val(dtSetGrnQty.Tables("god").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("god").Rows.Clear()

                    ' Quantity sold on invoices for this product; the count it also returns is not
                    ' used here.
                    sqlCmdGrnQty.CommandText = "select count(io.Prod_Id) as Prod_Id  ,sum(io.Qty) as Qty from Inv_Details_tb i,Inv_Oth_Details io where  (io.Prod_Id=?  and io.Inv_No=i.Inv_No)  "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "iod")
                    If dtSetGrnQty.Tables("iod").Rows.Count - 1 >= 0 Then
                        dblSalQty = Val(dtSetGrnQty.Tables("iod").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("iod").Rows.Clear()
                    ' Counts the invoice lines for this product and stores the count in dblOrder,
                    ' which is shown in the "Order in month" column. It fills the same "iod" table
                    ' as the previous query, which is why that table's rows were cleared first.
                    sqlCmdGrnQty.CommandText = "select count(io.Prod_Id) as Prod_Id   from Inv_Details_tb i,Inv_Oth_Details io where  (io.Prod_Id=?  and io.Inv_No=i.Inv_No)  "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "iod")
                    If dtSetGrnQty.Tables("iod").Rows.Count - 1 >= 0 Then
                        dblOrder = Val(dtSetGrnQty.Tables("iod").Rows(0).Item("Prod_Id").ToString)
                    End If
                    dtSetGrnQty.Tables("iod").Rows.Clear()


                    ' Quantity sent on delivery challans that no invoice refers to through
                    ' Challan_No. Goods later invoiced are already in the invoice total and are
                    ' not counted a second time.
                    sqlCmdGrnQty.CommandText = "select  sum(chOd.Qty) as Qty from Challan_Details_tb ch,Challan_Oth_Details chOd where  (chOd.Prod_Id=?  and chOd.Chl_No=ch.Chl_No)   and ch.Chl_No not in( select Challan_No from Inv_Details_tb)  "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "challan")
                    If dtSetGrnQty.Tables("challan").Rows.Count - 1 >= 0 Then
                        ' Unbilled challan quantity is added to the invoiced quantity, so both
                        ' reduce stock together.
                        dblSalQty = dblSalQty + Val(dtSetGrnQty.Tables("challan").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("challan").Rows.Clear()


                    ' Credit note quantity; it is kept in dblLoc and added back to stock in the
                    ' formula below.
                    sqlCmdGrnQty.CommandText = "select sum(cod.Qty) as Qty from CreditNote_Oth_Details cod,CreditNote_Details_tb cd where  (cod.Prod_Id=?  and cod.Crd_No=cd.Crd_No)  "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "crnod")
                    If dtSetGrnQty.Tables("crnod").Rows.Count - 1 >= 0 Then
                        dblLoc = Val(dtSetGrnQty.Tables("crnod").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("crnod").Rows.Clear()

                    ' Debit note quantity, which reduces stock; Prod_Id and Qty are written
                    ' without a table alias here.
                    sqlCmdGrnQty.CommandText = "select  sum(Qty) as Qty   from DebitNote_Details_tb dn,DebitNote_Oth_Details dno where (Prod_Id =? and dno.Dbt_No=dn.Dbt_No) "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "dbtNote")
                    If dtSetGrnQty.Tables("dbtNote").Rows.Count - 1 >= 0 Then
                        intDebitQty = Val(dtSetGrnQty.Tables("dbtNote").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("dbtNote").Rows.Clear()

                    ' Example: opening 50, received 20, invoiced 30, unbilled challans 5, debit
                    ' notes 2, credit notes 3. Stock is 50 + 20 - (35 + 2) + 3 = 36.
                    dblStock = dblOpeingQty + dblGRN - (dblSalQty + intDebitQty) + dblLoc
                    ' A product is listed when stock is at or under WQty. With WQty 40, the stock
                    ' of 36 above is listed. An empty WQty reads as 0, so such a product appears
                    ' only at zero or negative stock.
                    If dblStock <= Val(dtsetInv.Tables("inv").Rows(pp).Item("WQty").ToString) Then
                        ' The serial is pp + 1, the product's place among all products read, so
                        ' the numbers skip products that were not listed.
                        dtTbl.Rows.Add(pp + 1, dtsetInv.Tables("inv").Rows(pp).Item("Product_Name").ToString, dtsetInv.Tables("inv").Rows(pp).Item("Product_size1").ToString, dtsetInv.Tables("inv").Rows(pp).Item("Prod_Type").ToString, dtsetInv.Tables("inv").Rows(pp).Item("Prod_Location").ToString, dblStock, dblOrder, dtsetInv.Tables("inv").Rows(pp).Item("Product_Code").ToString, dtsetInv.Tables("inv").Rows(pp).Item("WQty").ToString)
                    End If
                    pp = pp + 1
                Loop
                dtsetInv.Tables("inv").Rows.Clear()
                dtsetInv.Dispose()
                ' Sorting is set on the DefaultView, not on the order of dtTbl.Rows, so it takes
                ' effect wherever the table is shown through that view.
                dtTbl.DefaultView.Sort = "Stock asc"
            ElseIf strReportNm = "Sales Report" Then
                Dim strCmpName As String
                Dim sqlcmd As OleDbCommand
                Dim sqlAdp As OleDbDataAdapter
                Dim dtSalRpt As DataSet
                dtTbl.Columns.Add("Inv No.", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Date", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("CGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("SGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("IGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Grand Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Advance", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Balance", System.Type.GetType("System.String"))
                ' Inv Id is typed Int32 so that sorting on it is numeric and not textual.
                dtTbl.Columns.Add("Inv Id", System.Type.GetType("System.Int32"))

                strCmpName = ""

                sqlcmd = New OleDbCommand
                sqlAdp = New OleDbDataAdapter
                dtSalRpt = New DataSet
                Dim strSqlCmd As String
                strSqlCmd = ""
                If con.State Then con.Close()
                con.Open()
                ' With strCmpInvType "Item", taxes are stored per invoice line, so they are summed
                ' per invoice. Every other value reads the three tax amounts from the invoice
                ' header.
                If strCmpInvType = "Item" Then
                    ' Every header column that is not summed is listed in the GROUP BY, as the
                    ' database requires. strWhrClause is placed in the WHERE part, before the
                    ' GROUP BY, so it can refer to i or io.
                    strSqlCmd = "SELECT i.Advance_Amt,i.Balance_Amt,i.Inv_Id,i.Inv_No,i.Inv_Date ,i.Grd_Amt ,i.Customer_ID,sum(io.Tax_Amt1) as Tax_Amt1 ,sum(io.Tax_Amt2) as Tax_Amt2,sum(io.Tax_Amt3) as Tax_Amt3 from Inv_Details_tb i,Inv_Oth_Details io where io.Inv_No=i.Inv_No  " & _
                                strWhrClause & " group by i.Inv_Id,i.Advance_Amt,i.Balance_Amt,i.Inv_No,i.Inv_Date ,i.Grd_Amt ,i.Customer_ID"
                Else
                    ' "i.Inv_No is not null" keeps a WHERE clause in place, so strWhrClause can be
                    ' joined as an " and ..." condition in both query forms.
                    strSqlCmd = "select i.Advance_Amt,i.Balance_Amt,i.Inv_Id,Inv_No,Inv_Date,Grd_Amt,Tax_Amt1,Tax_Amt2,Tax_Amt3,Customer_ID from Inv_Details_tb   i where i.Inv_No is not null " & strWhrClause
                End If
                sqlcmd.Connection = con
                sqlcmd.CommandText = strSqlCmd
                sqlAdp.SelectCommand = sqlcmd
                sqlAdp.Fill(dtSalRpt, "SalesRpt_tb")
                pp = 0
                Do While pp <= dtSalRpt.Tables("SalesRpt_tb").Rows.Count - 1
                    strCmpName = ""
                    ' The customer name is fetched with one GetValuefromID call per invoice; the
                    ' ID is joined into the condition text as it stands.
                    strCmpName = GetValuefromID("Customer_Name", "Customer_Details_tb", "Customer_ID=" & dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Customer_ID").ToString & "")
                    ' The invoice date is parsed from its text form, using the current culture,
                    ' and rewritten as dd/MM/yyyy. The Inv_Id text is converted to the Int32
                    ' column by the table.
                    dtTbl.Rows.Add(dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Inv_No").ToString, Format(DateTime.Parse(dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Inv_Date").ToString), "dd/MM/yyyy"), strCmpName, dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Tax_Amt1").ToString, dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Tax_Amt2").ToString, dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Tax_Amt3").ToString, dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Grd_Amt").ToString, dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Advance_Amt").ToString, dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Balance_Amt").ToString, dtSalRpt.Tables("SalesRpt_tb").Rows(pp).Item("Inv_Id").ToString)
                    pp = pp + 1
                Loop
                dtSalRpt.Tables("SalesRpt_tb").Rows.Clear()
                dtSalRpt.Dispose()
                ' With bChkGrp set, rows are grouped by customer name and then ordered by invoice
                ' id. Date is text in dd/MM/yyyy form, so as a third key it compares as text.
                If bChkGrp = True Then
                    dtTbl.DefaultView.Sort = "Name,Inv Id,Date"
                Else
                    dtTbl.DefaultView.Sort = "Inv Id"
                End If


            ElseIf strReportNm = "Purchase Report" Then
                Dim strCmpName As String
                Dim sqlcmd As OleDbCommand
                Dim sqlAdp As OleDbDataAdapter
                Dim dtPurchRpt As DataSet
                dtTbl.Columns.Add("PO No.", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("PO Date", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("CGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("SGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("IGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Grand Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Po ID", System.Type.GetType("System.Int32"))

                strCmpName = ""

                sqlcmd = New OleDbCommand
                sqlAdp = New OleDbDataAdapter
                dtPurchRpt = New DataSet
                Dim strSqlCmd As String
                strSqlCmd = ""
                If con.State Then con.Close()
                con.Open()
                ' Same choice as the sales report: "Item" sums line taxes per order, and any other
                ' value takes them from the order header.
                If strCmpInvType = "Item" Then
                    strSqlCmd = "SELECT p.POID,p.PO_No,p.PO_Date ,p.Grd_Amt ,p.Supplier_ID,sum(po.Tax_Amt1) as Tax_Amt1 ,sum(po.Tax_Amt2) as Tax_Amt2,sum(po.Tax_Amt3) as Tax_Amt3 from PO_Details_tb p,PO_Oth_Details po where po.PO_No=p.PO_No " & _
                                strWhrClause & " group by p.POID,p.PO_No,p.Supplier_ID,p.PO_Date,p.Grd_Amt"
                Else
                    strSqlCmd = "select p.POID,PO_No,PO_Date,Grd_Amt,Tax_Amt1,Tax_Amt2,Tax_Amt3,Supplier_ID from PO_Details_tb  p where p.PO_No is not null " & strWhrClause
                End If
                sqlcmd.Connection = con
                sqlcmd.CommandText = strSqlCmd
                sqlAdp.SelectCommand = sqlcmd
                sqlAdp.Fill(dtPurchRpt, "PurchRpt_tb")
                pp = 0
                Do While pp <= dtPurchRpt.Tables("PurchRpt_tb").Rows.Count - 1
                    strCmpName = ""
                    ' The supplier name is looked up once per purchase order row in the same way
                    ' as the customer name above.
                    strCmpName = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_ID=" & dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("Supplier_ID").ToString & "")
                    dtTbl.Rows.Add(dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("PO_No").ToString, Format(DateTime.Parse(dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("PO_Date").ToString), "dd/MM/yyyy"), strCmpName, dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt1").ToString, dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt2").ToString, dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt3").ToString, dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("Grd_Amt").ToString, dtPurchRpt.Tables("PurchRpt_tb").Rows(pp).Item("POID").ToString)
                    pp = pp + 1
                Loop
                dtPurchRpt.Tables("PurchRpt_tb").Rows.Clear()
                dtPurchRpt.Dispose()
                ' The sort names "Po Id", while the column was added as "Po ID". A DataTable finds
                ' a column by name regardless of case when only one column matches.
                dtTbl.DefaultView.Sort = "Po Id"
            ElseIf strReportNm = "Supplier Payment" Then
                dtTbl.Columns.Add("Bill No.", GetType(String))
                ' Date and Rcpt Date are typed DateTime, so the final "Rcpt Date,Name" sort is
                ' chronological rather than textual.
                dtTbl.Columns.Add("Date", GetType(DateTime))
                dtTbl.Columns.Add("V. No", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Rcpt Date", GetType(DateTime))
                dtTbl.Columns.Add("Name", GetType(String))
                dtTbl.Columns.Add("Inv Amt", GetType(String))
                dtTbl.Columns.Add("Paid", GetType(String))

                Dim sqlCmdDetails As New OleDbCommand
                Dim sqlcmdAdp As New OleDbDataAdapter
                Dim sqlDataGRN As New DataSet
                Dim strGRNfrmTbl As String
                Dim dblAmt As Double
                Dim dblPaidAmt As Double
                Dim dblBal As Double
                Dim strCmpName As String


                strGRNfrmTbl = ""
                dblPaidAmt = 0.0
                dblAmt = 0.0
                dblBal = 0.0
                strCmpName = ""

                If con.State Then con.Close()
                con.Open()
                sqlCmdDetails.Connection = con

                ' Only vouchers with Status_Cancel 'Clear' are read; the receipt's Grd_Amt is
                ' aliased as Bal and the voucher amount as paidAmt.
                sqlCmdDetails.CommandText = "select s.Recpt_No,grn.Bill_Date,s.Bill_No,s.Supplier_ID,grn.Grd_Amt as Bal,s.Recpt_Date,s.Receipt_Amt as paidAmt,s.TDSAmt from GRN_Details_tb grn,Sup_ReceptVoucher_Dtls s where   (s.Status_Cancel='Clear'  and grn.Bill_No=s.Bill_No) " & strWhrClause
                sqlcmdAdp.SelectCommand = sqlCmdDetails
                sqlcmdAdp.Fill(sqlDataGRN, "cust")
                For pp = 0 To sqlDataGRN.Tables("cust").Rows.Count - 1

                    strCmpName = ""
                    dblPaidAmt = 0.0
                    dblBal = 0.0
                    ' Inv Amt is the bill total minus cleared payments dated strictly before this
                    ' voucher. A bill of 10000 with earlier payments of 3000 and 2000 shows 5000.
                    ' The date goes into the SQL as a # literal in strAcDtFormat, and the bill
                    ' number is bound to the ?.
                    dblBal = Val(sqlDataGRN.Tables("cust").Rows(pp).Item("Bal").ToString) - Val(GetScalarValue("select sum(Receipt_Amt) from Sup_ReceptVoucher_Dtls where Bill_No=? and Status_Cancel='Clear' and Recpt_Date<#" & Format(DateTime.Parse(sqlDataGRN.Tables("cust").Rows(pp).Item("Recpt_Date").ToString), strAcDtFormat) & "#", sqlDataGRN.Tables("cust").Rows(pp).Item("Bill_No").ToString))
                    strCmpName = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_ID=" & sqlDataGRN.Tables("cust").Rows(pp).Item("Supplier_ID").ToString & "").ToString
                    ' Paid counts the tax deducted at source as settled too: a voucher of 4500
                    ' with TDSAmt 500 shows 5000.
                    dblPaidAmt = Val(sqlDataGRN.Tables("cust").Rows(pp).Item("paidAmt").ToString) + Val(sqlDataGRN.Tables("cust").Rows(pp).Item("TDSAmt").ToString)
                    ' Dates are written as dd-MM-yyyy text; the table converts them into its
                    ' DateTime columns.
                    dtTbl.Rows.Add(sqlDataGRN.Tables("cust").Rows(pp).Item("Bill_No").ToString, Format(DateTime.Parse(sqlDataGRN.Tables("cust").Rows(pp).Item("Bill_Date").ToString), "dd-MM-yyyy"), sqlDataGRN.Tables("cust").Rows(pp).Item("Recpt_No").ToString, Format(DateTime.Parse(sqlDataGRN.Tables("cust").Rows(pp).Item("Recpt_Date").ToString), "dd-MM-yyyy"), strCmpName, dblBal, dblPaidAmt)
                Next

                sqlDataGRN.Tables("cust").Rows.Clear()
                dtTbl.DefaultView.Sort = "Rcpt Date,Name"
            ElseIf strReportNm = "Customer Payment" Then
                dtTbl.Columns.Add("Bill No.", GetType(String))
                dtTbl.Columns.Add("Date", GetType(DateTime))
                dtTbl.Columns.Add("V. No", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Rcpt Date", GetType(DateTime))
                dtTbl.Columns.Add("Name", GetType(String))
                dtTbl.Columns.Add("Inv Amt", GetType(String))
                dtTbl.Columns.Add("Paid", GetType(String))

                Dim sqlCmdDetails As New OleDbCommand
                Dim sqlcmdAdp As New OleDbDataAdapter
                Dim sqlDataInv As New DataSet
                Dim strInvfromRcpt As String
                Dim strCmpName As String
                Dim dblAmt As Double
                Dim dblPaidAmt As Double
                Dim dblBal As Double

                strInvfromRcpt = ""
                strCmpName = ""
                dblPaidAmt = 0.0
                dblAmt = 0.0
                dblBal = 0.0


                If con.State Then con.Close()
                con.Open()
                sqlCmdDetails.Connection = con

                sqlCmdDetails.CommandText = "select c.Recpt_No,c.Inv_No,i.Inv_Date,c.Customer_ID,i.Balance_Amt as Bal,c.Recpt_Date,c.Receipt_Amt as paidAmt,c.TDSAmt as TDSAmt from Inv_Details_tb i,Cust_ReceptVoucher_Dtls c where   (c.Status_Cancel='Clear'  and i.Inv_No=c.Inv_No) " & strWhrClause
                sqlcmdAdp.SelectCommand = sqlCmdDetails
                sqlcmdAdp.Fill(sqlDataInv, "cust")
                For pp = 0 To sqlDataInv.Tables("cust").Rows.Count - 1

                    strCmpName = ""
                    dblPaidAmt = 0.0
                    dblBal = 0.0

                    ' Inv Amt is the invoice balance minus cleared receipts dated before this
                    ' receipt. Receipts on the same day are not subtracted from one another,
                    ' because the comparison is strict.
                    dblBal = Val(sqlDataInv.Tables("cust").Rows(pp).Item("Bal").ToString) - Val(GetScalarValue("select sum(Receipt_Amt) from Cust_ReceptVoucher_Dtls where Inv_No=? and Status_Cancel='Clear' and Recpt_Date<#" & Format(DateTime.Parse(sqlDataInv.Tables("cust").Rows(pp).Item("Recpt_Date").ToString), strAcDtFormat) & "#", sqlDataInv.Tables("cust").Rows(pp).Item("Inv_No").ToString))
                    strCmpName = GetValuefromID("Customer_Name", "Customer_Details_tb", "Customer_ID=" & sqlDataInv.Tables("cust").Rows(pp).Item("Customer_ID").ToString & "").ToString
                    ' Receipt amount plus TDS gives the amount this voucher settled.
                    dblPaidAmt = Val(sqlDataInv.Tables("cust").Rows(pp).Item("paidAmt").ToString) + Val(sqlDataInv.Tables("cust").Rows(pp).Item("TDSAmt").ToString)
                    dtTbl.Rows.Add(sqlDataInv.Tables("cust").Rows(pp).Item("Inv_No").ToString, Format(DateTime.Parse(sqlDataInv.Tables("cust").Rows(pp).Item("Inv_Date").ToString), "dd-MM-yyyy"), sqlDataInv.Tables("cust").Rows(pp).Item("Recpt_No").ToString, Format(DateTime.Parse(sqlDataInv.Tables("cust").Rows(pp).Item("Recpt_Date").ToString), "dd-MM-yyyy"), strCmpName, dblBal, dblPaidAmt)
                Next
                sqlDataInv.Tables("cust").Rows.Clear()
                dtTbl.DefaultView.Sort = "Rcpt Date,Name"

            ElseIf strReportNm = "GRN Report" Then
                Dim sqlCmdGRN As OleDbCommand
                Dim sqlAdpGRN As OleDbDataAdapter
                Dim dsGRNdRpt As DataSet
                Dim strBillNo, strSupID, strCmpName, strBillDate, strPO, strSuppClone, strBillNoClone, strBillDateClone, strUnit, strProd, strProdSize, strProdCode As String
                Dim sqlCmdPODtls As OleDbCommand
                Dim sqlAdpPODtls As OleDbDataAdapter
                Dim dsPODtls As DataSet
                Dim dblPOQty As Double

                dblPOQty = 0.0
                dtTbl.Columns.Add("Bill No", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Bill Date", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Supplier", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Product", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Size", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Ord Qty", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Rec Qty", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Unit", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Rate", System.Type.GetType("System.String"))
                sqlCmdGRN = New OleDbCommand
                sqlAdpGRN = New OleDbDataAdapter
                dsGRNdRpt = New DataSet
                strBillNo = ""
                strSupID = ""
                strCmpName = ""
                strBillDate = ""
                strPO = ""
                strSuppClone = ""
                strBillNoClone = ""
                strBillDateClone = ""

                If con.State Then con.Close()
                con.Open()
                sqlCmdGRN.Connection = con
                sqlCmdPODtls = New OleDbCommand
                sqlAdpPODtls = New OleDbDataAdapter
                dsPODtls = New DataSet
                sqlCmdPODtls.Connection = con
                strUnit = ""
                strProd = ""
                strProdSize = ""
                strProdCode = ""
                ' Ordering by GRNID keeps the lines of one goods receipt next to each other, which
                ' the blanking of repeated values below depends on.
                sqlCmdGRN.CommandText = "SELECT g.GRNID,g.GRN_Date,g.GRN_No,g.Bill_No ,g.Bill_Date ,g.Supplier_ID,g.PO_No,gOth.Rate,gOth.Prod_Id,gOth.Qty,goth.Unit_Id from GRN_Details_tb g,GRN_Oth_Details gOth where gOth.GRN_No=g.GRN_No " & strWhrClause & " Order by g.GRNID"
                sqlAdpGRN.SelectCommand = sqlCmdGRN
                sqlAdpGRN.Fill(dsGRNdRpt, "GRNRpt_tb")
                For pp = 0 To dsGRNdRpt.Tables("GRNRpt_tb").Rows.Count - 1
                    strCmpName = ""
                    strBillNo = dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Bill_No").ToString
                    ' Each repeat check compares only with the row just before. Two receipts with
                    ' different bill numbers but the same date show the date once. Two bills from
                    ' one supplier show the supplier name once.
                    If strBillNo = strBillNoClone Then
                        strBillNo = ""
                    Else
                        strBillNoClone = strBillNo
                    End If
                    strBillDate = Format(DateTime.Parse(dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Bill_Date").ToString), "dd/MM/yyyy")
                    If strBillDate = strBillDateClone Then
                        strBillDate = ""
                    Else
                        strBillDateClone = strBillDate
                    End If

                    strUnit = ""
                    ' The unit name is looked up per line from Unit_Dtls using the line's Unit_Id.
                    strUnit = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Unit_Id").ToString & "")
                    strCmpName = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_ID=" & dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Supplier_ID").ToString & "")
                    If strCmpName = strSuppClone Then
                        strCmpName = ""
                    Else
                        strSuppClone = strCmpName
                    End If

                    ' Product name, code and size are read per line. sqlCmdPODtls and dsPODtls are
                    ' reused for this and the ordered quantity query, and each table's rows are
                    ' cleared after reading.
                    sqlCmdPODtls.CommandText = "select  Product_Name, Product_Code,Product_size1 from Product_Details_tb where  Prod_Id=?"
                    sqlCmdPODtls.Parameters.Clear()
                    sqlCmdPODtls.Parameters.AddWithValue("@Prod_Id", dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Prod_Id"))
                    sqlAdpPODtls.SelectCommand = sqlCmdPODtls
                    sqlAdpPODtls.Fill(dsPODtls, "Prod_Dtls")
                    If dsPODtls.Tables("Prod_Dtls").Rows.Count >= 0 Then
                        strProd = dsPODtls.Tables("Prod_Dtls").Rows(0).Item("Product_Name")
                        strProdCode = dsPODtls.Tables("Prod_Dtls").Rows(0).Item("Product_Code").ToString
                        strProdSize = dsPODtls.Tables("Prod_Dtls").Rows(0).Item("Product_size1")
                    End If
                    dsPODtls.Tables("Prod_Dtls").Rows.Clear()

                    ' Ordered quantity for the same product on the purchase order the receipt
                    ' refers to. Both ? marks are bound in order: product first, then order
                    ' number.
                    sqlCmdPODtls.CommandText = "select  Qty from PO_Oth_Details where  Prod_Id=? and PO_No=?"
                    sqlCmdPODtls.Parameters.Clear()
                    sqlCmdPODtls.Parameters.AddWithValue("@Prod_Id", dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Prod_Id"))
                    sqlCmdPODtls.Parameters.AddWithValue("@PO_No", dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("PO_No"))
                    sqlAdpPODtls.SelectCommand = sqlCmdPODtls
                    sqlAdpPODtls.Fill(dsPODtls, "PO_Dtls")
                    ' Reset before each lookup, so a receipt line with no matching order line
                    ' shows 0 ordered.
                    dblPOQty = 0.0
                    If dsPODtls.Tables("PO_Dtls").Rows.Count > 0 Then
                        dblPOQty = Val(dsPODtls.Tables("PO_Dtls").Rows(0).Item("Qty").ToString)
                    End If
                    dsPODtls.Tables("PO_Dtls").Rows.Clear()
                    dtTbl.Rows.Add(strBillNo, strBillDate, strCmpName, strProd, strProdSize, dblPOQty, dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Qty").ToString, strUnit, dsGRNdRpt.Tables("GRNRpt_tb").Rows(pp).Item("Rate").ToString)

                Next


                dsGRNdRpt.Tables("GRNRpt_tb").Rows.Clear()
            ElseIf strReportNm = "Stock Report" Then

                dtTbl.Columns.Add("Sr. No.", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Size", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Type", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Location", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Stock", System.Type.GetType("System.Double"))
                dtTbl.Columns.Add("Code", System.Type.GetType("System.String"))
                Dim sqlCmdProd As OleDbCommand
                Dim sqlAdpInv As OleDbDataAdapter
                Dim dtsetInv As DataSet
                Dim sqlCmdGrnQty As OleDbCommand
                Dim sqlAdpGrnQty As OleDbDataAdapter
                Dim dtSetGrnQty As DataSet
                ' As in the low level report, dblStock and dblSalQty are Integers, so fractional
                ' quantities are rounded when assigned.
                Dim dblOrder, dblStock As Integer
                Dim dblGRN As Double
                Dim dblSalQty As Integer
                Dim dblCRNQty, dblLoc As Double

                sqlCmdProd = New OleDbCommand
                sqlAdpInv = New OleDbDataAdapter
                dtsetInv = New DataSet
                sqlCmdGrnQty = New OleDbCommand
                sqlAdpGrnQty = New OleDbDataAdapter
                dtSetGrnQty = New DataSet


                If con.State Then con.Close()
                con.Open()
                sqlCmdProd.Connection = con
                sqlCmdProd.CommandText = "select Prod_Id,Product_Code,Product_Name,Product_size1,Prod_Location,WQty,Opening_Stock,Prod_Type from Product_Details_tb"
                sqlCmdGrnQty.Connection = con
                sqlAdpInv.SelectCommand = sqlCmdProd
                sqlAdpInv.Fill(dtsetInv, "inv")
                pp = 0
                dblGRN = 0.0
                dblLoc = 0.0
                dblStock = 0
                dblCRNQty = 0.0
                dblSalQty = 0
                dblOrder = 0
                Dim dblOpeningQty As Integer
                ' dblCRNDbt holds the credit note quantity. It is reset only before the loop, but
                ' it is still overwritten for every product, because its SUM query always returns
                ' one row.
                Dim dblCRNDbt, dblDbtQty As Integer

                pp = 0
                dblLoc = 0.0
                dblGRN = 0.0
                dblStock = 0
                dblCRNQty = 0.0
                dblSalQty = 0
                dblOrder = 0
                dblCRNDbt = 0
                dblDbtQty = 0

                Do While pp <= dtsetInv.Tables("inv").Rows.Count - 1
                    dblLoc = 0.0
                    dblGRN = 0.0
                    dblStock = 0
                    dblCRNQty = 0.0
                    dblSalQty = 0
                    dblOrder = 0
                    dblDbtQty = 0
                    dblOpeningQty = Val(dtsetInv.Tables("inv").Rows(pp).Item("Opening_Stock").ToString)


                    ' The end date is written into the SQL as a # literal in strAcDtFormat. Each
                    ' movement query applies the same cut-off to its own header date.
                    sqlCmdGrnQty.CommandText = "select  sum(god.Qty) as Qty from GRN_Details_tb gd,GRN_Oth_Details god where  (god.Prod_Id=?   and god.GRN_No=gd.GRN_No) and gd.GRN_Date<= # " & Format(dtpEnd.Value, strAcDtFormat) & " # "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "god")
                    If dtSetGrnQty.Tables("god").Rows.Count - 1 >= 0 Then
                        dblGRN = Val(dtSetGrnQty.Tables("god").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("god").Rows.Clear()

                    sqlCmdGrnQty.CommandText = "select count(io.Prod_Id) as Prod_Id  ,sum(io.Qty) as Qty from Inv_Details_tb i,Inv_Oth_Details io where  (io.Prod_Id=?  and io.Inv_No=i.Inv_No) and i.Inv_Date<= # " & Format(dtpEnd.Value, strAcDtFormat) & " # "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "iod")
                    If dtSetGrnQty.Tables("iod").Rows.Count - 1 >= 0 Then
                        dblSalQty = Val(dtSetGrnQty.Tables("iod").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("iod").Rows.Clear()


                    ' A challan counts as unbilled here only if no invoice dated up to the end
                    ' date refers to it. A challan invoiced after the end date therefore still
                    ' reduces stock as of that date.
                    sqlCmdGrnQty.CommandText = "select  sum(chOd.Qty) as Qty from Challan_Details_tb ch,Challan_Oth_Details chOd where  (chOd.Prod_Id=?  and chOd.Chl_No=ch.Chl_No) and  ch.Chl_Date<= # " & Format(dtpEnd.Value, strAcDtFormat) & " #   and ch.Chl_No not in( select Challan_No from Inv_Details_tb where Inv_Date<= # " & Format(dtpEnd.Value, strAcDtFormat) & " # )  "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "challan")
                    If dtSetGrnQty.Tables("challan").Rows.Count - 1 >= 0 Then
                        dblSalQty = dblSalQty + Val(dtSetGrnQty.Tables("challan").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("challan").Rows.Clear()

                    sqlCmdGrnQty.CommandText = "select sum(cod.Qty) as Qty from CreditNote_Oth_Details cod,CreditNote_Details_tb cd where  (cod.Prod_Id=?  and cod.Crd_No=cd.Crd_No)   and cd.Crd_Date<= # " & Format(dtpEnd.Value, strAcDtFormat) & " # "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "crnod")
                    If dtSetGrnQty.Tables("crnod").Rows.Count - 1 >= 0 Then
                        dblCRNDbt = Val(dtSetGrnQty.Tables("crnod").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("crnod").Rows.Clear()

                    sqlCmdGrnQty.CommandText = "select  sum(Qty) as Qty   from DebitNote_Details_tb dn,DebitNote_Oth_Details dno where (Prod_Id =? and dno.Dbt_No=dn.Dbt_No)  and Dbt_Date<= #" & Format(dtpEnd.Value, strAcDtFormat) & "# "
                    sqlCmdGrnQty.Parameters.Clear()
                    sqlCmdGrnQty.Parameters.AddWithValue("@Prod_Id", dtsetInv.Tables("inv").Rows(pp).Item("Prod_Id"))
                    sqlAdpGrnQty.SelectCommand = sqlCmdGrnQty
                    sqlAdpGrnQty.Fill(dtSetGrnQty, "dbtNote")
                    If dtSetGrnQty.Tables("dbtNote").Rows.Count - 1 >= 0 Then
                        dblDbtQty = Val(dtSetGrnQty.Tables("dbtNote").Rows(0).Item("Qty").ToString)
                    End If
                    dtSetGrnQty.Tables("dbtNote").Rows.Clear()

                    ' Same formula as the low level report: opening plus received, minus sold and
                    ' debit notes, plus credit notes.
                    dblStock = dblOpeningQty + dblGRN - (dblSalQty + dblDbtQty) + dblCRNDbt

                    ' Every product is added, so the pp + 1 serial numbers run without gaps before
                    ' the view is sorted by stock.
                    dtTbl.Rows.Add(pp + 1, dtsetInv.Tables("inv").Rows(pp).Item("Product_Name").ToString, dtsetInv.Tables("inv").Rows(pp).Item("Product_size1").ToString, dtsetInv.Tables("inv").Rows(pp).Item("Prod_Type").ToString, dtsetInv.Tables("inv").Rows(pp).Item("Prod_Location").ToString, dblStock, dtsetInv.Tables("inv").Rows(pp).Item("Product_Code").ToString)
                    pp = pp + 1
                Loop
                dtsetInv.Tables("inv").Rows.Clear()
                dtsetInv.Dispose()
                dtTbl.DefaultView.Sort = "Stock asc"
            ElseIf strReportNm = "Customer Ranking Report" Then
                Dim strCmpName As String
                Dim sqlcmd As OleDbCommand
                Dim sqlAdp As OleDbDataAdapter
                Dim dtSalRpt As DataSet
                dtTbl.Columns.Add("Customer Name", GetType(String))
                dtTbl.Columns.Add("Phone No.", GetType(String))
                dtTbl.Columns.Add("Email ", GetType(String))
                dtTbl.Columns.Add("Orders", GetType(String))
                dtTbl.Columns.Add("Amount", GetType(Double))
                Dim strPhNo, strEmailId As String
                strPhNo = ""
                strEmailId = ""
                strCmpName = ""

                sqlcmd = New OleDbCommand
                sqlAdp = New OleDbDataAdapter
                dtSalRpt = New DataSet
                If con.State Then con.Close()
                con.Open()

                sqlcmd.Connection = con
                ' Grouping by Customer_ID and every selected customer column gives one row per
                ' customer. custIdRank is the number of matching invoices.
                sqlcmd.CommandText = "select  c.Customer_Name,c.Customer_Tele1,c.Customer_Tele2,c.Customer_Tele3,c.Customer_Tele4,c.Customer_Mob1,c.Customer_Mob2,c.Customer_Email1,c.Customer_Email2,sum(i.balance_amt) as bal ,count(i.Customer_ID)  as custIdRank from Inv_details_tb i ,Customer_Details_tb c where i.Customer_ID=c.Customer_ID  " & strWhrClause & _
                    " GROUP BY c.Customer_ID,c.Customer_Name,c.Customer_Tele1,c.Customer_Tele2,c.Customer_Tele3,c.Customer_Tele4,c.Customer_Mob1,c.Customer_Mob2,c.Customer_Email1,c.Customer_Email2"
                sqlAdp.SelectCommand = sqlcmd
                sqlAdp.Fill(dtSalRpt, "Rank")

                pp = 0
                Dim dblBal As Double
                dblBal = 0.0
                Do While pp <= dtSalRpt.Tables("Rank").Rows.Count - 1
                    strPhNo = ""
                    strEmailId = ""
                    ' The count is compared as text. "1" is not greater than "1", but "2", "10"
                    ' and "100" all are, so every customer with two or more invoices passes.
                    If dtSalRpt.Tables("Rank").Rows(pp).Item("custIdRank").ToString > "1" Then
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele1").ToString = "" Then
                        Else
                            ' Each present number is followed by "/", and later ones are also
                            ' preceded by a space. Tele1 "111" and Mob1 "222" build "111/ 222/".
                            strPhNo = dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele1").ToString & "/"
                        End If
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele2").ToString = "" Then
                        Else
                            strPhNo = strPhNo & " " & dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele2").ToString & "/"
                        End If
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele3").ToString = "" Then
                        Else
                            strPhNo = strPhNo & " " & dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele3").ToString & "/"
                        End If
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele4").ToString = "" Then
                        Else
                            strPhNo = strPhNo & " " & dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Tele4").ToString & "/"
                        End If
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Mob1").ToString = "" Then
                        Else
                            strPhNo = strPhNo & " " & dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Mob1").ToString & "/"
                        End If
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Mob2").ToString = "" Then
                        Else
                            strPhNo = strPhNo & " " & dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Mob2").ToString & "/"
                        End If
                        ' E-mails are joined the same way but without the space, building for
                        ' example "a@x/b@y/".
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Email1").ToString = "" Then
                        Else
                            strEmailId = dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Email1").ToString & "/"
                        End If
                        If dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Email2").ToString = "" Then
                        Else
                            strEmailId = strEmailId & "" & dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Email2").ToString & "/"
                        End If

                        ' Cutting at the last "/" removes the trailing one, so "111/ 222/" shows
                        ' as "111/ 222". With no numbers, LastIndexOf gives -1, and Math.Max turns
                        ' it into 0, which yields an empty string instead of an exception.
                        dtTbl.Rows.Add(dtSalRpt.Tables("Rank").Rows(pp).Item("Customer_Name").ToString, strPhNo.Substring(0, Math.Max(strPhNo.LastIndexOf("/"), 0)), strEmailId.Substring(0, Math.Max(strEmailId.LastIndexOf("/"), 0)), dtSalRpt.Tables("Rank").Rows(pp).Item("custIdRank").ToString, Val(dtSalRpt.Tables("Rank").Rows(pp).Item("bal").ToString))
                    End If
                    pp = pp + 1
                Loop
                dtSalRpt.Tables("Rank").Rows.Clear()
                dtSalRpt.Dispose()
                ' Amount is typed Double, so "Amount Desc" orders customers by outstanding total
                ' numerically.
                dtTbl.DefaultView.Sort = "Amount Desc"

            ElseIf strReportNm = "Sales Item Wise Report" Then
                Dim strCmp, strInvNo, strInvNoClone As String
                Dim sqlcmd As OleDbCommand
                Dim sqlAdp As OleDbDataAdapter
                Dim dtsetCmp As DataSet
                Dim sqlCmdComp As OleDbCommand
                Dim sqlAdpComp As OleDbDataAdapter
                Dim dsCompUdf As DataSet

                dtTbl.Columns.Add("Customer Name", GetType(String))
                dtTbl.Columns.Add("Date", GetType(String))
                dtTbl.Columns.Add("Inv_No", GetType(String))
                dtTbl.Columns.Add("Product", GetType(String))
                dtTbl.Columns.Add("size", GetType(String))
                dtTbl.Columns.Add("Qty", GetType(String))
                dtTbl.Columns.Add("Rate", GetType(String))
                dtTbl.Columns.Add("Amount", GetType(String))
                dtTbl.Columns.Add("CGST", GetType(String))
                dtTbl.Columns.Add("SGST", GetType(String))
                dtTbl.Columns.Add("IGST", GetType(String))
                dtTbl.Columns.Add("Inv Amount", GetType(String))
                dtTbl.Columns.Add("Advance Amount", GetType(String))
                dtTbl.Columns.Add("Balance Amount", GetType(String))
                strCmp = ""
                strInvNo = ""
                strInvNoClone = ""
                Dim strSql As String
                strSql = ""
                sqlcmd = New OleDbCommand
                sqlAdp = New OleDbDataAdapter
                dtsetCmp = New DataSet
                sqlCmdComp = New OleDbCommand
                sqlAdpComp = New OleDbDataAdapter
                dsCompUdf = New DataSet
                Dim strProd, strSize As String
                strProd = ""
                strSize = ""
                If con.State Then con.Close()
                con.Open()
                ' "Item" takes tax amounts from each line; any other value takes them from the
                ' invoice header, repeated on every line of that invoice.
                If strCmpInvType = "Item" Then
                    strSql = "SELECT i.Inv_No,i.Inv_Date,i.Grd_Amt,i.Advance_Amt,i.Balance_Amt,i.Customer_ID,io.Qty,io.Rate,io.Ass_Value,io.Prod_Id,io.Tax_Amt1,io.Tax_Amt2,io.Tax_Amt3 from Inv_Details_tb i,Inv_Oth_Details io where io.Inv_No=i.Inv_No " & strWhrClause
                Else
                    strSql = "SELECT i.Inv_No,i.Inv_Date,i.Grd_Amt,i.Advance_Amt,i.Balance_Amt,i.Customer_ID,io.Qty,io.Rate,io.Ass_Value,io.Prod_Id,i.Tax_Amt1,i.Tax_Amt2,i.Tax_Amt3 from Inv_Details_tb i,Inv_Oth_Details io where io.Inv_No=i.Inv_No  " & strWhrClause
                End If
                sqlcmd.Connection = con
                sqlcmd.CommandText = strSql
                sqlCmdComp.Connection = con
                sqlAdp.SelectCommand = sqlcmd
                sqlAdp.Fill(dtsetCmp, "invRpt_tb")
                pp = 0
                ' There is no ORDER BY; lines are grouped under one heading only when the database
                ' returns them one after another.
                Do While pp <= dtsetCmp.Tables("invRpt_tb").Rows.Count - 1
                    strCmp = ""
                    strProd = ""
                    strSize = ""

                    strCmp = GetValuefromID("Customer_Name", "Customer_Details_tb", "Customer_ID=" & dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Customer_ID").ToString & "")
                    sqlCmdComp.CommandText = "select Product_Name,Product_size1 from Product_Details_tb where  Prod_Id=?"
                    sqlCmdComp.Parameters.Clear()
                    sqlCmdComp.Parameters.AddWithValue("@Prod_Id", dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Prod_Id"))
                    sqlAdpComp.SelectCommand = sqlCmdComp
                    ' Product name and size for the line; dsCompUdf's table is cleared after each
                    ' read, so Rows(0) is always this line's product.
                    sqlAdpComp.Fill(dsCompUdf, "prod_dtl")
                    If dsCompUdf.Tables("prod_dtl").Rows.Count - 1 >= 0 Then
                        strProd = dsCompUdf.Tables("prod_dtl").Rows(0).Item("Product_Name").ToString
                        strSize = dsCompUdf.Tables("prod_dtl").Rows(0).Item("Product_size1").ToString
                    End If
                    dsCompUdf.Tables("prod_dtl").Rows.Clear()
                    strInvNo = dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Inv_No").ToString
                    ' strInvNoClone holds the invoice number of the last heading row written. A
                    ' line with the same number is a continuation of that invoice.
                    If strInvNo = strInvNoClone Then
                        ' For "Bill", tax and totals belong to the whole invoice and are already
                        ' on its first row, so continuation rows leave those six columns empty.
                        If strCmpInvType = "Bill" Then
                            dtTbl.Rows.Add("", "", "", strProd, strSize, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Qty").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Rate").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Ass_Value").ToString, "", "", "", "", "", "")
                        Else

                            ' For other types, continuation rows carry their own line taxes and
                            ' repeat the invoice total, advance and balance.
                            dtTbl.Rows.Add("", "", "", strProd, strSize, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Qty").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Rate").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Ass_Value").ToString _
                                           , dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Tax_Amt1").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Tax_Amt2").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Tax_Amt3").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Grd_Amt").ToString _
                                           , dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Advance_Amt").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Balance_Amt").ToString)
                        End If

                    Else
                        ' A new invoice number starts a heading row holding the customer name, the
                        ' invoice number and the date formatted as dd/MM/yyyy, and records the
                        ' number for the comparison above.
                        dtTbl.Rows.Add(strCmp, strInvNo, Format(DateTime.Parse(dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Inv_Date").ToString), "dd/MM/yyyy"), strProd, strSize, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Qty").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Rate").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Ass_Value").ToString _
                            , dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Tax_Amt1").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Tax_Amt2").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Tax_Amt3").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Grd_Amt").ToString _
                            , dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Advance_Amt").ToString, dtsetCmp.Tables("invRpt_tb").Rows(pp).Item("Balance_Amt").ToString)
                        strInvNoClone = strInvNo
                    End If
                    pp = pp + 1
                Loop
                dtsetCmp.Tables("invRpt_tb").Rows.Clear()
                dtsetCmp.Dispose()
            ElseIf strReportNm = "Purchase Item Wise Report" Then
                Dim strCmp, strPONo, strPONoClone As String
                Dim sqlcmd As OleDbCommand
                Dim sqlAdp As OleDbDataAdapter
                Dim dtsetCmp As DataSet
                Dim sqlCmdComp As OleDbCommand
                Dim sqlAdpComp As OleDbDataAdapter
                Dim dsCompUdf As DataSet
                Dim strSql As String

                ' dtTbl is replaced a second time here; since the one made at the top has no
                ' columns yet, the result is the same empty table.
                dtTbl = New DataTable
                dtTbl.Columns.Add("Supplier Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("PO No.", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("PO Date", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Product", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Size", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Qty", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Rate", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("CGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("SGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("IGST", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("PO Amount", System.Type.GetType("System.String"))
                strSql = ""
                strCmp = ""
                strPONo = ""
                strPONoClone = ""
                Dim strProd, strSize As String
                strProd = ""
                strSize = ""
                sqlcmd = New OleDbCommand
                sqlAdp = New OleDbDataAdapter
                dtsetCmp = New DataSet
                sqlCmdComp = New OleDbCommand
                sqlAdpComp = New OleDbDataAdapter
                dsCompUdf = New DataSet
                If con.State Then con.Close()
                con.Open()
                ' As in the sales version, "Item" reads line taxes and any other value reads the
                ' order header's taxes.
                If strCmpInvType = "Item" Then
                    strSql = "SELECT p.PO_No,p.PO_Date,p.Grd_Amt,p.Supplier_ID,po.Qty,po.Rate,po.Ass_Value,po.Prod_Id,po.Tax_Amt1,po.Tax_Amt2,po.Tax_Amt3 from PO_Details_tb p,PO_Oth_Details po where po.PO_No=p.PO_No " & strWhrClause

                Else
                    strSql = "SELECT p.PO_No,p.PO_Date,p.Grd_Amt,p.Supplier_ID,po.Qty,po.Rate,po.Ass_Value,po.Prod_Id,p.Tax_Amt1,p.Tax_Amt2,p.Tax_Amt3 from PO_Details_tb p,PO_Oth_Details po where po.PO_No=p.PO_No  " & strWhrClause
                End If
                sqlcmd.Connection = con
                sqlcmd.CommandText = strSql
                sqlCmdComp.Connection = con
                sqlAdp.SelectCommand = sqlcmd
                sqlAdp.Fill(dtsetCmp, "PurchRpt_tb")
                pp = 0
                Do While pp <= dtsetCmp.Tables("PurchRpt_tb").Rows.Count - 1
                    strCmp = ""
                    strProd = ""
                    strSize = ""
                    strCmp = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_ID=" & dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Supplier_ID").ToString & "")
                    sqlCmdComp.CommandText = "select Product_Name,Product_size1 from Product_Details_tb where  Prod_Id=?"
                    sqlCmdComp.Parameters.Clear()
                    sqlCmdComp.Parameters.AddWithValue("@Prod_Id", dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Prod_Id"))
                    sqlAdpComp.SelectCommand = sqlCmdComp
                    sqlAdpComp.Fill(dsCompUdf, "prod_dtl")
                    If dsCompUdf.Tables("prod_dtl").Rows.Count - 1 >= 0 Then
                        strProd = dsCompUdf.Tables("prod_dtl").Rows(0).Item("Product_Name").ToString
                        strSize = dsCompUdf.Tables("prod_dtl").Rows(0).Item("Product_size1").ToString
                    End If
                    dsCompUdf.Tables("prod_dtl").Rows.Clear()
                    strPONo = dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("PO_No").ToString
                    ' Continuation lines of the same order leave supplier, number and date empty.
                    ' For "Bill" they also leave the tax and total columns empty.
                    If strPONo = strPONoClone Then
                        If strCmpInvType = "Bill" Then
                            dtTbl.Rows.Add("", "", "", strProd, strSize, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Qty").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Rate").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Ass_Value").ToString, "", "", "", "")
                        Else

                            dtTbl.Rows.Add("", "", "", strProd, strSize, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Qty").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Rate").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Ass_Value").ToString _
                                           , dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt1").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt2").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt3").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Grd_Amt").ToString)
                        End If

                    Else
                        dtTbl.Rows.Add(strCmp, strPONo, Format(DateTime.Parse(dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("PO_Date").ToString), "dd/MM/yyyy"), strProd, strSize, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Qty").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Rate").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Ass_Value").ToString _
                            , dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt1").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt2").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Tax_Amt3").ToString, dtsetCmp.Tables("PurchRpt_tb").Rows(pp).Item("Grd_Amt").ToString)
                        strPONoClone = strPONo
                    End If
                    pp = pp + 1
                Loop
                dtsetCmp.Tables("PurchRpt_tb").Rows.Clear()
                dtsetCmp.Dispose()
            ElseIf strReportNm = "Material Pending Report" Then
                dtTbl.Columns.Add("SR No.", GetType(String))
                dtTbl.Columns.Add("Supplier Name", GetType(String))
                dtTbl.Columns.Add("Date", GetType(String))
                dtTbl.Columns.Add("PO No", GetType(String))
                dtTbl.Columns.Add("Product", GetType(String))
                dtTbl.Columns.Add("Size", GetType(String))
                dtTbl.Columns.Add("Qty", GetType(String))
                dtTbl.Columns.Add("Rec Qty", GetType(String))
                dtTbl.Columns.Add("Bal Qty", GetType(String))

                Dim sqlCmdpending As New OleDbCommand

                Dim sqlAdppending As New OleDbDataAdapter
                Dim sqlDspending As New DataSet
                Dim sqlCmdProd As New OleDbCommand
                Dim sqlAdpProd As New OleDbDataAdapter
                Dim sqlDsProd As New DataSet
                Dim dblGRNQty As Double

                Dim strSupplierName As String
                Dim strProductName As String
                Dim strProductSize As String
                Dim dblBalanceQty As Double
                Dim strSupplierNameclone As String
                Dim strPONo As String
                Dim strPONoclone As String
                Dim strPODate As String
                Dim strPODateClone As String

                strSupplierNameclone = ""
                strProductName = ""
                strProductSize = ""
                dblGRNQty = 0.0
                dblBalanceQty = 0.0
                strSupplierName = ""
                strPONo = ""
                strPONoclone = ""
                strPODate = ""
                strPODateClone = ""

                pp = 0
                ' This branch has its own Try, so a failure here shows its message and the method
                ' still goes on to load the grid.
                Try

                    If con.State Then con.Close()
                    con.Open()
                    sqlCmdpending.Connection = con
                    sqlCmdProd.Connection = con

                    ' All purchase order lines in order of POID; strWhrClause is not applied in
                    ' this report.
                    sqlCmdpending.CommandText = "select pd.PO_No,pd.PO_Date,pd.Supplier_ID,po.Prod_Id,po.Qty  from PO_Details_tb pd,PO_Oth_Details po  where pd.PO_No=po.PO_No order by  pd.POID"
                    sqlAdppending.SelectCommand = sqlCmdpending
                    sqlAdppending.Fill(sqlDspending, "pending")
                    Do While pp <= sqlDspending.Tables("pending").Rows.Count - 1
                        strSupplierName = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_Id=" & sqlDspending.Tables("pending").Rows(pp).Item("Supplier_ID").ToString & "")
                        sqlCmdProd.CommandText = "select Product_Name,Product_size1,Product_size2,Product_size3 from Product_Details_tb where Prod_Id=?"
                        sqlCmdProd.Parameters.Clear()
                        sqlCmdProd.Parameters.AddWithValue("@Prod_Id", sqlDspending.Tables("pending").Rows(pp).Item("Prod_Id"))
                        sqlAdpProd.SelectCommand = sqlCmdProd
                        sqlAdpProd.Fill(sqlDsProd, "size")
                        If sqlDsProd.Tables("size").Rows.Count > 0 Then
                            strProductName = sqlDsProd.Tables("size").Rows(0).Item("Product_Name").ToString
                            strProductSize = sqlDsProd.Tables("size").Rows(0).Item("Product_size1").ToString
                        End If
                        sqlDsProd.Tables("size").Rows.Clear()

                        ' Received quantity is the total on goods receipts raised against this
                        ' order for this product. Order number and product id fill the two ? marks
                        ' in that order.
                        dblGRNQty = Val(GetScalarValue("select sum(gd.Qty) from GRN_Details_tb g,GRN_Oth_Details gd where g.GRN_No=gd.GRN_No and g.PO_No=? and gd.Prod_Id=?", sqlDspending.Tables("pending").Rows(pp).Item("PO_No").ToString, sqlDspending.Tables("pending").Rows(pp).Item("Prod_Id")))
                        ' Example: ordered 100, received 60, balance 40, listed; received 100
                        ' gives 0 and the line is skipped.
                        dblBalanceQty = Val(sqlDspending.Tables("pending").Rows(pp).Item("Qty").ToString) - dblGRNQty
                        If dblBalanceQty <= 0.0 Then
                        Else
                            ' The supplier and order number clones change only when a line is
                            ' listed. Fully received lines in between do not break up a supplier's
                            ' block.
                            If strSupplierName = strSupplierNameclone Then
                                strSupplierName = ""
                            Else
                                strSupplierNameclone = strSupplierName
                            End If
                            strPONo = sqlDspending.Tables("pending").Rows(pp).Item("PO_No").ToString
                            If strPONo = strPONoclone Then
                                strPONo = ""
                            Else
                                strPONoclone = strPONo
                            End If
                            strPODate = Format(DateTime.Parse(sqlDspending.Tables("pending").Rows(pp).Item("PO_Date").ToString), "dd-MM-yyyy")
                            ' The date clone is tracked, but the date itself is written on every
                            ' listed row.
                            If strPODate = strPODateClone Then
                            Else
                                strPODateClone = strPODate
                            End If
                            ' SR No. is always written as 0 here.
                            dtTbl.Rows.Add(0, strSupplierName, strPODate, strPONo, strProductName, strProductSize, sqlDspending.Tables("pending").Rows(pp).Item("Qty").ToString, dblGRNQty, dblBalanceQty)
                        End If
                        dblBalanceQty = 0.0
                        dblGRNQty = 0.0
                        pp = pp + 1
                    Loop
                    sqlDspending.Tables("pending").Rows.Clear()
                Catch ex As Exception
                    MsgBox("Report " & ex.Message)
                End Try
            ElseIf strReportNm = "Product Ranking Report" Then
                dtTbl.Columns.Add("Code", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Product Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Location", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("SalesQty", System.Type.GetType("System.Double"))
                dtTbl.Columns.Add("Amount", System.Type.GetType("System.String"))

                Dim strLocation As String
                Dim dblSalesQty As Double
                Dim dblNetAmount As Double

                strLocation = ""
                dblNetAmount = 0.0
                dblSalesQty = 0


                Dim sqlCmdLbtRpt As New OleDbCommand
                Dim sqlAdpLbtRpt As New OleDbDataAdapter
                Dim dsLbtRpt As New DataSet

                If con.State Then con.Close()
                con.Open()
                sqlCmdLbtRpt.Connection = con
                ' strWhrClause is applied inside the subquery on Inv_Details_tb, whose alias i
                ' there refers to the invoice header and not to the outer line table.
                sqlCmdLbtRpt.CommandText = "select p.Product_Name,p.Product_Code,sum(i.Qty) as Sal_Qty,sum(i.Inv_Amt) as Amount,p.Product_size1 from Inv_Oth_Details i,Product_Details_tb p where i.Prod_Id=p.Prod_Id and i.Inv_No in(select Inv_No from Inv_Details_tb i where  Inv_No is not null " & strWhrClause & " ) GROUP BY   p.Product_Name,p.Product_Code,p.Product_size1 "
                sqlAdpLbtRpt.SelectCommand = sqlCmdLbtRpt
                sqlAdpLbtRpt.Fill(dsLbtRpt, "Rank")

                pp = 0
                dblNetAmount = 0.0
                strLocation = ""
                Do While pp <= dsLbtRpt.Tables("Rank").Rows.Count - 1

                    ' The third column is filled from Product_size1. The Sal_Qty text is converted
                    ' by the table into the Double SalesQty column.
                    dtTbl.Rows.Add(dsLbtRpt.Tables("Rank").Rows(pp).Item("Product_Code").ToString, dsLbtRpt.Tables("Rank").Rows(pp).Item("Product_Name").ToString, dsLbtRpt.Tables("Rank").Rows(pp).Item("Product_size1").ToString, dsLbtRpt.Tables("Rank").Rows(pp).Item("Sal_Qty").ToString, dsLbtRpt.Tables("Rank").Rows(pp).Item("Amount").ToString)
                    pp = pp + 1
                Loop
                dsLbtRpt.Tables("Rank").Rows.Clear()
                dsLbtRpt.Dispose()
                ' Sorting on the Double column puts the highest quantity first numerically, so 100
                ' ranks above 20.
                dtTbl.DefaultView.Sort = "SalesQty desc"
            ElseIf strReportNm = "Liability Report" Then


                dtTbl.Columns.Add("Bill No.", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Date", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Supplier Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Bill Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Paid Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Balance", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Phone No.", System.Type.GetType("System.String"))

                Dim sqlcmd As New OleDbCommand
                Dim sqlAdp As New OleDbDataAdapter
                Dim dsLbtRpt As New DataSet
                Dim strPhNo As String
                strPhNo = ""

                If con.State Then con.Close()
                con.Open()
                sqlcmd.Connection = con
                ' g.Grd_Amt is both summed and used as a grouping column. Receipts sharing bill
                ' number, date, amount and supplier details merge into one row, and their amounts
                ' are added together.
                sqlcmd.CommandText = "SELECT g.Bill_No,g.Bill_Date ,sum(g.Grd_Amt) as Grd_Amt,s.Supplier_Name,s.Supplier_Tele1,s.Supplier_Tele2,s.Supplier_Tele3,s.Supplier_Tele4,s.Supplier_Mob1,s.Supplier_Mob2 from GRN_Details_tb g,Supplier_Details_tb s where s.Supplier_ID=g.Supplier_ID " & strWhrClause & " group by g.Bill_No,g.Bill_Date ,g.Grd_Amt,s.Supplier_Name,s.Supplier_Tele1,s.Supplier_Tele2,s.Supplier_Tele3,s.Supplier_Tele4,s.Supplier_Mob1,s.Supplier_Mob2"
                sqlAdp.SelectCommand = sqlcmd
                sqlAdp.Fill(dsLbtRpt, "lbtRpt")
                pp = 0
                Dim dblOpeningBal, dblPaidAmt, dblLbtBal As Double
                dblPaidAmt = 0.0
                dblOpeningBal = 0.0
                dblLbtBal = 0.0
                Do While pp <= dsLbtRpt.Tables("lbtRpt").Rows.Count - 1
                    strPhNo = ""
                    dblOpeningBal = 0.0
                    dblPaidAmt = 0.0
                    dblLbtBal = 0.0
                    If dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele1").ToString = "" Then
                    Else
                        ' The numbers are joined as in the ranking report; Mob2 gets no trailing
                        ' "/". Tele1 "111" and Mob2 "333" give "111/ 333".
                        strPhNo = dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele1").ToString & "/"
                    End If
                    If dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele2").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele2").ToString & "/"
                    End If
                    If dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele3").ToString = "" Then

                    Else
                        strPhNo = strPhNo & " " & dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele3").ToString & "/"
                    End If
                    If dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele4").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Tele4").ToString & "/"
                    End If
                    If dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Mob1").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Mob1").ToString & "/"
                    End If
                    If dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Mob2").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Mob2").ToString
                    End If
                    ' Paid is every cleared payment voucher against the bill number, with no date
                    ' limit.
                    dblPaidAmt = Val(GetScalarValue("select sum(Receipt_Amt) from Sup_ReceptVoucher_Dtls where Bill_No=? and Status_Cancel='Clear'", dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Bill_No").ToString))
                    dblOpeningBal = Val(dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Grd_Amt").ToString)
                    ' A bill of 12000 with 5000 paid leaves 7000; only bills with something left
                    ' are listed.
                    dblLbtBal = dblOpeningBal - dblPaidAmt
                    If dblLbtBal > 0.0 Then
                        dtTbl.Rows.Add(dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Bill_No").ToString, Format(DateTime.Parse(dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Bill_Date").ToString), "dd/MM/yyyy"), dsLbtRpt.Tables("lbtRpt").Rows(pp).Item("Supplier_Name").ToString, dblOpeningBal, dblPaidAmt, dblLbtBal, strPhNo)
                    End If
                    pp = pp + 1
                Loop
                dsLbtRpt.Tables("lbtRpt").Rows.Clear()
                dsLbtRpt.Dispose()
                ' With bChkGrp set, bills are grouped by supplier and then by the dd/MM/yyyy date
                ' text.
                If bChkGrp = True Then
                    dtTbl.DefaultView.Sort = "Supplier Name,Date"
                End If
            ElseIf strReportNm = "OutStanding Report" Then
                dtTbl.Columns.Add("Inv No.", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Date", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Customer Name", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Invoice Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Received Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Outstandning Amount", System.Type.GetType("System.String"))
                dtTbl.Columns.Add("Phone No.", System.Type.GetType("System.String"))
                Dim strCustomer As String
                strCustomer = ""
                Dim sqlcmd As New OleDbCommand
                Dim sqlAdp As New OleDbDataAdapter
                Dim dsOutStandingRpt As New DataSet
                Dim strSql As String
                strSql = "Item"
                Dim dblOpeningBal, dblPaidAmt, dblOutBal As Double
                dblPaidAmt = 0.0
                dblOpeningBal = 0.0
                dblOutBal = 0.0
                Dim strPhNo As String
                strPhNo = ""
                If con.State Then con.Close()
                con.Open()

                sqlcmd.Connection = con
                ' Balance_Amt is both summed and grouped on, so invoices matching on number, date,
                ' balance and customer details merge into one row.
                sqlcmd.CommandText = "SELECT i.Inv_No,i.Inv_Date ,sum(i.Balance_Amt) as Balance_Amt,c.Customer_Name,c.Customer_Tele1,c.Customer_Tele2,c.Customer_Tele3,c.Customer_Tele4,c.Customer_Mob1,c.Customer_Mob2 from Inv_Details_tb i,Customer_Details_tb c where c.Customer_ID=i.Customer_ID " & strWhrClause & " group by i.Inv_No,i.Inv_Date ,i.Balance_Amt,c.Customer_Name,c.Customer_Tele1,c.Customer_Tele2,c.Customer_Tele3,c.Customer_Tele4,c.Customer_Mob1,c.Customer_Mob2"
                sqlAdp.SelectCommand = sqlcmd
                sqlAdp.Fill(dsOutStandingRpt, "OutStandingRpt")
                pp = 0
                Do While pp <= dsOutStandingRpt.Tables("OutStandingRpt").Rows.Count - 1
                    strPhNo = ""
                    dblOutBal = 0.0
                    dblPaidAmt = 0.0
                    dblOpeningBal = 0.0
                    If dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele1").ToString = "" Then
                    Else
                        strPhNo = dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele1").ToString & "/"
                    End If
                    If dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele2").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele2").ToString & "/"
                    End If
                    If dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele3").ToString = "" Then

                    Else
                        strPhNo = strPhNo & " " & dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele3").ToString & "/"
                    End If
                    If dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele4").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Tele4").ToString & "/"
                    End If
                    If dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Mob1").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Mob1").ToString & "/"
                    End If
                    If dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Mob2").ToString = "" Then
                    Else
                        strPhNo = strPhNo & " " & dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Mob2").ToString & "/"
                    End If
                    ' Received is every cleared receipt voucher against the invoice number, with
                    ' no date limit.
                    dblPaidAmt = Val(GetScalarValue("select sum(Receipt_Amt) from Cust_ReceptVoucher_Dtls where Inv_No=? and Status_Cancel='Clear'", dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Inv_No").ToString))
                    dblOpeningBal = Val(dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Balance_Amt").ToString)
                    ' A balance of 8000 with 3000 received leaves 5000 outstanding; an invoice
                    ' with nothing left is omitted.
                    dblOutBal = dblOpeningBal - dblPaidAmt
                    If dblOutBal > 0.0 Then
                        dtTbl.Rows.Add(dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Inv_No").ToString, Format(DateTime.Parse(dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Inv_Date").ToString), "dd/MM/yyyy"), dsOutStandingRpt.Tables("OutStandingRpt").Rows(pp).Item("Customer_Name").ToString, dblOpeningBal, dblPaidAmt, dblOutBal, strPhNo)
                    End If
                    pp = pp + 1
                Loop
                dsOutStandingRpt.Tables("OutStandingRpt").Rows.Clear()
                dsOutStandingRpt.Dispose()

                If bChkGrp = True Then
                    dtTbl.DefaultView.Sort = "Customer Name,Date"
                End If

            ElseIf strReportNm = "Supplier Ledger Report" Then
                dtTbl.Columns.Add("Customer Name", GetType(String))
                dtTbl.Columns.Add("Date", GetType(DateTime))
                dtTbl.Columns.Add("Particulars", GetType(String))
                dtTbl.Columns.Add("Transaction Type", GetType(String))
                dtTbl.Columns.Add("Transaction No.", GetType(String))
                dtTbl.Columns.Add("Debit", GetType(String))
                dtTbl.Columns.Add("Credit", GetType(String))
                dtTbl.Columns.Add("Running Balance", GetType(String))
                dtTbl.Columns.Add("Customer ID", GetType(String))

                Dim sqlCmdDetails As New OleDbCommand
                Dim sqlcmdAdp As New OleDbDataAdapter
                Dim sqlDataGRN As New DataSet
                Dim sqlCmdDetails1 As New OleDbCommand
                Dim sqlcmdAdp1 As New OleDbDataAdapter
                Dim sqlDataGRN1 As New DataSet


                If con.State Then con.Close()
                con.Open()
                ' strSearch and strCustName are form level fields. An empty strCustId leaves
                ' strSearch empty, so every supplier is included.
                strSearch = ""
                strCustName = ""
                If strCustId = "" Then

                Else
                    strSearch = " and Supplier_ID=" & strCustId & ""
                End If
                sqlCmdDetails.Connection = con


                ' The range bounds go into the SQL as # literals in fixed MM/dd/yyyy form, and
                ' both ends are included.
                sqlCmdDetails.CommandText = "select Supplier_ID,GRN_No,GRN_Date,Grd_Amt from GRN_Details_tb where GRN_Date>=# " & Format(dtpStart.Value, "MM/dd/yyyy") & " #  and  GRN_Date<=# " & Format(dtpEnd.Value, "MM/dd/yyyy") & "# " & strSearch & ""
                sqlcmdAdp.SelectCommand = sqlCmdDetails
                sqlcmdAdp.Fill(sqlDataGRN, "grn")
                Dim dblBalanceAmt, dblGRNAmt As Double
                dblBalanceAmt = 0.0
                dblGRNAmt = 0.0
                pp = 0
                Do While pp <= sqlDataGRN.Tables("grn").Rows.Count - 1
                    strCustName = ""
                    strCustName = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_ID=" & sqlDataGRN.Tables("grn").Rows(pp).Item("Supplier_ID").ToString & "")

                    ' Each receipt becomes a debit row for its Grd_Amt; Val("") puts 0 in the
                    ' credit column.
                    dtTbl.Rows.Add(strCustName, Format(DateTime.Parse(sqlDataGRN.Tables("grn").Rows(pp).Item("GRN_Date").ToString), "dd/MM/yyyy"), "Order Recieved", "GRN", sqlDataGRN.Tables("grn").Rows(pp).Item("GRN_No").ToString, Val(sqlDataGRN.Tables("grn").Rows(pp).Item("Grd_Amt").ToString), Val(""), "", sqlDataGRN.Tables("grn").Rows(pp).Item("Supplier_ID").ToString)
                    pp = pp + 1
                Loop
                sqlDataGRN.Tables("grn").Rows.Clear()
                Dim strPerticular1, strPerticular2, strBankClr As String
                strPerticular1 = ""
                strPerticular2 = ""
                strBankClr = ""
                pp = 0
                ' The second query reuses the same command, adapter and DataSet and fills a
                ' separate "custRcpt" table, with the same date range and supplier filter.
                sqlCmdDetails.CommandText = "select Supplier_ID, LumpsumpID,Recpt_No,Recpt_Date,Receipt_Amt,Payment_Type,Cheque_No,Bill_No,Cheque_Date,Bank_Name,Branch_Name,UTR_No from Sup_ReceptVoucher_Dtls where   Status_Cancel='Clear' and (Recpt_Date>=# " & Format(dtpStart.Value, "MM/dd/yyyy") & " #  and  Recpt_Date<=# " & Format(dtpEnd.Value, "MM/dd/yyyy") & "#) " & strSearch & ""
                sqlcmdAdp.SelectCommand = sqlCmdDetails
                sqlcmdAdp.Fill(sqlDataGRN, "custRcpt")

                Do While pp <= sqlDataGRN.Tables("custRcpt").Rows.Count - 1
                    strPerticular1 = ""
                    strPerticular2 = ""
                    strBankClr = ""
                    strCustName = ""
                    strCustName = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_ID=" & sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Supplier_ID").ToString & "")
                    ' A nonzero LumpsumpID adds the lumpsum note to the particulars text; an empty
                    ' or zero value adds nothing.
                    If Val(sqlDataGRN.Tables("custRcpt").Rows(pp).Item("LumpsumpID").ToString) = 0.0 Then
                    Else
                        strBankClr = " as lumsump Adjusted "
                    End If
                    ' Cash and bank transfer get a short text. Any other payment type is written
                    ' as "Paid by <type> <cheque date> [<cheque no> - <bank> ]", which parses
                    ' Cheque_Date and so expects it to be filled.
                    If sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Payment_Type").ToString = "Cash" Then
                        strPerticular1 = "Paid by Cash " & strBankClr & " Against Bill No. " & sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Bill_No").ToString & ""
                    ElseIf sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Payment_Type").ToString = "Bank Transfer" Then
                        strPerticular1 = "Paid by Bank Transfer " & strBankClr & "  Against Bill No. " & sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Bill_No").ToString
                    Else
                        strPerticular2 = Format(DateTime.Parse(sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Cheque_Date").ToString), "dd/MM/yyyy")
                        strPerticular1 = "Paid by " & sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Payment_Type").ToString & " " & strPerticular2 & " [" & sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Cheque_No").ToString & " - " & sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Bank_Name").ToString & " ] " & strBankClr & " Against Invoice No. " & sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Bill_No").ToString & ""
                    End If
                    ' Each voucher becomes a credit row for its Receipt_Amt with 0 in the debit
                    ' column.
                    dtTbl.Rows.Add(strCustName, Format(DateTime.Parse(sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Recpt_Date").ToString), "dd/MM/yyyy"), strPerticular1, "Voucher", sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Recpt_No").ToString, Val(""), Val(sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Receipt_Amt").ToString), "", sqlDataGRN.Tables("custRcpt").Rows(pp).Item("Supplier_ID").ToString)
                    pp = pp + 1
                Loop
                sqlDataGRN.Tables("custRcpt").Rows.Clear()
                sqlDataGRN.Dispose()
                ' Date is typed DateTime, so within each name the debit and credit rows are merged
                ' in date order.
                dtTbl.DefaultView.Sort = "Customer Name,Date"
            ElseIf strReportNm = "Customer Ledger Report" Then
                dtTbl.Columns.Add("Customer Name", GetType(String))
                dtTbl.Columns.Add("Date", GetType(DateTime))
                dtTbl.Columns.Add("Particulars", GetType(String))
                dtTbl.Columns.Add("Transaction Type", GetType(String))
                dtTbl.Columns.Add("Transaction No.", GetType(String))
                dtTbl.Columns.Add("Debit", GetType(String))
                dtTbl.Columns.Add("Credit", GetType(String))
                dtTbl.Columns.Add("Running Balance", GetType(String))
                dtTbl.Columns.Add("Customer ID", GetType(String))

                Dim sqlCmdDetails As New OleDbCommand
                Dim sqlcmdAdp As New OleDbDataAdapter
                Dim sqlData As New DataSet
                Dim sqlCmdDetails1 As New OleDbCommand
                Dim sqlcmdAdp1 As New OleDbDataAdapter
                Dim sqlData1 As New DataSet


                If con.State Then con.Close()
                con.Open()
                strSearch = ""
                If strCustId = "" Then

                Else
                    ' A chosen customer limits both queries through the same strSearch text.
                    strSearch = " and Customer_ID=" & strCustId & ""
                End If

                sqlCmdDetails.Connection = con


                sqlCmdDetails.CommandText = "select Customer_ID,Inv_No,Inv_Date,Balance_Amt from Inv_Details_tb where (Inv_Date>=# " & Format(dtpStart.Value, "MM/dd/yyyy") & " #  and  Inv_Date<=# " & Format(dtpEnd.Value, "MM/dd/yyyy") & "#) " & strSearch & ""
                sqlcmdAdp.SelectCommand = sqlCmdDetails
                sqlcmdAdp.Fill(sqlData, "inv")
                pp = 0
                Do While pp <= sqlData.Tables("inv").Rows.Count - 1
                    strCustName = ""
                    strCustName = GetValuefromID("Customer_Name", "Customer_Details_tb", "Customer_ID=" & sqlData.Tables("inv").Rows(pp).Item("Customer_ID").ToString & "")

                    ' The debit amount is the invoice's Balance_Amt, not its grand total.
                    dtTbl.Rows.Add(strCustName, Format(DateTime.Parse(sqlData.Tables("inv").Rows(pp).Item("Inv_Date").ToString), "dd/MM/yyyy"), "Order Placed", "Invoice", sqlData.Tables("inv").Rows(pp).Item("Inv_No").ToString, Val(sqlData.Tables("inv").Rows(pp).Item("Balance_Amt").ToString), Val(""), "", sqlData.Tables("inv").Rows(pp).Item("Customer_ID").ToString)

                    pp = pp + 1
                Loop
                sqlData.Tables("inv").Rows.Clear()
                Dim strPerticular1, strPerticular2, strBankClr As String
                strPerticular1 = ""
                strPerticular2 = ""
                strBankClr = ""

                pp = 0
                sqlCmdDetails.CommandText = "select Customer_ID,LumpsumpID,Recpt_No,Recpt_Date,Receipt_Amt,Payment_Type,Cheque_No,Inv_No,Cheque_Date,Bank_Name,Branch_Name,UTR_No from Cust_ReceptVoucher_Dtls where   Status_Cancel='Clear' and (Recpt_Date>=# " & Format(dtpStart.Value, "MM/dd/yyyy") & " #  and  Recpt_Date<=# " & Format(dtpEnd.Value, "MM/dd/yyyy") & "#) " & strSearch & ""
                sqlcmdAdp.SelectCommand = sqlCmdDetails
                sqlcmdAdp.Fill(sqlData, "custRcpt")
                Do While pp <= sqlData.Tables("custRcpt").Rows.Count - 1
                    strCustName = ""
                    strCustName = GetValuefromID("Customer_Name", "Customer_Details_tb", "Customer_ID=" & sqlData.Tables("custRcpt").Rows(pp).Item("Customer_ID").ToString & "")

                    strPerticular1 = ""
                    strPerticular2 = ""
                    strBankClr = ""

                    ' The particulars text is built the same way as in the supplier ledger, naming
                    ' the invoice number instead of the bill number.
                    If Val(sqlData.Tables("custRcpt").Rows(pp).Item("LumpsumpID").ToString) = 0.0 Then
                    Else
                        strBankClr = " as lumsump Adjusted "
                    End If
                    If sqlData.Tables("custRcpt").Rows(pp).Item("Payment_Type").ToString = "Cash" Then
                        strPerticular1 = "Paid by Cash " & strBankClr & " Against Invoice No. " & sqlData.Tables("custRcpt").Rows(pp).Item("Inv_No").ToString & ""
                    ElseIf sqlData.Tables("custRcpt").Rows(pp).Item("Payment_Type").ToString = "Bank Transfer" Then
                        strPerticular1 = "Paid by Bank Transfer " & strBankClr & " Against Invoice No. " & sqlData.Tables("custRcpt").Rows(pp).Item("Inv_No").ToString
                    Else
                        strPerticular2 = Format(DateTime.Parse(sqlData.Tables("custRcpt").Rows(pp).Item("Cheque_Date").ToString), "dd/MM/yyyy")
                        strPerticular1 = "Paid by " & sqlData.Tables("custRcpt").Rows(pp).Item("Payment_Type").ToString & " " & strPerticular2 & " [" & sqlData.Tables("custRcpt").Rows(pp).Item("Cheque_No").ToString & " - " & sqlData.Tables("custRcpt").Rows(pp).Item("Bank_Name").ToString & " ]" & strBankClr & " Against Invoice No. " & sqlData.Tables("custRcpt").Rows(pp).Item("Inv_No").ToString & ""
                    End If

                    dtTbl.Rows.Add(strCustName, Format(DateTime.Parse(sqlData.Tables("custRcpt").Rows(pp).Item("Recpt_Date").ToString), "dd/MM/yyyy"), strPerticular1, "Voucher", sqlData.Tables("custRcpt").Rows(pp).Item("Recpt_No").ToString, Val(""), Val(sqlData.Tables("custRcpt").Rows(pp).Item("Receipt_Amt").ToString), "", sqlData.Tables("custRcpt").Rows(pp).Item("Customer_ID").ToString)

                    pp = pp + 1
                Loop
                sqlData.Tables("custRcpt").Rows.Clear()
                sqlData.Dispose()
                dtTbl.DefaultView.Sort = "Customer Name,Date"

            ElseIf strReportNm = "GSTR1 Report" Then

                Dim sqlcmd As New OleDbCommand
                Dim sqlAdp As New OleDbDataAdapter
                Dim sqldtsetGSTR As New DataSet
                Dim sqlCmdInv As New OleDbCommand
                Dim sqlAdpInv As New OleDbDataAdapter
                Dim sqldtsetInv As New DataSet
                Dim strSql As String
                Dim strProductID, strProdHsn, strProdHsnClone, strUnitID, strInvNo, strBillingState, strShippingState, strGstNo As String
                strGstNo = ""
                strProductID = ""
                strProdHsn = ""
                strProdHsnClone = ""
                strUnitID = ""
                strInvNo = ""
                strBillingState = ""
                strShippingState = ""
                Dim intInc As Integer
                ' Detail rows start at row 5 of the second sheet. intInc is never reset, so the
                ' lines of every invoice follow on without gaps.
                intInc = 5
                Dim intmf As Integer
                intmf = 0
                pp = 0
                Try
                    If con.State Then con.Close()
                    con.Open()
                    ' Invoices joined to their customers, filtered by strWhrClause; Master_ID and
                    ' Master_ID2 are the billing and shipping city references.
                    strSql = "Select c.Customer_Name,c.Master_ID2,c.Master_ID,c.Customer_GST_NO,i.Inv_No,i.Inv_Date from Inv_Details_tb i,Customer_Details_tb c where i.Customer_ID=c.Customer_ID  " & strWhrClause
                    sqlcmd.Connection = con
                    sqlCmdInv.Connection = con
                    Dim oXL As Excel.Application
                    Dim oWB As Excel.Workbook
                    Dim oSheet As Excel.Worksheet
                    Dim missing As Object = System.Reflection.Missing.Value
                    Dim strFinYear As String
                    strFinYear = ""
                    oXL = New Excel.Application
                    ' The template is opened from the plugins\tech folder under the program's
                    ' start folder; every optional argument is passed as Missing.
                    oWB = oXL.Workbooks.Open(System.Windows.Forms.Application.StartupPath & "\plugins\tech\GST1.xlsx", missing, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing)

                    ' The literal date strings are parsed with the current culture. A range that
                    ' spans two April to March years matches no branch and leaves the year cell
                    ' empty.
                    If dtpStart.Value >= DateTime.Parse("01-04-2017") And dtpEnd.Value <= DateTime.Parse("31-03-2018") Then
                        strFinYear = "2017-18"
                    ElseIf dtpStart.Value >= DateTime.Parse("01-04-2018") And dtpEnd.Value <= DateTime.Parse("31-03-2019") Then
                        strFinYear = "2018-19"
                    ElseIf dtpStart.Value >= DateTime.Parse("01-04-2019") And dtpEnd.Value <= DateTime.Parse("31-03-2020") Then
                        strFinYear = "2019-20"
                    ElseIf Year(dtpStart.Value.AddMonths(-3)) = Year(dtpEnd.Value.AddMonths(-3)) Then
                        ' Any other year: the April to March year that both dates fall in, such as "2026-27".
                        strFinYear = Year(dtpStart.Value.AddMonths(-3)) & "-" & Microsoft.VisualBasic.Right(Year(dtpStart.Value.AddMonths(-3)) + 1, 2)
                    End If
                    ' Worksheets are numbered from 1. The first sheet gets the company GST number
                    ' in B1, the year in B2 and the start month's name in B3.
                    oSheet = oWB.Worksheets(1)
                    oSheet.Cells(1, 2).value = strCmpGST
                    oSheet.Cells(2, 2).value = strFinYear
                    oSheet.Cells(3, 2).value = Format(dtpStart.Value, "MMMM")
                    ' oSheet is switched to the second sheet, which receives all detail rows
                    ' below.
                    oSheet = oWB.Worksheets(2)

                    sqlcmd.CommandText = strSql
                    sqlAdp.SelectCommand = sqlcmd
                    sqlAdp.Fill(sqldtsetGSTR, "Inv_Dtls")
                    pp = 0
                    Do While pp <= sqldtsetGSTR.Tables("Inv_Dtls").Rows.Count - 1
                        ' intmf indexes the current invoice's grouped lines and restarts at 0 for
                        ' each invoice.
                        intmf = 0
                        strInvNo = sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Inv_No").ToString
                        strGstNo = sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Customer_GST_NO").ToString
                        ' "NA" is written as an empty GST number.
                        If strGstNo = "NA" Then
                            strGstNo = ""
                        End If
                        ' A city id of "0" means none was chosen, so the state is left empty;
                        ' otherwise it is read from Master_City_info.
                        If sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Master_ID").ToString = "0" Then
                            strBillingState = ""
                        Else
                            strBillingState = GetValuefromID("Master_State", "Master_City_info", "Master_ID=" & sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Master_ID").ToString)
                        End If
                        If sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Master_ID2").ToString = "0" Then
                            strShippingState = ""
                        Else
                            strShippingState = GetValuefromID("Master_State", "Master_City_info", "Master_ID=" & sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Master_ID2").ToString)
                        End If
                        Dim spArr() As String
                        ' The part of the invoice number after its first "-" goes to column 5.
                        ' "INV-42" gives "42". A number without a dash makes spArr(1) throw, and
                        ' the Catch below reports it.
                        spArr = strInvNo.ToString.Split("-"c)
                        ' Invoice lines are grouped by HSN, the three tax rates, product and unit,
                        ' with quantity, rate, taxable value, taxes and amount summed within each
                        ' group.
                        sqlCmdInv.CommandText = "select sum(io.Qty) as Qty,io.Unit_Id,sum(io.Rate) as Rate, p.Prod_Id,p.Prod_HSN,io.Tax_Per1,io.Tax_Per2,io.Tax_Per3,sum(io.Ass_Value) as Ass_Value,sum(io.Tax_Amt3) as Tax_Amt3,sum(io.Tax_Amt2) as Tax_Amt2,sum(io.Tax_Amt1) as Tax_Amt,sum(Inv_Amt) as Amt  from  Inv_Oth_Details io,Product_Details_tb p where  p.Prod_Id=io.Prod_Id and    io.Inv_No=? group by p.Prod_HSN,io.Tax_Per1,io.Tax_Per2,io.Tax_Per3,p.Prod_Id,io.Unit_Id"
                        sqlCmdInv.Parameters.Clear()
                        sqlCmdInv.Parameters.AddWithValue("@Inv_No", strInvNo)
                        sqlAdpInv.SelectCommand = sqlCmdInv
                        sqlAdpInv.Fill(sqldtsetInv, "Invoice_Oth")
                        Do While intmf <= sqldtsetInv.Tables("Invoice_Oth").Rows.Count - 1
                            strProdHsn = sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Prod_HSN").ToString
                            ' The customer name is written only when the customer has no GST
                            ' number.
                            If sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Customer_GST_NO").ToString = "NA" Or sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Customer_GST_NO").ToString = "" Then
                                oSheet.Cells(intInc, 1).value = sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Customer_Name").ToString
                            End If
                            oSheet.Cells(intInc, 2).value = strGstNo
                            oSheet.Cells(intInc, 3).value = strBillingState
                            oSheet.Cells(intInc, 4).value = strShippingState
                            oSheet.Cells(intInc, 5).value = spArr(1)
                            oSheet.Cells(intInc, 6).value = Format(sqldtsetGSTR.Tables("Inv_Dtls").Rows(pp).Item("Inv_Date"), "dd/MM/yyyy")
                            ' "#.00" keeps two decimals and drops a leading zero: 1234.5 becomes
                            ' "1234.50", and 0 becomes ".00".
                            oSheet.Cells(intInc, 7).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Amt").ToString), "#.00")
                            oSheet.Cells(intInc, 8).value = strProdHsn

                            ' Both branches write the same taxable value; the branch only records
                            ' the last product id in strProdHsnClone.
                            strProductID = sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Prod_Id").ToString
                            If strProductID = strProdHsnClone Then
                                oSheet.Cells(intInc, 10).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Ass_Value").ToString), "#.00")
                            Else
                                oSheet.Cells(intInc, 10).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Ass_Value").ToString), "#.00")
                                strProdHsnClone = strProductID
                            End If
                            ' "0.##" shows up to two decimals without padding: 2 becomes "2" and
                            ' 2.5 becomes "2.5".
                            oSheet.Cells(intInc, 11).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Qty").ToString), "0.##")

                            oSheet.Cells(intInc, 12).value = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_id=" & sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Unit_id").ToString & "")
                            ' The sheet's tax columns take the third tax first (13 and 14), then
                            ' the first (15 and 16), then the second (17 and 18). The first tax's
                            ' sum arrives under the alias Tax_Amt.
                            oSheet.Cells(intInc, 13).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Tax_Per3").ToString), "0.##")
                            oSheet.Cells(intInc, 14).value = Format(Val(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Tax_Amt3").ToString)), "#.00")
                            oSheet.Cells(intInc, 15).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Tax_Per1").ToString), "0.##")
                            oSheet.Cells(intInc, 16).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Tax_Amt").ToString), "#.00")
                            oSheet.Cells(intInc, 17).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Tax_Per2").ToString), "0.##")
                            oSheet.Cells(intInc, 18).value = Format(Val(sqldtsetInv.Tables("Invoice_Oth").Rows(intmf).Item("Tax_Amt2").ToString), "#.00")

                            intInc = intInc + 1
                            intmf = intmf + 1
                        Loop
                        ' Clearing the rows means the next invoice's Fill starts empty, so intmf
                        ' counts only that invoice's lines.
                        sqldtsetInv.Tables("Invoice_Oth").Rows.Clear()
                        pp = pp + 1
                    Loop

                    ' SaveCopyAs writes the filled workbook under a name stamped to the minute and
                    ' leaves the template file as it was. Marking the workbook saved lets Quit
                    ' close without a prompt.
                    oXL.ActiveWorkbook.SaveCopyAs(strPath & "\briteLio_GSTR1[" + (Format(DateTime.Now, "ddMMyyHHmm")) + "].xlsx")
                    oXL.ActiveWorkbook.Saved = True
                    oXL.Quit()
                    ' The Excel application object is handed to releaseObject once Excel has quit.
                    releaseObject(oXL)
                    Dim oXL1 As Object
                    ' A new, late-bound Excel instance opens the saved copy and is made visible.
                    ' It stays open for the user after this method returns.
                    oXL1 = CreateObject("Excel.application")
                    oXL1.Workbooks.Open((strPath & "\briteLio_GSTR1[" & Format(DateTime.Now, "ddMMyyHHmm") & "].xlsx"))
                    oXL1.Visible = True

                Catch ex As Exception
                    MsgBox("Report " & ex.Message)
                End Try
            End If

        Catch ex As Exception
            ' Errors from any branch without its own Try end up here. The message is shown, and
            ' the grid is still loaded with the rows added so far.
            MsgBox("Report " & ex.Message)
        End Try

        ' Through the form: Mono runs an Invoke on a control without a window (the hidden grid) on
        ' the calling thread instead of the form's.
        Me.Invoke(New LoadGrid(AddressOf dataAdded))

    End Sub

    ''' <summary>
    ''' Runs a query that returns one value on the shared connection and gives it back as text.
    ''' Callers pass Val the result, so both "no row" and a null sum become 0.
    ''' </summary>
    Private Function GetScalarValue(ByVal strSql As String, ByVal ParamArray arrValues() As Object) As String
        Using sqlCmdScalar As New OleDbCommand(strSql, con)
            Dim intParam As Integer = 0
            ' Values are added in the order given. OleDb binds them to the ? marks by position, so
            ' the generated names @p0, @p1 only keep them distinct, and the order of arrValues
            ' must match the order of the ? marks.
            For Each objValue As Object In arrValues
                sqlCmdScalar.Parameters.AddWithValue("@p" & intParam.ToString, objValue)
                intParam = intParam + 1
            Next
            ' The connection is opened only when closed and is never closed here, so it stays in
            ' whatever state the calling branch expects.
            If con.State = ConnectionState.Closed Then con.Open()
            Dim objResult As Object = sqlCmdScalar.ExecuteScalar()
            ' ExecuteScalar gives Nothing when no row comes back and DBNull for a SUM over no
            ' rows; both are returned as "".
            If objResult Is Nothing OrElse IsDBNull(objResult) Then Return ""
            Return objResult.ToString
        End Using
    End Function


End Class

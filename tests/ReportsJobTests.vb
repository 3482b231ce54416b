Imports System.Windows.Forms
Imports briteLio

''' <summary>Printing and reports (jobs R1–R4): print forms, template preview, report wizard, GSTR-1.</summary>
Public Class ReportsJobTests

    ''' <summary>Inserts one row: names and values in turn; a "d:n" value is the n-th of May 2026.</summary>
    Private Shared Sub Ins(table As String, ParamArray nv As Object())
        ' Arguments come as name/value pairs, so an odd count makes nv(i + 1) run past the end.
        ' Columns and values are built in step, in the same order.
        Dim cols As New List(Of String), vals As New List(Of Object)
        For i = 0 To nv.Length - 1 Step 2
            cols.Add(nv(i))
            Dim v = nv(i + 1)
            ' Only strings that start with "d:" are converted, and CInt parses the rest: "d:10"
            ' becomes day 10 of the fixed year and month, while "d:x" throws. Every other value,
            ' numbers and plain strings alike, passes through unchanged.
            If TypeOf v Is String AndAlso CStr(v).StartsWith("d:") Then v = New Date(2026, 5, CInt(CStr(v).Substring(2)))
            vals.Add(v)
        Next
        ' Table and column names are joined into the command text, and each value goes as a
        ' separate argument matched to one "?" marker. Two pairs (a, 1) and (b, 2) give "insert
        ' into T (a,b) values (?,?)" with arguments {1, 2}.
        Ui.Exec("insert into " & table & " (" & String.Join(",", cols) & ") values (" & String.Join(",", cols.Select(Function(c) "?")) & ")", vals.ToArray())
    End Sub

    ''' <summary>Saved documents of May 2026, one of each kind, for customer 1 and supplier 1, with the columns their forms save.</summary>
    Private Shared Sub Seed()
        ' City row 1 is the one that both Master_ID and Master_ID2 of every party below point to.
        Ins("Master_City_info", "Master_ID", 1, "Master_City", "Pune", "Master_State", "Maharashtra", "Master_Country", "India")
        Ins("Customer_Details_tb", "Customer_ID", 1, "Customer_Name", "Acme Stores", "Customer_Mob1", "9800000001", "Customer_Email1", "acme@example.com", "Customer_AddressB1", "MG Road", "Master_ID", 1, "Master_ID2", 1, "Customer_GST_NO", "27AAAAA0000A1Z5", "Customer_GSTApplicable", "True")
        ' Customer 2 has no documents in this seed, so a report filtered to it finds no rows in
        ' the seeded month.
        Ins("Customer_Details_tb", "Customer_ID", 2, "Customer_Name", "Zeta Mart", "Customer_Mob1", "9800000002", "Master_ID", 1, "Master_ID2", 1, "Customer_GST_NO", "NA", "Customer_GSTApplicable", "False")
        Ins("Supplier_Details_tb", "Supplier_ID", 1, "Supplier_Name", "Steel Co", "Supplier_Mob1", "9700000001", "Supplier_Email1", "steel@example.com", "Master_ID", 1, "Master_ID2", 1, "Supplier_GST_NO", "27BBBBB0000B1Z5", "Supplier_GSTApplicable", "True")
        ' Opening_Stock 10 is the starting figure of the stock arithmetic checked in R3.
        Ins("Product_Details_tb", "Prod_Id", 1, "Product_Name", "Steel Rod", "Product_Code", "SR1", "Product_size1", "", "Product_Description", "", "Prod_Location", "", "Prod_Type", "", "Prod_HSN", "7214", "Opening_Stock", 10, "WQty", 50, "Product_Price", 100, "Unit_Id", 0)
        ' Shared tail of twelve name/value pairs, 24 elements in all. Take(24) keeps all of them.
        ' Take(14) keeps the first seven pairs, up to Tax_Amt3, and drops discount, charges and
        ' round-off.
        Dim tax As Object() = {"Tax_Name1", "CGST", "Tax_Per1", 9, "Tax_Name2", "SGST", "Tax_Per2", 9, "Tax_Name3", "", "Tax_Per3", 0, "Tax_Amt3", 0, "Dis_Per", 0, "Dis_Amt", 0, "P_F_Charg", 0, "Other_ChrNm", "", "Other_Amt", 0, "Round_Off", 0}
        ' The tax amounts are 9% each of Sub_Total 1000, that is 90 + 90, which gives Grd_Amt
        ' 1180. Balance_Amt starts at the full 1180. RepId 4 is the id that R1's layout row uses
        ' for this invoice.
        Ins("Inv_Details_tb", {"Inv_No", "2026/27-1", "InvYear", "2026/27", "Inv_Date", "d:10", "Customer_ID", 1, "Challan_No", "", "Challan_Dt", "d:10", "Order_No", "", "Ord_Dt", "d:10", "DeliveryType", "", "Dispatch_through", "", "LR_No", "", "LR_Dt", "d:10",
            "Inv_Tot_Amt", 1000, "Sub_Total", 1000, "Tax_Amt1", 90, "Tax_Amt2", 90, "Grd_Amt", 1180, "Advance_Amt", 0, "Balance_Amt", 1180, "Inv_Note", "", "Cust_AddOf", "rdBilling", "RepId", 4}.Concat(tax).ToArray())
        ' The invoice line carries the same figures as its header: 10 at 100 gives 1000, and with
        ' 90 + 90 tax gives 1180.
        Ins("Inv_Oth_Details", {"Inv_No", "2026/27-1", "InvYear", "2026/27", "Prod_Id", 1, "Qty", 10, "Unit_Id", 0, "Per", 0, "Rate", 100, "Ass_Value", 1000, "Tax_Amt1", 90, "Tax_Amt2", 90, "Inv_Amt", 1180, "Item_Code", ""}.Concat(tax.Take(24)).ToArray())
        ' The order is dated the 1st, which the purchase report row shows as its date.
        Ins("PO_Details_tb", {"PO_No", "2026/27-1", "InvYear", "2026/27", "PO_Date", "d:1", "Req_No", "", "Req_Date", "d:1", "Supplier_ID", 1, "DeliveryType", "", "PO_Tot_Amt", 1000, "Sub_Total", 1000, "Tax_Amt1", 90, "Tax_Amt2", 90, "Grd_Amt", 1180, "RepId", 1, "PO_Note", "", "comp_DelAdd", "", "Print_Type", ""}.Concat(tax).ToArray())
        ' Ordered 20 at 50 gives 1000. Of these 20, 15 are received by the goods receipt below, so
        ' 5 are still pending in the material pending report.
        Ins("PO_Oth_Details", {"PO_No", "2026/27-1", "InvYear", "2026/27", "Prod_Id", 1, "Qty", 20, "Unit_Id", 0, "Per", 0, "Rate", 50, "Ass_Value", 1000, "Tax_Amt1", 90, "Tax_Amt2", 90, "PO_Amt", 1180, "PO_Flag", "False"}.Concat(tax.Take(24)).ToArray())
        ' The receipt points back to the order through PO_No. Its 15 at 50 gives 750, plus 9% + 9%
        ' (67.5 each), which gives 885.
        Ins("GRN_Details_tb", {"GRN_No", "2026/27-1", "InvYear", "2026/27", "GRN_Date", "d:5", "PO_No", "2026/27-1", "Bill_No", "B-77", "Bill_Date", "d:5", "Supplier_ID", 1, "DeliveryType", "", "PO_Tot_Amt", 750, "Sub_Total", 750, "Tax_Amt1", 67.5, "Tax_Amt2", 67.5, "Grd_Amt", 885, "Total_Amt", 885, "GRN_Note", "", "RepId", 3}.Concat(tax).ToArray())
        Ins("GRN_Oth_Details", {"GRN_No", "2026/27-1", "InvYear", "2026/27", "Prod_Id", 1, "Qty", 15, "Unit_Id", 0, "Per", 0, "Rate", 50, "Ass_Value", 750, "Tax_Amt1", 67.5, "Tax_Amt2", 67.5, "GRN_Amt", 885}.Concat(tax.Take(14)).ToArray())
        ' The challan carries no tax columns and is dated between the order and the invoice.
        Ins("Challan_Details_tb", "Chl_No", "2026/27-1", "InvYear", "2026/27", "Chl_Date", "d:8", "Customer_ID", 1, "Req_No", "", "Req_Date", "d:8", "Chl_Tot_Amt", 1000, "OrderDetails", "", "Chl_Note", "", "Cust_DelAdd", "", "Print_Type", "", "RepId", 2)
        ' Chl_Flag "False" leaves this challan's 10 unbilled, and the stock figure in R3 counts it
        ' as issued.
        Ins("Challan_Oth_Details", "Chl_No", "2026/27-1", "InvYear", "2026/27", "Prod_Id", 1, "Qty", 10, "Unit_Id", 0, "Per", 0, "Rate", 100, "Ass_Value", 1000, "Item_Code", "", "Chl_Flag", "False")
        ' The credit note is against invoice 2026/27-1: 100, plus 9 + 9, gives 118. RepId 5
        ' matches the layout row added in the print-form test.
        Ins("CreditNote_Details_tb", {"Crd_No", "2026/27-1", "InvYear", "2026/27", "Crd_Date", "d:15", "Inv_No", "2026/27-1", "Inv_Dt", "d:10", "Customer_ID", 1, "Order_No", "", "Ord_Dt", "d:10", "Dispatch_through", "", "LR_No", "", "LR_Dt", "d:10", "Crd_Tot_Amt", 100, "Sub_Total", 100, "Tax_Amt1", 9, "Tax_Amt2", 9, "Grd_Amt", 118, "Crd_Note", "", "Cust_AddOf", "rdBilling", "RepId", 5}.Concat(tax).ToArray())
        ' Credit note lines have no InvYear column here and take only the first seven tax pairs.
        Ins("CreditNote_Oth_Details", {"Crd_No", "2026/27-1", "Prod_Id", 1, "Qty", 1, "Unit_Id", 0, "Ass_Value", 100, "Tax_Amt1", 9, "Tax_Amt2", 9, "Crd_Amt", 118}.Concat(tax.Take(14)).ToArray())
        ' The debit note is against bill B-77: 50, plus 4.5 + 4.5, gives 59. RepId 6 matches the
        ' layout row in the print-form test.
        Ins("DebitNote_Details_tb", {"Dbt_No", "2026/27-1", "InvYear", "2026/27", "Dbt_Date", "d:16", "Bill_No", "B-77", "Bill_Date", "d:5", "Supplier_ID", 1, "Dispatch_through", "", "Dbt_Tot_Amt", 50, "Sub_Total", 50, "Tax_Amt1", 4.5, "Tax_Amt2", 4.5, "Grd_Amt", 59, "Dbt_Note", "", "RepId", 6}.Concat(tax).ToArray())
        Ins("DebitNote_Oth_Details", "Dbt_No", "2026/27-1", "Prod_Id", 1, "Qty", 1, "Unit_Id", 0, "Tax_Per1", 9, "Tax_Per2", 9, "Tax_Per3", 0)
        ' A receipt of 500 against the 1180 invoice leaves 680, the figure the outstanding and
        ' ledger reports show.
        Ins("Cust_ReceptVoucher_Dtls", "Recpt_No", "1", "Recpt_Date", "d:20", "Customer_ID", 1, "Inv_No", "2026/27-1", "Receipt_Amt", 500, "Payment_Type", "Cash", "Status_Cancel", "Clear")
        ' A payment of 300 against the 885 bill leaves 585, the figure the liability and supplier
        ' ledger reports show.
        Ins("Sup_ReceptVoucher_Dtls", "Recpt_No", "1", "Recpt_Date", "d:21", "Supplier_ID", 1, "Bill_No", "B-77", "Receipt_Amt", 300, "Payment_Type", "Cash", "Status_Cancel", "Clear")
    End Sub

    ''' <summary>
    ''' Answers the next print, file or folder dialog (Mono shows each as CommonDialog's form):
    ''' a file name typed into the name box when given, then OK or Save (Cancel when not ok).
    ''' </summary>
    Private Shared Sub AnswerDialog(ui As Ui, Optional fileName As String = Nothing, Optional ok As Boolean = True)
        ' The form type is not public, so it is looked up by name through reflection. If it is not
        ' found, t is Nothing and MakeGenericMethod below throws.
        Dim t = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)
        ' The action collects every control below the form, at any depth, before choosing what to
        ' type and press.
        Dim act As Action(Of Form) = Sub(f)
                                         Dim all As New List(Of Control)
                                         ' walk calls itself through the captured variable, so
                                         ' nested panels are searched as well. The form itself is
                                         ' not added, only its descendants.
                                         Dim walk As Action(Of Control) = Sub(c)
                                                                              For Each k As Control In c.Controls
                                                                                  all.Add(k)
                                                                                  walk(k)
                                                                              Next
                                                                          End Sub
                                         walk(f)
                                         ' The name box is found as the first combo box whose text
                                         ' ends in ".txt". First throws if none matches, so this
                                         ' path only suits dialogs that propose such a name.
                                         If fileName IsNot Nothing Then all.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(".txt")).Text = fileName
                                         ' The button is matched by its caption. "&Save" covers a
                                         ' caption carrying an access-key marker. First throws if
                                         ' no caption matches.
                                         all.OfType(Of Button).First(Function(b) If(ok, {"OK", "Save", "&Save"}, {"Cancel"}).Contains(b.Text)).PerformClick()
                                     End Sub
        ' Answer is generic, but t is only known at run time, so the closed method is built with
        ' MakeGenericMethod and invoked with the action as its one argument.
        GetType(Ui).GetMethod("Answer").MakeGenericMethod(t).Invoke(ui, {act})
    End Sub

    ''' <summary>Opens a document list from its menu item and presses Print with its first row chosen; answer shows the print form.</summary>
    Private Shared Sub PrintFromList(Of TList As Form, TPrint As Form)(ui As Ui, item As ToolStripMenuItem, answer As Action(Of TPrint))
        ' The print form's answer is registered inside the list's answer, before Print is pressed,
        ' so it is in place when Print opens the print form.
        ui.Answer(Of TList)(Sub(l)
                                ui.Answer(Of TPrint)(answer)
                                ' Controls.Find searches all descendants. Taking index 0 throws if
                                ' the list has no control named picPrint.
                                Ui.Press(l.Controls.Find("picPrint", True)(0))
                                ' The list is closed only after Press returns, that is, after the
                                ' print form has gone through its answer.
                                l.Close()
                            End Sub)
        ' Everything above only registers actions. This click is what opens the list and sets the
        ' chain going.
        item.PerformClick()
    End Sub

    ''' <summary>
    ''' Report forms of type rptReporting hold their viewer under a different control name from the
    ''' document print forms. The viewer text is what the tests search for tab-separated rows.
    ''' </summary>
    Private Shared Function Viewer(f As Form) As String
        Return f.Controls.Find(If(TypeOf f Is rptReporting, "CrystalReportViewer1", "CrystalReportViewer2"), True)(0).Text
    End Function

    Private Shared Function Folder(name As String) As String
        ' Any folder of the same name left by an earlier run is deleted with its contents, so
        ' Assert.Single on the files later sees only this run's output. The folder is not created
        ' here.
        Dim d = Path.Combine(Ui.Folder, name)
        If Directory.Exists(d) Then Directory.Delete(d, True)
        Return d
    End Function

    ''' <summary>
    ''' Runs one report of the wizard as the user does: the Reports menu item, a custom period
    ''' (May 2026 unless given), a party, grouping, Print; returns the viewer's text, or "" when no
    ''' report showed. act works the report form before it closes.
    ''' </summary>
    Private Shared Function Wizard(ui As Ui, item As ToolStripMenuItem, Optional party As String = "All", Optional grouped As Boolean = False, Optional month As Integer = 5, Optional act As Action(Of rptReporting) = Nothing) As String
        ' Both shared fields are reset first, so if no report form shows, the call returns "" and
        ' no act from an earlier call runs.
        shownText = ""
        shownAct = act
        ui.Answer(Of frmReportWizard)(Sub(w)
                                          ' The period is switched to a custom date before the
                                          ' dates are set. Day 28 as the end fits any month, so
                                          ' the month parameter alone picks the range.
                                          w.cmbPeriod.Text = "Custom Date"
                                          w.dtpStart.Value = New Date(2026, month, 1)
                                          w.dtpEnd.Value = New Date(2026, month, 28)
                                          ' The party box is filled only when it is visible. For
                                          ' reports without a party criterion, party is ignored.
                                          If w.cmbCrit1.Visible Then w.cmbCrit1.Text = party
                                          w.chkGroup.Checked = grouped
                                          ' An answer left over by an earlier run that showed no report answers this one: it reads the shared fields.
                                          ui.Answer(Of rptReporting)(Sub(r)
                                                                         shownText = Viewer(r)
                                                                         If shownAct IsNot Nothing Then shownAct(r)
                                                                         r.Close()
                                                                     End Sub)
                                          ' n is the dialog count before Print. The loop below
                                          ' waits for it to change, which is the sign that Print
                                          ' opened a report or a message.
                                          Dim n = ui.Dialogs.Count
                                          Ui.Press(w.picPrint)
                                          Dim t = Date.Now
                                          ' The 10-second limit stops a Print that opens nothing
                                          ' from hanging the test. After it, the wizard closes and
                                          ' the call returns whatever shownText holds.
                                          While ui.Dialogs.Count = n AndAlso (Date.Now - t).TotalSeconds < 10
                                              ui.Pump(1)
                                          End While
                                          w.Close()
                                      End Sub)
        ' Clicking the menu item opens the wizard, which then runs the whole answer above.
        item.PerformClick()
        ' The closed wizard is seen hidden before it shows again.
        ui.Pump()
        Return shownText
    End Function

    ''' <summary>
    ''' This is written only by the report form's answer. It stays "" when no report form opens
    ''' during a call.
    ''' </summary>
    Private Shared shownText As String
    ''' <summary>
    ''' This is kept beside shownText so that an answer left over from an earlier call runs the
    ''' current call's act, not the one it was created with.
    ''' </summary>
    Private Shared shownAct As Action(Of rptReporting)

    <Fact>
    Public Sub R1_InvoiceIsPreviewedPrintedExportedAndMailedFromItsList()
        ' Seed runs before Login, so the lists and reports opened after login already see the
        ' seeded documents.
        Ui.Run(Sub(ui)
                   Seed()
                   ' A second line whose product has no size, after one with sizes: each line shows its own.
                   Ui.Exec("update Product_Details_tb set Product_size1='10', Product_size2='20' where Prod_Id=1")
                   ' Product 2 has a blank size. It is added as a second line of the same invoice,
                   ' at rate 0, so the totals stay 1180.
                   Ins("Product_Details_tb", "Prod_Id", 2, "Product_Name", "Bolt", "Product_size1", "", "Unit_Id", 0)
                   Ins("Inv_Oth_Details", "Inv_No", "2026/27-1", "InvYear", "2026/27", "Prod_Id", 2, "Qty", 1, "Unit_Id", 0, "Rate", 0)
                   ' RepID 4 is the invoice's RepId from Seed. The layout row binds field Label9
                   ' to the product's size formula.
                   Ins("Report_Concat_Details_tb", "RepID", 4, "Align_FieldObjNm", "Label9", "ApplyFormat", "No", "Align_Formula", "Label|9=Product_size|")
                   Dim main = ui.Login()
                   ' Folder clears the export folder, and the next line creates it again so the
                   ' export dialog can write there.
                   Dim export = Path.Combine(Folder("export"), "invoice.txt")
                   Directory.CreateDirectory(Path.GetDirectoryName(export))
                   Folder("printed")
                   Folder("outbox")
                   PrintFromList(Of frmInvoiceLIst, rptInvoice)(ui, main.InvoiceLisToolStripMenuItem,
                       Sub(r)
                           Dim text = Viewer(r)
                           Assert.Contains("paramInvNo: INV 1", text)
                           ' The row columns are tab-joined: product name, an empty column, then
                           ' quantity 10.
                           Assert.Contains("Steel Rod" & vbTab & vbTab & "10", text)
                           ' Exactly one line may hold "10 X 20", product 1's sizes. If product
                           ' 2's line repeated them, the count would be two.
                           Assert.Single(text.Split({vbCrLf, vbLf}, StringSplitOptions.None).Where(Function(l) l.Contains("10 X 20")))
                           ' The amount in words is the grand total 1180 spelled out.
                           Assert.Contains("paramAmtInWords: Rupees One Thousand One Hundred Eighty Only", text)
                           Assert.Equal("Page 1 of 1", r.lblPageNo.Text)
                           ' One page: the page buttons are off.
                           Assert.False(r.btnNxt.Enabled OrElse r.btnLst.Enabled OrElse r.btnPrivious.Enabled OrElse r.btnFirst.Enabled)
                           ' Each dialog answer is registered just before the click that opens
                           ' that dialog. This first one accepts the print dialog with OK.
                           AnswerDialog(ui)
                           r.btnPrint.PerformClick()
                           ' Here the answer types the export path into the name box and presses
                           ' Save. Email below is clicked with no dialog answer before it.
                           AnswerDialog(ui, export)
                           r.btnExport.PerformClick()
                           r.btnEmail.PerformClick()
                           Ui.Press(r.picClose)
                           ' After the close picture is pressed, the form must no longer be
                           ' visible.
                           Assert.False(r.Visible)
                       End Sub)
                   ' Printing writes one file into the cleared "printed" folder, and it holds the
                   ' grand total parameter.
                   Dim printed = Directory.GetFiles(Path.Combine(Ui.Folder, "printed"))
                   Assert.Single(printed)
                   Assert.Contains("paramGrandTot: 1180", File.ReadAllText(printed(0)))
                   Assert.Contains("paramInvNo: INV 1", File.ReadAllText(export))
                   ' Single requires exactly one message file in the outbox. The message names the
                   ' attachment, which is then read from the top of Ui.Folder.
                   Dim mail = File.ReadAllText(Directory.GetFiles(Path.Combine(Ui.Folder, "outbox")).Single())
                   Assert.Contains("Invoice Details Copy", mail)
                   Assert.Contains("Invoice Details.pdf", mail)
                   Assert.Contains("paramInvNo: INV 1", File.ReadAllText(Path.Combine(Ui.Folder, "Invoice Details.pdf")))
               End Sub)
    End Sub

    <Fact>
    Public Sub R1_EachPrintFormShowsItsDocumentFromItsList()
        Ui.Run(Sub(ui)
                   Seed()
                   ' A credit note line with a discount, and a layout field showing it.
                   Ui.Exec("update CreditNote_Oth_Details set Dis_Amt=5, P_F_Charg=0")
                   ' RepID 5 is the credit note's RepId from Seed. Label12 shows the discount; the
                   ' expected text is checked below as "Disc -5".
                   Ins("Report_Concat_Details_tb", "RepID", 5, "Align_FieldObjNm", "Label12", "ApplyFormat", "No", "Align_Formula", "Label|12=~Disc |Discnt|")
                   ' A second debit note line whose product has no size, after one with sizes: each line shows its own.
                   Ui.Exec("update Product_Details_tb set Product_size1='10', Product_size2='20' where Prod_Id=1")
                   Ins("Product_Details_tb", "Prod_Id", 2, "Product_Name", "Bolt", "Product_size1", "", "Unit_Id", 0)
                   ' Product 2 is added as a second debit note line with the same tax percents,
                   ' after product 1's sized line.
                   Ins("DebitNote_Oth_Details", "Dbt_No", "2026/27-1", "Prod_Id", 2, "Qty", 1, "Unit_Id", 0, "Tax_Per1", 9, "Tax_Per2", 9, "Tax_Per3", 0)
                   ' RepID 6 is the debit note's RepId, bound to the same size formula as the
                   ' invoice test.
                   Ins("Report_Concat_Details_tb", "RepID", 6, "Align_FieldObjNm", "Label9", "ApplyFormat", "No", "Align_Formula", "Label|9=Product_size|")
                   Dim main = ui.Login()
                   Dim shown As New Dictionary(Of String, String)
                   ' Each print form's viewer text is stored under a short key, and all the checks
                   ' run after every list has been handled.
                   PrintFromList(Of frmPurchase_List, rptPurchase)(ui, main.OrderListToolStripMenuItem, Sub(r)
                                                                                                                         shown("PO") = Viewer(r)
                                                                                                                         r.Close()
                                                                                                                     End Sub)
                   PrintFromList(Of frmChallanList, rptChallans)(ui, main.ChallanListToolStripMenuItem1, Sub(r)
                                                                                                                         shown("Chl") = Viewer(r)
                                                                                                                         ' The copy choice is off in the settings: Print goes straight to the print dialog.
                                                                                                                         AnswerDialog(ui)
                                                                                                                         r.btnPrint.PerformClick()
                                                                                                                         ' Dialogs is checked for the copy-choice form's
                                                                                                                         ' name, which must be absent after Print.
                                                                                                                         Assert.DoesNotContain("frmCopyPrint", ui.Dialogs)
                                                                                                                         r.Close()
                                                                                                                     End Sub)
                   PrintFromList(Of frmCreditList, rptCreditNote)(ui, main.CreditNoteListToolStripMenuItem, Sub(r)
                                                                                                                         shown("Crd") = Viewer(r)
                                                                                                                         r.Close()
                                                                                                                     End Sub)
                   PrintFromList(Of frmDebitNoteList, rptDebitNote)(ui, main.DebitNoteListToolStripMenuItem, Sub(r)
                                                                                                                         shown("Dbt") = Viewer(r)
                                                                                                                         r.Close()
                                                                                                                     End Sub)
                   ' The voucher list asks for a party type first. This answer is registered
                   ' before the list opens and picks the customer side.
                   ui.Answer(Of frmSelectType)(Sub(t) Ui.Press(t.lblCust))
                   PrintFromList(Of frmVoucherList, rptRcpt)(ui, main.VoucherListToolStripMenuItem, Sub(r)
                                                                                                                         shown("Rcpt") = Viewer(r)
                                                                                                                         r.Close()
                                                                                                                     End Sub)
                   ' The order line shows its quantity of 20.
                   Assert.Contains("Steel Rod" & vbTab & vbTab & "20", shown("PO"))
                   Assert.Contains("paramAmtInWords: Rupees One Thousand One Hundred Eighty Only", shown("PO"))
                   ' The challan line shows 10.
                   Assert.Contains("Steel Rod" & vbTab & vbTab & "10", shown("Chl"))
                   ' The credit note under its own number, against the invoice's.
                   Assert.Contains("paramInvNo: CN 1", shown("Crd"))
                   ' paramChlNo holds the number of the invoice that the credit note is against.
                   Assert.Contains("paramChlNo: INV 1", shown("Crd"))
                   Assert.Contains("paramAmtInWords: Rupees One Hundred Eighteen Only", shown("Crd"))
                   Assert.Contains("Disc -5", shown("Crd"))
                   Assert.Contains("paramInvNo: DN 1", shown("Dbt"))
                   Assert.Contains("paramAmtInWords: Rupees Fifty Nine Only", shown("Dbt"))
                   ' Of the two debit note lines, only product 1's shows the sizes "10 X 20".
                   Assert.Single(shown("Dbt").Split({vbCrLf, vbLf}, StringSplitOptions.None).Where(Function(l) l.Contains("10 X 20")))
                   Assert.Contains("Acme Stores", shown("Rcpt"))
                   ' The customer receipt shows the 500 paid.
                   Assert.Contains("500", shown("Rcpt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub R2_TemplatePreviewListsTheTypesTemplatesWithTheOneInUseChosen()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmTemplate)(Sub(f)
                                                 ' The grid lists four templates for the invoice
                                                 ' type.
                                                 Assert.Equal(4, f.dgvTemplate.Rows.Count)
                                                 ' The current row on opening is the template in use,
                                                 ' and the preview shows it.
                                                 Assert.Equal("crystlInvoiceGSTDown", f.dgvTemplate.CurrentRow.Cells(1).Value)
                                                 Assert.Contains("crystlInvoiceGSTDown", f.CrystalReportViewer1.Text)
                                                 ' Moving the current cell to row 0 must change the
                                                 ' preview to that row's template, whose name the
                                                 ' viewer text then contains.
                                                 f.dgvTemplate.CurrentCell = f.dgvTemplate.Item(1, 0)
                                                 Assert.Contains(f.dgvTemplate.Item(1, 0).Value.ToString, f.CrystalReportViewer1.Text)
                                                 f.Close()
                                             End Sub)
                   main.InvoicePreviewToolStripMenuItem.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub R3_EveryWizardReportShowsTheRowsOfItsPeriod()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   ' The stock reports show the main window's stock: opening 10, received 15, invoiced 10,
                   ' unbilled challan 10, returned to the supplier 1, credited 1: 5.
                   Assert.Equal("5", main.dgvLiveLst.Rows(0).Cells(7).Value.ToString)
                   ' Each value is a fragment of one row, with tab-joined columns and dates as
                   ' dd-MM-yyyy. Payment reports show two decimals with group separators, for
                   ' example 1,180.00. Ledger closings are 1180 − 500 = 680 and 885 − 300 = 585.
                   Dim expect As New Dictionary(Of ToolStripMenuItem, String) From {
                       {main.CustomerPhBookToolStripMenuItem, "1" & vbTab & "Acme Stores" & vbTab & "9800000001"},
                       {main.SupplierPhBookToolStripMenuItem, "Steel Co" & vbTab & "9700000001"},
                       {main.StockReportToolStripMenuItem, "Steel Rod" & vbTab & vbTab & vbTab & vbTab & "5"},
                       {main.LowLevelStockReportToolStripMenuItem, "Steel Rod" & vbTab & vbTab & vbTab & vbTab & "5"},
                       {main.PurchaseReportToolStripMenuItem, "2026/27-1" & vbTab & "01-05-2026" & vbTab & "Steel Co"},
                       {main.PurchaseItemWiseReportToolStripMenuItem, "Steel Co" & vbTab & "Steel Rod" & vbTab & vbTab & "20"},
                       {main.GRNReportToolStripMenuItem, "B-77" & vbTab & "05-05-2026" & vbTab & "Steel Co" & vbTab & "Steel Rod" & vbTab & vbTab & "20" & vbTab & "15"},
                       {main.SalesReportToolStripMenuItem, "2026/27-1" & vbTab & "10-05-2026" & vbTab & "Acme Stores"},
                       {main.SalesItemWiseReportToolStripMenuItem, "Acme Stores" & vbTab & "Steel Rod" & vbTab & vbTab & "10"},
                       {main.SupplierPaymentToolStripMenuItem, "Steel Co" & vbTab & "885.00" & vbTab & "300.00"},
                       {main.CustomerPaymentToolStripMenuItem, "Acme Stores" & vbTab & "1,180.00" & vbTab & "500.00"},
                       {main.MaterialPendingReportToolStripMenuItem, "Steel Rod" & vbTab & vbTab & "20" & vbTab & "15" & vbTab & "5"},
                       {main.ProductRankingReportToolStripMenuItem, "Steel Rod" & vbTab & vbTab & "10" & vbTab & "1180"},
                       {main.CustomerLedgerReportToolStripMenuItem, "Closing Balance" & vbTab & vbTab & vbTab & vbTab & vbTab & "680.00"},
                       {main.SupplierLedgerReportToolStripMenuItem, "Closing Balance" & vbTab & vbTab & vbTab & vbTab & vbTab & "585.00"},
                       {main.LiabilityReportToolStripMenuItem, "B-77" & vbTab & "05-05-2026" & vbTab & "Steel Co" & vbTab & "885" & vbTab & "300" & vbTab & "585"},
                       {main.OutStandingReportToolStripMenuItem, "Acme Stores" & vbTab & "1180" & vbTab & "500" & vbTab & "680"}}
                   ' Each report runs as its own Wizard call with party "All", no grouping and the
                   ' seeded month.
                   For Each kv In expect
                       Assert.Contains(kv.Value, Wizard(ui, kv.Key))
                   Next
                   ' A GRN made without an order, and a product with no code and no reorder level, as Merge
                   ' Data brings one in: the GRN report shows the line with no order quantity, and the low
                   ' stock report runs without an error.
                   Ins("GRN_Details_tb", "GRN_No", "2026/27-2", "InvYear", "2026/27", "GRN_Date", "d:6", "PO_No", "", "Bill_No", "B-78", "Bill_Date", "d:6", "Supplier_ID", 1)
                   Ins("GRN_Oth_Details", "GRN_No", "2026/27-2", "InvYear", "2026/27", "Prod_Id", 1, "Qty", 2, "Unit_Id", 0, "Rate", 50)
                   ' With no where clause, every product loses its code and reorder level.
                   Ui.Exec("update Product_Details_tb set Product_Code=NULL, WQty=NULL")
                   ' The new receipt's row shows an order quantity of 0 and a received quantity of
                   ' 2. Its third column is empty.
                   Assert.Contains("B-78" & vbTab & "06-05-2026" & vbTab & vbTab & "Steel Rod" & vbTab & vbTab & "0" & vbTab & "2", Wizard(ui, main.GRNReportToolStripMenuItem))
                   Wizard(ui, main.LowLevelStockReportToolStripMenuItem)
                   ' Dialogs must not contain the message-box form name after the low stock
                   ' report.
                   Assert.DoesNotContain("MessageBoxForm", ui.Dialogs)
                   ' With another customer's invoice between Acme's invoice and receipt, each party's rows
                   ' stay together; the ledger's opening and closing rows are bold and their date is blank.
                   Ins("Inv_Details_tb", "Inv_No", "2026/27-2", "InvYear", "2026/27", "Inv_Date", "d:12", "Customer_ID", 2, "Balance_Amt", 200)
                   Assert.Contains("Closing Balance" & vbTab & vbTab & vbTab & vbTab & vbTab & "680.00", Wizard(ui, main.CustomerLedgerReportToolStripMenuItem, act:=Sub(r)
                                                                                  ' The rows are read from the wizard's own grid while
                                                                                  ' the report form is still open. Rows whose column 2
                                                                                  ' ends in " Balance" are the opening and closing
                                                                                  ' rows.
                                                                                  Dim heads = Ui.Forms.frmReportWizard.dgvData.Rows.Cast(Of DataGridViewRow).Where(Function(x) x.Cells(2).Value.ToString.EndsWith(" Balance")).ToList()
                                                                                  ' Four rows: an opening and a closing row for each
                                                                                  ' of the two customers with invoices in the period.
                                                                                  Assert.Equal(4, heads.Count)
                                                                                  ' For every such row, the date cell (column 1) must
                                                                                  ' be DBNull and the row's default font bold.
                                                                                  Assert.All(heads, Sub(x) Assert.True(IsDBNull(x.Cells(1).Value) AndAlso x.DefaultCellStyle.Font.Bold))
                                                                              End Sub))
                   ' The sales report lists invoices in number order: 2 before 10.
                   Ins("Inv_Details_tb", "Inv_Id", 10, "Inv_No", "2026/27-10", "InvYear", "2026/27", "Inv_Date", "d:11", "Customer_ID", 2, "Balance_Amt", 100)
                   Dim sales = Wizard(ui, main.SalesReportToolStripMenuItem)
                   ' The range check requires "2026/27-2" to be present (index 0 or more) and to
                   ' appear no later than "2026/27-10".
                   Assert.InRange(sales.IndexOf("2026/27-2" & vbTab), 0, sales.IndexOf("2026/27-10" & vbTab))
               End Sub)
    End Sub

    <Fact>
    Public Sub R3_WizardFiltersByPeriodAndPartyAndGroupsOnRequest()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   ' The default period, This Financial Year, is April to March of the working year in any month.
                   ui.Answer(Of frmReportWizard)(Sub(w)
                                                     ' The first four characters of the working year give
                                                     ' y, so the expected range is April 1 of y to March
                                                     ' 31 of y + 1.
                                                     Dim y = CInt(Left(strInvYear, 4))
                                                     Assert.Equal({New Date(y, 4, 1), New Date(y + 1, 3, 31)}, {w.dtpStart.Value.Date, w.dtpEnd.Value.Date})
                                                     w.Close()
                                                 End Sub)
                   ' This click opens the wizard only to check its default period; the answer
                   ' closes it without printing.
                   ui.Click(main.SalesReportToolStripMenuItem)
                   ' A June period has no seeded rows, so no report shows and the no-data message
                   ' is raised.
                   Assert.Equal("", Wizard(ui, main.SalesReportToolStripMenuItem, month:=6))
                   Assert.Contains("Sorry! There is no data as per your search", ui.Messages)
                   ' Customer 2 has no invoice in the seeded month, so filtering by that name
                   ' shows nothing.
                   Assert.Equal("", Wizard(ui, main.SalesReportToolStripMenuItem, party:="Zeta Mart"))
                   Assert.Contains("Acme Stores", Wizard(ui, main.SalesReportToolStripMenuItem, party:="Acme Stores"))
                   ' Grouping swaps in another report, whose viewer text begins with that report's
                   ' name.
                   Assert.StartsWith("cryInvRptCustGroup", Wizard(ui, main.SalesReportToolStripMenuItem, grouped:=True))
                   Assert.StartsWith("cryInvoiceReportAll", Wizard(ui, main.SalesReportToolStripMenuItem))
                   Assert.StartsWith("cryPORptSuppGroup", Wizard(ui, main.PurchaseReportToolStripMenuItem, grouped:=True))
               End Sub)
    End Sub

    <Fact>
    Public Sub R3_AUserRunsFromTheReportsMenuOnlyTheReportsTickedForHim()
        Ui.Run(Sub(ui)
                   Seed()
                   ' User 2 is a plain user, not an administrator.
                   Ui.Exec("insert into User_List_tb (UserID, User_Name, User_Password, User_Status, User_Type) values (2, 'clerk', 'pw', 'Active', 'User')")
                   ' The rights row stores the user's id, '2', in User_Name, and ticks only the
                   ' sales report.
                   Ui.Exec("insert into User_Control (User_Name, Form_Name, Desc_Control, Cmp_ID) values ('2', 'Sales Report', 'Report', 1)")
                   Dim main = ui.Login("clerk", "pw")
                   Assert.Contains("Acme Stores", Wizard(ui, main.SalesReportToolStripMenuItem))
                   ' The purchase report is not ticked, so no report shows, the report name box
                   ' stays empty, and the no-data message is raised.
                   Assert.Equal("", Wizard(ui, main.PurchaseReportToolStripMenuItem))
                   Assert.Equal("", Ui.Forms.frmReportWizard.cmbRptNm.Text)
                   Assert.Contains("Sorry! There is no data as per your search", ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub R3_AWizardReportIsPrintedExportedAndMailed()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   Dim export = Path.Combine(Folder("export"), "sales.txt")
                   Directory.CreateDirectory(Path.GetDirectoryName(export))
                   Folder("printed")
                   Folder("outbox")
                   ' act runs while the report form is open, before Wizard closes it.
                   Wizard(ui, main.SalesReportToolStripMenuItem, act:=Sub(r)
                                                                          r.btnPrint.PerformClick()
                                                                          ' Only the export is answered with a file name; the
                                                                          ' print and email buttons are pressed around it.
                                                                          AnswerDialog(ui, export)
                                                                          r.btnExport.PerformClick()
                                                                          r.btnEmail.PerformClick()
                                                                      End Sub)
                   ' Each output is checked by reading the single file in its folder and finding
                   ' the seeded customer's name there.
                   Assert.Contains("Acme Stores", File.ReadAllText(Directory.GetFiles(Path.Combine(Ui.Folder, "printed")).Single()))
                   Assert.Contains("Acme Stores", File.ReadAllText(export))
                   Assert.Contains("Sales Report.pdf", File.ReadAllText(Directory.GetFiles(Path.Combine(Ui.Folder, "outbox")).Single()))
               End Sub)
    End Sub

    <Fact>
    Public Sub R4_Gstr1FillsTheWorkbookFromTheTemplateInTheChosenFolder()
        Ui.Run(Sub(ui)
                   Seed()
                   ' Customer 1 ships to a city of its own.
                   Ins("Master_City_info", "Master_ID", 2, "Master_City", "Panaji", "Master_State", "Goa", "Master_Country", "India")
                   ' Only the shipping city of customer 1 moves to city 2; billing stays on city
                   ' 1.
                   Ui.Exec("update Customer_Details_tb set Master_ID2=2 where Customer_ID=1")
                   ' A second May invoice of the same product, and one of June.
                   For Each inv In {({"2026/27-2", New Date(2026, 5, 12), 3}), ({"2026/27-3", New Date(2026, 6, 2), 7})}
                       Ins("Inv_Details_tb", "Inv_No", inv(0), "InvYear", "2026/27", "Inv_Date", inv(1), "Customer_ID", 1)
                       ' Ass_Value is qty × 100 and Inv_Amt is qty × 118. For 3 that gives 300 and
                       ' 354; for 7, 700 and 826.
                       Ins("Inv_Oth_Details", "Inv_No", inv(0), "InvYear", "2026/27", "Prod_Id", 1, "Qty", inv(2), "Unit_Id", 0, "Rate", 100, "Ass_Value", inv(2) * 100, "Inv_Amt", inv(2) * 118, "Tax_Per1", 9, "Tax_Per2", 9, "Tax_Per3", 0)
                   Next
                   Dim main = ui.Login()
                   Dim dir = Folder("gstr1")
                   Directory.CreateDirectory(dir)
                   ui.Answer(Of frmReportWizard)(Sub(w)
                                                     ' Cancelling the folder leaves Print there to run the report.
                                                     AnswerDialog(ui, ok:=False)
                                                     Ui.Press(w.picPrint)
                                                     Assert.True(w.picPrint.Visible)
                                                     w.cmbPeriod.Text = "Custom Date"
                                                     w.dtpStart.Value = New Date(2026, 5, 1)
                                                     w.dtpEnd.Value = New Date(2026, 5, 31)
                                                     ' The folder is preset on the dialog's component
                                                     ' before its answer presses OK.
                                                     w.FolderBrowserDialog1.SelectedPath = dir
                                                     AnswerDialog(ui)
                                                     Ui.Press(w.picPrint)
                                                     Dim t = Date.Now
                                                     ' The loop waits up to 10 seconds for the success
                                                     ' message, the sign that the workbook has been
                                                     ' written.
                                                     While Not ui.Messages.Contains("GSTR1 Report Export Successfully") AndAlso (Date.Now - t).TotalSeconds < 10
                                                         ui.Pump(1)
                                                     End While
                                                     w.Close()
                                                 End Sub)
                   main.GSTR1ReportToolStripMenuItem.PerformClick()
                   Assert.Contains("GSTR1 Report Export Successfully", ui.Messages)
                   ' Single requires exactly one file in the cleared folder whose name starts with
                   ' the given prefix.
                   Dim book = File.ReadAllText(Directory.GetFiles(dir, "briteLio_GSTR1*").Single())
                   Assert.Contains("27AAAAA0000A1Z5", book)
                   ' The working year appears with a dash, as 2026-27.
                   Assert.Contains("Financial year" & vbTab & "2026-27", book)
                   Assert.Contains("1180", book)
                   ' Billing and shipping state; each line's taxable value and quantity; May only.
                   Assert.Contains("Maharashtra" & vbTab & "Goa", book)
                   ' The seeded line shows taxable value 1000.00 with quantity 10, and the second
                   ' invoice shows 300.00 with 3.
                   Assert.Contains(vbTab & "1000.00" & vbTab & "10" & vbTab, book)
                   Assert.Contains(vbTab & "300.00" & vbTab & "3" & vbTab, book)
                   ' The next month's line total of 826 (7 × 118) must be absent, because the
                   ' period ends with the seeded month.
                   Assert.DoesNotContain(vbTab & "826.00" & vbTab, book)
               End Sub)
    End Sub
End Class

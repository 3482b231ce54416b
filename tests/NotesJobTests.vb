Imports System.Reflection
Imports System.Windows.Forms
Imports briteLio

''' <summary>Credit and debit notes (jobs N1, N2): a note against an invoice or a GRN bill, its lines, save, edit, the lists.</summary>
Public Class NotesJobTests

    ''' <summary>Raises a control's event as the user's key, mouse or focus change does (OnLostFocus, OnKeyUp, ...).</summary>
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' The On… methods of Control are protected, so the method is found by name with NonPublic
        ' and Instance binding and then invoked on the control with the given event argument. A
        ' misspelt name makes GetMethod return Nothing, and the Invoke call then throws.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>A customer of the company's state, a product and an invoice of two bolts at 50, as the invoice form writes them.</summary>
    Private Shared Function SeedInvoice() As String
        ' The customer's Master_ID 1 points at this city row, which gives the customer a state.
        Ui.Exec("insert into Master_City_info (Master_City, Master_State) values ('Pune', 'Maharashtra')")
        ' The GST flag is stored as the text 'True'.
        Ui.Exec("insert into Customer_Details_tb (Customer_Name, Master_ID, Customer_GSTApplicable) values ('Acme Stores', 1, 'True')")
        Ui.Exec("insert into Unit_Dtls (Unit_Name) values ('Nos')")
        ' Opening stock is 10, and the taxes are 9, 9 and 18. The 18 per cent is what turns a base
        ' of 100 into the grand amount of 118 used below.
        Ui.Exec("insert into Product_Details_tb (Product_Name, Product_Code, Product_size1, Unit_Id, Opening_Stock, Tax1, Tax2, Tax3) values ('Bolt', 'B1', '', 1, 10, 9, 9, 18)")
        Ui.Exec("insert into Product_Unit_dtls (Prod_Id, Unit_Id) values (1, 1)")
        ' The invoice number is the year text followed by "-1", the same form the notes' own
        ' numbers take.
        Dim no As String = strInvYear & "-1"
        ' The grand amount of 118 is the total of 100 plus 18 per cent.
        Ui.Exec("insert into Inv_Details_tb (Customer_ID, Inv_Date, Inv_Tot_Amt, Grd_Amt, Cust_AddOf, RepId, CreatedBy, Inv_No, InvYear) values (1, ?, 100, 118, 'rdBilling', 1, 1, ?, ?)", Date.Today, no, strInvYear)
        ' One line of 2 bolts at a rate of 50, giving an assessable value of 100.
        Ui.Exec("insert into Inv_Oth_Details (Inv_No, InvYear, Prod_Id, Qty, Unit_Id, Per, Rate, Ass_Value, Inv_Amt, Item_Code) values (?, ?, 1, 2, 1, 1, 50, 100, 100, 'B1-01')", no, strInvYear)
        ' The number is returned so the test can choose this invoice in the credit note form.
        Return no
    End Function

    ''' <summary>A supplier of the company's state, a product and a GRN of five bolts at 40 on bill B-77, as the GRN form writes them.</summary>
    Private Shared Sub SeedGrn()
        Ui.Exec("insert into Master_City_info (Master_City, Master_State) values ('Pune', 'Maharashtra')")
        Ui.Exec("insert into Supplier_Details_tb (Supplier_Name, Master_ID, Supplier_GSTApplicable) values ('Steel Co', 1, 'True')")
        Ui.Exec("insert into Unit_Dtls (Unit_Name) values ('Nos')")
        Ui.Exec("insert into Product_Details_tb (Product_Name, Product_Code, Product_size1, Unit_Id, Opening_Stock, Tax1, Tax2, Tax3) values ('Bolt', 'B1', '', 1, 10, 9, 9, 18)")
        Ui.Exec("insert into Product_Unit_dtls (Prod_Id, Unit_Id) values (1, 1)")
        ' The GRN carries bill B-77, and the debit note form chooses it by that bill number, not
        ' by the GRN number.
        Ui.Exec("insert into GRN_Details_tb (Supplier_ID, GRN_Date, Bill_No, Bill_Date, Grd_Amt, RepId, CreatedBy, GRN_No, InvYear) values (1, ?, 'B-77', ?, 200, 1, 1, ?, ?)", Date.Today, Date.Today, strInvYear & "-1", strInvYear)
        ' One line of 5 bolts at 40, giving 200, which matches the GRN's grand amount.
        Ui.Exec("insert into GRN_Oth_Details (GRN_No, InvYear, Prod_Id, Qty, Unit_Id, Per, Rate, Ass_Value, GRN_Amt) values (?, ?, 1, 5, 1, 1, 40, 200, 200)", strInvYear & "-1", strInvYear)
    End Sub

    ''' <summary>
    ''' Credits one of the two invoiced bolts, checks the stored note, its amount and the stock,
    ''' then edits the note up to two bolts and saves and prints it.
    ''' </summary>
    <Fact>
    Public Sub N1_CreditNoteAgainstAnInvoiceIsSavedAndEdited()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' Seeding follows Login, and the invoice number is built from strInvYear.
                   Dim inv = SeedInvoice()
                   ui.Answer(Of frmCreditNote)(Sub(f)
                                                   ' Choosing the customer fills cmbInvNo with its
                                                   ' invoices, and the seeded invoice must be among
                                                   ' them.
                                                   f.cmbCustNM.SelectedItem = "Acme Stores"
                                                   Assert.Contains(inv, f.cmbInvNo.Items.Cast(Of Object).Select(Function(x) x.ToString))
                                                   f.cmbInvNo.Text = inv
                                                   ' Losing focus on the invoice number loads that
                                                   ' invoice into the note.
                                                   Raise(f.cmbInvNo, "OnLostFocus", EventArgs.Empty)
                                                   ' The click on lblPart comes before the particular
                                                   ' is typed, as a user starts a new line.
                                                   Raise(f.lblPart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                   f.txtParti.Text = "Bolt"
                                                   Raise(f.txtParti, "OnLostFocus", EventArgs.Empty)
                                                   ' Leaving the particular and size fields fills the
                                                   ' quantity from the invoice line, which is 2.
                                                   Raise(f.cmbSize, "OnLostFocus", EventArgs.Empty)
                                                   Assert.Equal("2", f.txtQty.Text)
                                                   f.txtQty.Text = "1"
                                                   ' Enter in txtOthAmt adds the line to the grid,
                                                   ' which then holds one row.
                                                   Raise(f.txtOthAmt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                   ' Writes the messages raised so far to the test
                                                   ' output, which helps when reading a failure.
                                                   Console.WriteLine(String.Join("|", ui.Messages))
                                                   Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                   f.btnSave.PerformClick()
                                               End Sub)
                   ui.Click(main.CrdNewNoteToolStripMenuItem)
                   Dim t = Ui.Table("select Crd_No, Inv_No, Grd_Amt, Customer_ID from CreditNote_Details_tb")
                   Assert.Equal(1, t.Rows.Count)
                   ' The first credit note is numbered with the year text and "-1".
                   Assert.Equal(strInvYear & "-1", t.Rows(0)(0))
                   Assert.Equal(inv, t.Rows(0)(1))
                   ' The grand amount is 59: one bolt at 50 plus 18 per cent, which is 9.
                   Assert.Equal(59.0, CDbl(t.Rows(0)(2)))
                   Assert.Equal(1.0, CDbl(Ui.Value("select Qty from CreditNote_Oth_Details where Prod_Id=1")))
                   ' The stock list: opening 10, invoiced 2, credited back 1.
                   Assert.Equal("9", main.dgvLiveLst.Rows(0).Cells(7).Value.ToString)

                   ' Edit from the list: the line comes back, its quantity changes, the note is saved again.
                   ui.Answer(Of frmCreditList)(Sub(l)
                                                   ' The list shows the single saved note.
                                                   Assert.Equal(1, l.dgvInv.Rows.Count)
                                                   ' The credit note form is answered before picEdit
                                                   ' opens it. It must come back with its customer, its
                                                   ' invoice and its one line.
                                                   ui.Answer(Of frmCreditNote)(Sub(f)
                                                                                   Assert.Equal("Acme Stores", f.cmbCustNM.Text)
                                                                                   Assert.Equal(inv, f.cmbInvNo.Text)
                                                                                   Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                                                   Raise(f.lblPart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                                                   ' The row double-click handler is private, so it is
                                                                                   ' called by reflection with row 0 of dgvPurOrd. This
                                                                                   ' brings the saved line back into the entry fields.
                                                                                   f.GetType().GetMethod("dgvInvoicePrevious_CellMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.dgvPurOrd, New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
                                                                                   f.txtQty.Text = "2"
                                                                                   ' A key other than Enter on txtQty, followed by
                                                                                   ' Enter in txtOthAmt, stands for the user retyping
                                                                                   ' the quantity and confirming the line.
                                                                                   Raise(f.txtQty, "OnKeyUp", New KeyEventArgs(Keys.A))
                                                                                   Raise(f.txtOthAmt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                                                   ' btnSavePri saves the note and then prints it.
                                                                                   f.btnSavePri.PerformClick()
                                                                               End Sub)
                                                   Ui.Press(l.picEdit)
                                                   l.Close()
                                               End Sub)
                   ui.Click(main.CreditNoteListToolStripMenuItem)
                   ' Still one note, so the edit replaced the saved note rather than adding a new
                   ' one.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from CreditNote_Details_tb")))
                   Assert.Equal(2.0, CDbl(Ui.Value("select Qty from CreditNote_Oth_Details where Prod_Id=1")))
                   ' The grand amount is 118: 2 bolts at 50 make 100, plus 18 per cent.
                   Assert.Equal(118.0, CDbl(Ui.Value("select Grd_Amt from CreditNote_Details_tb")))
                   ' Save and print: saved, then the print form's copies dialog.
                   Assert.Equal("frmCopyPrint", ui.Dialogs(ui.Dialogs.LastIndexOf("frmDone") + 1))
               End Sub)
    End Sub
    ''' <summary>
    ''' Returns two of the five received bolts to the supplier, checks the stored note and the
    ''' stock, then edits the note down to one bolt.
    ''' </summary>
    <Fact>
    Public Sub N2_DebitNoteAgainstAGrnBillIsSavedAndEdited()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   SeedGrn()
                   ui.Answer(Of frmDebitNote)(Sub(f)
                                                  f.cmbCustNM.SelectedItem = "Steel Co"
                                                  Assert.Contains("B-77", f.cmbBillNo.Items.Cast(Of Object).Select(Function(x) x.ToString))
                                                  f.cmbBillNo.Text = "B-77"
                                                  Raise(f.cmbBillNo, "OnLostFocus", EventArgs.Empty)
                                                  Raise(f.lblPart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                  f.txtParti.Text = "Bolt"
                                                  Raise(f.txtParti, "OnLostFocus", EventArgs.Empty)
                                                  Raise(f.cmbSize, "OnLostFocus", EventArgs.Empty)
                                                  ' The quantity is filled from the GRN line, which is
                                                  ' 5.
                                                  Assert.Equal("5", f.txtQty.Text)
                                                  ' Two of the five bolts are returned.
                                                  f.txtQty.Text = "2"
                                                  Raise(f.txtOthAmt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                  Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                  f.btnSave.PerformClick()
                                              End Sub)
                   ui.Click(main.DbtNewNoteToolStripMenuItem)
                   Dim t = Ui.Table("select Dbt_No, Bill_No, Grd_Amt, Supplier_ID from DebitNote_Details_tb")
                   Assert.Equal(1, t.Rows.Count)
                   ' The first debit note is numbered with the year text and "-1".
                   Assert.Equal(strInvYear & "-1", t.Rows(0)(0))
                   Assert.Equal("B-77", t.Rows(0)(1))
                   ' The grand amount is 94: 2 bolts at 40 make 80, and 18 per cent more is 94.4,
                   ' which is stored as 94.
                   Assert.Equal(94.0, CDbl(t.Rows(0)(2)))
                   Assert.Equal(2.0, CDbl(Ui.Value("select Qty from DebitNote_Oth_Details where Prod_Id=1")))
                   ' The stock list: opening 10, received 5, 2 returned to the supplier.
                   Assert.Equal("13", main.dgvLiveLst.Rows(0).Cells(7).Value.ToString)

                   ui.Answer(Of frmDebitNoteList)(Sub(l)
                                                      Assert.Equal(1, l.dgvInv.Rows.Count)
                                                      ui.Answer(Of frmDebitNote)(Sub(f)
                                                                                     Assert.Equal("Steel Co", f.cmbCustNM.Text)
                                                                                     Assert.Equal("B-77", f.cmbBillNo.Text)
                                                                                     Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                                                     Raise(f.lblPart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                                                     f.GetType().GetMethod("dgvInvoicePrevious_CellMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.dgvPurOrd, New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
                                                                                     f.txtQty.Text = "1"
                                                                                     Raise(f.txtQty, "OnKeyUp", New KeyEventArgs(Keys.A))
                                                                                     Raise(f.txtOthAmt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                                                     ' This edit saves with btnSave, without printing.
                                                                                     f.btnSave.PerformClick()
                                                                                 End Sub)
                                                      Ui.Press(l.picEdit)
                                                      l.Close()
                                                  End Sub)
                   ui.Click(main.DebitNoteListToolStripMenuItem)
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from DebitNote_Details_tb")))
                   ' The line now holds one bolt, so the edit overwrote the saved quantity.
                   Assert.Equal(1.0, CDbl(Ui.Value("select Qty from DebitNote_Oth_Details where Prod_Id=1")))
                   ' The grand amount is 47: one bolt at 40 plus 18 per cent is 47.2, stored as
                   ' 47.
                   Assert.Equal(47.0, CDbl(Ui.Value("select Grd_Amt from DebitNote_Details_tb")))
               End Sub)
    End Sub
    ''' <summary>
    ''' Seeds two credit notes and two debit notes, then searches both lists, e-mails one credit
    ''' note, and deletes one note of each kind.
    ''' </summary>
    <Fact>
    Public Sub N1_N2_NoteListsSearchMailAndDelete()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   Dim y As String = strInvYear
                   ' As the customer form and the product form save them: the GST flag, the product of the lines.
                   Ui.Exec("insert into Customer_Details_tb (Customer_Name, Customer_GSTApplicable) values ('Acme Stores', 'True')")
                   Ui.Exec("insert into Customer_Details_tb (Customer_Name, Customer_GSTApplicable) values ('Zeta Mart', 'True')")
                   ' The product is seeded with Unit_Id 0.
                   Ui.Exec("insert into Product_Details_tb (Product_Name, Product_Code, Product_size1, Unit_Id) values ('Bolt', 'B1', '', 0)")
                   Ui.Exec("insert into Supplier_Details_tb (Supplier_Name) values ('Steel Co')")
                   ' Each pass i adds credit note year-i for customer i (1 is Acme Stores, 2 is
                   ' Zeta Mart) worth 100 times i. It also adds debit note year-i for supplier 1
                   ' on bill B-i worth 50 times i. Every note gets one Bolt line.
                   For i As Integer = 1 To 2
                       Ui.Exec("insert into CreditNote_Details_tb (Customer_ID, Crd_Date, Inv_Dt, Ord_Dt, LR_Dt, Inv_No, Grd_Amt, RepId, Crd_No, InvYear) values (?, ?, ?, ?, ?, ?, ?, 5, ?, ?)", i, Date.Today, Date.Today, Date.Today, Date.Today, y & "-" & i, 100 * i, y & "-" & i, y)
                       Ui.Exec("insert into CreditNote_Oth_Details (Crd_No, Prod_Id, Qty, Crd_Amt) values (?, 1, 1, ?)", y & "-" & i, 100 * i)
                       Ui.Exec("insert into DebitNote_Details_tb (Supplier_ID, Dbt_Date, Bill_No, Grd_Amt, RepId, Dbt_No, InvYear) values (1, ?, ?, ?, 6, ?, ?)", Date.Today, "B-" & i, 50 * i, y & "-" & i, y)
                       Ui.Exec("insert into DebitNote_Oth_Details (Dbt_No, Prod_Id, Qty, Dbt_Amt) values (?, 1, 1, ?)", y & "-" & i, 50 * i)
                   Next
                   Dim outbox = Path.Combine(Ui.Folder, "outbox")
                   ' Counts the files already in the outbox folder, or 0 if the folder does not
                   ' exist. The e-mail check below compares against this count.
                   Dim drafts = If(Directory.Exists(outbox), Directory.GetFiles(outbox).Length, 0)

                   ui.Answer(Of frmCreditList)(Sub(l)
                                                   Assert.Equal(2, l.dgvInv.Rows.Count)
                                                   ' "zet" matches only Zeta Mart, which column 4 shows
                                                   ' as the customer.
                                                   l.txtSearch.Text = "zet"
                                                   Ui.Press(l.btnShow)
                                                   Assert.Equal(1, l.dgvInv.Rows.Count)
                                                   Assert.Equal("Zeta Mart", l.dgvInv.Rows(0).Cells(4).Value)
                                                   ' With the search "1", the first row shown must be
                                                   ' note year-1, which the delete below removes.
                                                   l.txtSearch.Text = "1"
                                                   Ui.Press(l.btnShow)
                                                   Assert.Equal(y & "-1", l.dgvInv.Rows(0).Cells(0).Value)
                                                   ' E-mail: the print preview opens and makes its e-mail draft.
                                                   l.EmailToolStripMenuItem.PerformClick()
                                                   ' Deletes the credit note the search left first,
                                                   ' year-1.
                                                   Ui.Press(l.picDelete)
                                                   l.Close()
                                               End Sub)
                   ui.Click(main.CreditNoteListToolStripMenuItem)
                   Assert.Contains("rptCreditNote", ui.Dialogs)
                   ' Exactly one new file in the outbox comes from the e-mail draft.
                   Assert.Equal(drafts + 1, Directory.GetFiles(outbox).Length)
                   Assert.Contains("Are you sure want to Delete?", ui.Messages)
                   ' Only year-2 is left in both the header table and the line table, so the
                   ' delete removed the note's lines as well.
                   Assert.Equal(y & "-2", Ui.Value("select Crd_No from CreditNote_Details_tb"))
                   Assert.Equal(y & "-2", Ui.Value("select Crd_No from CreditNote_Oth_Details"))

                   ui.Answer(Of frmDebitNoteList)(Sub(l)
                                                      Assert.Equal(2, l.dgvInv.Rows.Count)
                                                      ' The search "2" narrows the list to one row, whose
                                                      ' column 2 shows bill B-2.
                                                      l.txtSearch.Text = "2"
                                                      Ui.Press(l.btnShow)
                                                      Assert.Equal(1, l.dgvInv.Rows.Count)
                                                      Assert.Equal("B-2", l.dgvInv.Rows(0).Cells(2).Value)
                                                      Ui.Press(l.picDelete)
                                                      ' After the delete the grid shows one row.
                                                      Assert.Equal(1, l.dgvInv.Rows.Count)
                                                      l.Close()
                                                  End Sub)
                   ui.Click(main.DebitNoteListToolStripMenuItem)
                   ' Only year-1 is left in both tables, so note year-2 and its line were deleted.
                   Assert.Equal(y & "-1", Ui.Value("select Dbt_No from DebitNote_Details_tb"))
                   Assert.Equal(y & "-1", Ui.Value("select Dbt_No from DebitNote_Oth_Details"))
               End Sub)
    End Sub
    ''' <summary>
    ''' Walks through the credit note form's refusals in order: customer creation, customer state, a
    ''' missing customer, a missing invoice, no lines, a zero quantity and a repeated product.
    ''' </summary>
    <Fact>
    Public Sub N1_CreditNoteNeedsAStateCustomerAnInvoiceAndValidLines()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   Dim inv = SeedInvoice()
                   ' Zeta Mart has no Master_ID, so it has no city and therefore no state.
                   Ui.Exec("insert into Customer_Details_tb (Customer_Name, Customer_GSTApplicable) values ('Zeta Mart', 'False')")
                   ' A new name is offered for creation (answered No); a customer without a city after one with a
                   ' state has no state of its own.
                   ui.Answer(Of frmMessgage)(Sub(m) If m.btnClose.Visible Then m.btnClose.PerformClick() Else m.btnOk.PerformClick())
                   ui.Answer(Of frmCreditNote)(Sub(f)
                                                   f.cmbCustNM.Text = "New Buyer"
                                                   ' Leaving the name box with a name not on file
                                                   ' raises the create-customer question.
                                                   Raise(f.cmbCustNM, "OnLeave", EventArgs.Empty)
                                                   f.cmbCustNM.SelectedItem = "Acme Stores"
                                                   ' Switching from Acme Stores to Zeta Mart raises the
                                                   ' GST state message, since Zeta Mart has no state.
                                                   f.cmbCustNM.SelectedItem = "Zeta Mart"
                                               End Sub)
                   ui.Click(main.CrdNewNoteToolStripMenuItem)
                   ' Exactly these two messages appear, in this order.
                   Assert.Equal({"Do you want to Create New Customer?", "Please Enter GST State Of Zeta Mart"}, ui.Messages.ToArray())
                   ' No credit note form is left open after the state message.
                   Assert.Null(ui.Open(Of frmCreditNote)())

                   ui.Answer(Of frmCreditNote)(Sub(f)
                                                   ' Saving with nothing chosen is refused with "Please
                                                   ' Select Customer Name".
                                                   f.btnSave.PerformClick()
                                                   f.cmbCustNM.SelectedItem = "Acme Stores"
                                                   ' A customer but no invoice is refused with "Please
                                                   ' Enter Invoice No. :".
                                                   f.btnSave.PerformClick()
                                                   f.cmbInvNo.Text = inv
                                                   Raise(f.cmbInvNo, "OnLostFocus", EventArgs.Empty)
                                                   ' An invoice but no lines is refused with "Please
                                                   ' Enter Credit Note Details".
                                                   f.btnSave.PerformClick()
                                                   Raise(f.lblPart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                   f.txtParti.Text = "Bolt"
                                                   Raise(f.txtParti, "OnLostFocus", EventArgs.Empty)
                                                   Raise(f.cmbSize, "OnLostFocus", EventArgs.Empty)
                                                   ' A quantity of 0 is refused with "Please Enter
                                                   ' Valid Qty".
                                                   f.txtQty.Text = "0"
                                                   Raise(f.txtOthAmt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                   ' A quantity of 1 is accepted and becomes the first
                                                   ' row.
                                                   f.txtQty.Text = "1"
                                                   Raise(f.txtOthAmt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                   ' Entering Bolt a second time is refused with "You
                                                   ' Already Entered Product on row 1".
                                                   f.txtParti.Text = "Bolt"
                                                   Raise(f.txtParti, "OnLostFocus", EventArgs.Empty)
                                                   Raise(f.cmbSize, "OnLostFocus", EventArgs.Empty)
                                                   Raise(f.txtOthAmt, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                                   ' The grid still holds only the first row.
                                                   Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                   ' The form is closed without a successful save.
                                                   Ui.Press(f.picClose)
                                               End Sub)
                   ui.Click(main.CrdNewNoteToolStripMenuItem)
                   ' Skip(2) passes over the two messages from the first opening of the form. The
                   ' next five must be the refusals, in order.
                   Assert.Equal({"Please Select Customer Name", "Please Enter Invoice No. :", "Please Enter Credit Note Details", "Please Enter Valid Qty", "You Already Entered Product on row 1"},
                                ui.Messages.Skip(2).Take(5).ToArray())
                   ' Nothing was stored by any of the attempts.
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from CreditNote_Details_tb")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Checks that a debit note needs a starting number setting, refuses a typed number already in
    ''' use, and then requires a bill number.
    ''' </summary>
    <Fact>
    Public Sub N2_DebitNoteNeedsAStartNumberABillAndAFreeNumber()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   SeedGrn()
                   ' With no debit note number setting for any year, the menu asks for a starting
                   ' number.
                   Ui.Exec("delete from DebitNote_No_Setting")
                   ui.Click(main.DbtNewNoteToolStripMenuItem)
                   Assert.Equal("Please Enter Starting Debit Note No.", ui.Messages.Last)
                   ' Only the message box and the settings dialog are shown; no debit note form
                   ' opens.
                   Assert.Equal({"frmMessgage", "frmSettings"}, ui.Dialogs.ToArray())

                   ' Typed numbers: a number already given is refused.
                   Ui.Exec("insert into DebitNote_No_Setting (Dbt_Setting_Year, Dbt_IDSett, Dbt_StartId, Cmp_ID) values (?, 'manual', 1, 1)", strInvYear)
                   ' This seeded note takes number year-7.
                   Ui.Exec("insert into DebitNote_Details_tb (Supplier_ID, Dbt_Date, Bill_No, Dbt_No, InvYear) values (1, ?, 'B-77', ?, ?)", Date.Today, strInvYear & "-7", strInvYear)
                   ui.Answer(Of frmDebitNote)(Sub(f)
                                                  Assert.True(f.txtDbt.Enabled)
                                                  f.cmbCustNM.SelectedItem = "Steel Co"
                                                  ' The number 7 is already taken, so the save is
                                                  ' refused with the duplicate-number message.
                                                  f.txtDbt.Text = "7"
                                                  Raise(f.txtDbt, "OnLostFocus", EventArgs.Empty)
                                                  f.btnSave.PerformClick()
                                                  ' The number 8 is free; this save then stops at the
                                                  ' missing bill number.
                                                  f.txtDbt.Text = "8"
                                                  Raise(f.txtDbt, "OnLostFocus", EventArgs.Empty)
                                                  f.btnSave.PerformClick()
                                                  Ui.Press(f.picClose)
                                              End Sub)
                   ui.Click(main.DbtNewNoteToolStripMenuItem)
                   ' Skip(1) passes over the start-number message from the first click.
                   Assert.Equal({"Debit Note Number Already Exist!" & vbNewLine & " Please Enter Different Debit Note Number", "Please Enter Bill No. :"},
                                ui.Messages.Skip(1).Take(2).ToArray())
                   ' Only the seeded note remains, so neither attempt saved anything.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from DebitNote_Details_tb")))
               End Sub)
    End Sub
End Class

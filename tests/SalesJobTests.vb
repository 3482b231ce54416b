Imports System.Reflection
Imports System.Windows.Forms
Imports briteLio

''' <summary>Sales (jobs C1, C2, I1, I2): challans and invoices with their lists.</summary>
Public Class SalesJobTests

    ''' <summary>Two customers (home state Maharashtra, and Gujarat) and two products taxed 9/9/18.</summary>
    Private Shared Sub Seed()
        ' Pune's state is the one customer 1 gets, Surat's the one customer 2 gets; the invoice
        ' tests below show this choice of city deciding CGST/SGST against IGST.
        Ui.Exec("insert into Master_City_info (Master_ID,Master_City,Master_State) values (1,'Pune','Maharashtra')")
        Ui.Exec("insert into Master_City_info (Master_ID,Master_City,Master_State) values (2,'Surat','Gujarat')")
        ' Each string holds an ID, a quoted name and a city ID. Split(","c)(2) takes the city ID a
        ' second time, so Master_ID and Master_ID2 both name the same city: "2,'Gujarat
        ' Traders',2" becomes the values 2,'Gujarat Traders',2,2,'12 Main Rd','True'.
        For Each c In {"1,'Acme Stores',1", "2,'Gujarat Traders',2"}
            Ui.Exec("insert into Customer_Details_tb (Customer_ID,Customer_Name,Master_ID,Master_ID2,Customer_AddressB1,Customer_GSTApplicable) values (" & c & "," & c.Split(","c)(2) & ",'12 Main Rd','True')")
        Next
        Ui.Exec("insert into Unit_Dtls (Unit_Id,Unit_Name) values (1,'Nos')")
        ' Each string is an ID, a name and a price. The insert adds unit 1, Tax1 9, Tax2 9, Tax3
        ' 18 and an empty first size. Split(","c)(0) links the same ID to unit 1. The prices 10.25
        ' and 5 are the figures behind every total asserted below.
        For Each p In {"1,'Bolt',10.25", "2,'Nut',5"}
            Ui.Exec("insert into Product_Details_tb (Prod_Id,Product_Name,Product_Price,Unit_Id,Tax1,Tax2,Tax3,Product_size1) values (" & p & ",1,9,9,18,'')")
            Ui.Exec("insert into Product_Unit_dtls (Prod_Id,Unit_Id) values (" & p.Split(","c)(0) & ",1)")
        Next
    End Sub

    ''' <summary>A stored amount (single precision in the database) to two places.</summary>
    Private Shared Function N(v As Object) As Double
        ' CDbl of a stored Single such as 2.77 gives a Double near 2.77 but not equal to it, so
        ' each amount read back is rounded before it is compared with a literal.
        Return Math.Round(CDbl(v), 2)
    End Function

    Private Shared Function Year() As String
        ' Document numbers are this year, a hyphen and the serial, so the tests build "<year>-1"
        ' from it to find what they saved. Invoices use the same prefix.
        Return Ui.Value("select Chl_Setting_Year from Chl_No_Setting").ToString
    End Function

    ''' <summary>Raises a control's event as the user's action does (focus lost, key, mouse click).</summary>
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' The On... event methods are protected, so each one is looked up by name through
        ' reflection and invoked on the given control. e must be the type that method takes:
        ' MouseEventArgs for OnMouseClick, KeyEventArgs for OnKeyUp, EventArgs for OnLostFocus.
        ' Otherwise Invoke throws.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Chooses a customer from the list, then opens the item section.</summary>
    Private Shared Sub Customer(f As Form, name As String)
        ' Find searches every nested container, and the first match is used. IndexOf returns -1
        ' for a name not in the list, and that clears the selection instead of failing here.
        Dim cmb = DirectCast(f.Controls.Find("cmbCustNM", True)(0), ComboBox)
        cmb.SelectedIndex = cmb.Items.IndexOf(name)
        Items(f)
    End Sub

    ''' <summary>Clicks the title of the item section, which opens it.</summary>
    Private Shared Sub Items(f As Form)
        ' Only the button and the click count matter to the handler. The position is left at zero.
        Raise(f.Controls.Find("lblPart", True)(0), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Types a product and a quantity into the line fields and presses Enter from field to field until the line is added.</summary>
    Private Shared Sub AddLine(f As Form, grid As DataGridView, product As String, qty As String)
        ' find returns the first control of that name anywhere in the form, searching nested
        ' containers.
        Dim find = Function(n As String) f.Controls.Find(n, True)(0)
        find("txtParti").Text = product
        ' Losing focus on the product field makes the form look up the product. Losing focus on
        ' the size box then settles the size. Both happen before the quantity is typed.
        Raise(find("txtParti"), "OnLostFocus", EventArgs.Empty)
        Raise(find("cmbSize"), "OnLostFocus", EventArgs.Empty)
        find("txtQty").Text = qty
        Dim flw = find("flwCotrl")
        Dim rows = grid.Rows.Count
        ' The walk starts at the quantity field and moves forward in the flow panel's child order.
        ' Fields placed before the quantity never get Enter.
        For i = flw.Controls.GetChildIndex(find("txtQty")) To flw.Controls.Count - 1
            Dim c = flw.Controls(i)
            ' The row count is checked before each key. The walk stops right after the Enter that
            ' added the line, so no later field gets a key that could add or change more.
            If grid.Rows.Count > rows Then Exit For
            ' Labels, hidden fields and disabled fields are skipped. Which fields are visible
            ' depends on the layout settings (the first test turns on the width and a custom
            ' column), so no fixed list of fields is used.
            If c.Visible AndAlso c.Enabled AndAlso Not TypeOf c Is Label Then Raise(c, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Next
        ' Exactly one new row must appear. A product that is not found leaves the count unchanged
        ' and fails here.
        Assert.Equal(rows + 1, grid.Rows.Count)
        ' The totals are worked out when the grid paints.
        grid.Refresh()
    End Sub

    <Fact>
    Public Sub C1_C2_ChallanIsSavedFoundEditedPrintedAndDeleted()
        Ui.Run(Sub(ui)
                   ' Products 3 and 4 share the name Pipe and the first size 10. They differ only
                   ' in the second size (20 or 30) and the price (7 or 8), so the full size is
                   ' needed to pick one.
                   Seed()
                   Ui.Exec("insert into Product_Details_tb (Prod_Id,Product_Name,Product_Price,Unit_Id,Product_size1,Product_size2) values (3,'Pipe',7,1,'10','20')")
                   Ui.Exec("insert into Product_Details_tb (Prod_Id,Product_Name,Product_Price,Unit_Id,Product_size1,Product_size2) values (4,'Pipe',8,1,'10','30')")
                   ' The layout shows the width and the first custom column of the lines.
                   Ui.Exec("update Challan_AlignCumFormulaSetting_tb set Challan_Visible='True' where RepId=2 and Challan_TextNm in ('txtWdth','txtCol1')")
                   ' Answer registers a handler for the next showing of a form, and the following
                   ' Click shows it, so each Answer comes before its Click. Dialogs and Messages
                   ' record what was shown in this run.
                   Dim main = ui.Login()
                   ui.Answer(Of frmChallanDetails)(Sub(f)
                                                       ' With automatic numbering, the first challan of the
                                                       ' year gets number 1.
                                                       Assert.Equal("1", f.txtCHNo.Text)
                                                       Customer(f, "Acme Stores")
                                                       ' The address box starts with the first address line
                                                       ' from Seed, followed by a comma and the rest.
                                                       Assert.StartsWith("12 Main Rd,", f.txtAddr.Text)
                                                       ' A size of two parts picks the product with both parts, and its rate.
                                                       f.txtParti.Text = "Pipe"
                                                       Raise(f.txtParti, "OnLostFocus", EventArgs.Empty)
                                                       ' "10 X 30" joins product 4's Product_size1 and
                                                       ' Product_size2, so the form takes its ID and its
                                                       ' rate of 8.
                                                       f.cmbSize.Text = "10 X 30"
                                                       Raise(f.cmbSize, "OnLostFocus", EventArgs.Empty)
                                                       Assert.Equal("4", f.txtProdID.Text)
                                                       Assert.Equal("8.00", f.txtRate.Text)
                                                       ' These are filled before AddLine presses Enter, so
                                                       ' they belong to the Bolt line it adds, not to the
                                                       ' Pipe picked above, which never becomes a line.
                                                       f.txtWdth.Text = "2 ft"
                                                       f.txtCol1.Text = "Blue"
                                                       AddLine(f, f.dgvChallan, "Bolt", "4")
                                                       f.btnSave.PerformClick()
                                                   End Sub)
                   ' The menu shows frmChallanDetails, and the handler above fills it and saves.
                   ui.Click(main.NewChallanToolStripMenuItem1)
                   Dim no = Year() & "-1"
                   ' 4 Bolts at 10.25 make 41.0. The Pipe adds nothing, since only the Bolt was
                   ' added to the grid.
                   Assert.Equal(41.0, CDbl(Ui.Value("select Chl_Tot_Amt from Challan_Details_tb where Chl_No=? and Customer_ID=1", no)))
                   Assert.Equal(4.0, CDbl(Ui.Value("select Qty from Challan_Oth_Details where Chl_No=? and Prod_Id=1", no)))
                   ' A new line keeps the text of its width and custom columns.
                   Assert.Equal("2 ft|Blue", String.Join("|", Ui.Table("select Chl_Wdth,Chl_Cust1 from Challan_Oth_Details where Chl_No=?", no).Rows(0).ItemArray))

                   ui.Answer(Of frmChallanList)(Sub(l)
                                                    ' "zzz" matches no customer, so the list is empty.
                                                    l.txtSearch.Text = "zzz"
                                                    Ui.Press(l.btnShow)
                                                    Assert.Equal(0, l.dgvInv.Rows.Count)
                                                    ' "acm" finds Acme Stores from part of its name and
                                                    ' in lower case, so the search matches part of a
                                                    ' name and ignores case.
                                                    l.txtSearch.Text = "acm"
                                                    Ui.Press(l.btnShow)
                                                    Assert.Equal(1, l.dgvInv.Rows.Count)
                                                    ' Registered before picEdit is pressed, this handler
                                                    ' answers the details form that Edit opens for the
                                                    ' listed challan.
                                                    ui.Answer(Of frmChallanDetails)(Sub(f)
                                                                                        Assert.Equal(1, f.dgvChallan.Rows.Count)
                                                                                        ' A saved challan keeps its customer.
                                                                                        Assert.False(f.cmbCustNM.Enabled)
                                                                                        ' The item section of a loaded challan starts
                                                                                        ' closed, so it is opened before the new line is
                                                                                        ' added.
                                                                                        Items(f)
                                                                                        AddLine(f, f.dgvChallan, "Nut", "2")
                                                                                        f.btnSave.PerformClick()
                                                                                    End Sub)
                                                    ' Edit opens the challan found above, which runs the
                                                    ' handler registered just before.
                                                    Ui.Press(l.picEdit)
                                                    ' The saved Bolt line is kept and the Nut line is
                                                    ' added, so there are two lines and the total is 41
                                                    ' + 2 × 5 = 51.
                                                    Assert.Equal(2, CInt(Ui.Value("select count(*) from Challan_Oth_Details")))
                                                    Assert.Equal(51.0, CDbl(Ui.Value("select Chl_Tot_Amt from Challan_Details_tb")))
                                                    ' Print shows the challan report. Delete asks for
                                                    ' confirmation, and the checks after the list closes
                                                    ' show the rows gone.
                                                    Ui.Press(l.picPrint)
                                                    Ui.Press(l.picDelete)
                                                    l.Close()
                                                End Sub)
                   ui.Click(main.ChallanListToolStripMenuItem1)
                   ' These dialogs were recorded while the list was open: the details form from
                   ' Edit and the report from Print.
                   Assert.Contains("frmChallanDetails", ui.Dialogs)
                   Assert.Contains("rptChallans", ui.Dialogs)
                   Assert.Contains("Are you sure want to Delete?", ui.Messages)
                   ' The delete removes the header row and all its lines.
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Challan_Details_tb")))
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Challan_Oth_Details")))

                   ' Another year's challan, found by its customer, is not in the working year: its save is no success.
                   Ui.Exec("insert into Challan_Details_tb (Chl_No,InvYear,Customer_ID,Chl_Date) values ('2015/16-1','2015/16',2,?)", Date.Today)
                   ' Messages shown so far are counted, so the last check looks only at what this
                   ' part adds.
                   Dim shown = ui.Messages.Count
                   ui.Answer(Of frmChallanList)(Sub(l)
                                                    ' "guj" finds the other year's challan through
                                                    ' Gujarat Traders.
                                                    l.txtSearch.Text = "guj"
                                                    Ui.Press(l.btnShow)
                                                    ui.Answer(Of frmChallanDetails)(Sub(f)
                                                                                        ' Its load finds no challan and says so before the form shows.
                                                                                        Assert.Equal("MessageBoxForm", ui.Dialogs(ui.Dialogs.Count - 2))
                                                                                        ' Nothing was loaded, so a customer is chosen and a
                                                                                        ' line added. The save then passes the customer and
                                                                                        ' line checks, and only the year stops it.
                                                                                        Customer(f, "Gujarat Traders")
                                                                                        AddLine(f, f.dgvChallan, "Nut", "2")
                                                                                        f.btnSave.PerformClick()
                                                                                        f.Close()
                                                                                    End Sub)
                                                    ' Edit opens the details form answered above. The
                                                    ' list is closed once that form is done.
                                                    Ui.Press(l.picEdit)
                                                    l.Close()
                                                End Sub)
                   ui.Click(main.ChallanListToolStripMenuItem1)
                   ' Only messages from this part are checked. Whatever the save said, it was not
                   ' a success.
                   Assert.DoesNotContain("Done Successfully", ui.Messages.Skip(shown))
               End Sub)
    End Sub
    <Fact>
    Public Sub C1_ChallanIsRefusedWithoutCustomerWithoutLinesOrWithATakenNumber()
        Ui.Run(Sub(ui)
                   Seed()
                   ' With manual numbering, the number typed into txtCHNo is the one used.
                   Ui.Exec("update Chl_No_Setting set Chl_IDSett='manual'")
                   ' Challan 7 of the working year already exists and belongs to customer 2.
                   Ui.Exec("insert into Challan_Details_tb (Chl_No,InvYear,Customer_ID,Chl_Date) values (?,?,2,?)", Year() & "-7", Year(), Date.Today)
                   Dim main = ui.Login()
                   ' One message a showing: the harness answers each dialog once a showing of the form.
                   ui.Answer(Of frmChallanDetails)(Sub(f)
                                                       ' No customer is chosen, so the save gives the first
                                                       ' refusal. Closing leaves nothing saved.
                                                       f.txtCHNo.Text = "8"
                                                       f.btnSave.PerformClick()
                                                       f.Close()
                                                   End Sub)
                   ui.Click(main.NewChallanToolStripMenuItem1)
                   ui.Answer(Of frmChallanDetails)(Sub(f)
                                                       ' There is a customer but no line, which gives the
                                                       ' second refusal.
                                                       f.txtCHNo.Text = "8"
                                                       Customer(f, "Acme Stores")
                                                       f.btnSave.PerformClick()
                                                       f.Close()
                                                   End Sub)
                   ui.Click(main.NewChallanToolStripMenuItem1)
                   ui.Answer(Of frmChallanDetails)(Sub(f)
                                                       ' Number 7 is taken, so this save is refused. The
                                                       ' same form is then saved as 8 with the same
                                                       ' customer and line.
                                                       f.txtCHNo.Text = "7"
                                                       Customer(f, "Acme Stores")
                                                       AddLine(f, f.dgvChallan, "Bolt", "1")
                                                       f.btnSave.PerformClick()
                                                       f.txtCHNo.Text = "8"
                                                       f.btnSave.PerformClick()
                                                   End Sub)
                   ui.Click(main.NewChallanToolStripMenuItem1)
                   ' Exactly these four messages in this order: one refusal each from the first
                   ' two showings, then the taken number and the success from the third.
                   Assert.Equal({"Please Enter Customer Name", "Please Enter Challan Details", "Please Enter Different Challan No.", "Done Successfully"}, ui.Messages.ToArray())
                   ' Challan 7 still belongs to customer 2, so the refused save did not overwrite
                   ' it.
                   Assert.Equal(2, CInt(Ui.Value("select Customer_ID from Challan_Details_tb where Chl_No=?", Year() & "-7")))
                   ' Challan 8 belongs to customer 1, so the second save on the form used the new
                   ' number.
                   Assert.Equal(1, CInt(Ui.Value("select Customer_ID from Challan_Details_tb where Chl_No=?", Year() & "-8")))
               End Sub)
    End Sub

    <Fact>
    Public Sub I1_InvoiceFromAChallanTakesTheHomeStateTaxesRoundsAndMarksTheChallan()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim chl = Year() & "-1"
                   ' A challan of the working year for Acme Stores, with no lines, that the
                   ' invoice can take.
                   Ui.Exec("insert into Challan_Details_tb (Chl_No,InvYear,Customer_ID,Chl_Date) values (?,?,1,?)", chl, Year(), Date.Today)
                   Dim main = ui.Login()
                   ui.Answer(Of frmInvoiceDtls)(Sub(f)
                                                    ' The first invoice of the year gets number 1.
                                                    Assert.Equal("1", f.txtInv.Text)
                                                    Customer(f, "Acme Stores")
                                                    ' Choosing the customer fills the challan list with
                                                    ' that customer's open challans, and there is only
                                                    ' the one seeded above.
                                                    Assert.Equal({chl}, f.cmbChallanNo.Items.Cast(Of Object).Select(Function(x) x.ToString).ToArray())
                                                    f.cmbChallanNo.SelectedIndex = 0
                                                    AddLine(f, f.dgvPurOrd, "Bolt", "3")
                                                    ' btnSavePri saves and then shows frmCopyPrint,
                                                    ' which is checked after the form closes.
                                                    f.btnSavePri.PerformClick()
                                                End Sub)
                   ui.Click(main.NewInvoiceToolStripMenuItem)
                   Assert.Contains("frmCopyPrint", ui.Dialogs)
                   Dim r = Ui.Table("select * from Inv_Details_tb where Inv_No=?", Year() & "-1").Rows(0)
                   ' The invoice records the challan it was made from.
                   Assert.Equal(chl, r("Challan_No"))
                   Assert.Equal({"CGST", "SGST"}, {r("Tax_Name1"), r("Tax_Name2")})
                   ' 3 Bolts make 3 × 10.25 = 30.75. 9% of that is 2.7675, stored as 2.77 for each
                   ' of CGST and SGST. Acme is in Pune, so the 18% IGST amount is 0.
                   Assert.Equal({9.0, 2.77, 9.0, 2.77, 0.0}, {N(r("Tax_Per1")), N(r("Tax_Amt1")), N(r("Tax_Per2")), N(r("Tax_Amt2")), N(r("Tax_Amt3"))})
                   ' 30.75 + 2.77 + 2.77 = 36.29. The grand total is rounded down to 36, and the
                   ' Round_Off is the 0.29 between them.
                   Assert.Equal({30.75, 36.0, 0.29}, {N(r("Sub_Total")), N(r("Grd_Amt")), N(r("Round_Off"))})
                   Assert.Equal(3.0, CDbl(Ui.Value("select Qty from Inv_Oth_Details where Prod_Id=1")))

                   ' The invoiced challan is offered to no other invoice and cannot be deleted.
                   ui.Answer(Of frmInvoiceDtls)(Sub(f)
                                                    ' Acme's only challan is now marked invoiced, so
                                                    ' choosing the customer lists no challan.
                                                    Customer(f, "Acme Stores")
                                                    Assert.Equal(0, f.cmbChallanNo.Items.Count)
                                                    f.Close()
                                                End Sub)
                   ui.Click(main.NewInvoiceToolStripMenuItem)
                   ui.Answer(Of frmChallanList)(Sub(l)
                                                    ' Deleting the listed challan is refused because an
                                                    ' invoice uses it.
                                                    Ui.Press(l.picDelete)
                                                    l.Close()
                                                End Sub)
                   ui.Click(main.ChallanListToolStripMenuItem1)
                   Assert.Contains("Challan Already Invoiced" & vbCrLf & "Can't Delete this Challan", ui.Messages)
                   ' The challan row is still there after the refusal.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Challan_Details_tb")))
               End Sub)
    End Sub

    <Fact>
    Public Sub I1_AnotherStatePaysIGSTAndTheRoundOffIsTheDistanceToTheRoundedTotal()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   ui.Answer(Of frmInvoiceDtls)(Sub(f)
                                                    ' Saving with nothing chosen gives the first
                                                    ' message. Closing leaves no invoice.
                                                    f.btnSave.PerformClick()
                                                    f.Close()
                                                End Sub)
                   ui.Click(main.NewInvoiceToolStripMenuItem)
                   ui.Answer(Of frmInvoiceDtls)(Sub(f)
                                                    Customer(f, "Gujarat Traders")
                                                    ' There is a customer but no line, which gives the
                                                    ' second message. A line is then added and the same
                                                    ' form saved.
                                                    f.btnSave.PerformClick()
                                                    AddLine(f, f.dgvPurOrd, "Nut", "1")
                                                    f.btnSave.PerformClick()
                                                End Sub)
                   ui.Click(main.NewInvoiceToolStripMenuItem)
                   Assert.Equal({"Please Select Customer Name", "Please Enter Invoice Details", "Done Successfully"}, ui.Messages.ToArray())
                   Dim r = Ui.Table("select * from Inv_Details_tb").Rows(0)
                   ' 1 Nut is 5. Surat is not in Pune's state, so the CGST and SGST amounts are 0
                   ' and the 18% IGST is 0.9.
                   Assert.Equal({0.0, 0.0, 18.0, 0.9}, {N(r("Tax_Amt1")), N(r("Tax_Amt2")), N(r("Tax_Per3")), N(r("Tax_Amt3"))})
                   Assert.Equal("IGST", r("Tax_Name3"))
                   ' 5 + 0.9 = 5.9 is rounded up to 6. The Round_Off 0.1 is the distance, positive
                   ' here just as it was 0.29 when the total was rounded down.
                   Assert.Equal({6.0, 0.1}, {N(r("Grd_Amt")), N(r("Round_Off"))})
               End Sub)
    End Sub

    <Fact>
    Public Sub I2_InvoiceIsFoundEditedOnceOverPrintedAndDeleted()
        Ui.Run(Sub(ui)
                   Seed()
                   Dim main = ui.Login()
                   ui.Answer(Of frmInvoiceDtls)(Sub(f)
                                                    Customer(f, "Acme Stores")
                                                    ' 2 Bolts make 20.5, the invoice that is edited
                                                    ' below.
                                                    AddLine(f, f.dgvPurOrd, "Bolt", "2")
                                                    f.btnSave.PerformClick()
                                                End Sub)
                   ui.Click(main.NewInvoiceToolStripMenuItem)
                   ui.Answer(Of frmInvoiceList)(Sub(l)
                                                    ' The only invoice is Acme's, so "gujarat" finds
                                                    ' nothing.
                                                    l.txtSearch.Text = "gujarat"
                                                    Ui.Press(l.btnShow)
                                                    Assert.Equal(0, l.dgvInv.Rows.Count)
                                                    l.txtSearch.Text = "acme"
                                                    Ui.Press(l.btnShow)
                                                    Assert.Equal(1, l.dgvInv.Rows.Count)
                                                    ' Registered before picEdit, this handler answers
                                                    ' the details form that Edit opens.
                                                    ui.Answer(Of frmInvoiceDtls)(Sub(f)
                                                                                     ' Loading fills the customer and the one saved line.
                                                                                     Assert.Equal("Acme Stores", f.cmbCustNM.Text)
                                                                                     Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                                                     Items(f)
                                                                                     AddLine(f, f.dgvPurOrd, "Nut", "2")
                                                                                     f.btnSave.PerformClick()
                                                                                 End Sub)
                                                    ' Edit opens the found invoice, which runs the
                                                    ' handler above.
                                                    Ui.Press(l.picEdit)
                                                    ' There is still one invoice, so the edit changed it
                                                    ' rather than adding another. It has two lines, and
                                                    ' Sub_Total is 20.5 + 2 × 5 = 30.5.
                                                    Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_Details_tb")))
                                                    Assert.Equal(2, CInt(Ui.Value("select count(*) from Inv_Oth_Details")))
                                                    Assert.Equal(30.5, CDbl(Ui.Value("select Sub_Total from Inv_Details_tb")))
                                                    ' Print shows rptInvoice. Delete asks for
                                                    ' confirmation and then removes the invoice with its
                                                    ' lines.
                                                    Ui.Press(l.picPrint)
                                                    Ui.Press(l.picDelete)
                                                    l.Close()
                                                End Sub)
                   ui.Click(main.InvoiceLisToolStripMenuItem)
                   Assert.Contains("rptInvoice", ui.Dialogs)
                   Assert.Contains("Are you sure want to Delete?", ui.Messages)
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Inv_Details_tb")))
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Inv_Oth_Details")))

                   ' Another year's invoice, found by its customer, is not in the working year: its save fails without a crash.
                   Ui.Exec("insert into Inv_Details_tb (Inv_No,InvYear,Customer_ID,Inv_Date,CreationDate) values ('2015/16-1','2015/16',1,?,?)", Date.Today, Date.Today)
                   ' Only messages shown after this point are checked at the end.
                   Dim shown = ui.Messages.Count
                   ui.Answer(Of frmInvoiceList)(Sub(l)
                                                    l.txtSearch.Text = "acme"
                                                    Ui.Press(l.btnShow)
                                                    ui.Answer(Of frmInvoiceDtls)(Sub(f)
                                                                                     ' Its load finds no invoice and says so before the form shows.
                                                                                     Assert.Equal("MessageBoxForm", ui.Dialogs(ui.Dialogs.Count - 2))
                                                                                     ' The customer and a line are given again, so the
                                                                                     ' save gets past the form's own checks.
                                                                                     Customer(f, "Acme Stores")
                                                                                     AddLine(f, f.dgvPurOrd, "Nut", "2")
                                                                                     f.btnSave.PerformClick()
                                                                                     f.Close()
                                                                                 End Sub)
                                                    ' Edit opens the other year's invoice, answered
                                                    ' above.
                                                    Ui.Press(l.picEdit)
                                                    l.Close()
                                                End Sub)
                   ui.Click(main.InvoiceLisToolStripMenuItem)
                   ' The save ended without a success message and without an exception stopping
                   ' the run.
                   Assert.DoesNotContain("Done Successfully", ui.Messages.Skip(shown))
               End Sub)
    End Sub
End Class

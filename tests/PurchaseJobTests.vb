Imports System.Reflection
Imports System.Windows.Forms
Imports briteLio

''' <summary>Purchase (jobs P1–P4): purchase orders and GRNs, with their lists, pending orders and purchase history.</summary>
Public Class PurchaseJobTests

    ''' <summary>A supplier of the home state (Maharashtra) and two products taxed 9/9/18.</summary>
    Private Shared Sub Seed()
        ' Supplier 1 points at Master_ID 1, so this city row gives the supplier its city and the
        ' Maharashtra state; the GST amounts asserted later (CGST and SGST of 9% each) are worked
        ' out for this supplier.
        Ui.Exec("insert into Master_City_info (Master_ID,Master_City,Master_State) values (1,'Pune','Maharashtra')")
        Ui.Exec("insert into Supplier_Details_tb (Supplier_ID,Supplier_Name,Master_ID,Supplier_AddressB1,Supplier_GSTApplicable) values (1,'Steel Co',1,'Road 1','True')")
        Ui.Exec("insert into Unit_Dtls (Unit_Id,Unit_Name) values (1,'Nos')")
        ' Each string holds Prod_Id, name and price, so Bolt is product 1 at 5 and Nut is product
        ' 2 at 2.
        For Each p In {"1,'Bolt',5", "2,'Nut',2"}
            ' The string is spliced into the value list, so Bolt's row becomes
            ' (1,'Bolt',5,1,1,2,3,'10mm'): unit 1, Tax1 to Tax3 set to 1, 2 and 3, and size
            ' '10mm'.
            Ui.Exec("insert into Product_Details_tb (Prod_Id,Product_Name,Product_Price,Unit_Id,Tax1,Tax2,Tax3,Product_size1) values (" & p & ",1,1,2,3,'10mm')")
            ' Split on commas and taking item 0 gives the id, "1" for "1,'Bolt',5", which links
            ' each product to unit 1 ('Nos').
            Ui.Exec("insert into Product_Unit_dtls (Prod_Id,Unit_Id) values (" & p.Split(","c)(0) & ",1)")
        Next
    End Sub

    ''' <summary>
    ''' Order and GRN numbers in these tests are this setting's year joined to "-N", so the tests
    ''' read the year back instead of writing it in.
    ''' </summary>
    Private Shared Function Year() As String
        Return Ui.Value("select PO_Setting_Year from PO_No_Setting").ToString
    End Function

    ''' <summary>An order of 10 Bolts and 20 Nuts, as the order form saves it.</summary>
    Private Shared Sub SeedOrder()
        ' "-1" matches the first number the order form gives, so P2 and P3 can find this order by
        ' the same key that P1 builds.
        Dim no = Year() & "-1"
        ' Grd_Amt 106 is the same amount P1 expects after the form saves these two lines (10 x 5 +
        ' 20 x 2 = 90, plus 18%).
        Ui.Exec("insert into PO_Details_tb (PO_No,InvYear,Supplier_ID,PO_Date,Grd_Amt,RepId) values (?,?,1,?,106,1)", no, Year(), Date.Today)
        ' PO_Flag 'False' keeps the line open; P3 expects a line to turn 'True' once a GRN
        ' receives its whole quantity.
        Ui.Exec("insert into PO_Oth_Details (PO_No,InvYear,Prod_Id,Qty,Unit_Id,Rate,PO_Flag) values (?,?,1,10,1,5,'False')", no, Year())
        Ui.Exec("insert into PO_Oth_Details (PO_No,InvYear,Prod_Id,Qty,Unit_Id,Rate,PO_Flag) values (?,?,2,20,1,2,'False')", no, Year())
    End Sub

    ''' <summary>Raises a control's event as the user's action does (focus lost, key, mouse click).</summary>
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' The protected On... method is found by name with non-public instance binding and invoked
        ' on the control. The handlers the form attached then run as they would for the user's
        ' action, with no window or focus needed.
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Function Find(f As Form, name As String) As Control
        ' Searching all children reaches controls nested in panels. Taking item 0 fails with an
        ' index error when no control has that name, which stops the test at the missing control.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Chooses the supplier and leaves the box, then opens the item section.</summary>
    Private Shared Sub Supplier(f As Form, name As String)
        Dim cmb = DirectCast(Find(f, "cmbCustNM"), ComboBox)
        ' IndexOf gives -1 when the name is not listed, and that clears the selection instead of
        ' choosing a supplier.
        cmb.SelectedIndex = cmb.Items.IndexOf(name)
        ' The form does its supplier lookup when the box is left; P1 checks the address and the
        ' product list that follow from it.
        Raise(cmb, "OnLeave", EventArgs.Empty)
        ' A single left click at the label's corner is what the summary calls opening the item
        ' section.
        Raise(Find(f, "lblPart"), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Types a product and a quantity into the line fields and presses Enter from field to field until the line is added.</summary>
    Private Shared Sub AddLine(f As Form, product As String, qty As String)
        Dim grid = DirectCast(Find(f, "dgvPurOrd"), DataGridView)
        ' The product is typed before the focus-lost events so that the form can fill in the
        ' product's details, then its size.
        Find(f, "txtParti").Text = product
        Raise(Find(f, "txtParti"), "OnLostFocus", EventArgs.Empty)
        Raise(Find(f, "cmbSize"), "OnLostFocus", EventArgs.Empty)
        Find(f, "txtQty").Text = qty
        Dim flw = Find(f, "flwCotrl")
        ' The row count before the Enter presses is how the loop tells that the line was added.
        Dim rows = grid.Rows.Count
        ' The walk starts at the quantity box's place in the flow panel and goes forward, in the
        ' same order the user moves through the fields.
        For i = flw.Controls.GetChildIndex(Find(f, "txtQty")) To flw.Controls.Count - 1
            Dim c = flw.Controls(i)
            ' The walk stops once the grid has grown, so no further Enter press reaches a field of
            ' the next, empty line.
            If grid.Rows.Count > rows Then Exit For
            ' Hidden, disabled and label controls are skipped because the user cannot press Enter
            ' in them.
            If c.Visible AndAlso c.Enabled AndAlso Not TypeOf c Is Label Then Raise(c, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Next
        ' This fails when every field has been passed and no row was added.
        Assert.Equal(rows + 1, grid.Rows.Count)
        ' The totals are worked out when the grid paints.
        grid.Refresh()
    End Sub

    Private Shared Function Printed(report As String) As Integer
        ' Printed reports are counted as text files in a "printed" folder under Ui.Folder, one per
        ' print, named report & "-*.txt".
        Dim dir = Path.Combine(Ui.Folder, "printed")
        ' With no folder yet, the count is 0, so a test's first print still shows up as before +
        ' 1.
        If Not Directory.Exists(dir) Then Return 0
        Return Directory.GetFiles(dir, report & "-*.txt").Length
    End Function

    <Fact>
    Public Sub P1_OrderIsNumberedSavedAndEditedFromTheList()
        Ui.Run(Sub(ui)
                   Seed()
                   ' The supplier supplies Bolts only: the product list holds just that one.
                   Ui.Exec("insert into Product_SupProvider_dtls (Prod_Id,Supplier_Id) values (1,1)")
                   Dim main = ui.Login()
                   ui.Answer(Of frmPurchase_Dtls)(Sub(f)
                                                      ' The first order of the year shows the bare number
                                                      ' 1; it is saved as Year() & "-1".
                                                      Assert.Equal("1", f.txtPO.Text)
                                                      Supplier(f, "Steel Co")
                                                      Assert.StartsWith("Road 1,", f.txtAddr.Text)
                                                      ' Only Bolt is listed because the supplier-product
                                                      ' link inserted above names Bolt alone.
                                                      Assert.Equal(1, DirectCast(Find(f, "txtParti"), ComboBox).Items.Count)
                                                      Ui.Exec("delete from Product_SupProvider_dtls")
                                                      ' A name not yet on the list keeps the order open.
                                                      Dim cmb = DirectCast(Find(f, "cmbCustNM"), ComboBox)
                                                      ' Clearing the selection and typing an unlisted name
                                                      ' is what the user does when entering a new
                                                      ' supplier.
                                                      cmb.SelectedIndex = -1
                                                      cmb.Text = "New Co"
                                                      Raise(cmb, "OnSelectedIndexChanged", EventArgs.Empty)
                                                      ' An unknown name leaves the supplier id empty, and
                                                      ' no GST-state prompt appears for it.
                                                      Assert.Equal("", f.lblcustID.Text)
                                                      Assert.DoesNotContain("Please Enter GST State Of New Co", ui.Messages)
                                                      ' The listed supplier is chosen again before the
                                                      ' line is added, so the order is saved under
                                                      ' supplier 1.
                                                      cmb.SelectedIndex = cmb.Items.IndexOf("Steel Co")
                                                      AddLine(f, "Bolt", "10")
                                                      f.btnSave.PerformClick()
                                                  End Sub)
                   ui.Click(main.NewOrderToolStripMenuItem)
                   ' The saved order is looked up by the same year-based number that SeedOrder
                   ' uses.
                   Dim no = Year() & "-1"
                   ' 10 x 5 = 50, with CGST and SGST of 9% each.
                   Assert.Equal(59.0, CDbl(Ui.Value("select Grd_Amt from PO_Details_tb where PO_No=? and Supplier_ID=1", no)))
                   ' A freshly saved line is still open, with PO_Flag 'False'.
                   Assert.Equal(10.0, CDbl(Ui.Value("select Qty from PO_Oth_Details where PO_No=? and Prod_Id=1 and PO_Flag='False'", no)))

                   ' The list block encloses the order-form block because the form here is opened
                   ' from the list's edit button, not from the menu.
                   ui.Answer(Of frmPurchase_List)(Sub(l)
                                                      ui.Answer(Of frmPurchase_Dtls)(Sub(f)
                                                                                         ' The reopened order shows the single Bolt line
                                                                                         ' saved above.
                                                                                         Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                                                         Raise(f.lblPart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                                                         AddLine(f, "Nut", "20")
                                                                                         ' btnSavePri both saves and prints; the frmCopyPrint
                                                                                         ' dialog checked below comes from it.
                                                                                         f.btnSavePri.PerformClick()
                                                                                     End Sub)
                                                      ' The edit button opens the selected order, which is
                                                      ' when the inner block's steps run.
                                                      Ui.Press(l.picEdit)
                                                      l.Close()
                                                  End Sub)
                   ui.Click(main.OrderListToolStripMenuItem)
                   ' A single header means the edit updated order year-1 instead of saving a
                   ' second order.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from PO_Details_tb")))
                   Assert.Equal(20.0, CDbl(Ui.Value("select Qty from PO_Oth_Details where PO_No=? and Prod_Id=2", no)))
                   ' Both lines now give 10 x 5 + 20 x 2 = 90, and 90 with 18% is 106.2; the saved
                   ' grand total is 106.
                   Assert.Equal(106.0, CDbl(Ui.Value("select Grd_Amt from PO_Details_tb where PO_No=?", no)))
                   Assert.Contains("frmCopyPrint", ui.Dialogs)

                   ' Another year's order, found by its supplier, is not in the working year: its save is no success.
                   Ui.Exec("insert into PO_Details_tb (PO_No,InvYear,Supplier_ID,PO_Date,RepId) values ('2015/16-1','2015/16',1,?,1)", Date.Today)
                   ' Messages are counted here so the last check looks only at what this part of
                   ' the test shows.
                   Dim shown = ui.Messages.Count
                   ui.Answer(Of frmPurchase_List)(Sub(l)
                                                      l.txtSearch.Text = "steel"
                                                      Ui.Press(l.btnShow)
                                                      ' Single picks the one row whose second cell holds
                                                      ' the other year's number, and fails if there are
                                                      ' none or several.
                                                      l.dgvInv.CurrentCell = l.dgvInv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value = "2015/16-1").Cells(1)
                                                      ui.Answer(Of frmPurchase_Dtls)(Sub(f)
                                                                                         ' Its load finds no order and says so before the form shows.
                                                                                         Assert.Equal("MessageBoxForm", ui.Dialogs(ui.Dialogs.Count - 2))
                                                                                         ' The same steps as a normal edit are repeated so
                                                                                         ' that only the order's year decides whether the
                                                                                         ' save succeeds.
                                                                                         Supplier(f, "Steel Co")
                                                                                         AddLine(f, "Nut", "2")
                                                                                         f.btnSave.PerformClick()
                                                                                         ' The form is closed by hand because the failed save
                                                                                         ' does not close it.
                                                                                         f.Close()
                                                                                     End Sub)
                                                      Ui.Press(l.picEdit)
                                                      l.Close()
                                                  End Sub)
                   ui.Click(main.OrderListToolStripMenuItem)
                   ' No success message is among those shown after the count was taken.
                   Assert.DoesNotContain("Done Successfully", ui.Messages.Skip(shown))
               End Sub)
    End Sub

    <Fact>
    Public Sub P2_OrderListPendingOrdersAndPurchaseHistory()
        Ui.Run(Sub(ui)
                   Seed()
                   SeedOrder()
                   Dim no = Year() & "-1"
                   ' GRN G1 records the bill B-77 against order year-1 for supplier 1.
                   Ui.Exec("insert into GRN_Details_tb (GRN_No,InvYear,Supplier_ID,PO_No,Bill_No,GRN_Date,Bill_Date) values ('G1',?,1,?,'B-77',?,?)", Year(), no, Date.Today, Date.Today)
                   ' G1 receives 5 Nuts at 2, so GRN_Amt is 10.
                   Ui.Exec("insert into GRN_Oth_Details (GRN_No,InvYear,Prod_Id,Qty,Unit_Id,Rate,GRN_Amt) values ('G1',?,2,5,1,2,10)", Year())
                   Dim main = ui.Login()
                   ui.Answer(Of frmPurchase_List)(Sub(l)
                                                      ' A search matching no supplier leaves the grid
                                                      ' empty before the real search is made.
                                                      l.txtSearch.Text = "zzz"
                                                      Ui.Press(l.btnShow)
                                                      Assert.Equal(0, l.dgvInv.Rows.Count)
                                                      l.txtSearch.Text = "steel"
                                                      Ui.Press(l.btnShow)
                                                      Assert.Equal(1, l.dgvInv.Rows.Count)
                                                      ' Print comes before delete; the rptPurchase dialog
                                                      ' and the refusal message are both checked after the
                                                      ' list closes.
                                                      Ui.Press(l.picPrint)
                                                      Ui.Press(l.picDelete)
                                                      l.Close()
                                                  End Sub)
                   ui.Click(main.OrderListToolStripMenuItem)
                   Assert.Contains("rptPurchase", ui.Dialogs)
                   ' The delete is refused because G1 was made against this order, so the order
                   ' count stays at 1.
                   Assert.Contains("GRN Already Made Against this PO" & vbNewLine & "Can't Delete this Entry", ui.Messages)
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from PO_Details_tb")))

                   ' All 10 Bolts are open, 15 of the 20 Nuts.
                   ui.Answer(Of frmPurchasePending)(Sub(p)
                                                        Assert.Equal(2, p.dgvPend.Rows.Count)
                                                        ' Cells(3) holds the product name and Cells(7) the
                                                        ' open quantity; 20 ordered less 5 received leaves
                                                        ' 15. Joining with "" turns the cell value into text
                                                        ' for the comparison.
                                                        Assert.Equal("15", p.dgvPend.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(3).Value = "Nut").Cells(7).Value & "")
                                                        p.Close()
                                                    End Sub)
                   ui.Click(main.PendingOrderToolStripMenuItem)

                   ' The history of the product of the stock list's current row: Nut, received in G1.
                   main.dgvLiveLst.CurrentCell = main.dgvLiveLst.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells(0).Value) = 2).Cells(1)
                   ui.Answer(Of frmPurchaseHistory)(Sub(h)
                                                        Assert.Equal(1, h.dgvHist.Rows.Count)
                                                        ' G1 is the only GRN for Nut, and its number is in
                                                        ' the first column.
                                                        Assert.Equal("G1", h.dgvHist.Rows(0).Cells(0).Value & "")
                                                        h.Close()
                                                    End Sub)
                   ui.Click(main.GetDetailsToolStripMenuItem)
                   Assert.Contains("frmPurchaseHistory", ui.Dialogs)
               End Sub)
    End Sub

    <Fact>
    Public Sub P3_GrnAgainstAnOrderMarksItsLinesKeepsItemCodesAndPrints()
        Ui.Run(Sub(ui)
                   Seed()
                   SeedOrder()
                   Dim no = Year() & "-1"
                   ' The print count is taken before the GRN so the single new print can be told
                   ' apart from earlier files.
                   Dim before = Printed("cryGRN")
                   Dim main = ui.Login()
                   ui.Answer(Of frmGRNDetails)(Sub(f)
                                                   ' The first GRN of the year shows the bare number 1
                                                   ' and is saved as Year() & "-1".
                                                   Assert.Equal("1", f.txtGRN.Text)
                                                   Supplier(f, "Steel Co")
                                                   ' Typing the order number and leaving the box ties
                                                   ' the GRN to order year-1.
                                                   f.txtPO.Text = no
                                                   Raise(f.txtPO, "OnLostFocus", EventArgs.Empty)
                                                   ' txtOrdr carries the supplier's bill number, which
                                                   ' is saved as Bill_No.
                                                   f.txtOrdr.Text = "B-77"
                                                   AddLine(f, "Bolt", "10")
                                                   AddLine(f, "Nut", "5")
                                                   ' Row 0 is the Bolt line, so the item codes entered
                                                   ' next belong to Bolt.
                                                   f.dgvPurOrd.CurrentCell = f.dgvPurOrd.Rows(0).Cells(0)
                                                   ui.Answer(Of frmItemCodeDetails)(Sub(c)
                                                                                        ' The item-code form shows 10, the Bolt quantity of
                                                                                        ' the current line.
                                                                                        Assert.Equal("10", c.lblTotQty.Text)
                                                                                        For Each code In {"BC001", "BC002"}
                                                                                            c.txtItemCode.Text = code
                                                                                            c.btnAdd.PerformClick()
                                                                                        Next
                                                                                        ' Two codes are added for the ten Bolts before OK is
                                                                                        ' pressed.
                                                                                        c.btnOk.PerformClick()
                                                                                    End Sub)
                                                   ' The menu item opens the item-code form for the
                                                   ' current line; the block above handles it.
                                                   ui.Click(f.AddNewDataToolStripMenuItem)
                                                   f.btnSavePri.PerformClick()
                                               End Sub)
                   ui.Click(main.NewGRNToolStripMenuItem)
                   Dim grn = Year() & "-1"
                   Assert.Equal("B-77", Ui.Value("select Bill_No from GRN_Details_tb where GRN_No=? and PO_No=?", grn, no))
                   Assert.Equal(2, CInt(Ui.Value("select count(*) from GRN_Oth_Details where GRN_No=?", grn)))
                   ' All 10 Bolts were received, so Bolt's order line is marked 'True'; only 5 of
                   ' 20 Nuts came, so Nut's stays 'False'.
                   Assert.Equal("True", Ui.Value("select PO_Flag from PO_Oth_Details where Prod_Id=1"))
                   Assert.Equal("False", Ui.Value("select PO_Flag from PO_Oth_Details where Prod_Id=2"))
                   ' Both codes are stored for Bolt with SrCode equal to the GRN number followed
                   ' by "/1".
                   Assert.Equal(2, CInt(Ui.Value("select count(*) from ItemCode_Details where Prod_Id=1 and SrCode=?", grn & "/1")))
                   Assert.Equal(before + 1, Printed("cryGRN"))
               End Sub)
    End Sub

    <Fact>
    Public Sub P4_DirectGrnIsListedEditedPrintedDeletedAndItsTotalRecomputed()
        Ui.Run(Sub(ui)
                   Seed()
                   Ui.Exec("update Company_Details_tb set GRNRequire='False'")
                   ' A customized caption, and a supplier of Nuts only.
                   Ui.Exec("update GRN_AlignCumFormulaSetting_tb set GRN_CustomizedText='Goods :' where GRN_TextNm='txtPurTotAmt'")
                   Ui.Exec("insert into Product_SupProvider_dtls (Prod_Id,Supplier_Id) values (2,1)")
                   Dim main = ui.Login()
                   Dim shown = ""
                   ui.Answer(Of frmGRNDetails)(Sub(f)
                                                   ' The label shows the customized caption from the
                                                   ' setting row, not its default text.
                                                   Assert.Equal("Goods :", Find(f, "lblPurTotAmt").Text)
                                                   Supplier(f, "Steel Co")
                                                   ' Only Nut is offered, the one product linked to
                                                   ' this supplier.
                                                   Assert.Equal(1, DirectCast(Find(f, "txtParti"), ComboBox).Items.Count)
                                                   Ui.Exec("delete from Product_SupProvider_dtls")
                                                   AddLine(f, "Nut", "3")
                                                   ' The round-off is read before the save so it can be
                                                   ' checked against the value stored.
                                                   shown = f.txtRndof.Text
                                                   f.btnSave.PerformClick()
                                               End Sub)
                   ui.Click(main.NewGRNToolStripMenuItem)
                   Dim grn = Year() & "-1"
                   ' 3 x 2 = 6, with 9% + 9%: 7.08, rounded down to 7; the recompute keeps the round-off shown.
                   Assert.Equal(7.0, CDbl(Ui.Value("select Grd_Amt from GRN_Details_tb where GRN_No=? and PO_No=''", grn)))
                   ui.Click(main.UpdateGRNNOToolStripMenuItem)
                   ' 7.08 rounds to 7, and the 0.08 shown matches the Round_Off kept after the
                   ' recompute (checked to 2 decimal places).
                   Assert.Equal("0.08", shown)
                   Assert.Equal(0.08, CDbl(Ui.Value("select Round_Off from GRN_Details_tb")), 2)

                   ui.Answer(Of frmGRNList)(Sub(l)
                                                l.txtSearch.Text = "steel"
                                                Ui.Press(l.btnShow)
                                                ' The search finds the one GRN of the supplier.
                                                Assert.Equal(1, l.dgvSup.Rows.Count)
                                                ui.Answer(Of frmGRNDetails)(Sub(f)
                                                                                ' The reopened GRN shows its single Nut line before
                                                                                ' Bolt is added.
                                                                                Assert.Equal(1, f.dgvPurOrd.Rows.Count)
                                                                                Raise(f.lblPart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                                                AddLine(f, "Bolt", "2")
                                                                                ' The round-off is read again after the Bolt line is
                                                                                ' added.
                                                                                shown = f.txtRndof.Text
                                                                                f.btnSave.PerformClick()
                                                                            End Sub)
                                                Ui.Press(l.picEdit)
                                                ' The report handler is given before the print menu
                                                ' item that opens it.
                                                ui.Answer(Of rptReporting)(Sub(r)
                                                                               Assert.Contains("Bolt", r.CrystalReportViewer1.Text)
                                                                               r.Close()
                                                                           End Sub)
                                                l.PrintToolStripMenuItem.PerformClick()
                                                ' 7.08 + 2 x 5 with 18%: 18.88, rounded up to 19.
                                                ui.Click(main.UpdateGRNNOToolStripMenuItem)
                                                Assert.Equal(19.0, CDbl(Ui.Value("select Total_Amt from GRN_Details_tb")))
                                                ' 18.88 rounds to 19; the 0.12 shown is the
                                                ' Round_Off kept after the recompute.
                                                Assert.Equal("0.12", shown)
                                                Assert.Equal(0.12, CDbl(Ui.Value("select Round_Off from GRN_Details_tb")), 2)
                                                ' The database folder cannot be reached: the delete fails without a crash and keeps the note.
                                                Dim con = GetType(frmGRNList).GetField("con", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(l)
                                                Dim cs As String = con.ConnectionString
                                                ' The connection is closed first because the
                                                ' connection string cannot be changed while it is
                                                ' open. The "gone" folder does not exist, so opening
                                                ' the database fails.
                                                con.Close() : con.ConnectionString = cs.Replace("techEInvent_db.mdb", "gone\techEInvent_db.mdb")
                                                Ui.Press(l.picDelete)
                                                ' The first connection string is put back so the
                                                ' next delete reaches the database.
                                                con.ConnectionString = cs
                                                ' The failed delete left the GRN in place.
                                                Assert.Equal(1, CInt(Ui.Value("select count(*) from GRN_Details_tb")))
                                                ' The second delete, on the restored connection,
                                                ' removes the GRN.
                                                Ui.Press(l.picDelete)
                                                l.Close()
                                            End Sub)
                   ui.Click(main.GRNListToolStripMenuItem)
                   Assert.Contains("rptReporting", ui.Dialogs)
                   Assert.Contains("Are you sure want to Delete?", ui.Messages)
                   ' The delete removes the header and its lines, so both tables are empty.
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from GRN_Details_tb")))
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from GRN_Oth_Details")))
               End Sub)
    End Sub

    <Fact>
    Public Sub GrnIsRefusedWithoutSupplierOrderOrLinesAndWithATakenNumber()
        Ui.Run(Sub(ui)
                   Seed()
                   SeedOrder()
                   ' With manual numbering the GRN number typed into txtGRN is used as given, so a
                   ' taken number can be tried.
                   Ui.Exec("update GRN_No_Setting set GRN_IDSett='manual'")
                   ' Year() & "-7" is taken, so typing 7 must be refused.
                   Ui.Exec("insert into GRN_Details_tb (GRN_No,InvYear,Supplier_ID,GRN_Date) values (?,?,1,?)", Year() & "-7", Year(), Date.Today)
                   Dim main = ui.Login()
                   ui.Answer(Of frmGRNDetails)(Sub(f)
                                                   ' Each refusal is a message; Pump lets it close before the next save.
                                                   f.txtGRN.Text = "7"
                                                   ' First refusal: no supplier is chosen yet.
                                                   f.btnSave.PerformClick()
                                                   ui.Pump()
                                                   Supplier(f, "Steel Co")
                                                   ' With the supplier chosen, number 7 is refused as
                                                   ' already used.
                                                   f.btnSave.PerformClick()
                                                   ui.Pump()
                                                   f.txtGRN.Text = "8"
                                                   ' With the free number 8, the save is refused
                                                   ' because no order number is given.
                                                   f.btnSave.PerformClick()
                                                   ui.Pump()
                                                   f.txtPO.Text = "X"
                                                   ' With an order number but no lines, the save asks
                                                   ' for the GRN details.
                                                   f.btnSave.PerformClick()
                                                   ui.Pump()
                                                   f.Close()
                                               End Sub)
                   ui.Click(main.NewGRNToolStripMenuItem)
                   ' The four messages come in the order of the four saves above.
                   Assert.Equal({"Please Select Supplier Name", "GRN Number Already Exist!" & vbNewLine & " Please Enter Different GRN Number", "Please Select PO No.", "Please Enter GRN Details"}, ui.Messages.Take(4).ToArray())
                   ' None of the four refused saves added a GRN; only the seeded one is there.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from GRN_Details_tb")))

                   ' With no start number for the year, a new order asks for one in the settings.
                   Ui.Exec("delete from PO_No_Setting")
                   ui.Click(main.NewOrderToolStripMenuItem)
                   Assert.Contains("Please Enter Starting PO No.", ui.Messages)
                   Assert.Contains("frmSettings", ui.Dialogs)
                   ' Instead of the order form, the settings form is opened after the prompt for a
                   ' starting number.
                   Assert.DoesNotContain("frmPurchase_Dtls", ui.Dialogs)
               End Sub)
    End Sub
End Class

Imports System.Windows.Forms
Imports briteLio

''' <summary>Masters (jobs M1–M8): customers, suppliers, contractors, products, units, taxes, users, import.</summary>
Public Class MastersJobTests

    ''' <summary>
    ''' Takes one customer through add, search, edit and delete. A second customer is put straight
    ''' into the table and must come out untouched, which shows that the search and the delete act
    ''' only on the row picked.
    ''' </summary>
    <Fact>
    Public Sub M1_CustomerIsAddedFoundEditedAndDeleted()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' The steps for the details form are handed to ui.Answer before the menu click
                   ' that opens the form, so they are in place when the click shows it. The same
                   ' order holds for every form in these tests.
                   ui.Answer(Of frmCustomerDetails)(Sub(f)
                                                        f.txtName.Text = "Acme Stores"
                                                        f.txtMobNo.Text = "9800000001"
                                                        Ui.Press(f.picSave)
                                                    End Sub)
                   ui.Click(main.AddNewCustToolStripMenuItem)
                   ' Reads the saved mobile number back from Customer_Details_tb, so the save is
                   ' proven by the stored data rather than by what the form shows.
                   Assert.Equal("9800000001", Ui.Value("select Customer_Mob1 from Customer_Details_tb where Customer_Name='Acme Stores'"))
                   ' Zeta Mart is inserted by SQL so that the search below has a second name it
                   ' must leave out.
                   Ui.Exec("insert into Customer_Details_tb (Customer_Name) values ('Zeta Mart')")

                   ui.Answer(Of frmCust_List)(Sub(l)
                                                  ' "acm" matches Acme Stores but not Zeta Mart, so
                                                  ' exactly one row is shown. Column 1 of the grid
                                                  ' holds the customer name.
                                                  l.txtSearch.Text = "acm"
                                                  Ui.Press(l.btnShow)
                                                  Assert.Equal(1, l.dgvSup.Rows.Count)
                                                  Assert.Equal("Acme Stores", l.dgvSup.Rows(0).Cells(1).Value)
                                                  ' The edit form is answered before picEdit is
                                                  ' pressed, because pressing picEdit is what opens
                                                  ' it. The form must come up holding the chosen
                                                  ' customer's name; the mobile number is then changed
                                                  ' and saved.
                                                  ui.Answer(Of frmCustomerDetails)(Sub(f)
                                                                                       Assert.Equal("Acme Stores", f.txtName.Text)
                                                                                       f.txtMobNo.Text = "9800000002"
                                                                                       Ui.Press(f.picSave)
                                                                                   End Sub)
                                                  Ui.Press(l.picEdit)
                                                  ' Delete acts on the one row the search left shown.
                                                  ' Its confirmation text is checked in ui.Messages
                                                  ' once the list has closed.
                                                  Ui.Press(l.picDelete)
                                                  l.Close()
                                              End Sub)
                   ui.Click(main.CustomerLilstToolStripMenuItem)
                   ' The edit must have opened frmCustomerDetails as a dialog of its own.
                   Assert.Contains("frmCustomerDetails", ui.Dialogs)
                   Assert.Contains("Are you sure want to Delete?", ui.Messages)
                   ' Acme Stores is gone after the delete, while Zeta Mart, which was never
                   ' selected, remains.
                   Assert.Null(Ui.Value("select Customer_Id from Customer_Details_tb where Customer_Name='Acme Stores'"))
                   Assert.NotNull(Ui.Value("select Customer_Id from Customer_Details_tb where Customer_Name='Zeta Mart'"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Checks two refusals: a customer name that differs from a saved one only in letter case, and
    ''' deleting a customer that an invoice still refers to.
    ''' </summary>
    <Fact>
    Public Sub M1_ACustomerNameIsTakenOnceAndACustomerInUseIsKept()
        Ui.Run(Sub(ui)
                   Ui.Exec("insert into Customer_Details_tb (Customer_Name) values ('Acme Stores')")
                   ' The invoice refers to Customer_ID 1, the Acme Stores row inserted just above.
                   ' That reference is what makes the customer count as in use.
                   Ui.Exec("insert into Inv_Details_tb (Inv_No, Customer_ID) values ('2026/27-1', 1)")
                   Dim main = ui.Login()
                   ui.Answer(Of frmCustomerDetails)(Sub(f)
                                                        ' The lower case is deliberate: the duplicate check
                                                        ' must treat "acme stores" and "Acme Stores" as one
                                                        ' name and refuse the save.
                                                        f.txtName.Text = "acme stores"
                                                        Ui.Press(f.picSave)
                                                        ' The form is closed by hand after the refused save.
                                                        f.Close()
                                                    End Sub)
                   ui.Click(main.AddNewCustToolStripMenuItem)
                   Assert.Contains("Customer Name Already Exist", ui.Messages)
                   ui.Answer(Of frmCust_List)(Sub(l)
                                                  ' With no search text, delete acts on the listed
                                                  ' customer, which the seeded invoice uses.
                                                  Ui.Press(l.picDelete)
                                                  l.Close()
                                              End Sub)
                   ui.Click(main.CustomerLilstToolStripMenuItem)
                   Assert.Contains("This Entry Already is in Used" & vbNewLine & "Can't Delete this Entry", ui.Messages)
                   ' A single row shows both refusals held: the duplicate name was not stored, and
                   ' the customer in use was not deleted.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Customer_Details_tb")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Adds a supplier with an e-mail address, finds it in the supplier list and deletes it there.
    ''' </summary>
    <Fact>
    Public Sub M2_SupplierIsAddedAndListed()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmSupplierDetails)(Sub(f)
                                                        f.txtName.Text = "Steel Co"
                                                        f.txtEmail.Text = "steel@example.com"
                                                        Ui.Press(f.picSave)
                                                    End Sub)
                   ui.Click(main.AddNewSupToolStripMenuItem)
                   ' The typed address must land in Supplier_Email1 of the row named Steel Co.
                   Assert.Equal("steel@example.com", Ui.Value("select Supplier_Email1 from Supplier_Details_tb where Supplier_Name='Steel Co'"))
                   ui.Answer(Of frmSupplierList)(Sub(l)
                                                     ' The new supplier is the first row of the list,
                                                     ' with its name in column 1.
                                                     Assert.Equal("Steel Co", l.dgvSup.Rows(0).Cells(1).Value)
                                                     Ui.Press(l.picDelete)
                                                     l.Close()
                                                 End Sub)
                   ui.Click(main.SupplierListToolStripMenuItem)
                   ' Zero rows show that the delete removed the only supplier.
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Supplier_Details_tb")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Adds a worker from its own menu entry and checks both how it is stored and that it appears
    ''' in the worker list.
    ''' </summary>
    <Fact>
    Public Sub M3_WorkerIsAddedFromItsMenuAndListed()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmContractorDtls)(Sub(f)
                                                       f.txtName.Text = "Ravi"
                                                       Ui.Press(f.picSave)
                                                   End Sub)
                   ' The saved vendor row must be typed "Worker" in VendorType_Dtls, the kind of
                   ' vendor behind this menu entry.
                   ui.Click(main.AddNewToolStripMenuItem8)
                   Assert.Equal("Worker", Ui.Value("select Vendor_Type from VendorType_Dtls where Vendor_Name='Ravi'"))
                   ui.Answer(Of frmContractorList)(Sub(l)
                                                       Assert.Equal("Ravi", l.dgvSup.Rows(0).Cells(1).Value)
                                                       l.Close()
                                                   End Sub)
                   ' Opening the worker list must show Ravi in the first row and record
                   ' frmContractorList among the dialogs shown.
                   ui.Click(main.WorkerListToolStripMenuItem)
                   Assert.Contains("frmContractorList", ui.Dialogs)
               End Sub)
    End Sub

    ''' <summary>
    ''' Saves a product together with its unit and one extra supplier. It then checks the product's
    ''' link rows and that deleting the product clears its supplier links.
    ''' </summary>
    <Fact>
    Public Sub M4_ProductWithItsUnitAndAnExtraSupplierIsSavedAndDeleted()
        Ui.Run(Sub(ui)
                   ' The unit and the supplier are seeded so the product form and the supplier
                   ' dialog can pick them by name.
                   Ui.Exec("insert into Unit_Dtls (Unit_Name) values ('Nos')")
                   Ui.Exec("insert into Supplier_Details_tb (Supplier_Name) values ('Steel Co')")
                   Dim main = ui.Login()
                   ui.Answer(Of frmProductDetails)(Sub(f)
                                                       f.txtProdNM.Text = "Bolt"
                                                       f.txtSize1.Text = "M8"
                                                       f.cmbUnit.Text = "Nos"
                                                       f.txtOpStock.Text = "12"
                                                       ' The extra-supplier dialog is answered before
                                                       ' btnAddSup opens it. In the dialog the supplier is
                                                       ' added to its grid and saved, which must leave
                                                       ' exactly one row in the product form's dgvSupRate.
                                                       ui.Answer(Of frmAddMoreSupplier)(Sub(s)
                                                                                            s.cmbSupp.Text = "Steel Co"
                                                                                            s.btnAdd.PerformClick()
                                                                                            s.btnSave.PerformClick()
                                                                                        End Sub)
                                                       f.btnAddSup.PerformClick()
                                                       Assert.Equal(1, f.dgvSupRate.Rows.Count)
                                                       Ui.Press(f.picSave)
                                                   End Sub)
                   ui.Click(main.RawProductToolStripMenuItem)
                   ' Name and size together identify the product, and exactly one such row must
                   ' exist.
                   Dim prod = Ui.Table("select Prod_Id, Opening_Stock from Product_Details_tb where Product_Name='Bolt' and Product_size1='M8'")
                   Assert.Equal(1, prod.Rows.Count)
                   ' The opening stock typed as the text "12" is stored as the number 12.
                   Assert.Equal(12.0, CDbl(prod.Rows(0)("Opening_Stock")))
                   ' The product's Prod_Id must have exactly one supplier link and one unit link,
                   ' so the extra supplier and the chosen unit are both saved with it.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Product_SupProvider_dtls where Prod_Id=?", prod.Rows(0)("Prod_Id"))))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Product_Unit_dtls where Prod_Id=?", prod.Rows(0)("Prod_Id"))))
                   ui.Answer(Of frmProductList)(Sub(l)
                                                    Assert.Equal("Bolt", l.dgvSup.Rows(0).Cells(1).Value)
                                                    Ui.Press(l.picDelete)
                                                    l.Close()
                                                End Sub)
                   ui.Click(main.RawProductListToolStripMenuItem)
                   ' Deleting the product must also empty Product_SupProvider_dtls, not only the
                   ' product table.
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Product_Details_tb")))
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Product_SupProvider_dtls")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Tries three saves in a row: one without a unit, one with a name and size already taken, and
    ''' one with a new size.
    ''' </summary>
    <Fact>
    Public Sub M4_AProductNeedsAUnitAndAFreeNameAndSize()
        Ui.Run(Sub(ui)
                   Ui.Exec("insert into Unit_Dtls (Unit_Name) values ('Nos')")
                   ' Bolt M8 already exists, so only the size decides whether the last save goes
                   ' through.
                   Ui.Exec("insert into Product_Details_tb (Product_Name, Product_size1) values ('Bolt', 'M8')")
                   Dim main = ui.Login()
                   ui.Answer(Of frmProductDetails)(Sub(f)
                                                       f.txtProdNM.Text = "Bolt"
                                                       f.txtSize1.Text = "M8"
                                                       ' This first save has no unit and is refused with
                                                       ' "Please Select Unit".
                                                       Ui.Press(f.picSave)
                                                       f.cmbUnit.Text = "Nos"
                                                       ' The unit is now set, but Bolt M8 is taken, so the
                                                       ' save is refused with "Product Already Exist".
                                                       Ui.Press(f.picSave)
                                                       f.txtSize1.Text = "M10"
                                                       ' Changing the size to M10 makes the name and size
                                                       ' pair new, so this save stores a second product.
                                                       Ui.Press(f.picSave)
                                                   End Sub)
                   ui.Click(main.RawProductToolStripMenuItem)
                   ' The first two messages, in this order, are the two refusals.
                   Assert.Equal({"Please Select Unit", "Product Already Exist"}, ui.Messages.Take(2).ToArray())
                   ' Two rows result: the seeded Bolt M8 and the new Bolt M10.
                   Assert.Equal(2, CInt(Ui.Value("select count(*) from Product_Details_tb")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Units are added, checked for duplicates and deleted inside the list form itself, with no
    ''' separate details form.
    ''' </summary>
    <Fact>
    Public Sub M5_UnitIsAddedAndDeleted()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmUnitList)(Sub(l)
                                                 l.txtUnitNM.Text = "Box"
                                                 l.txtUnitDesc.Text = "box of ten"
                                                 Ui.Press(l.picSave)
                                                 ' The saved unit appears at once as the first grid
                                                 ' row, with its name in column 1.
                                                 Assert.Equal("Box", l.dgvSup.Rows(0).Cells(1).Value)
                                                 ' "box" differs from the saved "Box" only in letter
                                                 ' case and is refused with "Unit Name Already
                                                 ' Exist".
                                                 l.txtUnitNM.Text = "box"
                                                 Ui.Press(l.picSave)
                                                 l.txtUnitNM.Text = ""
                                                 ' The name box is emptied before the delete. The
                                                 ' table still ends with no units, so the delete
                                                 ' removes the listed Box row.
                                                 Ui.Press(l.picDelete)
                                                 l.Close()
                                             End Sub)
                   ui.Click(main.UnitDetailsToolStripMenuItem)
                   Assert.Contains("Unit Name Already Exist", ui.Messages)
                   ' Zero rows confirm that the lower-case duplicate was never stored and that the
                   ' one saved unit was deleted.
                   Assert.Equal(0, CInt(Ui.Value("select count(*) from Unit_Dtls")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Adds a tax, finds it in the tax list, and edits its value from there.
    ''' </summary>
    <Fact>
    Public Sub M6_TaxIsAddedListedAndEdited()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmTax_Dtls)(Sub(f)
                                                 f.txtTaxNM.Text = "CESS"
                                                 f.txtTaxValue.Text = "1.5"
                                                 Ui.Press(f.picSave)
                                             End Sub)
                   ui.Click(main.TaxDetailsToolStripMenuItem)
                   ' "1.5" typed in the text box is stored as the number 1.5 in Tax_Value.
                   Assert.Equal(1.5, CDbl(Ui.Value("select Tax_Value from Tax_Details_tb where Tax_Name='CESS'")))
                   ' Setting > Tax List has no shortcut key: the user reaches it only when it is shown.
                   Assert.True(main.TaxListToolStripMenuItem.Available)
                   ui.Answer(Of frmTaxList)(Sub(l)
                                                ' Four rows are expected: CESS at the top and three
                                                ' rows this test does not add.
                                                Assert.Equal(4, l.dgvSup.Rows.Count)
                                                Assert.Equal("CESS", l.dgvSup.Rows(0).Cells(1).Value)
                                                ' The tax form opened by picEdit must show CESS; its
                                                ' value is then changed to 2.
                                                ui.Answer(Of frmTax_Dtls)(Sub(f)
                                                                              Assert.Equal("CESS", f.txtTaxNM.Text)
                                                                              f.txtTaxValue.Text = "2"
                                                                              Ui.Press(f.picSave)
                                                                          End Sub)
                                                Ui.Press(l.picEdit)
                                                ' After the edit the list shows the new value:
                                                ' column 2 of the first row reads "2".
                                                Assert.Equal("2", l.dgvSup.Rows(0).Cells(2).Value)
                                                l.Close()
                                            End Sub)
                   ui.Click(main.TaxListToolStripMenuItem)
                   Assert.Contains("frmTaxList", ui.Dialogs)
                   ' The stored value follows the edit, from 1.5 to 2.
                   Assert.Equal(2.0, CDbl(Ui.Value("select Tax_Value from Tax_Details_tb where Tax_Name='CESS'")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Creates a User-type login, checks that the edit form loads its details, then logs in as that
    ''' user and changes the password.
    ''' </summary>
    <Fact>
    Public Sub M7_NewUserLogsInAndChangesHisPassword()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' The login is clerk with password "one", status Active, type User and first
                   ' name Asha.
                   ui.Answer(Of frmAddNewUser)(Sub(f)
                                                   f.txtLoginNM.Text = "clerk"
                                                   f.txtPassWD.Text = "one"
                                                   f.txtRePW.Text = "one"
                                                   f.cmbLoginStat.Text = "Active"
                                                   f.cmbLoginTyp.Text = "User"
                                                   f.txtFirstNM.Text = "Asha"
                                                   Ui.Press(f.picSave)
                                               End Sub)
                   ui.Click(main.NewUserToolStripMenuItem)
                   ' The first name is stored in Personal_tb, joined to the login through UserID.
                   Assert.Equal("Asha", Ui.Value("select p.Person_FirstName from Personal_tb p, User_List_tb u where p.UserID=u.UserID and u.User_Name='clerk'"))
                   ' Sets the middle name to null and the e-mail straight in the table, so the
                   ' edit form must load a person whose middle name is null.
                   Ui.Exec("update Personal_tb set Person_MiddleName=null, Email_ID='asha@mail.in'")
                   ui.Answer(Of frmUserList)(Sub(l)
                                                 ' The edit form must show the e-mail set by SQL; it
                                                 ' is then closed without saving.
                                                 ui.Answer(Of frmAddNewUser)(Sub(f)
                                                                                 Assert.Equal("asha@mail.in", f.txtEmail.Text)
                                                                                 f.Close()
                                                                             End Sub)
                                                 ' Picks the row whose column 1 reads clerk and makes
                                                 ' its first cell current. This way picEdit opens
                                                 ' that user, whatever row the list shows first.
                                                 l.dgvSup.CurrentCell = l.dgvSup.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "clerk").Cells(0)
                                                 Ui.Press(l.picEdit)
                                                 l.Close()
                                             End Sub)
                   ui.Click(main.UserListToolStripMenuItem)

                   ' Logging off and back in as clerk switches the session. strLogType must then
                   ' read "User", the type chosen when the login was made.
                   ui.Click(main.LogOffToolStripMenuItem)
                   main = ui.Login("clerk", "one")
                   Assert.Equal("User", mdlConnect.strLogType)
                   ui.Answer(Of frmChangePassWord)(Sub(f)
                                                       ' The wrong old password is tried first and refused.
                                                       ' The same new password then goes through once the
                                                       ' right old one is entered.
                                                       f.txtOldPW.Text = "wrong"
                                                       f.txtPassWD.Text = "two"
                                                       f.txtRePW.Text = "two"
                                                       Ui.Press(f.picSave)
                                                       f.txtOldPW.Text = "one"
                                                       Ui.Press(f.picSave)
                                                   End Sub)
                   ui.Click(main.ChangePasswordToolStripMenuItem)
                   Assert.Contains("Old Password is not correct", ui.Messages)
                   ' The stored password now reads "two", so only the second attempt changed it.
                   Assert.Equal("two", Ui.Value("select User_Password from User_List_tb where User_Name='clerk'"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Imports customers from the sample spreadsheet through the import form.
    ''' </summary>
    <Fact>
    Public Sub M8_CustomersAreImportedFromTheSampleSheet()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' The sheet is read from plugins\tech under Ui.Folder.
                   Dim sheet = Path.Combine(Ui.Folder, "plugins", "tech", "CustomerSample.xls")
                   ui.Answer(Of frmImportCustomer)(Sub(f)
                                                       ' The open-file dialog's FileName is set before
                                                       ' btnBrowse is pressed, and the sheet's rows must
                                                       ' then fill dgvDetails.
                                                       f.opnFldg.FileName = sheet
                                                       f.btnBrowse.PerformClick()
                                                       Assert.True(f.dgvDetails.Rows.Count > 0, "the sheet's rows are not shown")
                                                       ' btnLogin runs the import. The frmDone dialog and a
                                                       ' non-empty customer table show that rows were
                                                       ' stored.
                                                       f.btnLogin.PerformClick()
                                                       f.Close()
                                                   End Sub)
                   ui.Click(main.ImportCustomerToolStripMenuItem)
                   Assert.Contains("frmDone", ui.Dialogs)
                   Assert.True(CInt(Ui.Value("select count(*) from Customer_Details_tb")) > 0)
               End Sub)
    End Sub
End Class

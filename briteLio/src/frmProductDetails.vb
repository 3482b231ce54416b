Imports System.Data.OleDb

''' <summary>
''' Adds a product (strProdId empty) or shows and updates product strProdId: the row of
''' Product_Details_tb, the units it may be sold in (Product_Unit_dtls), and the supplier and
''' customer rates that the documents prefer to the list price (Product_SupProvider_dtls,
''' Product_CustProvider_dtls). strMode "Details" shows it without Save. Opened from the main menu,
''' the product list and the PO, GRN, challan and invoice forms (strFrom "PO", "GRN", "Chl", "Inv").
''' </summary>
Public Class frmProductDetails

    ''' <summary>
    ''' One connection serves both loading and saving; each closes it first if it was left open, and
    ''' closes it again on success or error.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Friend strFrom As String = ""
    Friend strMode As String = ""
    ''' <summary>
    ''' Empty means a new product; after an insert it holds the new Prod_Id, under which the child
    ''' rows are then written.
    ''' </summary>
    Friend strProdId As String = ""

    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' Moves the form by how far the pointer has moved from where it was pressed; pressed at X 10
    ''' and now at X 14, the form shifts 4 pixels right, and since the panel moves with it the
    ''' pointer is back at X 10 relative to the panel.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClos.Click, picClose.Click
        ' With strAllwEsc "True" the form closes only when the message form reports "Ok".
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            ' The message form records the clicked button in strClickbtn; Cancel leaves this form
            ' open.
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A one-button Info message, used by Save for its checks and shown modal over this form.
    ''' </summary>
    Private Sub showInfo(ByVal strMsg As String)
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.lblMessage.Text = strMsg
        frmMessgage.ShowDialog(Me)
    End Sub

    Private Sub frmProductDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub clear()
        ' Only text boxes that are direct children of pnlProd are emptied; the combos and lists
        ' are reset below.
        For Each ctl As Control In pnlProd.Controls
            If TypeOf ctl Is TextBox Then ctl.Text = ""
        Next
        comboFill(cmbType, "Prod_Type", "Product_Details_tb", "Prod_Type<>''")
        comboFill(cmbLocation, "Prod_Location", "Product_Details_tb", "Prod_Location<>''")
        comboFill(cmbUnit, "Unit_Name", "Unit_Dtls", "")
        comboFill(cmbCust, "Customer_Name", "Customer_Details_tb", "")
        cmbType.Text = ""
        cmbLocation.Text = ""
        cmbUnit.Text = ""
        cmbCust.Text = ""
        txtCustRate.Text = ""
        ' The unit checklist copies cmbUnit's items, so the names checked here are Unit_Dtls names
        ' when loading and saving.
        clbUnit.Items.Clear()
        For Each oUnit As Object In cmbUnit.Items
            clbUnit.Items.Add(oUnit.ToString)
        Next
        dgvSupRate.Rows.Clear()
        dgvCustRate.Rows.Clear()
        ' The documents use the product's tax percentages when the product is chosen.
        txtTax1.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='CGST'")
        txtTax2.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='SGST'")
        txtTax3.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Name='IGST'")
        If strMode = "Details" Then
            picSave.Visible = False
        Else
            picSave.Visible = True
        End If
        If strModeDtls = "TExp" Or strModeDtls = "Expire" Then picSave.Visible = False
        ' The menu Save is enabled exactly when picSave is shown, so its shortcut cannot save when
        ' the button is hidden.
        SaveToolStripMenuItem.Enabled = picSave.Visible
    End Sub

    Private Sub Refershdata()
        ' A new product has nothing to load, so the defaults from clear() stay.
        If strProdId = "" Then Exit Sub
        Dim sqlCmd As New OleDbCommand
        Dim sqlAdp As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlCmd.Connection = con
            sqlCmd.CommandText = "select * from Product_Details_tb where Prod_Id=?"
            ' This one Prod_Id parameter stays on sqlCmd for the three later queries, each of
            ' which has a single ? for the same ID; each query fills its own table in ds.
            sqlCmd.Parameters.AddWithValue("@Prod_Id", Val(strProdId))
            sqlAdp.SelectCommand = sqlCmd
            sqlAdp.Fill(ds, "Prod")
            ' With no matching product the fields stay as clear() left them, but the unit and rate
            ' lists are still queried.
            If ds.Tables("Prod").Rows.Count > 0 Then
                With ds.Tables("Prod").Rows(0)
                    txtProdNM.Text = .Item("Product_Name").ToString
                    txtCode.Text = .Item("Product_Code").ToString
                    txtSize1.Text = .Item("Product_size1").ToString
                    txtSize2.Text = .Item("Product_size2").ToString
                    txtSize3.Text = .Item("Product_size3").ToString
                    txtHSN.Text = .Item("Prod_HSN").ToString
                    cmbType.Text = .Item("Prod_Type").ToString
                    cmbLocation.Text = .Item("Prod_Location").ToString
                    txtDesc.Text = .Item("Product_Description").ToString
                    txtPrice.Text = .Item("Product_Price").ToString
                    txtTax1.Text = .Item("Tax1").ToString
                    txtTax2.Text = .Item("Tax2").ToString
                    txtTax3.Text = .Item("Tax3").ToString
                    txtOpStock.Text = .Item("Opening_Stock").ToString
                    txtWQty.Text = .Item("WQty").ToString
                    ' The main unit is stored as an ID and shown by its name from Unit_Dtls.
                    cmbUnit.Text = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & Val(.Item("Unit_Id").ToString))
                End With
            End If
            sqlCmd.CommandText = "select u.Unit_Name from Product_Unit_dtls p, Unit_Dtls u where u.Unit_Id=p.Unit_Id and p.Prod_Id=?"
            sqlAdp.Fill(ds, "Units")
            For Each drUnit As DataRow In ds.Tables("Units").Rows
                ' Units are matched by name against the checklist built in clear(); a name missing
                ' from it is skipped, not added.
                Dim iUnit As Integer = clbUnit.Items.IndexOf(drUnit.Item("Unit_Name").ToString)
                If iUnit >= 0 Then clbUnit.SetItemChecked(iUnit, True)
            Next
            sqlCmd.CommandText = "select s.Supplier_Name, p.Supplier_Id, p.Sup_Rate from Product_SupProvider_dtls p, Supplier_Details_tb s where s.Supplier_ID=p.Supplier_Id and p.Prod_Id=?"
            sqlAdp.Fill(ds, "Sup")
            For Each drSup As DataRow In ds.Tables("Sup").Rows
                ' Rate grids hold name, ID and rate in columns 0 to 2; setSuppliers, btnAddCust
                ' and Save read the ID from column 1 and the rate from column 2.
                dgvSupRate.Rows.Add(drSup.Item(0).ToString, drSup.Item(1).ToString, drSup.Item(2).ToString)
            Next
            sqlCmd.CommandText = "select c.Customer_Name, p.Customer_Id, p.Cust_Rate from Product_CustProvider_dtls p, Customer_Details_tb c where c.Customer_ID=p.Customer_Id and p.Prod_Id=?"
            sqlAdp.Fill(ds, "Cust")
            For Each drCust As DataRow In ds.Tables("Cust").Rows
                dgvCustRate.Rows.Add(drCust.Item(0).ToString, drCust.Item(1).ToString, drCust.Item(2).ToString)
            Next
            con.Close()
        Catch ex As Exception
            ' On error the form keeps whatever was filled before the failing query, and the
            ' message goes only to the log.
            con.Close()
            writeinLog("Error in Retriving Product Data - " & ex.Message)
        End Try
    End Sub

    Private Sub frmProductDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' clear() must run first: it refills the lists that Refershdata selects in.
        clear()
        Refershdata()
        ' The name is locked in Details mode; other fields stay editable but cannot be saved
        ' there.
        txtProdNM.Enabled = (strMode <> "Details")
        txtProdNM.Select()
    End Sub

    Private Sub txtNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrice.KeyPress, txtTax1.KeyPress, txtTax2.KeyPress, txtTax3.KeyPress, txtOpStock.KeyPress, txtWQty.KeyPress, txtCustRate.KeyPress
        ' A key that Validation.IsNumeric rejects is replaced by Chr(0), which stops the text box
        ' from taking it.
        If Not Validation.IsNumeric(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Opens frmAddMoreSupplier on the suppliers listed here; its Save hands the list back through
    ''' setSuppliers.
    ''' </summary>
    Private Sub btnAddSup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSup.Click
        frmAddMoreSupplier.strPageFrom = "Prod"
        ' strUniqueId passes the product ID, which is empty for a product not yet saved.
        frmAddMoreSupplier.strUniqueId = strProdId
        frmAddMoreSupplier.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Takes the supplier list of frmAddMoreSupplier (name, ID), keeping the rate of a supplier
    ''' already listed.
    ''' </summary>
    Friend Sub setSuppliers(ByVal dgvFrom As DataGridView)
        ' Rates already typed are kept by supplier ID before the grid is rebuilt in the order of
        ' dgvFrom; with supplier 7 at 120 listed and suppliers 7 and 9 returned, 7 keeps 120, 9
        ' gets an empty rate, which Save stores as 0, and any supplier not returned is dropped.
        Dim dicRate As New Dictionary(Of String, String)
        For Each dgvRow As DataGridViewRow In dgvSupRate.Rows
            dicRate(dgvRow.Cells(1).Value.ToString) = dgvRow.Cells(2).Value & ""
        Next
        dgvSupRate.Rows.Clear()
        For Each dgvRow As DataGridViewRow In dgvFrom.Rows
            Dim strSupID As String = dgvRow.Cells(1).Value & ""
            ' Rows of dgvFrom with no supplier ID are left out.
            If strSupID = "" Then Continue For
            Dim strRate As String = ""
            If dicRate.ContainsKey(strSupID) Then strRate = dicRate(strSupID)
            dgvSupRate.Rows.Add(dgvRow.Cells(0).Value & "", strSupID, strRate)
        Next
    End Sub

    Private Sub btnAddCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCust.Click
        ' The customer is found by exact name; a name not in Customer_Details_tb does nothing.
        Dim strCustID As String = GetValuefromID("Customer_ID", "Customer_Details_tb", "Customer_Name='" & StrQuoteReplace(Trim(cmbCust.Text)) & "'")
        If strCustID = "" Then Exit Sub
        For Each dgvRow As DataGridViewRow In dgvCustRate.Rows
            ' A customer already listed only has its rate replaced, and the inputs are kept
            ' because the sub exits before clearing them.
            If dgvRow.Cells(1).Value.ToString = strCustID Then
                dgvRow.Cells(2).Value = Val(txtCustRate.Text)
                Exit Sub
            End If
        Next
        ' Val turns the rate text into a number, so an empty box gives 0 and 12.5 stays 12.5.
        dgvCustRate.Rows.Add(Trim(cmbCust.Text), strCustID, Val(txtCustRate.Text))
        cmbCust.Text = ""
        txtCustRate.Text = ""
    End Sub

    Private Sub dgvRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvSupRate.KeyDown, dgvCustRate.KeyDown
        ' Delete removes the selected party from the rate list.
        Dim dgv As DataGridView = sender
        ' Delete is ignored while a cell is being edited, so it still deletes text inside the
        ' cell.
        If e.KeyCode = Keys.Delete And dgv.CurrentRow IsNot Nothing And Not dgv.IsCurrentCellInEditMode Then
            dgv.Rows.Remove(dgv.CurrentRow)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Product name and first size identify a product for the documents, so that pair is unique.
    ''' The child rows are written anew from the form.
    ''' </summary>
    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Dim sqlCmd As New OleDbCommand
        Dim tnx As OleDbTransaction = Nothing
        Dim strUnitId As String
        ' Checks run in the order name, unit, duplicate; the first failure shows its message,
        ' focuses the field and stops before anything is written.
        If isBlank(txtProdNM.Text) Then
            showInfo("Please Enter Product Name")
            txtProdNM.Select()
            Exit Sub
        End If
        ' The unit must be a name present in Unit_Dtls; typed text matching no unit is refused.
        strUnitId = GetValuefromID("Unit_Id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(Trim(cmbUnit.Text)) & "'")
        If strUnitId = "" Then
            showInfo("Please Select Unit")
            cmbUnit.Select()
            Exit Sub
        End If
        ' Prod_Id<>Val(strProdId) lets a product keep its own name and size; for a new product Val
        ' of the empty ID is 0, so every row with another ID is compared.
        If isNoPresent("Prod_Id", "Product_Details_tb", "Product_Name='" & StrQuoteReplace(Trim(txtProdNM.Text)) & "' and Product_size1='" & StrQuoteReplace(Trim(txtSize1.Text)) & "' and Prod_Id<>" & Val(strProdId)) Then
            showInfo("Product Already Exist")
            txtProdNM.Select()
            Exit Sub
        End If
        ' Ends a pending edit so a rate still being typed in dgvSupRate reaches its cell before
        ' the rows are read.
        dgvSupRate.EndEdit()
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tnx = con.BeginTransaction
            sqlCmd.Connection = con
            sqlCmd.Transaction = tnx
            If strProdId = "" Then
                ' The date comes from strCurrDate inside the SQL text, not from a parameter, so
                ' the insert has 17 ? marks and the update 18, the last being Prod_Id.
                sqlCmd.CommandText = "insert into Product_Details_tb(Product_Name,Product_Code,Product_size1,Product_size2,Product_size3,Prod_HSN,Prod_Type,Prod_Location," & _
                    "Product_Description,Product_Price,Tax1,Tax2,Tax3,Unit_Id,Opening_Stock,WQty,CreatedBy,CreationDate) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," & strCurrDate & ")"
            Else
                sqlCmd.CommandText = "update Product_Details_tb set Product_Name=?,Product_Code=?,Product_size1=?,Product_size2=?,Product_size3=?,Prod_HSN=?,Prod_Type=?," & _
                    "Prod_Location=?,Product_Description=?,Product_Price=?,Tax1=?,Tax2=?,Tax3=?,Unit_Id=?,Opening_Stock=?,WQty=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where Prod_Id=?"
            End If
            ' The ? marks are bound by position, in the column order above.
            With sqlCmd.Parameters
                .AddWithValue("@Product_Name", Trim(txtProdNM.Text))
                .AddWithValue("@Product_Code", Trim(txtCode.Text))
                .AddWithValue("@Product_size1", Trim(txtSize1.Text))
                .AddWithValue("@Product_size2", Trim(txtSize2.Text))
                .AddWithValue("@Product_size3", Trim(txtSize3.Text))
                .AddWithValue("@Prod_HSN", Trim(txtHSN.Text))
                .AddWithValue("@Prod_Type", Trim(cmbType.Text))
                .AddWithValue("@Prod_Location", Trim(cmbLocation.Text))
                .AddWithValue("@Product_Description", Trim(txtDesc.Text))
                .AddWithValue("@Product_Price", Val(txtPrice.Text))
                .AddWithValue("@Tax1", Val(txtTax1.Text))
                .AddWithValue("@Tax2", Val(txtTax2.Text))
                .AddWithValue("@Tax3", Val(txtTax3.Text))
                .AddWithValue("@Unit_Id", Val(strUnitId))
                .AddWithValue("@Opening_Stock", Val(txtOpStock.Text))
                .AddWithValue("@WQty", Val(txtWQty.Text))
                ' The same 17th value fills CreatedBy on insert and UpdatedBy on update, since
                ' both sit at that position.
                .AddWithValue("@By", Val(strLoginID))
                ' Prod_Id is added only for an update, matching its trailing where clause.
                If strProdId <> "" Then .AddWithValue("@Prod_Id", Val(strProdId))
            End With
            sqlCmd.ExecuteNonQuery()
            If strProdId = "" Then
                ' The new ID is read inside the same transaction as the largest Prod_Id with this
                ' name created by this login.
                sqlCmd.CommandText = "select max(Prod_Id) from Product_Details_tb where Product_Name=? and CreatedBy=?"
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Product_Name", Trim(txtProdNM.Text))
                sqlCmd.Parameters.AddWithValue("@CreatedBy", Val(strLoginID))
                strProdId = sqlCmd.ExecuteScalar().ToString
            End If
            ' All unit, supplier and customer rows of the product are deleted and written again
            ' from the form; for a new product the deletes find nothing.
            For Each strTable As String In New String() {"Product_Unit_dtls", "Product_SupProvider_dtls", "Product_CustProvider_dtls"}
                sqlCmd.CommandText = "delete from " & strTable & " where Prod_Id=?"
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Prod_Id", Val(strProdId))
                sqlCmd.ExecuteNonQuery()
            Next
            ' The main unit is always one of the product's units.
            Dim lstUnit As New List(Of String)
            lstUnit.Add(strUnitId)
            For Each oUnit As Object In clbUnit.CheckedItems
                Dim strOthUnit As String = GetValuefromID("Unit_Id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(oUnit.ToString) & "'")
                ' Checked names are turned into IDs, skipping unknown names and any ID already
                ' listed; with main unit Box as 3 and Box and Piece (5) checked, rows 3 and 5 are
                ' written.
                If strOthUnit <> "" And Not lstUnit.Contains(strOthUnit) Then lstUnit.Add(strOthUnit)
            Next
            For Each strUnit As String In lstUnit
                sqlCmd.CommandText = "insert into Product_Unit_dtls(Prod_Id,Unit_Id) values(?,?)"
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Prod_Id", Val(strProdId))
                sqlCmd.Parameters.AddWithValue("@Unit_Id", Val(strUnit))
                sqlCmd.ExecuteNonQuery()
            Next
            ' Each listed supplier gets a row; Val of an empty rate cell stores 0.
            For Each dgvRow As DataGridViewRow In dgvSupRate.Rows
                sqlCmd.CommandText = "insert into Product_SupProvider_dtls(Prod_Id,Supplier_Id,Sup_Rate) values(?,?,?)"
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Prod_Id", Val(strProdId))
                sqlCmd.Parameters.AddWithValue("@Supplier_Id", Val(dgvRow.Cells(1).Value & ""))
                sqlCmd.Parameters.AddWithValue("@Sup_Rate", Val(dgvRow.Cells(2).Value & ""))
                sqlCmd.ExecuteNonQuery()
            Next
            For Each dgvRow As DataGridViewRow In dgvCustRate.Rows
                sqlCmd.CommandText = "insert into Product_CustProvider_dtls(Prod_Id,Customer_Id,Cust_Rate) values(?,?,?)"
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Prod_Id", Val(strProdId))
                sqlCmd.Parameters.AddWithValue("@Customer_Id", Val(dgvRow.Cells(1).Value & ""))
                sqlCmd.Parameters.AddWithValue("@Cust_Rate", Val(dgvRow.Cells(2).Value & ""))
                sqlCmd.ExecuteNonQuery()
            Next
            ' Commit comes only after every insert, so a failure at any step rolls back the
            ' product row and all its child rows together.
            tnx.Commit()
            con.Close()
        Catch ex As Exception
            ' After a rollback the error is only logged and the form stays open without the Done
            ' message.
            If tnx IsNot Nothing Then tnx.Rollback()
            con.Close()
            writeinLog("Error in Saving Product - " & ex.Message)
            Exit Sub
        End Try
        ' Confirmation, caller refresh and closing happen only after a successful commit.
        frmDone.ShowDialog(Me)
        refreshCaller()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The main window's stock list, and the product list of the document that opened this form,
    ''' show the saved product.
    ''' </summary>
    Private Sub refreshCaller()
        Dim cmbProd As ComboBox = Nothing
        ' Checking OpenForms first keeps the frmNewMain default instance from being created just
        ' to refresh it.
        If Application.OpenForms.OfType(Of frmNewMain)().Any() Then
            frmNewMain.TotalCount()
            frmNewMain.search()
        End If
        ' The owner's type picks which document's product combo is refilled; any other owner, or
        ' none, ends the sub after the main window step.
        If TypeOf Me.Owner Is frmInvoiceDtls Then
            cmbProd = DirectCast(Me.Owner, frmInvoiceDtls).txtParti
        ElseIf TypeOf Me.Owner Is frmChallanDetails Then
            cmbProd = DirectCast(Me.Owner, frmChallanDetails).txtParti
        ElseIf TypeOf Me.Owner Is frmPurchase_Dtls Then
            cmbProd = DirectCast(Me.Owner, frmPurchase_Dtls).txtParti
        ElseIf TypeOf Me.Owner Is frmGRNDetails Then
            cmbProd = DirectCast(Me.Owner, frmGRNDetails).txtParti
        End If
        If cmbProd Is Nothing Then Exit Sub
        comboFill(cmbProd, "Product_Name", "Product_Details_tb", "")
        ' The combo is then set to the saved name, so the document shows the saved product.
        cmbProd.Text = Trim(txtProdNM.Text)
    End Sub
End Class

' Lists goods received notes (GRNs) in a grid, finds them by GRN number, bill number or supplier
' name, and lets the user add, edit, delete and print them. On load the form sizes itself to the
' screen and calls TotalCount to fill the page-size combo. It then calls search, which builds qry
' and its parameters on the shared sqlSelect command and hands over to fill, which runs them and
' loads dgvSup. The grid's columns are read by position elsewhere: column 1 holds the GRN number
' used by edit, delete and print, column 4 the PO number used by delete, and column 9 the print
' tick. Every database method shares the one connection con, closing it if open and then reopening
' it, so these calls must not nest. The top panel and its label also act as a title bar for
' dragging the form.
Imports System.Data.OleDb
Public Class frmGRNList
    ''' <summary>
    ''' Shared by fill, TotalCount, the delete handler and printGRN; each resets it before use and
    ''' closes it when done.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' search clears and adds this command's parameters and fill then sets its CommandText, so the
    ''' two calls must stay in that order for the placeholders to line up.
    ''' </summary>
    Dim sqlSelect As New OleDbCommand
    ''' <summary>
    ''' fill runs whatever this holds, so its ? placeholders must match the parameters already on
    ''' sqlSelect in count and in order.
    ''' </summary>
    Public qry As String = ""
    ''' <summary>
    ''' Drag state kept between the mouse-down, mouse-move and mouse-up handlers.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub pnlTop_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown
        ' The grab point is stored in the coordinates of the panel or label that was pressed, not
        ' the screen.
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove
        ' The control moves with the form, so e.X minus MouseDownX is the step since the last
        ' move; for example, grabbed at X=30 and now at X=35 moves the form 5 pixels right.
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseUp, Label2.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
    ''' <summary>
    ''' Loads each row of the qry result into dgvSup, looking up the supplier name with one extra
    ''' query per row.
    ''' </summary>
    Public Sub fill()
        Dim sqlAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim Sup_ID As String = ""
        Dim Duty_Allocation As String = ""
        Dim Excise_Gate As String = ""
        Dim CE4_No As String = ""
        Dim GRNID As String = ""
        Dim GRN_No As String = ""
        Dim dDate As String = ""
        Dim Sup_Nm As String = ""
        Dim Sup_Add As String = ""
        Dim ksup As Integer = 0

        ' Rows are cleared first so a new search replaces the old list instead of adding to it.
        dgvSup.Rows.Clear()
        Try
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()

            sqlSelect.Connection = con
            sqlSelect.CommandText = qry
            sqlAdapter.SelectCommand = sqlSelect
            sqlAdapter.Fill(ds, "GRN_Dtls")
            While ksup <= ds.Tables("GRN_Dtls").Rows.Count - 1
                dDate = ""
                ' Val turns the stored supplier ID into a number, so the lookup condition is built
                ' as a numeric comparison.
                Sup_Nm = mdlCmbFunction.GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_Id=" & Val(ds.Tables("GRN_Dtls").Rows(ksup).Item("Supplier_ID")))
                ' Column order is ID, GRN number, GRN date, supplier, PO number, bill number,
                ' note, user, creation date and an unticked print box; the user column shows the
                ' current login name strLoginNm, not a stored value.
                dgvSup.Rows.Add(ds.Tables("GRN_Dtls").Rows(ksup).Item("GRNID"), _
                                ds.Tables("GRN_Dtls").Rows(ksup).Item("GRN_No"), _
                                Format(ds.Tables("GRN_Dtls").Rows(ksup).Item("GRN_Date"), "dd/MM/yyyy"), _
                                Trim(Sup_Nm), ds.Tables("GRN_Dtls").Rows(ksup).Item("PO_No").ToString, ds.Tables("GRN_Dtls").Rows(ksup).Item("Bill_No").ToString, _
                                ds.Tables("GRN_Dtls").Rows(ksup).Item("GRN_Note").ToString, _
                                strLoginNm, Format(ds.Tables("GRN_Dtls").Rows(ksup).Item("CreationDate"), "dd/MM/yyyy"), False)

                ksup += 1
            End While
            ds.Tables("GRN_Dtls").Rows.Clear()
            con.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmGRNList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When strAllwEsc is "True", any close is cancelled unless frmMessgage last recorded "Ok",
        ' so the exit question in picClose_Click decides whether the form actually closes.
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True
            End If
        Else
        End If
    End Sub

    Private Sub frmGRNList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is made 400 pixels narrower and 200 shorter than the primary screen, then
        ' centred; on a 1366x768 screen it becomes 966x568 at (200, 100).
        Dim intscrH As Integer = Screen.PrimaryScreen.Bounds.Width - 400
        Dim intscrV As Integer = Screen.PrimaryScreen.Bounds.Height - 200
        Dim x, y As Integer

        Me.Size = New Size(intscrH, intscrV)
        x = intscrH + 400 - Me.Width
        y = intscrV + 200 - Me.Height
        Me.Location = New System.Drawing.Point(x / 2, y / 2)

        FlowLayoutPanel1.Size = New Size((intscrH - 50), FlowLayoutPanel1.Height)

        ' Inner controls are only resized when the form is wider than 939 pixels; at 966 wide,
        ' Panel3 becomes 366, txtSearch 266 and the grid 891 by 318.
        If intscrH - 600 > 339 Then
            Panel3.Size = New Size(intscrH - 600, Panel3.Height)
            txtSearch.Size = New Size(intscrH - 700, txtSearch.Height)
            dgvSup.Size = New Size(intscrH - 75, intscrV - 250)
            lblMsg.Size = New Size(intscrH - 75, intscrV - 250)
        End If
        txtSearch.Text = ""
        txtSearch.Select()
        ' TotalCount sets the page-size combo's first item, which raises SelectedIndexChanged and
        ' runs a search; the explicit search then loads the list again.
        TotalCount()
        search()
    End Sub
    ''' <summary>
    ''' Counts the GRN rows and offers page sizes in cmbPages: up to 50 rows gives just 50; 51 to
    ''' 499 rows gives one multiple of 50 per started block of 50, so 120 rows gives 50, 100, 150;
    ''' 500 or more gives one multiple of 100 per started block of 500, so 1200 rows gives 100, 200,
    ''' 300.
    ''' </summary>
    Friend Sub TotalCount()
        Dim sqlSelect As New OleDbCommand
        Dim sqlAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim kC As Integer = 0
        Dim fifty_five As Boolean = False
        Dim valpage As Integer = 0
        Try
            cmbPages.Items.Clear()
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            ' Fetches every GRNID only to count the rows returned.
            sqlSelect.CommandText = "select GRNID from GRN_Details_tb "

            sqlAdapter.SelectCommand = sqlSelect
            sqlAdapter.Fill(ds, "Raw_count")
            If Val(ds.Tables("Raw_count").Rows.Count) > 50 Then
                Dim rCount As Integer = Val(ds.Tables("Raw_count").Rows.Count)
                If rCount >= 500 Then
                    fifty_five = True
                    Do
                        valpage = valpage + 1
                        rCount = rCount - 500
                    Loop While rCount > 0
                Else
                    Do
                        valpage = valpage + 1
                        rCount = rCount - 50
                    Loop While rCount > 0
                End If

                For i = 1 To valpage
                    If fifty_five = True Then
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
            sqlAdapter.Dispose()
            con.Close()
            ' Setting the first entry raises SelectedIndexChanged, which runs search with that
            ' page size.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds qry for fill: a blank box lists the newest GRNs by GRNID, otherwise it matches the
    ''' exact GRN number, the exact bill number or a supplier name starting with the text; for
    ''' example, "AB" finds GRN "AB", bill "AB" and suppliers named "ABC Traders".
    ''' </summary>
    Friend Sub search()
        sqlSelect.Parameters.Clear()
        If Validation.isBlank(Trim(txtSearch.Text)) Then
            ' Val(cmbPages.Text) sets the TOP count; an empty or non-numeric combo text gives 0.
            qry = "select  top " & Val(cmbPages.Text) & " * from GRN_Details_tb order by GRNID desc"
        Else
            qry = "Select  top " & Val(cmbPages.Text) & " * from GRN_Details_tb where (GRN_No=? or Bill_No=? or Supplier_ID in" & _
                  "(select Supplier_ID from Supplier_Details_tb where Supplier_Name like ?)) order by GRNID desc"
            ' OleDb binds ? placeholders by position, not by name, so these three must stay in the
            ' order GRN_No, Bill_No, Supplier_Name.
            sqlSelect.Parameters.AddWithValue("@GRN_No", Trim(txtSearch.Text))
            sqlSelect.Parameters.AddWithValue("@Bill_No", Trim(txtSearch.Text))
            sqlSelect.Parameters.AddWithValue("@Supplier_Name", Trim(txtSearch.Text) & "%")
        End If
        fill()
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        frmGRNDetails.strGRNNo = ""
        frmGRNDetails.strFrom = "GRNList"
        ' The details form is modal with this list as owner; the list is not reloaded here after
        ' it closes.
        frmGRNDetails.ShowDialog(Me)
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        Dim iKey As Int32 = Asc(e.KeyChar)
        ' Key code 13 is Enter; the string "13" is converted to a number for the comparison.
        If iKey = "13" Then
            search()
        End If
    End Sub

    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click, EditToolStripMenuItem.Click
        Try
            frmGRNDetails.strFrom = "GRNList"
            ' With no current row, CurrentRow is Nothing and the exception leads to the "Please
            ' Select" message below.
            frmGRNDetails.strGRNNo = dgvSup.Item(1, dgvSup.CurrentRow.Index).Value
            frmGRNDetails.ShowDialog(Me)
        Catch ex As Exception
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Select GRN Details"
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub


    ''' <summary>
    ''' After a Yes/No question, deletes the current GRN in one transaction: it clears PO_Flag on
    ''' the matching PO lines, then removes item codes, GRN lines and the GRN header, children
    ''' before the parent, and finally reloads this list and the main form.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        Dim sqlAdapter As New OleDbDataAdapter
        Dim sqlTrans As OleDbTransaction = Nothing
        Dim sqlSelect As New OleDbCommand

        Try
            ' An empty grid exits before any question or database work.
            If dgvSup.Rows.Count > 0 Then
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = True
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Yes"
                frmMessgage.btnClose.Text = "No"
                frmMessgage.strMsgType = "Info"
                frmMessgage.lblMessage.Text = "Are you sure want to Delete?"
                frmMessgage.ShowDialog(Me)
                Dim sqlSelect1 As New OleDbCommand
                Dim sqlAdapter1 As New OleDbDataAdapter
                Dim ds As New DataSet
                Dim ksup As Integer = 0
                If con.State = ConnectionState.Open Then con.Close()
                con.Open()
                sqlSelect.Connection = con
                sqlSelect1.Connection = con
                ' The connection and transaction open whatever the answer; when the answer is not
                ' "Ok", no statement runs and the commit below ends an empty transaction.
                sqlTrans = con.BeginTransaction
                sqlSelect.Transaction = sqlTrans
                ' OleDb requires every command on a connection with a pending transaction to carry
                ' that transaction, so both commands are enlisted.
                sqlSelect1.Transaction = sqlTrans

                If frmMessgage.strClickbtn = "Ok" Then
                    sqlSelect1.CommandText = "select Prod_Id from GRN_Oth_Details where GRN_No=?"
                    sqlSelect1.Parameters.AddWithValue("@GRN_No", dgvSup.Item(1, dgvSup.CurrentRow.Index).Value.ToString)
                    sqlAdapter1.SelectCommand = sqlSelect1
                    sqlAdapter1.Fill(ds, "tbl_Dtls")
                    ksup = 0
                    ' For each product on the GRN, the PO line with the grid's PO number (column
                    ' 4) and that product has PO_Flag set back to 'False'.
                    While ksup <= ds.Tables("tbl_Dtls").Rows.Count - 1
                        sqlSelect.CommandText = "update PO_Oth_Details set PO_Flag='False'  where  PO_No=? and Prod_Id=?"
                        sqlSelect.Parameters.Clear()
                        sqlSelect.Parameters.AddWithValue("@PO_No", dgvSup.Item(4, dgvSup.CurrentRow.Index).Value.ToString)
                        sqlSelect.Parameters.AddWithValue("@Prod_Id", ds.Tables("tbl_Dtls").Rows(ksup).Item("Prod_Id"))
                        sqlSelect.ExecuteNonQuery()
                        ksup += 1
                    End While
                    ds.Tables("tbl_Dtls").Rows.Clear()
                    sqlSelect.CommandText = "delete from ItemCode_Details where SrCode Like ?"
                    sqlSelect.Parameters.Clear()
                    ' The pattern is the GRN number plus "/%", so GRN "G12" removes codes "G12/1"
                    ' and "G12/2" but not "G123/1".
                    sqlSelect.Parameters.AddWithValue("@SrCode", dgvSup.Item(1, dgvSup.CurrentRow.Index).Value & "/%")
                    sqlSelect.ExecuteNonQuery()
                    sqlSelect.CommandText = "delete from GRN_Oth_Details where GRN_No=?"
                    sqlSelect.Parameters.Clear()
                    sqlSelect.Parameters.AddWithValue("@GRN_No", dgvSup.Item(1, dgvSup.CurrentRow.Index).Value.ToString)
                    sqlSelect.ExecuteNonQuery()
                    sqlSelect.CommandText = "delete from GRN_Details_tb where GRN_No=?"
                    sqlSelect.Parameters.Clear()
                    sqlSelect.Parameters.AddWithValue("@GRN_No", dgvSup.Item(1, dgvSup.CurrentRow.Index).Value.ToString)
                    sqlSelect.ExecuteNonQuery()
                    frmDone.ShowDialog(Me)
                End If
            Else
                Exit Sub
            End If
            ' Commit is only reached when no statement failed; any error goes to the Catch and
            ' rolls back.
            sqlTrans.Commit()
            txtSearch.Text = ""
            search()
            ' The main form's list is refreshed as well, since it may show the deleted GRN.
            frmNewMain.search()
        Catch ex As Exception
            ' This text is the SQL Server message for a foreign-key conflict; in that case the
            ' user is told the GRN is in use, after the rollback.
            If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "This Entry Already is in Used" & vbNewLine & "Can't Delete this Entry"
                If sqlTrans IsNot Nothing Then sqlTrans.Rollback()
                con.Close()
                frmMessgage.ShowDialog(Me)
                Exit Sub
            Else
                ' Any other error rolls back without a message.
                If sqlTrans IsNot Nothing Then sqlTrans.Rollback()
                Exit Sub
            End If
        End Try
    End Sub
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        ' With strAllwEsc "True" the user must confirm; FormClosing then reads the same answer
        ' from frmMessgage.
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub
    Private Sub picAdd_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseEnter
        ' The hover handlers swap each picture button between its highlighted (_O) and normal
        ' image.
        picAdd.BackgroundImage = My.Resources.Resources.Add_O
    End Sub

    Private Sub picAdd_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseLeave
        picAdd.BackgroundImage = My.Resources.Resources.Add_N
    End Sub

    Private Sub picEdit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseEnter
        picEdit.BackgroundImage = My.Resources.Resources.Edit_New_O
    End Sub

    Private Sub picEdit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseLeave
        picEdit.BackgroundImage = My.Resources.Resources.Edit_New
    End Sub

    Private Sub picDelete_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseEnter
        picDelete.BackgroundImage = My.Resources.Resources.Delete_O
    End Sub

    Private Sub picDelete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseLeave
        picDelete.BackgroundImage = My.Resources.Resources.Delete_N
    End Sub

    Private Sub dgvCust_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvSup.Paint
        ' lblMsg covers the grid while it has no rows and hides once rows exist.
        If dgvSup.RowCount = 0 Then
            lblMsg.Visible = True
        Else
            lblMsg.Visible = False
        End If
    End Sub

    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        ' A new page size reruns the current search with the new TOP count.
        search()
    End Sub

    Private Sub chkSelctAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelctAll.CheckedChanged
        ' Ticks or clears the print column (9) of every row.
        For intRow As Integer = 0 To dgvSup.Rows.Count - 1
            dgvSup.Item(9, intRow).Value = chkSelctAll.Checked
        Next
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click, PrintToolStripMenuItem1.Click
        ' Printing from the menu only goes ahead when strPrintLst is not "False".
        If strPrintLst <> "False" Then picPrint_Click(sender, e)
    End Sub

    Private Sub picPrint_Click(sender As System.Object, e As System.EventArgs) Handles picPrint.Click
        Dim chkCell As Boolean = False
        Dim intRow As Integer
        Dim lstGRNNo As New List(Of String)
        ' Collects the GRN numbers (column 1) of every ticked row, in grid order.
        For intRow = 0 To dgvSup.Rows.Count - 1
            If dgvSup.Item(9, intRow).Value = True Then
                chkCell = True
                lstGRNNo.Add(dgvSup.Item(1, intRow).Value & "")
            End If
        Next
        ' With no row ticked (the tick column is hidden), the current row prints, as in the other lists.
        If chkCell = False AndAlso dgvSup.CurrentRow IsNot Nothing Then
            chkCell = True
            lstGRNNo.Add(dgvSup.Item(1, dgvSup.CurrentRow.Index).Value & "")
        End If
        If chkCell = True Then
            ' True asks printGRN to open the preview viewer rather than print at once.
            printGRN(lstGRNNo, True)
        End If
    End Sub

    ''' <summary>
    ''' Prints GRNs on the program's GRN layout (cryGRN) through the GRN report of the report
    ''' viewer, which reads its lines from the report wizard's grid: one line per received
    ''' product, with the bill, the supplier, the ordered and received quantities, the unit and
    ''' the rate. With bPreview the viewer opens (print, export, e-mail); else it prints at once.
    ''' </summary>
    Friend Sub printGRN(ByVal lstGRNNo As List(Of String), ByVal bPreview As Boolean)
        ' The report takes its lines from the report wizard's shared grid, so that grid is emptied
        ' and given these nine columns first.
        Dim dgvData As DataGridView = frmReportWizard.dgvData
        Dim cmd As New OleDbCommand
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim lstSupp As New List(Of String)
        ' Starting at the extreme dates lets the first row set both bounds; afterwards they hold
        ' the earliest and latest GRN dates printed.
        Dim dtFrom As Date = Date.MaxValue
        Dim dtTo As Date = Date.MinValue
        dgvData.DataSource = Nothing
        dgvData.Columns.Clear()
        For Each strCol As String In New String() {"Bill No", "Bill Date", "Supplier", "Product", "Size", "Ord Qty", "Rec Qty", "Unit", "Rate"}
            dgvData.Columns.Add(strCol, strCol)
        Next
        Try
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            cmd.Connection = con
            ' PO_Qty sums the ordered quantity of the same product on the GRN's PO, giving an
            ' ordered figure to set against the received Qty.
            cmd.CommandText = "select g.Bill_No, g.Bill_Date, g.GRN_Date, s.Supplier_Name, p.Product_Name, p.Product_size1, " & _
                "(select sum(Qty) from PO_Oth_Details where PO_No=g.PO_No and Prod_Id=o.Prod_Id) as PO_Qty, o.Qty, " & _
                "(select Unit_Name from Unit_Dtls where Unit_Id=o.Unit_Id) as Unit_Name, o.Rate " & _
                "from GRN_Details_tb g, GRN_Oth_Details o, Supplier_Details_tb s, Product_Details_tb p " & _
                "where o.GRN_No=g.GRN_No and s.Supplier_ID=g.Supplier_ID and p.Prod_Id=o.Prod_Id and g.GRN_No=? order by o.GRN_Oth_ID"
            adp.SelectCommand = cmd
            For Each strGRNNo As String In lstGRNNo
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", strGRNNo)
                ' Each Fill adds to the same "GRN" table, so lines come out grouped by GRN in list
                ' order and by line ID within each GRN.
                adp.Fill(ds, "GRN")
            Next
            con.Close()
            For Each r As DataRow In ds.Tables("GRN").Rows
                dgvData.Rows.Add(r("Bill_No") & "", Format(r("Bill_Date"), "dd/MM/yyyy"), r("Supplier_Name") & "", r("Product_Name") & "", r("Product_size1") & "", r("PO_Qty") & "", r("Qty") & "", r("Unit_Name") & "", r("Rate") & "")
                ' Each supplier name is kept once, in first-seen order, for the header joined
                ' below.
                If Not lstSupp.Contains(r("Supplier_Name") & "") Then lstSupp.Add(r("Supplier_Name") & "")
                If r("GRN_Date") < dtFrom Then dtFrom = r("GRN_Date")
                If r("GRN_Date") > dtTo Then dtTo = r("GRN_Date")
            Next
        Catch ex As Exception
            con.Close()
            MsgBox("Error in print :  " & ex.Message.ToString)
            Exit Sub
        End Try
        ' When none of the GRNs has any lines, no report is shown or printed.
        If dgvData.Rows.Count = 0 Then Exit Sub
        ' The report header reads its supplier and date range from these wizard controls, so they
        ' are filled before reportGRN runs.
        frmReportWizard.cmbCrit1.Text = String.Join(", ", lstSupp)
        frmReportWizard.dtpStart.Value = dtFrom
        frmReportWizard.dtpEnd.Value = dtTo
        rptReporting.Text = "GRN - Print Preview"
        rptReporting.reportGRN()
        If bPreview Then
            rptReporting.ShowDialog(Me)
        Else
            rptReporting.CrystalReportViewer1.PrintReport()
        End If
        ' The wizard grid's columns are cleared after the viewer closes or printing is sent.
        dgvData.Columns.Clear()
    End Sub

    Private Sub dgvSup_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSup.CellContentClick
        ' Clicking the print column toggles the tick; new rows start as False from fill.
        If e.ColumnIndex = 9 Then
            If dgvSup.Item(9, e.RowIndex).Value = False Then
                dgvSup.Item(9, e.RowIndex).Value = True
            Else
                dgvSup.Item(9, e.RowIndex).Value = False
            End If
        End If
    End Sub
End Class

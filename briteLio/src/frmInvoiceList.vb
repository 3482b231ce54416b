Imports System.Data.OleDb

''' <summary>
''' Windows form that lists invoices in the dgvInv grid and is the entry point for adding, editing,
''' deleting and printing them. It can be dragged by its top panel.
''' </summary>
Public Class frmInvoiceList

    ''' <summary>
    ''' This one connection is shared by fill, TotalCount and picDelete_Click. Each of them closes
    ''' it if it is open, then reopens it, so every call starts from a fresh open state.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Reused by fill. TotalCount and picDelete_Click declare their own local sqlSelect, which
    ''' hides this field inside those methods.
    ''' </summary>
    Dim sqlSelect As New OleDbCommand
    ''' <summary>
    ''' search writes the SQL text here and fill executes it. Whatever qry holds when fill runs
    ''' decides what the grid shows.
    ''' </summary>
    Public qry As String = ""
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' These are the cursor offsets inside pnlTop or Label1 at the moment the left button went
    ''' down. pnlTop_MouseMove needs them to keep the same point of the form under the cursor.
    ''' </summary>
    Dim MouseDownX, MouseDownY As Integer
    ''' <summary>
    ''' Passed on unchanged to frmInvoiceDtls.strType when adding or editing; nothing else in this
    ''' form reads it.
    ''' </summary>
    Friend strType As String = ""

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, Label1.MouseDown
        ' Only the left button starts a drag, so right-clicking the title area leaves the form
        ' where it is.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        IsFormBeingDragged = True
        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, Label1.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            ' The form moves by the cursor's change since the press. For example, with the form at
            ' (100,200), a press at (10,5) and a move to (30,8), the form goes to (120,203).
            ' Because pnlTop moves with the form, the next event's offsets are measured against
            ' the new position.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, Label1.MouseUp
        ' Dragging ends only on a left-button release, matching the left-only start in
        ' pnlTop_MouseDown.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds dgvInv from the query in qry. The grid is cleared first, so an empty result leaves
    ''' it empty. Any exception is caught with no message, so the grid keeps whatever rows were
    ''' added before the failure.
    ''' </summary>
    Sub fill()
        Dim oSDA As New OleDbDataAdapter
        Dim oDS As New DataSet
        Dim strPrefix As String = ""
        Dim i As Integer = 0
        dgvInv.Rows.Clear()
        Try
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            sqlSelect.CommandText = qry
            oSDA.SelectCommand = sqlSelect
            ' The rows land in a table named "Inv_Dtls", and the loop below reads columns by name
            ' from it.
            oSDA.Fill(oDS, "Inv_Dtls")
            ' The stored Inv_No is "year-number"; without the year prefix only the number is shown.
            Dim InvYrPreIDSet As String = GetValuefromID("Inv_YrPreFix", "Company_Details_tb", "CompId=" + strCmpId)
            ' This runs i from 0 to Rows.Count - 1. With zero rows the condition is false at once
            ' and nothing is added.
            While Not i > oDS.Tables("Inv_Dtls").Rows.Count - 1
                If InvYrPreIDSet <> "True" Then
                    ' Split on "-" shows only the second piece, so "A-15" displays as "15" and
                    ' "A-15-2" also displays as "15". An Inv_No without a hyphen has no element 1,
                    ' which throws and ends fill through the Catch.
                    Dim InvNo() As String = oDS.Tables("Inv_Dtls").Rows(i).Item("Inv_No").ToString().Split("-"c)
                    strPrefix = InvNo(1)
                Else
                    strPrefix = oDS.Tables("Inv_Dtls").Rows(i).Item("Inv_No").ToString()
                End If
                ' Column 0 keeps the stored Inv_No for edit, delete and print.
                dgvInv.Rows.Add(oDS.Tables("Inv_Dtls").Rows(i).Item("Inv_No"), _
                                strPrefix, _
                                oDS.Tables("Inv_Dtls").Rows(i).Item("Challan_No").ToString(), _
                                Format(oDS.Tables("Inv_Dtls").Rows(i).Item("Inv_Date"), "dd/MM/yyyy"), _
                                oDS.Tables("Inv_Dtls").Rows(i).Item("Customer_Name"), _
                                oDS.Tables("Inv_Dtls").Rows(i).Item("Grd_Amt"), _
                                oDS.Tables("Inv_Dtls").Rows(i).Item("RepId"), _
                                oDS.Tables("Inv_Dtls").Rows(i).Item("c.Customer_ID").ToString(), _
                                oDS.Tables("Inv_Dtls").Rows(i).Item("Inv_Id").ToString())
                i = i + 1
            End While
            ' The DataSet and adapter exist only for this call, so they are released once the grid
            ' holds its own copy of the values.
            oDS.Tables("Inv_Dtls").Rows.Clear()
            oDS.Dispose()
            oSDA.Dispose()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When strAllwEsc is "True", the close goes through only if frmMessgage.strClickbtn is "Ok".
    ''' picClose_Click sets that by asking the user first. Any other value cancels the close.
    ''' </summary>
    Private Sub frmInvoiceList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        Else
            Me.Dispose()
        End If
    End Sub
    Private Sub frmInvoiceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picLoading.Visible = False
        ' TotalCount sets cmbPages.SelectedIndex, which raises cmbPages_SelectedIndexChanged and
        ' runs search once already. The explicit search after clearing txtSearch makes the first
        ' listing the unfiltered working-year one.
        TotalCount()
        txtSearch.Text = ""
        txtSearch.Select()

        search()

        ' Permission flags here are compared as the strings "True" and "False", not as Booleans.
        If strPrintLst = "False" Then PrintToolStripMenuItem1.Enabled = False Else PrintToolStripMenuItem1.Enabled = True

        If bInv = True Then
            AddToolStripMenuItem.Enabled = True
            picAdd.Visible = True
        Else
            AddToolStripMenuItem.Enabled = False
            picAdd.Visible = False
        End If
        If bInvEdit = True Then
            EditToolStripMenuItem.Enabled = True
            picEdit.Visible = True
        Else
            EditToolStripMenuItem.Enabled = False
            picEdit.Visible = False
        End If
        ' The delete picture depends only on bInvDel. The menu item additionally needs strDelAllw
        ' to be "True", so the two can differ.
        If bInvDel = True Then
            picDelete.Visible = True
            If strDelAllw = "True" Then
                DeleteToolStripMenuItem.Enabled = True
            Else
                DeleteToolStripMenuItem.Enabled = False
            End If
        Else
            picDelete.Visible = False
            DeleteToolStripMenuItem.Enabled = False
        End If
        ' "TExp" mode turns off print, edit and delete after the permission checks above,
        ' overriding them. Add is left as the permissions set it.
        If strModeDtls = "TExp" Then
            picPrint.Visible = False
            picEdit.Visible = False
            picDelete.Visible = False
            EditToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem1.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fills cmbPages with row-limit choices based on the number of rows in Inv_Details_tb across
    ''' all years. Selecting the first choice then triggers a search.
    ''' </summary>
    Friend Sub TotalCount()
        Dim sqlSelect As New OleDbCommand
        Dim oSDA As New OleDbDataAdapter
        Dim oDS As New DataSet
        Dim total As Integer = 0
        Dim flag500 As Boolean = False
        Dim rs As Integer = 0
        Try
            cmbPages.Items.Clear()
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            sqlSelect.CommandText = "select Inv_Id from Inv_Details_tb "
            oSDA.SelectCommand = sqlSelect
            oSDA.Fill(oDS, "Raw_count")
            ' Page sizes: 50 a step below 500 invoices, 100 a step from 500 up.
            If Val(oDS.Tables("Raw_count").Rows.Count) > 50 Then
                total = CInt(Val(oDS.Tables("Raw_count").Rows.Count))
                If total >= 500 Then
                    flag500 = True
                    Do
                        rs += 1
                        total = total - 500
                    Loop Until total <= 0
                Else
                    Do
                        rs += 1
                        total = total - 50
                    Loop Until total <= 0
                End If
                For i = 1 To rs
                    If flag500 = True Then
                        cmbPages.Items.Add(i * 100)
                    Else
                        cmbPages.Items.Add(i * 50)
                    End If
                Next
            Else
                cmbPages.Items.Add(50)
            End If
            oDS.Tables("Raw_count").Rows.Clear()
            oDS.Dispose()
            oSDA.Dispose()
            con.Close()
            ' Moving from no selection to index 0 raises SelectedIndexChanged, and that handler
            ' calls search.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With search text, matches the invoice number of the working year exactly or a customer name
    ''' starting with the text; without text, lists the working year's invoices.
    ''' </summary>
    Friend Sub search()
        If Not Validation.isBlank(Trim(txtSearch.Text)) Then
            ' Val(cmbPages.Text) becomes the TOP row cap, and doubling single quotes keeps the
            ' typed text inside the SQL literals. For example, text "15" with strInvYear "Y"
            ' matches Inv_No 'Y-15' or '15', or any customer name starting with "15". The name
            ' match has no InvYear condition, so it reaches all years.
            qry = "select top " & Val(cmbPages.Text) & " * from Customer_Details_tb c,Inv_Details_tb i where i.Customer_Id=c.Customer_Id and ((i.Inv_No='" & Replace(strInvYear, "'", "''") & "-" & Replace(Trim(txtSearch.Text), "'", "''") & "' ) or (i.Inv_No='" & Replace(Trim(txtSearch.Text), "'", "''") & "' ) or (Customer_Name like '" & Replace(Trim(txtSearch.Text), "'", "''") & "%' )) Order by Inv_Id desc "
        Else
            ' Ordering by Inv_Id descending puts the newest invoices first within the TOP limit.
            qry = "select top " & Val(cmbPages.Text) & " * from Customer_Details_tb c,Inv_Details_tb i where i.Customer_Id=c.Customer_Id and InvYear='" & Replace(strInvYear, "'", "''") & "' Order by Inv_Id desc"
        End If
        fill()
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        ' This check repeats the permission test because the menu item's handler is reached
        ' through the same method as the picture.
        If bInv = False Then Exit Sub
        ' Invoices can't be added until a starting invoice number exists for the working year.
        ' When isNoPresent returns False, only a message is shown.
        If isNoPresent("Inv_StartId", "Inv_No_Setting", " Inv_Setting_Year='" & Replace(strInvYear, "'", "''") & "' ") = False Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Enter Starting Invoice No."
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        frmInvoiceDtls.strFrom = "InvList"
        frmInvoiceDtls.strType = strType
        ' An empty strInvNo is what this form passes to open frmInvoiceDtls for a new invoice.
        ' Edit passes the stored Inv_No instead.
        frmInvoiceDtls.strInvNo = ""
        frmInvoiceDtls.ShowDialog(Me)
        ' search runs after the modal dialog closes, so a newly saved invoice appears in the list.
        search()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            search()
        End If
    End Sub

    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click, EditToolStripMenuItem.Click
        Try
            frmMessgage.strMsgType = "Info"
            ' Column 0 holds the stored Inv_No, not the displayed number. With no current row,
            ' CurrentRow is Nothing and the exception lands in the Catch, which shows the "select"
            ' message. Errors raised inside frmInvoiceDtls or search show the same message.
            frmInvoiceDtls.strInvNo = dgvInv.Item(0, dgvInv.CurrentRow.Index).Value
            frmInvoiceDtls.strFrom = "InvList"
            frmInvoiceDtls.strType = strType
            frmInvoiceDtls.ShowDialog(Me)
            search()
        Catch ex As Exception
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Select Invoice Details"
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub

    ''' <summary>
    ''' The invoice's lines, order references and header go in one transaction.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        Dim db As OleDbTransaction = Nothing
        Dim sqlSelect As New OleDbCommand
        Try
            ' Nothing happens if the grid is empty or has no current row, so no confirmation is
            ' shown.
            If dgvInv.Rows.Count = 0 Or dgvInv.CurrentRow Is Nothing Then Exit Sub
            Dim strInvNo As String = dgvInv.Item(0, dgvInv.CurrentRow.Index).Value.ToString()
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            ' The later settings override the earlier ones, so the dialog ends with visible "Yes"
            ' and "No" buttons. Choosing "Yes" is read back as strClickbtn "Ok".
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Text = "Yes"
            frmMessgage.btnClose.Text = "No"
            frmMessgage.strMsgType = "Info"
            frmMessgage.lblMessage.Text = "Are you sure want to Delete?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn <> "Ok" Then Exit Sub

            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            db = con.BeginTransaction()
            sqlSelect.Transaction = db
            sqlSelect.Parameters.Clear()
            ' OleDb binds "?" placeholders by position. This one parameter is reused for all three
            ' statements while only CommandText changes.
            sqlSelect.Parameters.AddWithValue("?", strInvNo)
            ' Rows in Inv_Oth_Details and Inv_OthJobDtls_tb go first. The Inv_Details_tb row for
            ' the invoice is deleted last.
            sqlSelect.CommandText = "delete from Inv_Oth_Details where Inv_No=?"
            sqlSelect.ExecuteNonQuery()
            sqlSelect.CommandText = "delete from Inv_OthJobDtls_tb where Inv_No=?"
            sqlSelect.ExecuteNonQuery()
            sqlSelect.CommandText = "delete from Inv_Details_tb where Inv_No=?"
            sqlSelect.ExecuteNonQuery()
            ' Commit runs only after all three deletes succeed. An exception from any of them
            ' skips to the Catch and the rollback.
            db.Commit()
            con.Close()
            frmDone.ShowDialog(Me)
            txtSearch.Text = ""
            search()
            ' Besides this list, the list on frmNewMain is reloaded so it no longer shows the
            ' deleted invoice.
            frmNewMain.search()
        Catch ex As Exception
            ' db is still Nothing if the failure came before BeginTransaction, for example while
            ' opening the connection, so there is nothing to roll back.
            If db IsNot Nothing Then db.Rollback()
        End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            ' Me.Close raises FormClosing, which reads the same strClickbtn and so lets this close
            ' through.
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub picAdd_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseEnter
        ' The hover images swap between the _O and _N resources; the other picture buttons below
        ' follow the same pattern.
        picAdd.BackgroundImage = My.Resources.Add_O
    End Sub
    Private Sub picAdd_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseLeave
        picAdd.BackgroundImage = My.Resources.Add_N
    End Sub
    Private Sub picEdit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseEnter
        picEdit.BackgroundImage = My.Resources.Edit_New_O
    End Sub
    Private Sub picEdit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseLeave
        picEdit.BackgroundImage = My.Resources.Edit_New
    End Sub
    Private Sub picDelete_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseEnter
        picDelete.BackgroundImage = My.Resources.Delete_O
    End Sub
    Private Sub picDelete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseLeave
        picDelete.BackgroundImage = My.Resources.Delete_N
    End Sub
    ''' <summary>
    ''' Opens the invoice print preview; rptInvoice hides picLoading when it is done.
    ''' </summary>
    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click
        Try
            ' Printing needs at least one row. A missing current row throws and is ignored by the
            ' Catch, so picLoading can stay visible.
            If dgvInv.Rows.Count > 0 Then
                picLoading.Visible = True
                rptInvoice.strPrintDefault = True
                rptInvoice.strPrintFrom = "InvList"
                rptInvoice.strInvNo = dgvInv.Item(0, dgvInv.CurrentRow.Index).Value
                ' Column 6 is RepId, the seventh value added per row in fill.
                rptInvoice.strReptID = dgvInv.Item(6, dgvInv.CurrentRow.Index).Value.ToString()
                rptInvoice.strPrintType = strCmpInvType
                rptInvoice.strExport = ""
                rptInvoice.strNameOfRpt = ""
                rptInvoice.ShowDialog(Me)
                picLoading.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The menu item also re-checks strPrintLst before delegating, even though Load already
    ''' disabled it when printing is not allowed.
    ''' </summary>
    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        If strPrintLst = "True" Then
            picPrint_Click(sender, e)
        End If
    End Sub
    Private Sub picPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.MouseEnter
        picPrint.BackgroundImage = My.Resources.Print_O
    End Sub
    Private Sub picPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.MouseLeave
        picPrint.BackgroundImage = My.Resources.Print_N
    End Sub

    Private Sub dgvInv_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvInv.Paint
        ' lblMsg is shown whenever the grid has no rows, which covers both an empty result and a
        ' failed fill.
        If dgvInv.RowCount = 0 Then
            lblMsg.Visible = True
        Else
            lblMsg.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Changing the page size reruns the current search with the new TOP limit, keeping the search
    ''' text.
    ''' </summary>
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub
End Class

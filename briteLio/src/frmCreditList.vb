' Lists credit notes from an OLE DB database in a grid and starts the add, edit, delete, print and
' e-mail actions for the selected row. On load, TotalCount fills the page-size combo from the
' table's row count. search then builds the SELECT text into qry, and fill runs it on the shared
' connection and reloads the grid. Every later refresh goes back through search and fill: Enter in
' the search box, the Show button, a page-size change, or a finished delete. Yes/No answers come
' back from the modal frmMessgage through its strClickbtn field, which these handlers read after
' ShowDialog returns.
Imports System.Data.OleDb
Imports WinJavaCompiler

Public Class frmCreditList

    ''' <summary>
    ''' fill, TotalCount and picDelete_Click all use this one connection. Each closes it if it is
    ''' open and then reopens it, so none of them relies on it staying open between calls.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim sqlSelect As New OleDbCommand
    ''' <summary>
    ''' fill executes whatever text is here, so search must set it before fill runs.
    ''' </summary>
    Public qry As String = ""
    ''' <summary>
    ''' Handed unchanged to frmCreditNote when adding or editing.
    ''' </summary>
    Friend strType As String = ""
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Cursor position inside pnlTop or Label1 at the moment the left button went down, in that
    ''' control's client coordinates.
    ''' </summary>
    Dim MouseDownX, MouseDownY As Integer
    ''' <summary>
    ''' Credit-note numbering setting read in Load and compared with "auto" in search.
    ''' </summary>
    Dim strPONoSettin As String = ""
    ''' <summary>
    ''' Only the left button starts a drag.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, Label1.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        IsFormBeingDragged = True
        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub
    ''' <summary>
    ''' The control moves with the form, so e.X - MouseDownX is the movement since the last move.
    ''' For example, a press at X=10 and a move to X=15 shifts the form 5 pixels right, which puts
    ''' the cursor back at X=10.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, Label1.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Only releasing the left button ends the drag.
    ''' </summary>
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, Label1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' Runs qry into the DataSet table Inv_Dtls and adds one grid row per record. The grid is
    ''' cleared first, so if an exception occurs it keeps only the rows added before it.
    ''' </summary>
    Sub fill()
        Dim oSDA As New OleDbDataAdapter
        Dim oDS As New DataSet
        Dim ID As String = ""
        Dim strName As String = ""
        Dim strPONo As String = ""
        Dim strInvNo1 As String = ""

        Dim i As Integer = 0
        dgvInv.Rows.Clear()
        Try
            ' Closing before reopening lets this run whatever state an earlier call left the
            ' connection in.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            sqlSelect.CommandText = qry
            oSDA.SelectCommand = sqlSelect
            oSDA.Fill(oDS, "Inv_Dtls")
            Dim strPrefix As String = ""
            ' The result for column Crd_YrPreFix of Company_Details_tb, with condition
            ' CompId=strCmpId, is compared below with the text "True".
            Dim InvYrPreIDSet As String = GetValuefromID("Crd_YrPreFix", "Company_Details_tb", "CompId=" + strCmpId)
            ' The Inv_No stored by this program is the year, a hyphen and the number, as search
            ' builds it; when Crd_YrPreFix is not "True" only the part after the first hyphen is
            ' shown. An Inv_No with no hyphen makes InvNo(1) throw, the Catch reports it,
            ' and the grid keeps only the rows added so far.
            While Not i > oDS.Tables("Inv_Dtls").Rows.Count - 1
                If InvYrPreIDSet <> "True" Then
                    Dim InvNoID As String = oDS.Tables("Inv_Dtls").Rows(i).Item("Inv_No").ToString()
                    Dim InvNo() As String = InvNoID.Split("-"c)
                    ' Only the piece at index 1 is shown. "A-15" gives "15", and "A-15-B" also
                    ' gives "15".
                    strPrefix = InvNo(1)
                Else
                    strPrefix = oDS.Tables("Inv_Dtls").Rows(i).Item("Inv_No").ToString()
                End If
                With dgvInv
                    ' Crd_No fills both column 0 and column 1. Edit and delete read column 0 and
                    ' print reads column 1. Customer_ID is looked up by the name c.Customer_ID,
                    ' which depends on how the select * in search names the Customer_Id columns of
                    ' its two tables. Changing the alias c there breaks this lookup.
                    .Rows.Add(oDS.Tables("Inv_Dtls").Rows(i).Item("Crd_No"), _
                              oDS.Tables("Inv_Dtls").Rows(i).Item("Crd_No"), _
                              strPrefix, _
                              Format(oDS.Tables("Inv_Dtls").Rows(i).Item("Crd_Date"), "dd/MM/yyyy"), _
                              oDS.Tables("Inv_Dtls").Rows(i).Item("Customer_Name"), _
                              oDS.Tables("Inv_Dtls").Rows(i).Item("Grd_Amt"), _
                              oDS.Tables("Inv_Dtls").Rows(i).Item("RepId"), _
                              oDS.Tables("Inv_Dtls").Rows(i).Item("c.Customer_ID").ToString(), _
                              oDS.Tables("Inv_Dtls").Rows(i).Item("Crd_Id").ToString())
                End With
                i = i + 1
            End While
            ' The grid keeps its own copies of the values, so the DataSet and adapter can be
            ' released once the loop ends.
            oDS.Tables("Inv_Dtls").Rows.Clear()
            oDS.Dispose()
            oSDA.Dispose()
            con.Close()
        Catch ex As Exception
            ' Any failure, including a missing column name, is shown as a message, and the rows
            ' already added stay in the grid.
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' When strAllwEsc is "True", the close goes ahead only if the last answer frmMessgage recorded
    ''' is "Ok". picClose_Click records that answer just before it calls Close.
    ''' </summary>
    Private Sub frmCreditList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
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
    Private Sub frmCreditList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picLoading.Visible = False
        ' TotalCount sets cmbPages.SelectedIndex, which raises SelectedIndexChanged and runs
        ' search once before strPONoSettin is read. The search call below runs it again with the
        ' search box emptied.
        TotalCount()
        ' Read for the current company (strCmpId) and year (strInvYear).
        strPONoSettin = GetValuefromID("Crd_IDSett", "CreditNote_No_Setting", " Cmp_ID=" + strCmpId + " and  Crd_Setting_Year=" + strInvYear)
        txtSearch.Text = ""
        txtSearch.Select()

        search()

        If strPrintLst = "False" Then PrintToolStripMenuItem1.Enabled = False Else PrintToolStripMenuItem1.Enabled = True

        ' These checks only switch items on. When a flag is False, nothing here turns the item
        ' off, so it keeps the state it had before Load.
        If bCrd = True Then
            AddToolStripMenuItem.Enabled = True
            picAdd.Visible = True
        End If
        If bCrdEdit = True Then
            EditToolStripMenuItem.Enabled = True
            picEdit.Visible = True
        End If
        ' picDelete appears whenever bCrdDel is True, but the Delete menu item also needs
        ' strDelAllw to be "True".
        If bCrdDel = True Then
            picDelete.Visible = True
            If strDelAllw = "True" Then
                DeleteToolStripMenuItem.Enabled = True
            Else
                DeleteToolStripMenuItem.Enabled = False
            End If

        End If
        ' Runs after the permission checks, so TExp mode hides print, edit and delete whatever the
        ' flags say, while Add stays available.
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
    ''' Builds the page-size choices from the row count of all of CreditNote_Details_tb, for every
    ''' year. With 120 rows the loop subtracts 50 three times (70, 20, -30), so rs=3 and the items
    ''' are 50, 100, 150. With 1200 rows it subtracts 500 three times, and the items are 100, 200,
    ''' 300 rather than multiples of 500. With 50 rows or fewer there is a single item, 50.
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
            sqlSelect.CommandText = "select Crd_Id from CreditNote_Details_tb "
            oSDA.SelectCommand = sqlSelect
            oSDA.Fill(oDS, "Raw_count")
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
            ' Selecting the first item raises SelectedIndexChanged, which runs search.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Text in the search box matches records whose Inv_No equals strInvYear, a hyphen and the
    ''' text, or whose Customer_Name starts with the text. Single quotes are doubled so the text
    ''' stays inside the SQL literal. For example, with strInvYear Y and text 15 it finds Inv_No
    ''' "Y-15" or names beginning "15". A blank box lists the year's credit notes by InvYear. Every
    ''' variant takes the first Val(cmbPages.Text) rows, newest Crd_Id first.
    ''' </summary>
    Friend Sub search()
        If Not Validation.isBlank(Trim(txtSearch.Text)) Then
            ' Both branches build the same text, so the value of strPONoSettin does not change the
            ' query.
            If strPONoSettin = "auto" Then
                qry = "select top " & Val(cmbPages.Text) & " * from Customer_Details_tb c,CreditNote_Details_tb i where i.Customer_Id=c.Customer_Id and ((i.Inv_No='" & strInvYear & "-" & Replace(Trim(txtSearch.Text), "'", "''") & "' ) or (Customer_Name like '" & Replace(Trim(txtSearch.Text), "'", "''") & "%' )) Order by Crd_Id desc "
            Else
                qry = "select top " & Val(cmbPages.Text) & " * from Customer_Details_tb c,CreditNote_Details_tb i where i.Customer_Id=c.Customer_Id and ((i.Inv_No='" & strInvYear & "-" & Replace(Trim(txtSearch.Text), "'", "''") & "' ) or (Customer_Name like '" & Replace(Trim(txtSearch.Text), "'", "''") & "%' )) Order by Crd_Id desc "
            End If

        Else
            qry = "select top " & Val(cmbPages.Text) & " * from Customer_Details_tb c,CreditNote_Details_tb i where i.Customer_Id=c.Customer_Id and InvYear='" & strInvYear & "' Order by Crd_Id desc"
        End If
        fill()
    End Sub
   
    ''' <summary>
    ''' Clearing strCrdNo opens the credit note form with no existing number. The form used is its
    ''' default instance.
    ''' </summary>
    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        frmCreditNote.strFrom = "CrdList"
        frmCreditNote.strType = strType
        frmCreditNote.strCrdNo = ""
        frmCreditNote.ShowDialog(Me)
    End Sub
    

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Character code 13 is Enter.
        If Asc(e.KeyChar) = ("13") Then
            search()
        End If
    End Sub

    ''' <summary>
    ''' Sends column 0's Crd_No to the credit note form and disables cmbInvNo there. With no current
    ''' row, reading CurrentRow.Index throws, and the Catch shows the "select" message instead. The
    ''' grid is not reloaded after the dialog closes.
    ''' </summary>
    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click, EditToolStripMenuItem.Click
        Try
            frmMessgage.strMsgType = "Info"
            frmCreditNote.strCrdNo = dgvInv.Item(0, dgvInv.CurrentRow.Index).Value
            frmCreditNote.cmbInvNo.Enabled = False
            frmCreditNote.strFrom = "CrdList"
            frmCreditNote.strType = strType

            frmCreditNote.ShowDialog(Me)
        Catch ex As Exception
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Select Credit Note Details"
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub

   
    ''' <summary>
    ''' Asks for confirmation first. The transaction begins whatever the answer is, so a "No"
    ''' commits an empty transaction and the list is still reloaded.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        Dim db As OleDbTransaction = Nothing
        Dim sqlSelect As New OleDbCommand
        Try
            ' An empty grid ends the handler before any connection is opened.
            If dgvInv.Rows.Count > 0 Then
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = True
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Yes"
                frmMessgage.btnClose.Text = "No"
                frmMessgage.strMsgType = "Info"
                frmMessgage.lblMessage.Text = "Are you sure want to Delete?"
                frmMessgage.ShowDialog(Me)

                If con.State = ConnectionState.Open Then con.Close()
                con.Open()
                sqlSelect.Connection = con

                db = con.BeginTransaction()
                sqlSelect.Transaction = db
                If frmMessgage.strClickbtn = "Ok" Then
                    sqlSelect.Parameters.Clear()
                    ' Both DELETE statements reuse this single ? parameter, so both remove rows
                    ' for the same Crd_No.
                    sqlSelect.Parameters.AddWithValue("?", dgvInv.Item(0, dgvInv.CurrentRow.Index).Value.ToString())
                    sqlSelect.CommandText = "delete from CreditNote_Details_tb where Crd_No=?"
                    sqlSelect.ExecuteNonQuery()
                    sqlSelect.CommandText = "delete from CreditNote_Oth_Details where Crd_No=?"
                    sqlSelect.ExecuteNonQuery()
                    frmDone.ShowDialog(Me)
                End If
            Else
                Exit Sub
            End If
            ' The connection stays open after Commit until fill, called through search, closes and
            ' reopens it.
            db.Commit()
            txtSearch.Text = ""
            search()
        Catch ex As Exception
            ' A reference-constraint failure rolls back and shows an "in use" warning. Other
            ' errors roll back with no message.
            If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "Invoice Already is in Used" & vbCrLf & "Can't Delete this Invoice"
                If db IsNot Nothing Then db.Rollback()
                con.Close()
                frmMessgage.ShowDialog(Me)
                Exit Sub
            Else
                If db IsNot Nothing Then db.Rollback()
            End If

        End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub
    ''' <summary>
    ''' With strAllwEsc "True", the form closes only after the user confirms. The answer is also
    ''' what FormClosing checks.
    ''' </summary>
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
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub
   
    Private Sub picAdd_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseEnter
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
    ''' Sends column 1's Crd_No to the report form. If there is no current row, the exception is
    ''' replaced by a "select" message.
    ''' </summary>
    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click
        Try
            If dgvInv.Rows.Count > 0 Then
                picLoading.Visible = True
                rptCreditNote.strPrintDefault = True
                rptCreditNote.strPrintFrom = "OrdList"
                rptCreditNote.strCrdNo = dgvInv.Item(1, dgvInv.CurrentRow.Index).Value
                rptCreditNote.strReptID = "4"
                rptCreditNote.strPrintType = strCmpInvType
                rptCreditNote.strExport = ""
                rptCreditNote.strNameOfRpt = ""
                rptCreditNote.ShowDialog(Me)
            End If
        Catch ex As Exception
            MsgBox(If(dgvInv.CurrentRow Is Nothing, "Please Select Credit Note Details", ex.Message), MsgBoxStyle.Exclamation)
        End Try
    End Sub
   
    
    ''' <summary>
    ''' Checks strPrintLst again, even though Load already enables or disables this item from the
    ''' same setting.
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

    ''' <summary>
    ''' Re-evaluated on every repaint, so lblMsg follows the grid's row count after each reload.
    ''' </summary>
    Private Sub dgvInv_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvInv.Paint
        If dgvInv.RowCount = 0 Then
            lblMsg.Visible = True
        Else
            lblMsg.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each new page size reruns the query with the new TOP limit.
    ''' </summary>
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub

    ''' <summary>
    ''' Opens the chosen credit note's print preview and makes its e-mail draft there, as the print
    ''' form's Email button does.
    ''' </summary>
    Private Sub EmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailToolStripMenuItem.Click
        If dgvInv.Rows.Count = 0 Then Exit Sub
        ' The handler is attached to the default rptCreditNote instance only while the modal
        ' ShowDialog inside picPrint_Click is running. Removing it afterwards keeps a plain Print
        ' from also starting an e-mail. With no current row, that dialog never opens and the
        ' handler is simply removed.
        Dim rpt As rptCreditNote = rptCreditNote
        AddHandler rpt.Shown, AddressOf rptEmail_Shown
        picPrint_Click(sender, e)
        RemoveHandler rpt.Shown, AddressOf rptEmail_Shown
    End Sub

    Private Sub rptEmail_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs once the report form is visible and clicks its Email button.
        DirectCast(sender, rptCreditNote).btnEmail.PerformClick()
    End Sub
End Class

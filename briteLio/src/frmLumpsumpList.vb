Imports System.Data.OleDb

''' <summary>
''' Payment List: the lump-sum applications of one type (voucher rows sharing a LumpsumpID other
''' than 0), with the voucher rows of the selected one and the party's unapplied amount.
''' </summary>
Public Class frmLumpsumpList

    ''' <summary>
    ''' Opened and closed around each query in search and fillRows.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' "Sup" lists supplier applications; any other value lists customer ones.
    ''' </summary>
    Friend strType As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX, MouseDownY As Integer

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        IsFormBeingDragged = True
        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub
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
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub frmLumpsumpList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strType = "Sup" Then
            lblHead.Text = "Supplier Payment List"
            colParty.HeaderText = "Supplier Name"
            colDocNo.HeaderText = "Bill No."
        Else
            lblHead.Text = "Customer Payment List"
            colParty.HeaderText = "Customer Name"
            colDocNo.HeaderText = "Inv No."
        End If
        txtSearch.Text = ""
        txtSearch.Select()
        ' Fills the list at once with all applications, since the search box is empty.
        search()
    End Sub

    ''' <summary>The applications, newest first; a search text matches the start of the party name.</summary>
    Friend Sub search()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim strSql As String
        ' Both grids and the credit label are cleared first, so a failed query leaves them empty.
        dgvLump.Rows.Clear()
        dgvRows.Rows.Clear()
        lblCr.Text = ""
        Try
            If strType = "Sup" Then
                ' Grouping by LumpsumpID, party and receipt date gives one row per application
                ' with its voucher count and total. Vouchers with LumpsumpID 0 are left out.
                strSql = "select v.LumpsumpID,v.Supplier_ID as PartyID,p.Supplier_Name as PartyName,v.Recpt_Date,count(v.ReciptId) as Docs,sum(v.Receipt_Amt) as Amt from Sup_ReceptVoucher_Dtls v,Supplier_Details_tb p where p.Supplier_ID=v.Supplier_ID and v.LumpsumpID<>0"
                ' The LIKE value gets "%" appended to the trimmed text, so names starting with the
                ' search text match; the pattern goes in as a parameter rather than into the SQL.
                If Not isBlank(txtSearch.Text) Then strSql = strSql & " and p.Supplier_Name like ?"
                strSql = strSql & " group by v.LumpsumpID,v.Supplier_ID,p.Supplier_Name,v.Recpt_Date"
            Else
                strSql = "select v.LumpsumpID,v.Customer_ID as PartyID,p.Customer_Name as PartyName,v.Recpt_Date,count(v.ReciptId) as Docs,sum(v.Receipt_Amt) as Amt from Cust_ReceptVoucher_Dtls v,Customer_Details_tb p where p.Customer_ID=v.Customer_ID and v.LumpsumpID<>0"
                If Not isBlank(txtSearch.Text) Then strSql = strSql & " and p.Customer_Name like ?"
                strSql = strSql & " group by v.LumpsumpID,v.Customer_ID,p.Customer_Name,v.Recpt_Date"
            End If
            ' The single positional parameter is added only when the LIKE clause was added,
            ' keeping parameters and ? markers in step.
            If Not isBlank(txtSearch.Text) Then cmd.Parameters.AddWithValue("?", Trim(txtSearch.Text) & "%")
            ' Since frmLumpsump takes the maximum plus one for each save, the highest LumpsumpID
            ' is the latest application.
            cmd.CommandText = strSql & " order by v.LumpsumpID desc"
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            da.SelectCommand = cmd
            da.Fill(ds, "Lump")
            con.Close()
            For Each r As DataRow In ds.Tables("Lump").Rows
                ' The first column holds the LumpsumpID and the sixth (index 5) the party ID;
                ' fillRows reads both for its two queries.
                dgvLump.Rows.Add(r("LumpsumpID").ToString, r("PartyName").ToString, Format(r("Recpt_Date"), "dd/MM/yyyy"), r("Docs").ToString, r("Amt").ToString, r("PartyID").ToString)
            Next
        Catch ex As Exception
            con.Close()
        End Try
        ' fillRows works on dgvLump.CurrentRow and does nothing when no row is current.
        If dgvLump.Rows.Count > 0 Then fillRows()
    End Sub

    ''' <summary>The voucher rows of the selected application and its party's unapplied amount.</summary>
    Private Sub fillRows()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim objCr As Object
        dgvRows.Rows.Clear()
        lblCr.Text = ""
        ' No current row means nothing is selected, so the detail grid and label stay empty.
        If dgvLump.CurrentRow Is Nothing Then Exit Sub
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            If strType = "Sup" Then
                cmd.CommandText = "select ReciptId,Recpt_No,Bill_No as DocNo,Receipt_Amt,Payment_Type,Status_Cancel from Sup_ReceptVoucher_Dtls where LumpsumpID=? order by ReciptId"
            Else
                cmd.CommandText = "select ReciptId,Recpt_No,Inv_No as DocNo,Receipt_Amt,Payment_Type,Status_Cancel from Cust_ReceptVoucher_Dtls where LumpsumpID=? order by ReciptId"
            End If
            ' Val of the first column gives the LumpsumpID; the rows are listed in ReciptId order.
            cmd.Parameters.AddWithValue("?", Val(dgvLump.Item(0, dgvLump.CurrentRow.Index).Value))
            da.SelectCommand = cmd
            da.Fill(ds, "Rows")
            For Each r As DataRow In ds.Tables("Rows").Rows
                dgvRows.Rows.Add(r("ReciptId").ToString, r("Recpt_No").ToString, r("DocNo").ToString, r("Receipt_Amt").ToString, r("Payment_Type").ToString, r("Status_Cancel").ToString)
            Next
            ' Parameters are cleared before the credit query reuses the same command, so its one ?
            ' binds to the party ID alone.
            cmd.Parameters.Clear()
            If strType = "Sup" Then
                cmd.CommandText = "select sum(Extr_Amt) from Sup_ExtraLumSum_tb where Supplier_ID=?"
            Else
                cmd.CommandText = "select sum(Extr_Amt) from Cust_ExtraLumSum_tb where Customer_ID=?"
            End If
            ' The credit is the sum of every extra row for the party, not just the leftover of
            ' this application.
            cmd.Parameters.AddWithValue("?", Val(dgvLump.Item(5, dgvLump.CurrentRow.Index).Value))
            objCr = cmd.ExecuteScalar()
            ' A null sum (no extra rows) or a total of 0 or less leaves the label empty.
            If objCr IsNot Nothing AndAlso Not IsDBNull(objCr) AndAlso CDbl(objCr) > 0 Then
                lblCr.Text = "Total Amount Cr. :  Rs. " & CDbl(objCr)
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
        End Try
    End Sub

    Private Sub dgvLump_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLump.CellClick
        ' Any cell click, including one on the row already selected, reloads the voucher rows and
        ' credit.
        fillRows()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Asc of the Enter character is 13, the same value as Keys.Enter, so pressing Enter runs
        ' the search.
        If Asc(e.KeyChar) = Keys.Enter Then
            search()
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

    Private Sub frmLumpsumpList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With strAllwEsc set to "True", the form closes only if the last answer in frmMessgage
        ' was Ok, which picClose_Click asks for first; otherwise it always closes.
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

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        ' Asks before exiting only when strAllwEsc is "True"; the answer stored in
        ' frmMessgage.strClickbtn is what FormClosing then checks.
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
End Class

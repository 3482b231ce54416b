Imports System.Data.OleDb
''' <summary>
''' Purchase order lines not yet fully received: ordered quantity less the quantity of the GRNs made
''' against the same order for the same product, shown when the balance is above zero.
''' </summary>
Public Class frmPurchasePending
    Dim con As New OleDbConnection(constr)
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub frmPurchasePending_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Brought in front of the grid so it covers the grid when no line is pending.
        lblMsg.BringToFront()
        txtSearch.Text = ""
        search()
        txtSearch.Select()
    End Sub

    ''' <summary>
    ''' Lists the pending lines; the search text matches the PO number exactly or the supplier name
    ''' by its start.
    ''' </summary>
    Friend Sub search()
        dgvPend.Rows.Clear()
        Try
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' Each row is one PO line with its header and supplier name. Header and line are
            ' matched on both PO_No and InvYear.
            cmd.CommandText = "select pd.PO_No, pd.PO_Date, s.Supplier_Name, po.Prod_Id, po.Qty from PO_Details_tb pd, PO_Oth_Details po, Supplier_Details_tb s where pd.PO_No=po.PO_No and pd.InvYear=po.InvYear and pd.Supplier_ID=s.Supplier_ID"
            If Trim(txtSearch.Text) <> "" Then
                ' The text "ABC" matches a PO numbered exactly ABC or any supplier whose name
                ' begins with ABC. The two values are added in the same order as the two ? marks,
                ' because the provider binds by position.
                cmd.CommandText &= " and (pd.PO_No=? or s.Supplier_Name like ?)"
                cmd.Parameters.AddWithValue("?", Trim(txtSearch.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtSearch.Text) & "%")
            End If
            ' Newest orders come first by POID, and the lines within an order keep their entry
            ' order.
            cmd.CommandText &= " order by pd.POID desc, po.PO_Oth_ID"
            da.SelectCommand = cmd
            da.Fill(ds, "Pend")
            ' The connection is closed before the per-row lookups below.
            con.Close()
            For Each r As DataRow In ds.Tables("Pend").Rows
                ' The received quantity is the sum of Qty over GRN lines for this product, across
                ' every GRN whose PO_No equals this order's. The PO number goes into the SQL as
                ' text after StrQuoteReplace. With no such GRN the sum is empty, and Val makes it
                ' 0.
                Dim dRecd As Double = Val(GetValuefromID("sum(Qty)", "GRN_Oth_Details", "Prod_Id=" & Val(r("Prod_Id").ToString) & " and GRN_No in (select GRN_No from GRN_Details_tb where PO_No='" & StrQuoteReplace(r("PO_No").ToString) & "')"))
                Dim dBal As Double = Val(r("Qty").ToString) - dRecd
                ' Worked case: ordered 100 and received 30 leaves 70, which is listed. Received
                ' 100 or more leaves 0 or less, and the line is hidden.
                If dBal > 0 Then
                    ' Product name and first size are looked up separately for each listed line.
                    dgvPend.Rows.Add(r("PO_No").ToString, Format(r("PO_Date"), "dd/MM/yyyy"), r("Supplier_Name").ToString, GetValuefromID("Product_Name", "Product_Details_tb", "Prod_Id=" & Val(r("Prod_Id").ToString)), GetValuefromID("Product_size1", "Product_Details_tb", "Prod_Id=" & Val(r("Prod_Id").ToString)), r("Qty").ToString, dRecd.ToString, dBal.ToString)
                End If
            Next
        Catch ex As Exception
            con.Close()
        End Try
        ' Shown when nothing is pending, and also after a failure, since the grid was cleared
        ' first.
        lblMsg.Visible = (dgvPend.Rows.Count = 0)
    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' Only Enter runs the search; typing alone does not refilter.
        If e.KeyCode = Keys.Enter Then search()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

    Private Sub frmPurchasePending_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTitle.MouseMove
        If IsFormBeingDragged Then
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
End Class

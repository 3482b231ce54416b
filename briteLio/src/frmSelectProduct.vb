Imports System.Data.OleDb
''' <summary>
''' Product search dialog of the item lines (strFrom "Inv", "Chl", "PO" or "GRN"). It lists the
''' products linked to the party (strPartyId), or all products when fewer than two are linked, and
''' writes the chosen name and size into strSelectedProd/strSelectedSubHead of the calling form.
''' </summary>
Public Class frmSelectProduct
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' This is the party whose linked products narrow the list. It is read with Val, so an empty or
    ''' non-numeric value becomes 0.
    ''' </summary>
    Friend strPartyId As String = ""
    ''' <summary>
    ''' Any value other than the four handled names writes to no form, and search treats it as a
    ''' customer lookup.
    ''' </summary>
    Friend strFrom As String = ""
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub frmSelectProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller reads its two fields after the dialog closes, so they start as its current
        ' entry; a cancel then leaves the entry as it was.
        Select Case strFrom
            Case "Inv"
                frmInvoiceDtls.strSelectedProd = frmInvoiceDtls.txtParti.Text
                frmInvoiceDtls.strSelectedSubHead = frmInvoiceDtls.cmbSize.Text
            Case "Chl"
                frmChallanDetails.strSelectedProd = frmChallanDetails.txtParti.Text
                frmChallanDetails.strSelectedSubHead = frmChallanDetails.cmbSize.Text
            Case "PO"
                frmPurchase_Dtls.strSelectedProd = frmPurchase_Dtls.txtParti.Text
                frmPurchase_Dtls.strSelectedSubHead = frmPurchase_Dtls.cmbSize.Text
            Case "GRN"
                frmGRNDetails.strSelectedProd = frmGRNDetails.txtParti.Text
                frmGRNDetails.strSelectedSubHead = frmGRNDetails.cmbSize.Text
        End Select
        txtSearch.Text = ""
        ' With the box empty, the first search lists every product, narrowed to the party's links
        ' only when they apply.
        search()
        txtSearch.Select()
    End Sub

    ''' <summary>
    ''' Fills the grid from Product_Details_tb, limited to the party's products (suppliers for PO and
    ''' GRN, customers otherwise) when at least two are linked, and to names starting with the search
    ''' text.
    ''' </summary>
    Private Sub search()
        ' The grid is cleared first, so if the query fails it stays empty instead of showing the
        ' previous results.
        dgvProd.Rows.Clear()
        Try
            Dim strLink As String
            Dim bLinked As Boolean
            If strFrom = "PO" Or strFrom = "GRN" Then
                strLink = "select Prod_Id from Product_SupProvider_dtls where Supplier_Id=?"
                ' The link filter applies only from two links up. A supplier with one linked
                ' product sees the full list, while one with three sees only those three.
                bLinked = Val(GetValuefromID("count(*)", "Product_SupProvider_dtls", "Supplier_Id=" & Val(strPartyId))) >= 2
            Else
                strLink = "select Prod_Id from Product_CustProvider_dtls where Customer_Id=?"
                bLinked = Val(GetValuefromID("count(*)", "Product_CustProvider_dtls", "Customer_Id=" & Val(strPartyId))) >= 2
            End If
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select * from Product_Details_tb where Product_Name like ?"
            ' The trimmed text becomes a prefix pattern. For example, "bolt " gives "bolt%", and
            ' an empty box gives "%", which matches every name.
            cmd.Parameters.AddWithValue("?", Trim(txtSearch.Text) & "%")
            If bLinked Then
                cmd.CommandText &= " and Prod_Id in (" & strLink & ")"
                ' This value is added after the LIKE value because the party ? appears later in
                ' the query text, and OleDb binds by position.
                cmd.Parameters.AddWithValue("?", Val(strPartyId))
            End If
            ' Sorting by name and then by first size keeps the sizes of one product together.
            cmd.CommandText &= " order by Product_Name, Product_size1"
            da.SelectCommand = cmd
            da.Fill(ds, "Prod")
            con.Close()
            For Each r As DataRow In ds.Tables("Prod").Rows
                ' selectProduct reads the name from column 1 and the size from column 2, so this
                ' order must be kept. The price shows two decimals: "12.5" gives "12.50", and a
                ' blank or non-numeric price gives "0.00".
                dgvProd.Rows.Add(r("Prod_Id").ToString, r("Product_Name").ToString, r("Product_size1").ToString, r("Product_size2").ToString, r("Product_size3").ToString, r("Prod_Type").ToString, r("Prod_Location").ToString, r("Prod_HSN").ToString, Format(Val(r("Product_Price").ToString), "0.00"))
            Next
        Catch ex As Exception
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Hands the chosen product's name and first size to the calling form, then closes.
    ''' </summary>
    Private Sub selectProduct()
        ' An empty grid has no current row, so Enter or OK does nothing and the dialog stays open.
        If dgvProd.CurrentRow Is Nothing Then Exit Sub
        ' Appending "" turns a Nothing cell value into an empty string.
        Dim strProd As String = dgvProd.Item(1, dgvProd.CurrentRow.Index).Value & ""
        Dim strSize As String = dgvProd.Item(2, dgvProd.CurrentRow.Index).Value & ""
        Select Case strFrom
            Case "Inv"
                frmInvoiceDtls.strSelectedProd = strProd
                frmInvoiceDtls.strSelectedSubHead = strSize
            Case "Chl"
                frmChallanDetails.strSelectedProd = strProd
                frmChallanDetails.strSelectedSubHead = strSize
            Case "PO"
                frmPurchase_Dtls.strSelectedProd = strProd
                frmPurchase_Dtls.strSelectedSubHead = strSize
            Case "GRN"
                frmGRNDetails.strSelectedProd = strProd
                frmGRNDetails.strSelectedSubHead = strSize
        End Select
        Me.Close()
    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        If e.KeyCode = Keys.Enter Then
            If dgvProd.Rows.Count > 0 Then selectProduct()
        ElseIf e.KeyCode = Keys.Down Then
            dgvProd.Select()
        Else
            ' Every other key reruns the query, including Shift and the arrows other than Down, so
            ' the list follows each keystroke.
            search()
        End If
    End Sub

    Private Sub dgvProd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvProd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter as handled stops the grid from moving to the next row first, so the
            ' highlighted row is the one chosen.
            e.Handled = True
            selectProduct()
        End If
    End Sub

    Private Sub dgvProd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProd.CellDoubleClick
        ' Header double-clicks have RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then selectProduct()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        selectProduct()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

    Private Sub frmSelectProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed on every close, so the grid and fields do not carry over. strFrom
        ' and strPartyId must be set again before each showing.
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
            ' For example, if the form is grabbed at (10, 5) and the pointer is now at (14, 8), it
            ' shifts 4 right and 3 down.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
End Class

Imports System.Data.OleDb
''' <summary>
''' Purchases (goods received) of one product, strProdId, newest first.
''' </summary>
Public Class frmPurchaseHistory
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Set by the caller before the form is shown. Val turns an empty or non-numeric ID into 0,
    ''' which the queries use as the product ID.
    ''' </summary>
    Friend strProdId As String = ""
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub frmPurchaseHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.BringToFront()
        ' The heading joins the product's name and first size with a space.
        lblProd.Text = GetValuefromID("Product_Name", "Product_Details_tb", "Prod_Id=" & Val(strProdId)) & " " & GetValuefromID("Product_size1", "Product_Details_tb", "Prod_Id=" & Val(strProdId))
        fill()
    End Sub

    Private Sub fill()
        dgvHist.Rows.Clear()
        Try
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            ' Closes a connection left open, so Open does not throw.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' Each row is one product line of a GRN, joined to its header on GRN_No. Rows with the
            ' same date show the newest GRN first, by GRNID.
            cmd.CommandText = "select g.GRN_No, g.GRN_Date, g.Supplier_ID, g.PO_No, g.Bill_No, o.Qty, o.Rate, o.GRN_Amt from GRN_Details_tb g, GRN_Oth_Details o where g.GRN_No=o.GRN_No and o.Prod_Id=? order by g.GRN_Date desc, g.GRNID desc"
            ' The single ? takes the product ID.
            cmd.Parameters.AddWithValue("?", Val(strProdId))
            da.SelectCommand = cmd
            da.Fill(ds, "Hist")
            con.Close()
            For Each r As DataRow In ds.Tables("Hist").Rows
                ' The supplier name is looked up separately for each row from its ID.
                Dim strSupp As String = GetValuefromID("Supplier_Name", "Supplier_Details_tb", "Supplier_ID=" & Val(r("Supplier_ID").ToString))
                ' Rate and amount pass through Val and Format, so "12.5" shows as 12.50 and empty
                ' text as 0.00.
                dgvHist.Rows.Add(r("GRN_No").ToString, Format(r("GRN_Date"), "dd/MM/yyyy"), strSupp, r("PO_No").ToString, r("Bill_No").ToString, r("Qty").ToString, Format(Val(r("Rate").ToString), "0.00"), Format(Val(r("GRN_Amt").ToString), "0.00"))
            Next
        Catch ex As Exception
            con.Close()
        End Try
        ' Runs after success or failure. The grid was cleared first, so a failed query also shows
        ' the message.
        lblMsg.Visible = (dgvHist.Rows.Count = 0)
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

    Private Sub frmPurchaseHistory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close means the next showing builds the form again and runs Load from the
        ' start.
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

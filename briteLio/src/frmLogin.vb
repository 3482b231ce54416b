Imports System.Data.OleDb

Public Class frmLogin

    ''' <summary>
    ''' One connection per form, opened and closed again within each query in btnLogin_Click and
    ''' loadRights.
    ''' </summary>
    Dim con As New OleDbConnection(constr)

#Region "Form Drag Declaration"
    ''' <summary>
    ''' Drag state for the pnlTop handlers below; MouseDownX/Y hold the grab point relative to
    ''' pnlTop, so each move shifts the form by the mouse offset from that point.
    ''' </summary>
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
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point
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
#End Region

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The login form loads once a run: the main window's trial check counts this start.
        strTrialExpValue = "FrstTm"
        ' Only Active users are listed, and the login query applies the same Active filter again,
        ' so a typed name of an inactive user still fails.
        comboFill(cmbUserNM, "User_Name", "User_List_tb", "User_Status='Active'")
        ' The remember choice is stored as the text "True" or "False"; any other value, including
        ' an empty setting, counts as unticked. When unticked, both boxes are emptied; when
        ' ticked, they keep their current contents.
        chkRemember.Checked = (My.Settings.strDelChkRem = "True")
        If chkRemember.Checked = False Then
            cmbUserNM.Text = ""
            txtPW.Text = ""
        End If
        lblError.Visible = False
    End Sub

    ''' <summary>
    ''' Checks the name and password against the active users; a good login sets the session
    ''' values and rights of mdlConnect, opens the main window and hides this form.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader
        Dim bFound As Boolean = False
        Try
            ' State is nonzero whenever the connection is not Closed, so a connection left open is
            ' closed before being reopened.
            If con.State Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select UserID,User_Name,User_Password,User_Status,User_Type from User_List_tb where User_Name=? and User_Status='Active'"
            ' The trimmed name is bound to the positional ? marker; OleDb binds parameters by
            ' order, not by name. The password is not trimmed.
            cmd.Parameters.AddWithValue("?", Trim(cmbUserNM.Text))
            dr = cmd.ExecuteReader
            ' Only the first matching row is read, so if two active users share a name, only that
            ' row's password is tried.
            If dr.Read Then
                ' The password is compared in .NET as exact, case-sensitive text rather than in
                ' the query.
                If dr("User_Password").ToString = txtPW.Text Then
                    bFound = True
                    strLoginID = dr("UserID").ToString
                    strLoginNm = dr("User_Name").ToString
                    strLogType = dr("User_Type").ToString
                    strLogStatus = dr("User_Status").ToString
                End If
            End If
            dr.Close()
            con.Close()
        Catch ex As Exception
            ' Any error while opening or reading is shown to the user as a failed login with no
            ' further detail.
            bFound = False
        End Try

        If bFound = False Then
            lblError.Visible = True
            ' Only the password is cleared, so the user name stays for another try.
            txtPW.Text = ""
            txtPW.Select()
            Exit Sub
        End If

        lblError.Visible = False
        ' The remember choice is saved only after a successful login, so a failed attempt never
        ' changes it.
        My.Settings.strDelChkRem = IIf(chkRemember.Checked, "True", "False")
        My.Settings.Save()
        ' Rights are set before frmNewMain.Show, so they are already in place when its Load runs.
        loadRights()
        frmNewMain.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Admin gets every right; another user gets the forms and reports ticked for him in
    ''' Settings (User_Control rows: Desc_Control Form, Report or Both; "Select All" ticks a whole list).
    ''' </summary>
    Private Sub loadRights()
        ' Only the exact text "Admin" gives full rights; any other type, or a different case, goes
        ' through User_Control.
        Dim bAdmin As Boolean = (strLogType = "Admin")
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader
        ' Every right is first reset to bAdmin, so a non-admin starts with none, and rights left
        ' from an earlier login in the same run are cleared.
        For Each strNm As String In strFormRights
            setFormRight(strNm, bAdmin)
        Next
        For Each strNm As String In strReportRights
            setReportRight(strNm, bAdmin)
        Next
        If bAdmin Then Exit Sub
        ' If this query fails, the error is swallowed and the user keeps only the rights granted
        ' by rows read before the failure; for a non-admin that may be none.
        Try
            If con.State Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Form_Name,Desc_Control from User_Control where User_Name=? and Cmp_ID=?"
            cmd.Parameters.AddWithValue("?", strLoginID)
            cmd.Parameters.AddWithValue("?", strCmpId)
            dr = cmd.ExecuteReader
            While dr.Read
                Dim strNm As String = dr("Form_Name").ToString
                ' Rows can only switch flags on, so their order does not matter. A Both row grants
                ' every form and report whatever its Form_Name holds.
                Select Case dr("Desc_Control").ToString
                    Case "Both"
                        For Each s As String In strFormRights
                            setFormRight(s, True)
                        Next
                        For Each s As String In strReportRights
                            setReportRight(s, True)
                        Next
                    Case "Form"
                        ' "Select All" grants the whole list. Any other name goes to setFormRight,
                        ' where a name that matches no Case grants nothing.
                        If strNm = "Select All" Then
                            For Each s As String In strFormRights
                                setFormRight(s, True)
                            Next
                        Else
                            setFormRight(strNm, True)
                        End If
                    Case "Report"
                        If strNm = "Select All" Then
                            For Each s As String In strReportRights
                                setReportRight(s, True)
                            Next
                        Else
                            setReportRight(strNm, True)
                        End If
                End Select
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' These names must match the Case labels in setFormRight exactly, because loadRights passes
    ''' each one through it, and they are also the Form_Name values a User_Control row must carry.
    ''' </summary>
    Friend strFormRights() As String = {"Customer", "Supplier", "Contractor", "Worker", "Product", "Purchase Order", "GRN", "Challan", "Invoice", "Credit Note", "Debit Note", "Unit", "Tax", "User", "Customer Voucher", "Supplier Voucher", "Customer Payment", "Supplier Payment"}
    ''' <summary>
    ''' "Supplier Payment" and "Customer Payment" are also in strFormRights; as report names they go
    ''' through setReportRight and set different flags.
    ''' </summary>
    Friend strReportRights() As String = {"Customer Ph. Book", "Supplier Ph. Book", "Supplier Payment", "Customer Payment", "Stock Report", "Low Level Stock Report", "Purchase Report", "Purchase Item Wise Report", "GRN Report", "Sales Report", "Sales Item Wise Report", "Material Pending Report", "Product Ranking Report", "Customer Ledger Report", "Supplier Ledger Report", "Liability Report", "OutStanding Report", "GSTR1 Report"}

    ''' <summary>
    ''' Each form name sets its whole group of flags to b together; "Product" sets twelve flags
    ''' across three groups, and unknown names change nothing.
    ''' </summary>
    Private Sub setFormRight(ByVal strNm As String, ByVal b As Boolean)
        Select Case strNm
            Case "Customer" : bCust = b : bCustEdit = b : bCustDel = b : bCustList = b
            Case "Supplier" : bSup = b : bSupEdit = b : bSupDel = b : bSupList = b
            Case "Contractor" : bVend = b : bVendEdit = b : bVendDel = b : bVendList = b
            Case "Worker" : bWorker = b : bWorkerEdit = b : bWorkerDel = b : bWorkerList = b
            Case "Product"
                bRawProd = b : bRawProdEdit = b : bRawProdDel = b : bRawProdList = b
                bSemiProd = b : bSemiProdEdit = b : bSemiProdDel = b : bSemiProdList = b
                bFinProd = b : bFinProdEdit = b : bFinProdDel = b : bFinProdList = b
            Case "Purchase Order" : bPur = b : bPurEdit = b : bPurDel = b : bPurList = b
            Case "GRN" : bGRN = b : bGRNEdit = b : bGRNDel = b : bGRNList = b
            Case "Challan" : bChl = b : bChlEdit = b : bChlDel = b : bChlLst = b
            Case "Invoice" : bInv = b : bInvEdit = b : bInvDel = b : bInvList = b
            Case "Credit Note" : bCrd = b : bCrdEdit = b : bCrdDel = b : bCrdList = b
            Case "Debit Note" : bDbt = b : bDbtEdit = b : bDbtDel = b : bDbtList = b
            Case "Unit" : bUnit = b : bEditUnit = b : bDelUnit = b : bUnitList = b
            Case "Tax" : bTax = b : bTaxEdit = b : bTaxDel = b : bTaxList = b
            Case "User" : bUser = b : bUserEdit = b : bUserDel = b : bUserLst = b
            Case "Customer Voucher" : bCustVou = b : bCustVouEdit = b : bCustVouDel = b : bCustVouList = b
            Case "Supplier Voucher" : bSupVou = b : bSupVouEdit = b : bSupVouDel = b : bSupVouList = b
            Case "Customer Payment" : bCustPay = b : bCustPayEdit = b : bCustPayDel = b : bCustPayList = b
            Case "Supplier Payment" : bSupPay = b : bSupPayEdit = b : bSupPayDel = b : bSupPayList = b
        End Select
    End Sub

    ''' <summary>
    ''' "Product Ranking Report" and "Low Level Stock Report" each set two flags; names not listed
    ''' here are ignored.
    ''' </summary>
    Private Sub setReportRight(ByVal strNm As String, ByVal b As Boolean)
        Select Case strNm
            Case "Customer Ph. Book" : bCustPhRpt = b
            Case "Supplier Ph. Book" : bSupPhRpt = b
            Case "Supplier Payment" : bSupPayRpt = b
            Case "Customer Payment" : bCustPayRpt = b
            Case "Product Ranking Report" : bProdRnkRpt = b : bCustRnkRpt = b
            Case "Low Level Stock Report" : bLowLelStckRpt = b : bLowStockRpt = b
            Case "Stock Report" : bStockRpt = b
            Case "Material Pending Report" : bMatPenRpt = b
            Case "Purchase Report" : bPuchRpt = b
            Case "Purchase Item Wise Report" : bPuchItemRpt = b
            Case "Sales Report" : bSalRpt = b
            Case "GRN Report" : bGRNRpt = b
            Case "Sales Item Wise Report" : bSalItemRpt = b
            Case "Customer Ledger Report" : bCustLdgrRpt = b
            Case "Supplier Ledger Report" : bSupLdgrRpt = b
            Case "Liability Report" : blbltRpt = b
            Case "OutStanding Report" : bOstdRpt = b
            Case "GSTR1 Report" : bGSTR1Rpt = b
        End Select
    End Sub

    Private Sub txtPW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPW.KeyDown, cmbUserNM.KeyDown
        ' Enter in either the name box or the password box submits, going through the same checks
        ' as the button.
        If e.KeyCode = Keys.Enter Then
            btnLogin.PerformClick()
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClose.Click
        Me.Close()
    End Sub

End Class

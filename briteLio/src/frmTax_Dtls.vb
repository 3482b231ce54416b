Imports System.Data.OleDb

''' <summary>
''' One tax of Tax_Details_tb (name and percentage): added when strRefTaxId is empty (Setting >
''' Tax Details), otherwise the tax with that Tax_Id is edited (from frmTaxList).
''' </summary>
Public Class frmTax_Dtls

    ''' <summary>
    ''' Every save closes this connection if it is still open, then opens it again, and closes it on
    ''' both success and error.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Set by the caller before the form is shown. Load, the duplicate-name check and the update
    ''' each read it through Val.
    ''' </summary>
    Friend strRefTaxId As String = ""

    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            ' The press point is stored relative to pnlTop. The panel moves with the form, so each
            ' MouseMove shifts the form by how far the cursor has left that point: pressed at
            ' (10,5) and moved to (14,7), the form moves 4 right and 2 down.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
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
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows strMsg modally over this form with only the Ok button. Callers return straight after
    ''' it.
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

    Private Sub frmTax_Dtls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTaxNM.Text = ""
        txtTaxValue.Text = ""
        If strRefTaxId <> "" Then
            lblSup.Text = "Update Tax Details"
            ' The name and the value come from two separate lookups on the same Tax_Id.
            txtTaxNM.Text = GetValuefromID("Tax_Name", "Tax_Details_tb", "Tax_Id=" & Val(strRefTaxId))
            txtTaxValue.Text = GetValuefromID("Tax_Value", "Tax_Details_tb", "Tax_Id=" & Val(strRefTaxId))
        Else
            lblSup.Text = "Tax Details"
        End If
        ' The edit right is needed to change a tax, the add right to add one.
        picSave.Visible = (strRefTaxId = "" And bTax) Or (strRefTaxId <> "" And bTaxEdit)
        If strModeDtls = "TExp" Or strModeDtls = "Expire" Then picSave.Visible = False
        ' The menu item follows the picture button, so saving from the menu obeys the same rights
        ' and expiry mode.
        SaveToolStripMenuItem.Enabled = picSave.Visible
        txtTaxNM.Select()
    End Sub

    Private Sub txtTaxValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTaxValue.KeyPress
        ' A key that Validation.IsNumeric rejects is dropped by replacing it with Chr(0).
        If Not Validation.IsNumeric(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' The documents pick their taxes by name (CGST, SGST, IGST), so a name is stored once.
    ''' </summary>
    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Dim sqlCmd As New OleDbCommand
        If isBlank(txtTaxNM.Text) Then
            showInfo("Please Enter Tax Name")
            txtTaxNM.Select()
            Exit Sub
        End If
        ' In edit mode the tax's own row is left out, so saving it under its unchanged name does
        ' not count as a duplicate. The trimmed name passes through StrQuoteReplace before it goes
        ' into the filter.
        If isNoPresent("Tax_Id", "Tax_Details_tb", "Tax_Name='" & StrQuoteReplace(Trim(txtTaxNM.Text)) & "' and Tax_Id<>" & Val(strRefTaxId)) Then
            showInfo("Tax Name Already Exist")
            txtTaxNM.Select()
            Exit Sub
        End If
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlCmd.Connection = con
            ' OleDb binds parameters by position, not by name, so they are added in the order of
            ' the ? marks. Tax_Id is added last to match the where clause of the update.
            sqlCmd.Parameters.AddWithValue("@Tax_Name", Trim(txtTaxNM.Text))
            sqlCmd.Parameters.AddWithValue("@Tax_Value", Val(txtTaxValue.Text))
            sqlCmd.Parameters.AddWithValue("@By", Val(strLoginID))
            If strRefTaxId = "" Then
                ' The date comes from strCurrDate and is written into the SQL text, not bound as a
                ' parameter.
                sqlCmd.CommandText = "insert into Tax_Details_tb(Tax_Name,Tax_Value,CreatedBy,CreationDate) values(?,?,?," & strCurrDate & ")"
            Else
                sqlCmd.CommandText = "update Tax_Details_tb set Tax_Name=?,Tax_Value=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where Tax_Id=?"
                sqlCmd.Parameters.AddWithValue("@Tax_Id", Val(strRefTaxId))
            End If
            sqlCmd.ExecuteNonQuery()
            con.Close()
            ' The form closes only after a successful save. After an error the message is logged
            ' and the form stays open with the typed values.
            frmDone.ShowDialog(Me)
            Me.Close()
        Catch ex As Exception
            con.Close()
            writeinLog("Error in Saving Tax - " & ex.Message)
        End Try
    End Sub
End Class

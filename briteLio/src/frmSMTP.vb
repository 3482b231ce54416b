Imports System.Data.OleDb
''' <summary>
''' E-mail setup: edits the one row of SMTPdata_tb that frmNewMain.getSMTPSetting reads into the
''' settings mdlEmail.sendFile sends with.
''' </summary>
Public Class frmSMTP
    ''' <summary>
    ''' The form keeps its own connection. Each handler closes it if it is still open before calling
    ''' Open, so a connection left open earlier does not make Open fail.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' This drag state is shared by the three title-bar handlers. Left-button down sets it, mouse
    ''' move reads it and left-button up clears it.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    ''' <summary>
    ''' Only the first row is shown. If the table is empty, the boxes keep what they hold, and the
    ''' first save inserts the row.
    ''' </summary>
    Private Sub frmSMTP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sqlCmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlCmd.Connection = con
            sqlCmd.CommandText = "select * from SMTPdata_tb"
            da.SelectCommand = sqlCmd
            da.Fill(ds, "SMTPdata_tb")
            If ds.Tables("SMTPdata_tb").Rows.Count > 0 Then
                txtSMTP.Text = ds.Tables("SMTPdata_tb").Rows(0)("SMTP_Value").ToString
                txtPort.Text = ds.Tables("SMTPdata_tb").Rows(0)("Port_No").ToString
                txtEmail.Text = ds.Tables("SMTPdata_tb").Rows(0)("Email_From").ToString
                txtPass.Text = ds.Tables("SMTPdata_tb").Rows(0)("Email_Pass").ToString
            End If
            con.Close()
        Catch ex As Exception
        End Try
        txtSMTP.Select()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With frmMessgage
            .strMsgType = "Info"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        If Validation.isBlank(txtSMTP.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter SMTP Server"
            frmMessgage.ShowDialog(Me)
            txtSMTP.Select()
            Exit Sub
        End If
        ' Val reads only leading digits, so "" and "0" both give 0 and are rejected, while "587"
        ' passes.
        If Val(txtPort.Text) <= 0 Then
            frmMessgage.lblMessage.Text = "Please Enter Port No."
            frmMessgage.ShowDialog(Me)
            txtPort.Select()
            Exit Sub
        End If
        If Validation.isBlank(txtEmail.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Email From"
            frmMessgage.ShowDialog(Me)
            txtEmail.Select()
            Exit Sub
        End If
        frmMessgage.strMsgButton = ""
        Dim sqlCmd As New OleDbCommand
        Dim ts As OleDbTransaction = Nothing
        Try
            ' The result picks UPDATE when a settings row already exists and INSERT otherwise.
            ' After the first save, the table therefore holds one row.
            Dim bPresent As Boolean = isNoPresent("SMTP_Value", "SMTPdata_tb", "1=1")
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            ts = con.BeginTransaction
            sqlCmd.Connection = con
            sqlCmd.Transaction = ts
            If bPresent Then
                ' There is no WHERE, so every row in the table is rewritten. With the single-row
                ' layout, that is the settings row.
                sqlCmd.CommandText = "Update SMTPdata_tb set SMTP_Value=?,Port_No=?,Email_From=?,Email_Pass=?"
            Else
                sqlCmd.CommandText = "Insert into SMTPdata_tb (SMTP_Value,Port_No,Email_From,Email_Pass) values (?,?,?,?)"
            End If
            ' OleDb fills the ? placeholders by position, not by name, so these four values must
            ' stay in the column order of both statements. The password alone is not trimmed.
            sqlCmd.Parameters.AddWithValue("?", Trim(txtSMTP.Text))
            sqlCmd.Parameters.AddWithValue("?", Trim(txtPort.Text))
            sqlCmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
            sqlCmd.Parameters.AddWithValue("?", txtPass.Text)
            sqlCmd.ExecuteNonQuery()
            ts.Commit()
            con.Close()
        Catch ex As Exception
            ' On failure the transaction is rolled back and the form stays open with the entered
            ' values. No message is shown.
            If ts IsNot Nothing Then ts.Rollback()
            Exit Sub
        End Try
        ' This runs only after a commit, so the sending settings are reloaded from the saved row.
        frmNewMain.getSMTPSetting()
        frmDone.ShowDialog(Me)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click, picClose.Click
        Me.Close()
    End Sub

    Private Sub txtPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPort.KeyPress
        ' Setting Handled drops every character except digits and control keys such as Backspace.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
    End Sub

#Region " Code for Moving Form "
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTitle.MouseMove
        If IsFormBeingDragged Then
            ' The form moves by the pointer's offset from the grab point. For example, grabbed at
            ' (10, 5) with the pointer now at (14, 8), the form shifts 4 right and 3 down, so the
            ' grab point stays under the pointer.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
#End Region
End Class

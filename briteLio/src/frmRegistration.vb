Imports System.Data.OleDb
''' <summary>
''' Licence entry, opened for a new licence or, with strPreRenew "Renew"/"PreRenew", for a renewal.
''' The key is checked the way frmNewMain.LicenceDtls checks a stored one, through
''' WinJavaCompiler.JKeyCompWin; only a key that passes that check is stored in SerialKey_tb.
''' </summary>
Public Class frmRegistration
    ''' <summary>
    ''' Callers set this before showing the form. "Renew" and "PreRenew" both change the title, but
    ''' only "PreRenew" changes the stored Mode to "Pre Renew"; "Renew" stores "Licence", as a new
    ''' registration does.
    ''' </summary>
    Friend strPreRenew As String = ""
    ''' <summary>
    ''' The connection string is read from constrTemp when the form instance is created, not when it
    ''' is loaded.
    ''' </summary>
    Dim con As New OleDbConnection(constrTemp)
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub frmRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strPreRenew = "Renew" Or strPreRenew = "PreRenew" Then
            lblTitle.Text = "Renew briteLio"
        Else
            lblTitle.Text = "Register briteLio"
        End If
        txtLicencee.Text = strCmpName
        txtLicencee.Select()
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        ' frmMessgage is set up as a warning for the checks below and switched back to Info before
        ' the insert.
        With frmMessgage
            .strMsgType = "Warning"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        ' The two arrays are parallel, and their order decides which blank field is reported and
        ' focused first.
        Dim txtReq() As TextBox = {txtLicencee, txtProductKey, txtSerialKey, txtLicenceKey}
        Dim strReq() As String = {"Licensee", "Product Key", "Serial Key", "Licence Key"}
        For i As Integer = 0 To txtReq.Length - 1
            If Validation.isBlank(txtReq(i).Text) Then
                frmMessgage.lblMessage.Text = "Please Enter " & strReq(i)
                frmMessgage.ShowDialog(Me)
                txtReq(i).Select()
                Exit Sub
            End If
        Next
        ' Any exception inside isKeyValid also lands here as "Invalid Licence Key".
        If isKeyValid() = False Then
            frmMessgage.lblMessage.Text = "Invalid Licence Key"
            frmMessgage.ShowDialog(Me)
            txtLicenceKey.Select()
            Exit Sub
        End If
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = ""
        Dim sqlCmd As New OleDbCommand
        Try
            ' Open throws on a connection that is not closed, so any earlier state is reset first.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlCmd.Connection = con
            sqlCmd.CommandText = "insert into SerialKey_tb (CompId,Licence_Dt,LicenceeComp,SerialKey,LicenceKey,ProductKey,Mode) values (?,?,?,?,?,?,?)"
            sqlCmd.Parameters.AddWithValue("?", strCmpId)
            ' The licence date is stored as today's date in dd/MM/yyyy text.
            sqlCmd.Parameters.AddWithValue("?", Format(Date.Today, "dd/MM/yyyy"))
            sqlCmd.Parameters.AddWithValue("?", Trim(txtLicencee.Text))
            sqlCmd.Parameters.AddWithValue("?", Trim(txtSerialKey.Text))
            sqlCmd.Parameters.AddWithValue("?", Trim(txtLicenceKey.Text))
            sqlCmd.Parameters.AddWithValue("?", Trim(txtProductKey.Text))
            sqlCmd.Parameters.AddWithValue("?", If(strPreRenew = "PreRenew", "Pre Renew", "Licence"))
            sqlCmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            ' If the insert fails, the form stays open with no message, and frmDone is not shown.
            Exit Sub
        End Try
        frmDone.ShowDialog(Me)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The licence key that JKeyCompWin computes from the licensee, the product key, today's date
    ''' and the serial key's last nine characters must equal the key typed in.
    ''' </summary>
    Private Function isKeyValid() As Boolean
        Try
            Dim JKey As New WinJavaCompiler.JKeyCompWin
            Dim dtBuy As Date = Date.Today
            ' The trimmed licensee must have at least 15 characters. A shorter one makes Substring
            ' throw, and the Catch turns that into False.
            Dim strLicencee As String = Trim(txtLicencee.Text).Substring(0, 15)
            Dim strSerial As String = Trim(txtSerialKey.Text)
            Dim strProduct As String = Trim(txtProductKey.Text)
            ' The code that ProductCodeCalc returns for this key is removed from it, and then
            ' every space is removed.
            strProduct = strProduct.Replace(Trim(JKey.ProductCodeCalc(strProduct)), "").Replace(" ", "")
            ' The date parts are not padded, so 5 March 2024 adds "+5+3+2024". The key only
            ' matches on the day it was made for.
            Dim strSystemKey As String = JKey.getSystemKeyValue(strProduct, strLicencee, JKey.controlProdctcode & "+" & dtBuy.Day & "+" & dtBuy.Month & "+" & dtBuy.Year)
            ' A serial key shorter than nine characters makes Substring throw, which also gives
            ' False.
            Dim strSerialKey As String = JKey.getSerialKey(strSystemKey) & strSerial.Substring(strSerial.Length - 9)
            ' Both sides are trimmed, and the comparison is case-sensitive.
            Return Trim(JKey.getLicenceKey(strSerialKey, strProduct, strLicencee)) = Trim(txtLicenceKey.Text)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click, picClose.Click
        Me.Close()
    End Sub

#Region " Code for Moving Form "
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTitle.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            ' This records where the cursor sits inside the grabbed control.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTitle.MouseMove
        If IsFormBeingDragged Then
            ' The form moves by the cursor's shift from that point. The control moves with the
            ' form, so the offset stays fixed while dragging.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTitle.MouseUp
        If e.Button = MouseButtons.Left Then IsFormBeingDragged = False
    End Sub
#End Region
End Class

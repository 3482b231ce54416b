' Shows one supplier from Supplier_Details_tb in a borderless form, either to view or edit it or
' to add a new one. On load, clear resets the fields and refills the city and state lists, then
' Refershdata copies the row named by strID into them, resolving its two city IDs through
' Master_City_info. Enter steps through the panel controls by tab index, and on the last usable
' one it moves to the save button. Save checks the name, inserts or updates depending on strID,
' pushes the name into the owner form's supplier list and closes. The connection field con is
' shared by the load and save paths, and each one closes it before opening it again.
Imports System.Data.OleDb

Partial Public Class frmSupplierDetails

    ''' <summary>
    ''' Command used by Refershdata for its parameterised select; its parameters are cleared before
    ''' and after use.
    ''' </summary>
    Dim sqlInsert As New OleDbCommand
    ''' <summary>
    ''' One connection for the form, reused by Refershdata and Save.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Empty means a new supplier, so Save inserts; otherwise it holds the Supplier_Id as text,
    ''' which Refershdata loads and Save updates.
    ''' </summary>
    Public strID As String = ""
    Friend strCustNM As String = ""
    ''' <summary>
    ''' "Details" disables the name box and hides the save controls, see clear.
    ''' </summary>
    Friend strMode As String = ""

    ''' <summary>
    ''' Drag state for the top panel: the flag is set while the left button is held, and the two
    ''' coordinates are where it was pressed inside the panel.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Friend strFrom As String = ""
    Dim strLastControl As String = ""

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            ' The panel moves with the form, so e.X - MouseDownX is the pointer's travel since the
            ' press. Pressing at (10,5) and moving to (30,8) shifts the form 20 right and 3 down.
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

    ''' <summary>
    ''' Resets every field to blank and selects the first tab. It repopulates the city and state
    ''' lists from their tables and applies strMode to the name box and save controls. Load calls it
    ''' before Refershdata, so loaded values overwrite these blanks.
    ''' </summary>
    Private Sub clear()
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        txtName.Text = ""
        chkExcise.Checked = False
        txtMobNo.Text = ""
        txtMobNo2.Text = ""
        txtKindAtt.Text = ""
        txtAddr11.Text = ""
        txtAddr12.Text = ""
        txtAddr13.Text = ""
        txtAddr21.Text = ""
        txtAddr22.Text = ""
        txtAddr23.Text = ""
        txtTeleNo1.Text = ""

        txtTeleNo2.Text = ""
        txtTeleNo3.Text = ""
        txtTeleNo4.Text = ""
        txtPincode.Text = ""
        txtPincode2.Text = ""
        txtCSTNo.Text = ""
        txtVATNo.Text = ""
        txtPan.Text = ""
        txtLbt.Text = ""
        txtSTNo.Text = ""
        txtECCNo.Text = ""
        txtEmail.Text = ""
        txtEmail2.Text = ""
        txtWebsite.Text = ""

        comboFill(cmbCity1, "Master_City", "Master_City_info", "Master_City <>''")
        comboFill(cmbState1, "State_Name", "GST_StateDetails_tb", "State_Name <>''")
        comboFill(cmbCity2, "Master_City", "Master_City_info", "Master_City <>''")
        comboFill(cmbState2, "State_Name", "GST_StateDetails_tb", "State_Name <>''")
        txtName.Focus()
        txtGST.Text = ""
        txtPan.Text = ""
        ' If the box was ticked, unticking it raises chkGST_CheckedChanged, which blanks and
        ' re-enables txtGST.
        chkGST.Checked = False
        SaveToolStripMenuItem.Enabled = True

        ' Any mode other than "Details" leaves the form editable.
        If strMode = "Details" Then
            txtName.Enabled = False
            picSave.Visible = False
            SaveToolStripMenuItem.Enabled = False
        Else
            txtName.Enabled = True
            picSave.Visible = True
            SaveToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub frmSupplierDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Only runs for an existing supplier. It reads row strID into the controls, then fetches city
    ''' and state for both addresses by their Master_City_info IDs. Errors are only written to the
    ''' log, and the fields keep whatever had been filled before the failure.
    ''' </summary>
    Private Sub Refershdata()
        If strID <> "" Then
            Dim sqlAdp As New OleDbDataAdapter
            Dim sqlDS As New DataSet

            Dim sqlCmd As New OleDbCommand
            Dim adp As New OleDbDataAdapter
            Dim ds As New DataSet

            Try
                ' con is shared with Save, so it is closed first if it is still open, because
                ' opening an open connection throws.
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
                con.Open()
                sqlInsert.Connection = con
                sqlCmd.Connection = con
                sqlInsert.CommandText = "select * from Supplier_Details_tb where Supplier_Id = ?"
                sqlInsert.Parameters.Clear()
                ' Val turns strID into a number; non-numeric text becomes 0.
                sqlInsert.Parameters.AddWithValue("?", Val(strID))
                sqlAdp.SelectCommand = sqlInsert
                sqlAdp.Fill(sqlDS, "Supplier_Details_tb")
                sqlInsert.Parameters.Clear()
                Dim intI As Integer
                intI = 0
                ' intI is always 0 here, so this only checks that at least one row came back. With
                ' no row, the controls keep the blanks set by clear.
                If intI <= (sqlDS.Tables("Supplier_Details_tb").Rows.Count - 1) Then
                    txtName.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Name").ToString
                    txtAddr11.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB1").ToString
                    txtAddr12.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB2").ToString
                    txtAddr13.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressB3").ToString
                    txtAddr21.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS1").ToString
                    txtAddr22.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS2").ToString
                    txtAddr23.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_AddressS3").ToString
                    txtTeleNo1.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Tele1").ToString
                    txtTeleNo2.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Tele2").ToString
                    txtTeleNo3.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Tele3").ToString
                    txtTeleNo4.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Tele4").ToString
                    txtMobNo.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Mob1").ToString
                    txtMobNo2.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Mob2").ToString
                    txtEmail.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Email1").ToString
                    txtEmail2.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Email2").ToString
                    txtWebsite.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_Website").ToString
                    txtPan.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_PAN_No").ToString
                    txtGST.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_GST_NO").ToString
                    ' clear leaves the box unticked, so a stored True raises
                    ' chkGST_CheckedChanged. That replaces the GST number just loaded with "NA"
                    ' and locks the box, while a stored False keeps the loaded number.
                    chkGST.Checked = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Supplier_GSTApplicable")
                    txtPincode.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Pincode").ToString
                    txtPincode2.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Pincode2").ToString
                    txtKindAtt.Text = sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Kind_Attention").ToString
                    ' Val of the text gives 0 for an empty or null Master_ID, and the test below
                    ' then skips the lookup. A Master_ID of 12 becomes "12" and queries
                    ' Master_ID=12.
                    Dim strPreCustID As String = Val(sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID").ToString)
                    If (strPreCustID <> "" And strPreCustID <> "0") And strPreCustID <> 0 Then
                        sqlCmd.CommandText = "select * from Master_City_info where Master_ID=" & strPreCustID
                        adp.SelectCommand = sqlCmd
                        adp.Fill(ds, "Master_City_info")
                        cmbCity1.Text = ds.Tables("Master_City_info").Rows(0).Item("Master_City").ToString
                        cmbState1.Text = ds.Tables("Master_City_info").Rows(0).Item("Master_State").ToString
                        ' Emptying the cached table lets the second Fill into the same DataSet
                        ' leave its result at row 0. Otherwise row 0 would still be the first
                        ' address's city.
                        ds.Tables("Master_City_info").Rows.Clear()
                    End If
                    Dim strPreCustID2 As String = Val(sqlDS.Tables("Supplier_Details_tb").Rows(0).Item("Master_ID2").ToString)
                    If (strPreCustID2 <> "" And strPreCustID2 <> "0") And strPreCustID2 <> 0 Then
                        sqlCmd.CommandText = "select * from Master_City_info where Master_ID=" & strPreCustID2
                        adp.SelectCommand = sqlCmd
                        adp.Fill(ds, "Master_City_info")
                        cmbCity2.Text = ds.Tables("Master_City_info").Rows(0).Item("Master_City").ToString
                        cmbState2.Text = ds.Tables("Master_City_info").Rows(0).Item("Master_State").ToString
                        ds.Tables("Master_City_info").Rows.Clear()
                    End If

                End If
                sqlDS.Tables("Supplier_Details_tb").Rows.Clear()

            Catch ex As Exception
                writeinLog("Error in Retriving Supplier Data - " & ex.Message())
            Finally
                adp.Dispose()
                ds.Dispose()
                sqlAdp.Dispose()
                con.Close()
            End Try
        End If
    End Sub

    Private Sub frmSupplierDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        strLastControl = ""
        ' Order matters: clear must blank the fields and fill the lists before Refershdata writes
        ' the stored values.
        clear()
        Refershdata()
        ' A name typed in a document that has no supplier yet comes in through strCustNM.
        If strID = "" And strCustNM <> "" Then txtName.Text = strCustNM

        Try
            Dim i, j As Integer
            ' Every control in pnlCust, labels included, gets the Enter navigation and the focus
            ' handlers.
            For i = 0 To pnlCust.Controls.Count - 1
                AddHandler Me.pnlCust.Controls(i).KeyDown, AddressOf txtCustTab_KeyDown
                AddHandler Me.pnlCust.Controls(i).GotFocus, AddressOf txt_GotFocus
                AddHandler Me.pnlCust.Controls(i).LostFocus, AddressOf txt_LostFocus
            Next
            txtName.Select()
            ''SET LAST CONTROL DONT GIVE SAVE WHEN CLICK ON LAST TEXT SHOULD GO TO NEXT TEXT CONTROL
            For j = pnlCust.Controls.Count - 1 To 0 Step -1
                If pnlCust.Controls(j).GetType().ToString().Contains("Label") Then Continue For
                If pnlCust.Controls(j).Enabled And pnlCust.Controls(j).Visible Then
                    strLastControl = pnlCust.Controls(j).Name.ToString
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
        clear()
    End Sub

    ''' <summary>
    ''' When the global strAllwEsc is "True", the shared message form asks for confirmation, and
    ''' only its "Ok" closes this form. Otherwise it closes at once.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClos.Click, picClose.Click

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

    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Save()
    End Sub

    Private Sub cmbCity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCity1.SelectedIndexChanged
        cmbState1.Text = ""
        ' Picking a city reloads the state list with only that city's states and selects the
        ' first. Single quotes are doubled for the SQL literal, so O'Neil becomes O''Neil.
        comboFill(cmbState1, "Master_State", "Master_City_info", "Master_City='" & Replace(cmbCity1.Text, "'", "''") & "'")
        If cmbState1.Items.Count <> 0 Then cmbState1.Text = cmbState1.Items.Item(0).ToString()
    End Sub
    Private Sub cmbCity2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCity2.SelectedIndexChanged
        cmbState2.Text = ""
        comboFill(cmbState2, "Master_State", "Master_City_info", "Master_City='" & Replace(cmbCity2.Text, "'", "''") & "'")
        If cmbState2.Items.Count <> 0 Then cmbState2.Text = cmbState2.Items.Item(0).ToString()
    End Sub
    Private Sub cmbState1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbState1.SelectedIndexChanged
        cmbCountry1.Text = ""
        ' A state narrows the country list to that state's non-empty countries, and the first is
        ' selected.
        comboFill(cmbCountry1, "Master_Country", "Master_City_info", "Master_State='" & Replace(cmbState1.Text, "'", "''") & "' and Master_Country<>''")
        If cmbCountry1.Items.Count <> 0 Then cmbCountry1.Text = cmbCountry1.Items.Item(0).ToString()
    End Sub
    Private Sub cmbState2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbState2.SelectedIndexChanged
        cmbCountry2.Text = ""
        comboFill(cmbCountry2, "Master_Country", "Master_City_info", "Master_State='" & Replace(cmbState2.Text, "'", "''") & "' and Master_Country<>''")
        If cmbCountry2.Items.Count <> 0 Then cmbCountry2.Text = cmbCountry2.Items.Item(0).ToString()
    End Sub

    Private Sub txtTeleNo1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTeleNo1.KeyPress, txtTeleNo3.KeyPress
        Dim iCharVal As Integer = Asc(e.KeyChar)
        If Not IsNumeric(iCharVal) Then e.KeyChar = Chr(0)
    End Sub
    Private Sub txtTeleNo2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTeleNo2.KeyPress, txtTeleNo4.KeyPress
        Dim iCharVal As Integer = Asc(e.KeyChar)
        If Not IsNumeric(iCharVal) Then e.KeyChar = Chr(0)
    End Sub

    Private Sub txtMobNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMobNo.KeyPress, txtMobNo2.KeyPress, txtPincode.KeyPress, txtPincode2.KeyPress
        Dim iCharVal As Integer = Asc(e.KeyChar)
        If Not IsNumeric(iCharVal) Then e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Enter selects the panel control at collection index TabIndex + 1, which works only while tab
    ''' order matches the control order. A box with TabIndex 4 moves focus to Controls(5). An index
    ''' past the end throws, the exception is swallowed, and focus stays put.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Enter) Then
            Try
                Dim iVal As Integer = 1
                Dim i As Integer = Val(sender.TabIndex) + iVal
                If sender.Name.ToString = strLastControl Then
                    picSave.Select()
                Else
                    pnlCust.Controls(i).Select()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub txtEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.Leave
        Dim eml As String = txtEmail.Text
        If eml = "" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
        ElseIf EmailAddressCheck(eml) = False Then
            frmMessgage.lblMessage.Text = "Please Enter Valid Email ID"
            frmMessgage.ShowDialog(Me)
            txtEmail.Select()
        Else
        End If
    End Sub

    Private Sub txtGST_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGST.LostFocus
        If isBlank(txtGST.Text) Then Exit Sub
        If txtGST.Text = "NA" Then Exit Sub
        If txtGST.Text.Length < 2 Then Exit Sub
        ' The first two characters of the GST number pick the state by prefix match on Tin_No.
        ' "27ABC" queries Tin_No like '27%'. Blank input, "NA" and inputs under two characters
        ' return earlier, and "NA" is what the GST checkbox writes.
        cmbState1.Text = GetValuefromID("State_Name", "GST_StateDetails_tb", "Tin_No like '" & Trim(Replace(txtGST.Text.ToString.Substring(0, 2), "'", "''")) & "%'")
    End Sub

    Private Sub chkGST_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGST.CheckedChanged
        ' Ticked means no GST number: the box shows "NA" and is locked. Unticking clears it for
        ' typing.
        If chkGST.Checked = True Then
            txtGST.Text = "NA"
            txtGST.Enabled = False
        Else
            txtGST.Text = ""
            txtGST.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Adds the supplier when strID is empty, otherwise updates row strID. The name must be filled
    ''' and unique, because the documents look suppliers up by name. The form closes after saving.
    ''' </summary>
    Private Sub Save()
        Dim sqlCmd As New OleDbCommand
        Dim iMstrID, iMstrID2 As Integer
        ' Presets the shared message form as a single Ok prompt for the validation messages below.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(txtName.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Supplier Name"
            frmMessgage.ShowDialog(Me)
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            txtName.Select()
            Exit Sub
        End If
        ' Looks for another row with the same trimmed name, excluding this supplier's own id. For
        ' a new supplier, Val("") is 0, so the test becomes Supplier_Id<>0.
        If isNoPresent("Supplier_Id", "Supplier_Details_tb", "Supplier_Name='" & StrQuoteReplace(Trim(txtName.Text)) & "' and Supplier_Id<>" & Val(strID)) Then
            frmMessgage.lblMessage.Text = "Supplier Name Already Exist"
            frmMessgage.ShowDialog(Me)
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            txtName.Select()
            Exit Sub
        End If
        ' City IDs for both addresses are resolved from the city, state and country texts before
        ' the connection is opened.
        iMstrID = getMasterCityID(cmbCity1.Text, cmbState1.Text, cmbCountry1.Text)
        iMstrID2 = getMasterCityID(cmbCity2.Text, cmbState2.Text, cmbCountry2.Text)
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlCmd.Connection = con
            If strID = "" Then
                ' Creation date is concatenated from strCurrDate instead of bound. That leaves 25
                ' placeholders: 24 for the shared fields and one for CreatedBy.
                sqlCmd.CommandText = "insert into Supplier_Details_tb(Supplier_Name,Kind_Attention,Supplier_AddressB1,Supplier_AddressB2,Supplier_AddressB3,Supplier_AddressS1," & _
                    "Supplier_AddressS2,Supplier_AddressS3,Master_ID,Master_ID2,Supplier_Tele1,Supplier_Tele2,Supplier_Tele3,Supplier_Tele4,Supplier_Mob1,Supplier_Mob2," & _
                    "Supplier_Email1,Supplier_Email2,Pincode,Pincode2,Supplier_Website,Supplier_PAN_No,Supplier_GST_NO,Supplier_GSTApplicable,CreatedBy,CreationDate)" & _
                    " values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," & strCurrDate & ")"
            Else
                ' Same 24 fields as the insert, with the id as the 25th value.
                sqlCmd.CommandText = "update Supplier_Details_tb set Supplier_Name=?,Kind_Attention=?,Supplier_AddressB1=?,Supplier_AddressB2=?,Supplier_AddressB3=?," & _
                    "Supplier_AddressS1=?,Supplier_AddressS2=?,Supplier_AddressS3=?,Master_ID=?,Master_ID2=?,Supplier_Tele1=?,Supplier_Tele2=?,Supplier_Tele3=?," & _
                    "Supplier_Tele4=?,Supplier_Mob1=?,Supplier_Mob2=?,Supplier_Email1=?,Supplier_Email2=?,Pincode=?,Pincode2=?,Supplier_Website=?,Supplier_PAN_No=?," & _
                    "Supplier_GST_NO=?,Supplier_GSTApplicable=? where Supplier_Id=?"
            End If
            ' OleDb binds the ? marks by position, so the values follow the column order above.
            With sqlCmd.Parameters
                .AddWithValue("@Name", Trim(txtName.Text))
                .AddWithValue("@Kind_Attention", txtKindAtt.Text)
                .AddWithValue("@AddressB1", txtAddr11.Text)
                .AddWithValue("@AddressB2", txtAddr12.Text)
                .AddWithValue("@AddressB3", txtAddr13.Text)
                .AddWithValue("@AddressS1", txtAddr21.Text)
                .AddWithValue("@AddressS2", txtAddr22.Text)
                .AddWithValue("@AddressS3", txtAddr23.Text)
                .AddWithValue("@Master_ID", iMstrID)
                .AddWithValue("@Master_ID2", iMstrID2)
                .AddWithValue("@Tele1", txtTeleNo1.Text)
                .AddWithValue("@Tele2", txtTeleNo2.Text)
                .AddWithValue("@Tele3", txtTeleNo3.Text)
                .AddWithValue("@Tele4", txtTeleNo4.Text)
                .AddWithValue("@Mob1", txtMobNo.Text)
                .AddWithValue("@Mob2", txtMobNo2.Text)
                .AddWithValue("@Email1", txtEmail.Text)
                .AddWithValue("@Email2", txtEmail2.Text)
                .AddWithValue("@Pincode", txtPincode.Text)
                .AddWithValue("@Pincode2", txtPincode2.Text)
                .AddWithValue("@Website", txtWebsite.Text)
                .AddWithValue("@PAN_No", txtPan.Text)
                .AddWithValue("@GST_NO", txtGST.Text)
                ' Stored as the text "True" or "False".
                .AddWithValue("@GSTApplicable", chkGST.Checked.ToString)
                ' Only the last value differs: CreatedBy for an insert, the row id for the
                ' update's where clause.
                If strID = "" Then
                    .AddWithValue("@CreatedBy", Val(strLoginID))
                Else
                    .AddWithValue("@Supplier_Id", Val(strID))
                End If
            End With
            sqlCmd.ExecuteNonQuery()
            con.Close()
            ' On success the done dialog is shown, the owner's supplier list is refreshed, and the
            ' form closes. A failure is logged and leaves the form open with its entries.
            frmDone.ShowDialog(Me)
            refreshCaller()
            Me.Close()
        Catch ex As Exception
            con.Close()
            writeinLog("Error in Saving Supplier Data - " & ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' The purchase order, GRN and debit note forms fill their supplier name list once; the saved
    ''' name is put in the list of the form that opened this. Setting the text raises the caller's
    ''' supplier lookup.
    ''' </summary>
    Private Sub refreshCaller()
        Dim cmbSup As ComboBox = Nothing
        ' Only these three owner form types are recognised. Any other owner, or none, leaves
        ' cmbSup as Nothing and the method returns.
        If TypeOf Me.Owner Is frmPurchase_Dtls Then
            cmbSup = DirectCast(Me.Owner, frmPurchase_Dtls).cmbCustNM
        ElseIf TypeOf Me.Owner Is frmGRNDetails Then
            cmbSup = DirectCast(Me.Owner, frmGRNDetails).cmbCustNM
        ElseIf TypeOf Me.Owner Is frmDebitNote Then
            cmbSup = DirectCast(Me.Owner, frmDebitNote).cmbCustNM
        End If
        If cmbSup Is Nothing Then Exit Sub
        ' The owner's list is rebuilt so the new or renamed supplier is in it before its text is
        ' set.
        comboFill(cmbSup, "Supplier_Name", "Supplier_Details_tb", "")
        cmbSup.Text = Trim(txtName.Text)
    End Sub
End Class

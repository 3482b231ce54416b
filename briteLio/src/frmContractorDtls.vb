' Edits one contractor or worker row of VendorType_Dtls in a borderless form that can be dragged
' by its top panel. On load, clear empties every field and refills the lookup combos, then
' Refershdata overwrites them from the row whose Vendor_Id is strID, turning its two Master_ID
' links into city, state and country text. Combo handlers refill state from city and country from
' state, and Enter walks focus through the panel controls until the last one, which hands focus to
' the save button. Save checks the name, maps both location triples back to ids through
' getMasterCityID, and inserts or updates through the shared connection con.
Imports System.Data.OleDb
Partial Public Class frmContractorDtls

    ''' <summary>
    ''' Command reused by Refershdata for its parameterised select; its parameters are cleared
    ''' before and after use so no stale value binds to the ? mark.
    ''' </summary>
    Dim sqlInsert As New OleDb.OleDbCommand
    ''' <summary>
    ''' One connection for the whole form, opened by Refershdata and by Save and closed again on
    ''' both their success and error paths.
    ''' </summary>
    Dim con As New OleDbConnection(constr)

    ''' <summary>
    ''' Vendor_Id of the row to edit. Empty means a new record, so Refershdata loads nothing and
    ''' Save inserts. Load reads it, so it must be set before the form loads.
    ''' </summary>
    Public strID As String = ""
    Friend strCustNM As String = ""
    ''' <summary>
    ''' "Details" makes clear lock the name box and turn off both save paths; any other value leaves
    ''' the form editable.
    ''' </summary>
    Friend strMode As String = ""


    'To Drag whole Form Frown Form top Panel
    Private IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Press point in pnlTop coordinates, kept between MouseDown and MouseMove.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    ''' <summary>
    ''' Name of the last enabled, visible, non-label control in pnlCust, found in Load; Enter in
    ''' that control moves focus to picSave instead of to the next index.
    ''' </summary>
    Private strLastControl As String = ""
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub

        IsFormBeingDragged = True

        ' Note that the statement below will highlight a subtle issue with dragging
        ' forms by clicking on a child control.  In such a case, the coordinates
        ' of the mouse (e.X, e.Y) will be relative to the child control's position.
        ' To handle this, you should convert the mouse coordinates to the form's
        ' relative position.

        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim tempPoint As System.Drawing.Point
            ' The form moves by how far the pointer has gone from the press point. Example:
            ' pressed at X=10, now at X=25, so the form shifts 15 pixels right. As pnlTop moves
            ' with the form, the press point stays under the pointer.
            tempPoint.X = Me.Location.X + (e.X - MouseDownX)
            tempPoint.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = tempPoint
            tempPoint = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button <> MouseButtons.Left Then Exit Sub

        ' Only a left-button release ends the drag; releasing another button leaves it running.
        IsFormBeingDragged = False
    End Sub

    ''' <summary>
    ''' Resets every input and reloads the lookup lists, then applies the worker caption and the
    ''' Details mode, so it can be called again to put the form back into its starting state.
    ''' </summary>
    Private Sub clear()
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

        ' Each location combo gets the full non-blank list from Master_City_info; the selection
        ' handlers narrow state and country later.
        comboFill(cmbCity1, "Master_City", "Master_City_info", "Master_City <>''")
        comboFill(cmbState1, "Master_State", "Master_City_info", "Master_State <>''")
        comboFill(cmbCountry1, "Master_Country", "Master_City_info", "Master_Country <>''")
        comboFill(cmbCity2, "Master_City", "Master_City_info", "Master_City <>''")
        comboFill(cmbState2, "Master_State", "Master_City_info", "Master_State <>''")
        comboFill(cmbCountry2, "Master_Country", "Master_City_info", "Master_Country <>''")

        cmbCode.Text = ""
        cmbType.SelectedIndex = -1
        cmbType.Text = ""
        lblCmpNm.Text = "Company Name"

        ' Type is reloaded before the caption check so that "Worker" can be preset when lblSup
        ' shows the worker caption. The name label changes to match, and Save puts that label text
        ' into its messages.
        comboFill(cmbType, "Vendor_Type", "VendorType_Dtls", "")
        If lblSup.Text = "Add New Worker" Then
            cmbType.Text = "Worker"
            lblCmpNm.Text = "Worker Name"
        End If
        comboFill(cmbCode, "Vendor_Code", "VendorType_Dtls", "")


        txtName.Focus()

        SaveToolStripMenuItem.Enabled = True
        ' In Details mode the name box and both save paths are turned off; otherwise they are
        ' turned back on, so each call sets them from the current mode.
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

    Private Sub frmContractorDtls_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing



    End Sub

    ''' <summary>
    ''' Fills the controls from row strID and its two address lookups; an empty strID does nothing.
    ''' Any error is logged and the fields not yet reached keep what clear gave them.
    ''' </summary>
    Private Sub Refershdata()

        If strID <> "" Then
            Dim oReadda As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim sqlComm As New OleDbCommand
            Dim oReadda1 As New OleDbDataAdapter
            Dim ds1 As New DataSet
            Try
                ' Closes a connection an earlier use of the form-wide con left open.
                If Not con.State = ConnectionState.Closed Then : con.Close() : End If
                con.Open()
                ' Both commands share con. sqlComm runs the address lookups with the numeric id
                ' joined into the text.
                sqlInsert.Connection = con
                sqlComm.Connection = con
                sqlInsert.CommandText = "select * from VendorType_Dtls where Vendor_Id = ?"
                sqlInsert.Parameters.Clear()
                ' Val turns strID into a number; a non-numeric id becomes 0.
                sqlInsert.Parameters.AddWithValue("@Vendor_Id", Val(strID))
                oReadda.SelectCommand = sqlInsert
                oReadda.Fill(ds, "Vendor_Details_tb")
                sqlInsert.Parameters.Clear()
                Dim i As Integer
                Dim strID1 As String
                Dim strID12 As String
                ' The body runs at most once: it reads Rows(0) and ends with Exit For, so an empty
                ' result skips every assignment and extra rows are ignored.
                For i = 0 To ds.Tables("Vendor_Details_tb").Rows.Count - 1

                    txtName.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Name").ToString
                    cmbCode.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Code").ToString
                    cmbType.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Type").ToString
                    txtAddr11.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_AddressB1").ToString
                    txtAddr12.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_AddressB2").ToString
                    txtAddr13.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_AddressB3").ToString
                    txtAddr21.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_AddressS1").ToString
                    txtAddr22.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_AddressS2").ToString
                    txtAddr23.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_AddressS3").ToString
                    txtTeleNo1.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Tele1").ToString
                    txtTeleNo2.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Tele2").ToString
                    txtTeleNo3.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Tele3").ToString
                    txtTeleNo4.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Tele4").ToString
                    txtMobNo.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Mob1").ToString
                    txtMobNo2.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Mob2").ToString
                    txtEmail.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Email1").ToString
                    txtEmail2.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Email2").ToString
                    txtWebsite.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_Website").ToString
                    txtVATNo.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_VATNo").ToString
                    txtCSTNo.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_CSTNo").ToString
                    txtECCNo.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_ECCNo").ToString
                    txtSTNo.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_STNo").ToString
                    txtPincode.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Pincode").ToString
                    txtPincode2.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Pincode2").ToString
                    txtPan.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_PanNo").ToString
                    txtLbt.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_LBTNo").ToString
                    txtKindAtt.Text = ds.Tables("Vendor_Details_tb").Rows(0).Item("Kind_Attention").ToString

                    ' Only the exact text "Y" ticks the excise box; Save writes back "Y" or "N".
                    If ds.Tables("Vendor_Details_tb").Rows(0).Item("Vendor_ExEnable").ToString = "Y" Then
                        chkExcise.Checked = True
                    Else
                        chkExcise.Checked = False
                    End If

                    ' Val makes a blank or non-numeric Master_ID 0, stored as "0", which skips the
                    ' lookup. Example: "12" gives 12, so the query asks for Master_ID=12.
                    strID1 = Val(ds.Tables("Vendor_Details_tb").Rows(0).Item("Master_ID").ToString)
                    If Not (strID1 = "" Or strID1 = "0" Or strID1 = 0) Then

                        sqlComm.CommandText = "select * from Master_City_info where Master_ID=" & strID1
                        oReadda1.SelectCommand = sqlComm
                        oReadda1.Fill(ds1, "Master_City_info")

                        ' Needs the lookup to return a row; if none comes back, Rows(0) throws,
                        ' the Catch logs it, and the later fields stay unfilled.
                        cmbCity1.Text = ds1.Tables("Master_City_info").Rows(0).Item("Master_City").ToString
                        cmbState1.Text = ds1.Tables("Master_City_info").Rows(0).Item("Master_State").ToString
                        cmbCountry1.Text = ds1.Tables("Master_City_info").Rows(0).Item("Master_Country").ToString

                        ' Fill appends to the existing table, so its rows are cleared here;
                        ' otherwise the second lookup would still find the first address's row at
                        ' Rows(0).
                        ds1.Tables("Master_City_info").Rows.Clear()
                    End If
                    strID12 = Val(ds.Tables("Vendor_Details_tb").Rows(0).Item("Master_ID2").ToString)
                    If Not (strID12 = "" Or strID12 = "0" Or strID12 = 0) Then

                        sqlComm.CommandText = "select * from Master_City_info where Master_ID=" & strID12
                        oReadda1.SelectCommand = sqlComm
                        oReadda1.Fill(ds1, "Master_City_info")

                        cmbCity2.Text = ds1.Tables("Master_City_info").Rows(0).Item("Master_City").ToString
                        cmbState2.Text = ds1.Tables("Master_City_info").Rows(0).Item("Master_State").ToString
                        cmbCountry2.Text = ds1.Tables("Master_City_info").Rows(0).Item("Master_Country").ToString

                        ds1.Tables("Master_City_info").Rows.Clear()
                    End If

                    Exit For
                Next
                ds.Tables("Vendor_Details_tb").Rows.Clear()

            Catch ex As Exception
                writeinLog("Error in Retriving Contractor  Data - " & ex.Message)
            Finally
                oReadda1.Dispose()
                ds1.Dispose()
                oReadda.Dispose()
                con.Close()
            End Try
        End If
    End Sub

    Private Sub frmContractorDtls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strLastControl = ""
        ' clear runs first so that the loaded values overwrite its defaults, including combo text.
        Call clear()
        Call Refershdata()

        Try

            Dim i As Integer
            For i = 0 To pnlCust.Controls.Count - 1

                ' Every control in pnlCust, labels included, gets the Enter-navigation and focus
                ' handlers.
                AddHandler pnlCust.Controls(i).KeyDown, AddressOf txtCustTab_KeyDown
                'Keypress for setting focus through Enter key
                AddHandler pnlCust.Controls(i).GotFocus, AddressOf txt_GotFocus
                'To handle Error validation
                AddHandler pnlCust.Controls(i).LostFocus, AddressOf txt_LostFocus
            Next
            txtName.Select()

            ' Scans the Controls collection from its end, skipping any type whose name contains
            ' "Label", and keeps the first enabled, visible control. clear has already disabled
            ' txtName in Details mode, so the result depends on the mode set before load.
            For kk As Integer = pnlCust.Controls.Count - 1 To 0 Step -1
                If pnlCust.Controls(kk).GetType().ToString.Contains("Label") = True Then
                Else
                    If pnlCust.Controls(kk).Enabled = True And pnlCust.Controls(kk).Visible = True Then
                        strLastControl = pnlCust.Controls(kk).Name.ToString
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
        clear()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click

        ' When strAllwEsc is "True", closing needs confirmation through frmMessgage, and only a
        ' strClickbtn of "Ok" closes the form; any other value closes it at once.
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
        Else : Me.Close()
        End If

    End Sub

    Private Sub picSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Save()
    End Sub

    Private Sub cmbCity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCity1.SelectedIndexChanged

        cmbState1.Text = ""
        ' Single quotes in the city are doubled before it goes into the filter, so a name like
        ' O'Hare stays one string literal. Selecting the first matching state fires cmbState1's
        ' handler, which fills country in turn.
        comboFill(cmbState1, "Master_State", "Master_City_info", "Master_City='" & Replace(cmbCity1.Text, "'", "''") & "'")
        If cmbState1.Items.Count <> 0 Then : cmbState1.Text = cmbState1.Items(0).ToString : End If

    End Sub
    ''' <summary>
    ''' Also bound to cmbType and cmbCode, so changing either of those refills state 2 from whatever
    ''' city 2 holds.
    ''' </summary>
    Private Sub cmbCity2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCity2.SelectedIndexChanged, cmbType.SelectedIndexChanged, cmbCode.SelectedIndexChanged

        cmbState2.Text = ""
        comboFill(cmbState2, "Master_State", "Master_City_info", "Master_City='" & Replace(cmbCity2.Text, "'", "''") & "'")
        If cmbState2.Items.Count <> 0 Then : cmbState2.Text = cmbState2.Items(0).ToString : End If

    End Sub
    Private Sub cmbState1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbState1.SelectedIndexChanged

        cmbCountry1.Text = ""
        ' Country list narrowed to the chosen state with blank countries left out; the first match
        ' is selected.
        comboFill(cmbCountry1, "Master_Country", "Master_City_info", "Master_State='" & Replace(cmbState1.Text, "'", "''") & "' and Master_Country<>''")
        If cmbCountry1.Items.Count <> 0 Then : cmbCountry1.Text = cmbCountry1.Items(0).ToString : End If

    End Sub
    Private Sub cmbState2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbState2.SelectedIndexChanged

        cmbCountry2.Text = ""
        comboFill(cmbCountry2, "Master_Country", "Master_City_info", "Master_State='" & Replace(cmbState2.Text, "'", "''") & "' and Master_Country<>''")
        If cmbCountry2.Items.Count <> 0 Then : cmbCountry2.Text = cmbCountry2.Items(0).ToString : End If

    End Sub

    Private Sub txtTeleNo1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTeleNo1.KeyPress, txtTeleNo3.KeyPress
        If Not IsNumeric(Asc(e.KeyChar)) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub txtTeleNo2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTeleNo2.KeyPress, txtTeleNo4.KeyPress
        If Not IsNumeric(Asc(e.KeyChar)) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub txtMobNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMobNo.KeyPress, txtMobNo2.KeyPress, txtPincode.KeyPress, txtPincode2.KeyPress
        If Not IsNumeric(Asc(e.KeyChar)) Then
            e.KeyChar = Chr(0)
        End If
    End Sub


    ''' <summary>
    ''' Enter moves focus to the control whose position in pnlCust.Controls is the sender's TabIndex
    ''' plus one, so it relies on collection order following tab order. From strLastControl focus
    ''' goes to picSave. An index outside the collection raises an error that the empty Catch
    ''' swallows, leaving focus where it was.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then

            Try
                Dim i As Integer
                Dim intNewTag As Integer = 1
                i = Val(sender.TabIndex) + intNewTag
                If sender.Name.ToString() = strLastControl Then
                    picSave.Select()
                Else
                    pnlCust.Controls(i).Select()
                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub txtEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.Leave

        Dim strEmail As String = txtEmail.Text

        If strEmail = "" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
        Else
            ' A non-empty address that EmailAddressCheck rejects shows the message and puts focus
            ' back in txtEmail; an empty address is let through.
            If EmailAddressCheck(strEmail) = False Then
                frmMessgage.lblMessage.Text = "Please Enter Valid Email ID"
                frmMessgage.ShowDialog(Me)
                txtEmail.Select()
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the contractor or worker when strID is empty, otherwise updates row strID. The name
    ''' must be filled and unique. The form closes after saving.
    ''' </summary>
    Private Sub Save()
        Dim sqlCmd As New OleDb.OleDbCommand
        Dim iMstrID, iMstrID2 As Integer
        ' The dialog settings are set once up front, so both validation messages use the same
        ' single-button Info box.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(txtName.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter " & lblCmpNm.Text
            frmMessgage.ShowDialog(Me)
            txtName.Select()
            Exit Sub
        End If
        ' The uniqueness check leaves out the record itself. Example: editing id 7 named Acme
        ' builds Vendor_Name='Acme' and Vendor_Id<>7, so its own row is no duplicate. For a new
        ' record Val("") is 0, so only a row with id 0 is left out.
        If isNoPresent("Vendor_Id", "VendorType_Dtls", "Vendor_Name='" & StrQuoteReplace(Trim(txtName.Text)) & "' and Vendor_Id<>" & Val(strID)) Then
            frmMessgage.lblMessage.Text = lblCmpNm.Text & " Already Exist"
            frmMessgage.ShowDialog(Me)
            txtName.Select()
            Exit Sub
        End If
        ' Both location triples are turned into ids before con opens; they are stored as Master_ID
        ' and Master_ID2, the keys Refershdata reads back.
        iMstrID = getMasterCityID(cmbCity1.Text, cmbState1.Text, cmbCountry1.Text)
        iMstrID2 = getMasterCityID(cmbCity2.Text, cmbState2.Text, cmbCountry2.Text)
        Try
            If Not con.State = ConnectionState.Closed Then : con.Close() : End If
            con.Open()
            sqlCmd.Connection = con
            If strID = "" Then
                ' For an insert, CreationDate comes from strCurrDate joined into the SQL text, so
                ' the ? marks cover the other columns only, ending with CreatedBy.
                sqlCmd.CommandText = "insert into VendorType_Dtls(Vendor_Name,Vendor_Code,Vendor_Type,Vendor_AddressB1,Vendor_AddressB2,Vendor_AddressB3,Vendor_AddressS1," & _
                    "Vendor_AddressS2,Vendor_AddressS3,Vendor_Tele1,Vendor_Tele2,Vendor_Tele3,Vendor_Tele4,Vendor_Mob1,Vendor_Mob2,Vendor_Email1,Vendor_Email2," & _
                    "Vendor_Website,Vendor_VATNo,Vendor_CSTNo,Vendor_ECCNo,Vendor_STNo,Pincode,Pincode2,Vendor_PanNo,Vendor_LBTNo,Kind_Attention,Vendor_ExEnable," & _
                    "Master_ID,Master_ID2,CreatedBy,CreationDate) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," & strCurrDate & ")"
            Else
                sqlCmd.CommandText = "update VendorType_Dtls set Vendor_Name=?,Vendor_Code=?,Vendor_Type=?,Vendor_AddressB1=?,Vendor_AddressB2=?,Vendor_AddressB3=?," & _
                    "Vendor_AddressS1=?,Vendor_AddressS2=?,Vendor_AddressS3=?,Vendor_Tele1=?,Vendor_Tele2=?,Vendor_Tele3=?,Vendor_Tele4=?,Vendor_Mob1=?,Vendor_Mob2=?," & _
                    "Vendor_Email1=?,Vendor_Email2=?,Vendor_Website=?,Vendor_VATNo=?,Vendor_CSTNo=?,Vendor_ECCNo=?,Vendor_STNo=?,Pincode=?,Pincode2=?,Vendor_PanNo=?," & _
                    "Vendor_LBTNo=?,Kind_Attention=?,Vendor_ExEnable=?,Master_ID=?,Master_ID2=? where Vendor_Id=?"
            End If
            ' The ? marks are bound by position, in the column order above.
            With sqlCmd.Parameters
                .AddWithValue("@Vendor_Name", Trim(txtName.Text))
                .AddWithValue("@Vendor_Code", cmbCode.Text)
                .AddWithValue("@Vendor_Type", cmbType.Text)
                .AddWithValue("@AddressB1", txtAddr11.Text)
                .AddWithValue("@AddressB2", txtAddr12.Text)
                .AddWithValue("@AddressB3", txtAddr13.Text)
                .AddWithValue("@AddressS1", txtAddr21.Text)
                .AddWithValue("@AddressS2", txtAddr22.Text)
                .AddWithValue("@AddressS3", txtAddr23.Text)
                .AddWithValue("@Tele1", txtTeleNo1.Text)
                .AddWithValue("@Tele2", txtTeleNo2.Text)
                .AddWithValue("@Tele3", txtTeleNo3.Text)
                .AddWithValue("@Tele4", txtTeleNo4.Text)
                .AddWithValue("@Mob1", txtMobNo.Text)
                .AddWithValue("@Mob2", txtMobNo2.Text)
                .AddWithValue("@Email1", txtEmail.Text)
                .AddWithValue("@Email2", txtEmail2.Text)
                .AddWithValue("@Website", txtWebsite.Text)
                .AddWithValue("@VATNo", txtVATNo.Text)
                .AddWithValue("@CSTNo", txtCSTNo.Text)
                .AddWithValue("@ECCNo", txtECCNo.Text)
                .AddWithValue("@STNo", txtSTNo.Text)
                .AddWithValue("@Pincode", txtPincode.Text)
                .AddWithValue("@Pincode2", txtPincode2.Text)
                .AddWithValue("@PanNo", txtPan.Text)
                .AddWithValue("@LBTNo", txtLbt.Text)
                .AddWithValue("@Kind_Attention", txtKindAtt.Text)
                .AddWithValue("@ExEnable", IIf(chkExcise.Checked, "Y", "N"))
                .AddWithValue("@Master_ID", iMstrID)
                .AddWithValue("@Master_ID2", iMstrID2)
                ' The last parameter depends on the mode: CreatedBy fills the insert's final ?,
                ' and Vendor_Id fills the update's WHERE.
                If strID = "" Then
                    .AddWithValue("@CreatedBy", Val(strLoginID))
                Else
                    .AddWithValue("@Vendor_Id", Val(strID))
                End If
            End With
            sqlCmd.ExecuteNonQuery()
            con.Close()
            ' Success shows frmDone and closes the form. On failure the Catch only logs, so the
            ' form stays open with its values for another try.
            frmDone.ShowDialog(Me)
            Me.Close()
        Catch ex As Exception
            con.Close()
            writeinLog("Error in Saving Contractor Data - " & ex.Message)
        End Try
    End Sub
End Class

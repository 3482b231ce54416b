#Region "Imports"
Imports System.Data.OleDb
#End Region

Partial Public Class frmAddNewUser

#Region "Declaration"
#Region "DB Variables"
    ' Database connection Objects
    Dim con As New OleDbConnection(constr)
#End Region

#Region "Public Variables"
    ''' <summary>
    ''' Set to "Edit" before the form loads to open an existing user for editing; any other value,
    ''' including the default empty string, makes the form add a new user.
    ''' </summary>
    Public strEdit As String = ""
    ''' <summary>
    ''' Holds the UserID of the user being edited. Load binds it as a query parameter, while
    ''' savedata reads it through Val, so a non-numeric value becomes 0. After inserting a new user,
    ''' savedata replaces it with the id it reads back.
    ''' </summary>
    Public strUID As String = ""
    ''' <summary>
    ''' Filled from column index 6 of the user row when an existing user is loaded.
    ''' </summary>
    Dim strCreDate As Date
#End Region

#Region "Private Variables"
    ''' <summary>
    ''' Holds the login name and password as loaded from the database. Load resets both before
    ''' reading, so a reused form instance never compares against a previous user's values.
    ''' txtLoginNM_LostFocus compares the typed name with EditUserName so that a user's own current
    ''' name is not reported as taken.
    ''' </summary>
    Dim EditUserName As String = ""
    Dim EditPW As String = ""
#End Region

#Region "Form Drag Declaration"
    ''' <summary>
    ''' True only between a left-button press and release on pnlTop. MouseMove moves the form only
    ''' while this is set.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' e.X and e.Y are relative to pnlTop, so this records where inside the panel the cursor
    ''' grabbed it.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' Moves the form by the cursor's offset from the grab point. Example: grabbed at (10,5),
    ''' cursor now at (25,3), form at (200,100) moves to (215,98). The panel moves with the form, so
    ''' later events measure from the grab point again and the movement stays incremental.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Only a left release ends the drag, matching the left-only start in MouseDown.
    ''' </summary>
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
#End Region
#End Region

#Region "Form_Load"
    ''' <summary>
    ''' Order matters here. clearall first resets every field and rebuilds the status and type
    ''' lists, so values loaded in edit mode land on clean controls. Keyboard and focus handlers are
    ''' then attached. In edit mode the user and personal rows are read last.
    ''' </summary>
    Private Sub frmAddNewUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clearall()
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        EventHandler()
        txtLoginNM.Select()
        btnChPass.Visible = False
        EditUserName = ""
        EditPW = ""
        Dim blnLoadErr As Boolean = False
        ' Edit mode hides the retype and old-password fields and locks the password box, because
        ' savedata writes no password on an edit. Passwords are changed through btnChPass and
        ' frmChangePassWord instead.
        If strEdit = "Edit" Then
            Label15.Visible = False
            txtOldPW.Visible = False
            txtPassWD.Enabled = False
            Label4.Visible = False
            txtRePW.Visible = False

            Dim drUser As OleDbDataReader
            Dim drPerson As OleDbDataReader
            Dim cmdUser As New OleDbCommand
            Dim cmdPerson As New OleDbCommand
            Try
                ' con is one form-level connection shared by Load, the login-name check and
                ' savedata. It is closed first if something left it open, so that Open does not
                ' fail on an already open connection.
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmdUser.Connection = con
                cmdPerson.Connection = con
                ' Columns are read by position: 0 UserID, 1 login name, 2 password, 3 status, 4
                ' type, 6 creation date. A change in User_List_tb's column order would shift every
                ' one of these fields.
                cmdUser.CommandText = "select * from User_List_tb where UserID=?"
                cmdUser.Parameters.AddWithValue("@UserID", strUID)
                drUser = cmdUser.ExecuteReader()
                If drUser.Read Then
                    txtLoginNM.Text = drUser(1)
                    EditUserName = drUser(1)
                    txtPassWD.Text = drUser(2)
                    txtRePW.Text = drUser(2)
                    EditPW = drUser(2)
                    cmbLoginStat.Text = drUser(3)
                    cmbLoginTyp.Text = drUser(4)
                    strCreDate = drUser(6)
                    ' The change-password button appears only when the requested user row was
                    ' found.
                    btnChPass.Visible = True
                    cmdPerson.CommandText = "select * from Personal_tb where UserID=" & drUser(0)
                    drPerson = cmdPerson.ExecuteReader()
                    If drPerson.Read Then
                        ' Personal_tb is also read by position: 1 first name, 2 middle name, 3
                        ' last name, 4 date of birth, 5 address, 7 telephone, 8 mobile. Middle
                        ' name goes through ToString, so a null gives an empty box. First name,
                        ' last name and date of birth are assigned directly, so a null in any of
                        ' them throws, reaches the Catch and disables Save.
                        txtFirstNM.Text = drPerson(1)
                        txtMiddlNM.Text = drPerson(2).ToString
                        txtLastNM.Text = drPerson(3)
                        dtpDOB.Value = drPerson(4)
                        ' ToString of a DBNull is an empty string, so this test routes null
                        ' columns to the empty branch rather than assigning DBNull to Text.
                        If drPerson(5).ToString = "" Then
                            txtAdd1.Text = ""
                        Else
                            txtAdd1.Text = drPerson(5)
                        End If
                        If drPerson(7).ToString = "" Then
                            txtTele.Text = ""
                        Else
                            txtTele.Text = drPerson(7)
                        End If
                        If drPerson(8).ToString = "" Then
                            txtMob.Text = ""
                        Else
                            txtMob.Text = drPerson(8)
                        End If

                        ' These columns are read by name. ToString turns nulls into empty text for
                        ' all of them except gender, which is assigned directly.
                        cmbCity.Text = drPerson("Person_City").ToString
                        cmbGender.Text = drPerson("Person_Gender")
                        txtPinCode.Text = drPerson("Person_Pincode").ToString
                        txtEmail.Text = drPerson("Email_ID").ToString

                    End If
                    drPerson.Close()
                End If
                drUser.Close()
            Catch ex As Exception
                ' Any failure while loading sets blnLoadErr, and Save is then disabled below. This
                ' stops a half-filled form from being saved over the stored user.
                blnLoadErr = True
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Finally
                ' The shared connection is closed whether loading succeeded or failed.
                If con.State <> ConnectionState.Closed Then con.Close()
            End Try
        End If

        ' Save (picture button and menu item) is disabled when strModeDtls is "Expire" or the edit
        ' load failed. Otherwise it is explicitly re-enabled, so a reused form does not keep an
        ' earlier disabled state.
        If strModeDtls = "Expire" OrElse blnLoadErr Then
            picSave.Visible = False
            SaveToolStripMenuItem.Enabled = False
        Else
            picSave.Visible = True
            SaveToolStripMenuItem.Enabled = True
        End If

    End Sub
#End Region

#Region "Form Tab Control"
    ''' <summary>
    ''' Attaches Enter-key navigation and the shared focus handlers to each direct child of pnlLog
    ''' and pnlOth. Controls nested inside another container in those panels are not reached.
    ''' </summary>
    Private Sub EventHandler()
        Dim loop1 As Integer
        For loop1 = 0 To pnlLog.Controls.Count - 1
            AddHandler pnlLog.Controls(loop1).KeyDown, AddressOf txtLogTab_KeyDown
            AddHandler pnlLog.Controls(loop1).GotFocus, AddressOf txt_GotFocus
            AddHandler pnlLog.Controls(loop1).LostFocus, AddressOf txt_LostFocus
        Next
        For loop1 = 0 To pnlOth.Controls.Count - 1
            AddHandler pnlOth.Controls(loop1).KeyDown, AddressOf txtOthTab_KeyDown
            AddHandler pnlOth.Controls(loop1).GotFocus, AddressOf txt_GotFocus
            AddHandler pnlOth.Controls(loop1).LostFocus, AddressOf txt_LostFocus
        Next
    End Sub

    ''' <summary>
    ''' Enter moves focus to the pnlLog control whose index in Controls equals the sender's TabIndex
    ''' plus one. This relies on each control's TabIndex matching its position in the collection.
    ''' Example: TabIndex 2 selects pnlLog.Controls(3). cmbLoginStat is the last field and jumps to
    ''' picSave. An index past the end throws, the empty Catch swallows it, and focus stays put.
    ''' TabIndex and Name are late-bound because sender is Object.
    ''' </summary>
    Private Sub txtLogTab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim nindex As Integer
            Dim val1 As Integer
            Try
                val1 = 1
                nindex = Val(sender.TabIndex) + val1
                If sender.Name.ToString = "cmbLoginStat" Then
                    picSave.Select()
                Else
                    pnlLog.Controls(nindex).Select()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same index-plus-one scheme for the pnlOth tab, with dtpDOB as the last field, which jumps to
    ''' Save.
    ''' </summary>
    Private Sub txtOthTab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim nindex As Integer
            Dim val1 As Integer
            Try
                val1 = 1
                nindex = Val(sender.TabIndex) + val1
                If sender.Name.ToString = "dtpDOB" Then
                    picSave.Select()
                Else
                    pnlOth.Controls(nindex).Select()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
#End Region

#Region "Private Sub"
    ''' <summary>
    ''' Returns every field to its add-mode default. It re-enables the password box and shows the
    ''' retype field, which undoes edit-mode settings from an earlier load; Load hides them again
    ''' afterwards when editing.
    ''' </summary>
    Private Sub clearall()
        txtLoginNM.Select()
        ' Call Combo Fill 
        comboFill(cmbCity, "Master_City", "Master_City_info", "Master_City <>''")

        ' Clears the selection after the city list is refilled, so no city is preselected.
        cmbCity.SelectedIndex = -1
        cmbCity.Text = ""
        ' clear txtbox
        txtPassWD.Enabled = True
        Label4.Visible = True
        txtRePW.Visible = True
        txtEmail.Text = ""
        txtLoginNM.Text = ""
        txtPassWD.Text = ""
        txtRePW.Text = ""
        txtFirstNM.Text = ""
        txtMiddlNM.Text = ""
        txtLastNM.Text = ""
        txtAdd1.Text = ""
        txtTele.Text = ""
        txtMob.Text = ""
        ' Date of birth defaults to today, since a DateTimePicker cannot be left empty.
        dtpDOB.Value = Date.Today
        Label15.Visible = False
        txtOldPW.Visible = False
        txtPinCode.Clear()

        cmbGender.Text = ""
        txtOldPW.Text = ""
        cmbLoginStat.Text = ""
        cmbLoginStat.SelectedIndex = -1
        ' Both lists are cleared before the fixed entries are added, so repeated loads do not
        ' duplicate "Admin", "Employee", "Active" or "InActive".
        cmbLoginStat.Items.Clear()
        cmbLoginTyp.Text = ""
        cmbLoginTyp.SelectedIndex = -1
        cmbLoginTyp.Items.Clear()
        cmbLoginTyp.Items.Add("Admin")
        cmbLoginTyp.Items.Add("Employee")
        cmbLoginStat.Items.Add("Active")
        cmbLoginStat.Items.Add("InActive")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
#End Region

#Region "Text Validation"

    ''' <summary>
    ''' On leaving the login box, looks up the trimmed name and warns "User Name already taken" when
    ''' a row matches and the name differs from the one loaded for editing. frmMessgage is first set
    ''' to show a single Ok button. Database errors are swallowed, and savedata repeats the
    ''' uniqueness check, so this only gives an early warning.
    ''' </summary>
    Private Sub txtLoginNM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoginNM.LostFocus
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        Dim drLOgin As OleDbDataReader
        Dim cmdLogin As New OleDbCommand
        Dim struid As String = ""
        'exist user name
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmdLogin.Connection = con
            cmdLogin.CommandText = "select UserID,User_Name from User_List_tb where User_Name=?"
            cmdLogin.Parameters.AddWithValue("@User_Name", Trim(txtLoginNM.Text))
            drLOgin = cmdLogin.ExecuteReader()

            If drLOgin.Read Then
                ' A matching row with an empty UserID becomes "NA" and is not reported as a clash.
                If drLOgin("UserID").ToString = "" Then
                    struid = "NA"
                Else
                    struid = drLOgin("UserID")
                End If
                ' In edit mode an unchanged name matches the user's own row, so it is not
                ' reported.
                If EditUserName = Trim(txtLoginNM.Text) Then
                Else
                    If struid = "NA" Then
                    Else
                        frmMessgage.lblMessage.Text = "User Name already taken"
                        frmMessgage.ShowDialog(Me)
                        txtLoginNM.Select()
                        Exit Sub
                    End If
                End If

            Else
                If strEdit = "Edit" AndAlso drLOgin.HasRows Then
                    If EditUserName = Trim(txtLoginNM.Text) Then
                        frmMessgage.lblMessage.Text = "User Name already taken"
                        frmMessgage.ShowDialog(Me)
                        txtLoginNM.Select()
                        Exit Sub
                    Else
                    End If
                Else
                End If
            End If
            drLOgin.Close()
        Catch ex As Exception

        Finally
            If con.State <> ConnectionState.Closed Then con.Close()
        End Try
    End Sub

    Private Sub txtLoginNM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLoginNM.MouseClick
    End Sub

    Private Sub txtPassWD_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPassWD.MouseClick
    End Sub

    Private Sub txtRePW_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRePW.Leave

    End Sub

    Private Sub txtRePW_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRePW.MouseClick
    End Sub

    ''' <summary>
    ''' Proper-cases the name when the box loses focus, so "john smith" becomes "John Smith". The
    ''' same rule applies to the middle and last names and the address.
    ''' </summary>
    Private Sub txtFirstNM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstNM.LostFocus
        txtFirstNM.Text = StrConv(txtFirstNM.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub txtFirstNM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFirstNM.MouseClick
    End Sub

    ''' <summary>
    ''' Rejects any character for which IsAlpha returns False by replacing it with ChrW(0), so the
    ''' box inserts nothing. Asc gives the character's code in the current ANSI code page.
    ''' </summary>
    Private Sub txtFirstNM_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirstNM.KeyPress
        Dim KeyCode As Integer
        KeyCode = Asc(e.KeyChar)
        If IsAlpha(KeyCode) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txtLastNM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastNM.LostFocus
        txtLastNM.Text = StrConv(txtLastNM.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub txtLastNM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLastNM.MouseClick
    End Sub

    Private Sub txtLastNM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastNM.KeyPress
        Dim KeyCode As Integer
        KeyCode = Asc(e.KeyChar)
        If IsAlpha(KeyCode) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txtMiddlNM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMiddlNM.LostFocus
        txtMiddlNM.Text = StrConv(txtMiddlNM.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub txtMiddlNM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMiddlNM.MouseClick
    End Sub

    Private Sub txtMiddlNM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMiddlNM.KeyPress
        Dim KeyCode As Integer
        KeyCode = Asc(e.KeyChar)
        If IsAlpha(KeyCode) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    ''' <summary>
    ''' Telephone and mobile accept only characters that Validation.IsNumeric approves, using the
    ''' same ChrW(0) replacement.
    ''' </summary>
    Private Sub txtTele_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTele.KeyPress
        Dim KeyCode As Integer
        KeyCode = Asc(e.KeyChar)
        If Validation.IsNumeric(KeyCode) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txtMob_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMob.KeyPress
        Dim KeyCode As Integer
        KeyCode = Asc(e.KeyChar)
        If Validation.IsNumeric(KeyCode) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txtAdd1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd1.LostFocus
        txtAdd1.Text = StrConv(txtAdd1.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub txtAdd1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd1.MouseClick
    End Sub

    Private Sub txtEmail_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmail.MouseClick
    End Sub

    Private Sub cmbLoginStat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLoginStat.MouseClick
    End Sub

    Private Sub cmbLoginTyp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLoginTyp.MouseClick
    End Sub

#Region "Text Selection"
    ''' <summary>
    ''' These per-box handlers run in addition to txt_GotFocus, which EventHandler attaches to the
    ''' same boxes when they sit directly in pnlLog or pnlOth.
    ''' </summary>
    Private Sub txtAdd1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd1.GotFocus
        selectionText(txtAdd1)
    End Sub

    Private Sub txtRePW_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRePW.GotFocus
        selectionText(txtRePW)
    End Sub

    Private Sub txtFirstNM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstNM.GotFocus
        selectionText(txtFirstNM)
    End Sub

    Private Sub txtLoginNM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoginNM.GotFocus
        selectionText(txtLoginNM)
    End Sub

    Private Sub txtLastNM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastNM.GotFocus
        selectionText(txtLastNM)
    End Sub

    Private Sub txtPassWD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassWD.GotFocus
        selectionText(txtPassWD)
    End Sub

    Private Sub txtMiddlNM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMiddlNM.GotFocus
        selectionText(txtMiddlNM)
    End Sub

    Private Sub txtTele_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTele.GotFocus
        selectionText(txtTele)
    End Sub

    Private Sub txtMob_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMob.GotFocus
        selectionText(txtMob)
    End Sub
    Private Sub txtMob_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMob.MouseClick
    End Sub
    Private Sub txtOldPW_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOldPW.MouseClick
    End Sub
#End Region
#End Region

#Region "Button Save & Close"
    ''' <summary>
    ''' The Save picture, Save menu item and Save &amp; Close menu item all run savedata. savedata
    ''' itself closes the form after a successful save, so all three end the same way.
    ''' </summary>
    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click, SaveCloseToolStripMenuItem.Click
        savedata()
    End Sub
    ''' <summary>
    ''' The user's id reaches frmChangePassWord through its lblUID label before the dialog is shown
    ''' modally, owned by this form.
    ''' </summary>
    Private Sub btnChPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChPass.Click
        frmChangePassWord.lblUID.Text = strUID
        frmChangePassWord.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' When strAllwEsc is "True", the form closes only if the last frmMessgage dialog left
    ''' strClickbtn as "Ok"; otherwise closing is cancelled. Any path that calls Close, including a
    ''' successful save, therefore depends on that value as the last message dialog left it.
    ''' </summary>
    Private Sub frmAddNewUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' With strAllwEsc "True", asks for Ok/Cancel confirmation first. Choosing Ok sets strClickbtn,
    ''' which lets FormClosing allow the close. Without that setting the form closes directly.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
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
#End Region

#Region "Save"
    ''' <summary>
    ''' Saves the login (User_List_tb) and the personal details (Personal_tb, one row per UserID),
    ''' in the column order that Load reads them back. A new user needs a unique login name and the
    ''' password typed twice; editing keeps the password, which frmChangePassWord changes.
    ''' </summary>
    Private Sub savedata()
        ' Checks run in order and the first failing rule sets the message. The password checks
        ' apply only when adding.
        Dim cmdSave As New OleDbCommand
        Dim tnx As OleDbTransaction = Nothing
        Dim strMsg As String = ""
        If isBlank(txtLoginNM.Text) Then
            strMsg = "Please Enter User Name"
        ElseIf strEdit <> "Edit" And isBlank(txtPassWD.Text) Then
            strMsg = "Please Enter Password"
        ElseIf strEdit <> "Edit" And txtPassWD.Text <> txtRePW.Text Then
            strMsg = "Password and Retype Password do not match"
        ElseIf cmbLoginStat.Text = "" Or cmbLoginTyp.Text = "" Then
            strMsg = "Please Select User Status and User Type"
        ElseIf isNoPresent("UserID", "User_List_tb", "User_Name='" & StrQuoteReplace(Trim(txtLoginNM.Text)) & "' and UserID<>" & Val(IIf(strEdit = "Edit", strUID, "0"))) Then
            strMsg = "User Name already taken"
        End If
        ' A failed check shows one Ok dialog, returns to the first tab and the login box, and
        ' saves nothing.
        If strMsg <> "" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = strMsg
            frmMessgage.ShowDialog(Me)
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            txtLoginNM.Select()
            Exit Sub
        End If
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            ' Every write below shares one transaction, so a failure leaves neither table partly
            ' changed.
            tnx = con.BeginTransaction
            cmdSave.Connection = con
            cmdSave.Transaction = tnx
            If strEdit = "Edit" Then
                ' OleDb binds "?" markers by position and ignores parameter names, so parameters
                ' must be added in the same order as the markers. An edit leaves User_Password
                ' untouched. The date comes from strCurrDate placed directly into the SQL text.
                cmdSave.CommandText = "update User_List_tb set User_Name=?,User_Status=?,User_Type=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where UserID=?"
                cmdSave.Parameters.AddWithValue("@User_Name", Trim(txtLoginNM.Text))
                cmdSave.Parameters.AddWithValue("@User_Status", cmbLoginStat.Text)
                cmdSave.Parameters.AddWithValue("@User_Type", cmbLoginTyp.Text)
                cmdSave.Parameters.AddWithValue("@UpdatedBy", Val(strLoginID))
                cmdSave.Parameters.AddWithValue("@UserID", Val(strUID))
                cmdSave.ExecuteNonQuery()
            Else
                ' A new user's creation date is placed into the SQL text the same way, while the
                ' other five values are bound to the markers.
                cmdSave.CommandText = "insert into User_List_tb(User_Name,User_Password,User_Status,User_Type,CreatedBy,CreationDate) values(?,?,?,?,?," & strCurrDate & ")"
                cmdSave.Parameters.AddWithValue("@User_Name", Trim(txtLoginNM.Text))
                cmdSave.Parameters.AddWithValue("@User_Password", txtPassWD.Text)
                cmdSave.Parameters.AddWithValue("@User_Status", cmbLoginStat.Text)
                cmdSave.Parameters.AddWithValue("@User_Type", cmbLoginTyp.Text)
                cmdSave.Parameters.AddWithValue("@CreatedBy", Val(strLoginID))
                cmdSave.ExecuteNonQuery()
                ' Reads back the new id as the largest UserID with this name. The query runs
                ' inside the same transaction, so the row just inserted is visible. The parameters
                ' are cleared first, because the five left over from the insert would otherwise
                ' bind to this query's single marker.
                cmdSave.CommandText = "select max(UserID) from User_List_tb where User_Name=?"
                cmdSave.Parameters.Clear()
                cmdSave.Parameters.AddWithValue("@User_Name", Trim(txtLoginNM.Text))
                strUID = cmdSave.ExecuteScalar().ToString
            End If
            ' The personal row is written anew, so an edit of a user without one also gets it.
            cmdSave.CommandText = "delete from Personal_tb where UserID=?"
            cmdSave.Parameters.Clear()
            ' The personal row is deleted and then re-inserted under the same numeric id, so an
            ' add and an edit take one path.
            cmdSave.Parameters.AddWithValue("@UserID", Val(strUID))
            cmdSave.ExecuteNonQuery()
            cmdSave.CommandText = "insert into Personal_tb(UserID,Person_FirstName,Person_MiddleName,Person_LastName,Person_DOB,Person_Address,Person_City," & _
                "Person_Telephone,Person_Mobile,Person_Gender,Person_Pincode,Email_ID) values(?,?,?,?,?,?,?,?,?,?,?,?)"
            cmdSave.Parameters.Clear()
            cmdSave.Parameters.AddWithValue("@UserID", Val(strUID))
            cmdSave.Parameters.AddWithValue("@FirstName", txtFirstNM.Text)
            cmdSave.Parameters.AddWithValue("@MiddleName", txtMiddlNM.Text)
            cmdSave.Parameters.AddWithValue("@LastName", txtLastNM.Text)
            ' Only the date part is stored; the time of day from the picker is dropped.
            cmdSave.Parameters.AddWithValue("@DOB", dtpDOB.Value.Date)
            cmdSave.Parameters.AddWithValue("@Address", txtAdd1.Text)
            cmdSave.Parameters.AddWithValue("@City", cmbCity.Text)
            cmdSave.Parameters.AddWithValue("@Telephone", txtTele.Text)
            cmdSave.Parameters.AddWithValue("@Mobile", txtMob.Text)
            cmdSave.Parameters.AddWithValue("@Gender", cmbGender.Text)
            cmdSave.Parameters.AddWithValue("@Pincode", txtPinCode.Text)
            cmdSave.Parameters.AddWithValue("@Email_ID", txtEmail.Text)
            cmdSave.ExecuteNonQuery()
            ' Commits before showing frmDone. Me.Close then goes through FormClosing and its
            ' strAllwEsc rule.
            tnx.Commit()
            con.Close()
            frmDone.ShowDialog(Me)
            Me.Close()
        Catch ex As Exception
            ' On any failure both tables are rolled back and the error goes only to writeinLog. No
            ' message is shown and the form stays open with its entries.
            If tnx IsNot Nothing Then tnx.Rollback()
            con.Close()
            writeinLog("Error in Saving User - " & ex.Message)
        End Try
    End Sub
#End Region
End Class

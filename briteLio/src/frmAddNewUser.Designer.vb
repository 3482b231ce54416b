<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddNewUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtFirstNM = New System.Windows.Forms.TextBox()
        Me.txtMiddlNM = New System.Windows.Forms.TextBox()
        Me.txtLastNM = New System.Windows.Forms.TextBox()
        Me.txtMob = New System.Windows.Forms.TextBox()
        Me.txtAdd1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbLoginStat = New System.Windows.Forms.ComboBox()
        Me.dtpDOB = New System.Windows.Forms.DateTimePicker()
        Me.txtTele = New System.Windows.Forms.TextBox()
        Me.cmbLoginTyp = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.picSave = New System.Windows.Forms.Button()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.lblUserText = New System.Windows.Forms.Label()
        Me.pnlLog = New System.Windows.Forms.Panel()
        Me.txtLoginNM = New System.Windows.Forms.TextBox()
        Me.txtOldPW = New System.Windows.Forms.TextBox()
        Me.txtPassWD = New System.Windows.Forms.TextBox()
        Me.txtRePW = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnlOth = New System.Windows.Forms.Panel()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnChPass = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbGender = New System.Windows.Forms.ComboBox()
        Me.cmbCity = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPinCode = New System.Windows.Forms.TextBox()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLog.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlOth.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(32, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 19)
        Me.Label5.TabIndex = 201
        Me.Label5.Text = "First Name :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(32, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 19)
        Me.Label6.TabIndex = 202
        Me.Label6.Text = "Middle Name :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(32, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 19)
        Me.Label7.TabIndex = 203
        Me.Label7.Text = "Last Name :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(343, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 19)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = "DOB :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(32, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 19)
        Me.Label9.TabIndex = 205
        Me.Label9.Text = "Address Line 1 :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(343, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 19)
        Me.Label10.TabIndex = 206
        Me.Label10.Text = "Mobile No. :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(343, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 19)
        Me.Label11.TabIndex = 207
        Me.Label11.Text = "Telephone No. :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(32, 151)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 19)
        Me.Label14.TabIndex = 208
        Me.Label14.Text = "City :"
        '
        'txtFirstNM
        '
        Me.txtFirstNM.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtFirstNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtFirstNM.Location = New System.Drawing.Point(146, 24)
        Me.txtFirstNM.MaxLength = 15
        Me.txtFirstNM.Name = "txtFirstNM"
        Me.txtFirstNM.Size = New System.Drawing.Size(153, 25)
        Me.txtFirstNM.TabIndex = 0
        '
        'txtMiddlNM
        '
        Me.txtMiddlNM.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtMiddlNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMiddlNM.Location = New System.Drawing.Point(146, 55)
        Me.txtMiddlNM.MaxLength = 10
        Me.txtMiddlNM.Name = "txtMiddlNM"
        Me.txtMiddlNM.Size = New System.Drawing.Size(153, 25)
        Me.txtMiddlNM.TabIndex = 1
        '
        'txtLastNM
        '
        Me.txtLastNM.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtLastNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtLastNM.Location = New System.Drawing.Point(146, 86)
        Me.txtLastNM.MaxLength = 15
        Me.txtLastNM.Name = "txtLastNM"
        Me.txtLastNM.Size = New System.Drawing.Size(153, 25)
        Me.txtLastNM.TabIndex = 2
        '
        'txtMob
        '
        Me.txtMob.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtMob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMob.Location = New System.Drawing.Point(456, 53)
        Me.txtMob.MaxLength = 15
        Me.txtMob.Name = "txtMob"
        Me.txtMob.Size = New System.Drawing.Size(153, 25)
        Me.txtMob.TabIndex = 6
        '
        'txtAdd1
        '
        Me.txtAdd1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAdd1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAdd1.Location = New System.Drawing.Point(146, 117)
        Me.txtAdd1.MaxLength = 50
        Me.txtAdd1.Name = "txtAdd1"
        Me.txtAdd1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAdd1.Size = New System.Drawing.Size(153, 25)
        Me.txtAdd1.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(32, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 19)
        Me.Label13.TabIndex = 209
        Me.Label13.Text = "Login Status :"
        '
        'cmbLoginStat
        '
        Me.cmbLoginStat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbLoginStat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbLoginStat.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbLoginStat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbLoginStat.FormattingEnabled = True
        Me.cmbLoginStat.Location = New System.Drawing.Point(156, 146)
        Me.cmbLoginStat.Name = "cmbLoginStat"
        Me.cmbLoginStat.Size = New System.Drawing.Size(153, 25)
        Me.cmbLoginStat.TabIndex = 5
        '
        'dtpDOB
        '
        Me.dtpDOB.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.dtpDOB.CalendarTitleBackColor = System.Drawing.Color.AliceBlue
        Me.dtpDOB.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDOB.Location = New System.Drawing.Point(456, 117)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Size = New System.Drawing.Size(153, 25)
        Me.dtpDOB.TabIndex = 8
        Me.dtpDOB.Value = New Date(2011, 5, 13, 0, 0, 0, 0)
        '
        'txtTele
        '
        Me.txtTele.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTele.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTele.Location = New System.Drawing.Point(456, 21)
        Me.txtTele.MaxLength = 15
        Me.txtTele.Name = "txtTele"
        Me.txtTele.Size = New System.Drawing.Size(153, 25)
        Me.txtTele.TabIndex = 5
        '
        'cmbLoginTyp
        '
        Me.cmbLoginTyp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbLoginTyp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbLoginTyp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbLoginTyp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbLoginTyp.FormattingEnabled = True
        Me.cmbLoginTyp.Location = New System.Drawing.Point(156, 117)
        Me.cmbLoginTyp.Name = "cmbLoginTyp"
        Me.cmbLoginTyp.Size = New System.Drawing.Size(153, 25)
        Me.cmbLoginTyp.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(32, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 19)
        Me.Label2.TabIndex = 210
        Me.Label2.Text = "Designation :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(343, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 19)
        Me.Label12.TabIndex = 211
        Me.Label12.Text = "Email Id :"
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(456, 85)
        Me.txtEmail.MaxLength = 30
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(153, 25)
        Me.txtEmail.TabIndex = 7
        '
        'pnlTop
        '
        Me.pnlTop.BackgroundImage = Global.briteLio.My.Resources.Resources.Top905
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(898, 55)
        Me.pnlTop.TabIndex = 239
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = Global.briteLio.My.Resources.Resources.Close
        Me.picClose.Location = New System.Drawing.Point(874, -1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 25)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'picSave
        '
        Me.picSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.picSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.picSave.ForeColor = System.Drawing.Color.White
        Me.picSave.Location = New System.Drawing.Point(705, 538)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(80, 30)
        Me.picSave.TabIndex = 0
        Me.picSave.Text = "Save"
        Me.picSave.UseVisualStyleBackColor = False
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(789, 539)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(80, 30)
        Me.btnClos.TabIndex = 1
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        '
        'lblUserText
        '
        Me.lblUserText.AutoSize = True
        Me.lblUserText.BackColor = System.Drawing.Color.Transparent
        Me.lblUserText.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.lblUserText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblUserText.Location = New System.Drawing.Point(24, 94)
        Me.lblUserText.Name = "lblUserText"
        Me.lblUserText.Size = New System.Drawing.Size(175, 41)
        Me.lblUserText.TabIndex = 1183
        Me.lblUserText.Text = "User Details"
        '
        'pnlLog
        '
        Me.pnlLog.BackColor = System.Drawing.Color.Transparent
        Me.pnlLog.Controls.Add(Me.txtLoginNM)
        Me.pnlLog.Controls.Add(Me.txtOldPW)
        Me.pnlLog.Controls.Add(Me.txtPassWD)
        Me.pnlLog.Controls.Add(Me.txtRePW)
        Me.pnlLog.Controls.Add(Me.cmbLoginTyp)
        Me.pnlLog.Controls.Add(Me.cmbLoginStat)
        Me.pnlLog.Controls.Add(Me.Label16)
        Me.pnlLog.Controls.Add(Me.Label8)
        Me.pnlLog.Controls.Add(Me.Label4)
        Me.pnlLog.Controls.Add(Me.Label15)
        Me.pnlLog.Controls.Add(Me.Label2)
        Me.pnlLog.Controls.Add(Me.Label13)
        Me.pnlLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLog.Location = New System.Drawing.Point(3, 3)
        Me.pnlLog.Margin = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.pnlLog.Name = "pnlLog"
        Me.pnlLog.Size = New System.Drawing.Size(821, 349)
        Me.pnlLog.TabIndex = 1221
        '
        'txtLoginNM
        '
        Me.txtLoginNM.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtLoginNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtLoginNM.Location = New System.Drawing.Point(156, 24)
        Me.txtLoginNM.MaxLength = 15
        Me.txtLoginNM.Name = "txtLoginNM"
        Me.txtLoginNM.Size = New System.Drawing.Size(153, 25)
        Me.txtLoginNM.TabIndex = 0
        '
        'txtOldPW
        '
        Me.txtOldPW.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtOldPW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtOldPW.Location = New System.Drawing.Point(436, 24)
        Me.txtOldPW.Name = "txtOldPW"
        Me.txtOldPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(46)
        Me.txtOldPW.Size = New System.Drawing.Size(153, 25)
        Me.txtOldPW.TabIndex = 1
        Me.txtOldPW.UseSystemPasswordChar = True
        Me.txtOldPW.Visible = False
        '
        'txtPassWD
        '
        Me.txtPassWD.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPassWD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPassWD.Location = New System.Drawing.Point(156, 55)
        Me.txtPassWD.MaxLength = 15
        Me.txtPassWD.Name = "txtPassWD"
        Me.txtPassWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(46)
        Me.txtPassWD.Size = New System.Drawing.Size(153, 25)
        Me.txtPassWD.TabIndex = 2
        Me.txtPassWD.UseSystemPasswordChar = True
        '
        'txtRePW
        '
        Me.txtRePW.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRePW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRePW.Location = New System.Drawing.Point(156, 86)
        Me.txtRePW.MaxLength = 15
        Me.txtRePW.Name = "txtRePW"
        Me.txtRePW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(46)
        Me.txtRePW.Size = New System.Drawing.Size(153, 25)
        Me.txtRePW.TabIndex = 3
        Me.txtRePW.UseSystemPasswordChar = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(32, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 19)
        Me.Label16.TabIndex = 198
        Me.Label16.Text = "User Name :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(32, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 19)
        Me.Label8.TabIndex = 199
        Me.Label8.Text = "Login Password :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(32, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 19)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Retype Password :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(333, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 19)
        Me.Label15.TabIndex = 213
        Me.Label15.Text = "Old Password :"
        Me.Label15.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.btnChPass)
        Me.Panel1.Controls.Add(Me.lblUserText)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.picSave)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 623)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(31, 134)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(837, 1)
        Me.PictureBox1.TabIndex = 1236
        Me.PictureBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(33, 141)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(835, 385)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnlLog)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(827, 355)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Login Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlOth)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(827, 355)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Other Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pnlOth
        '
        Me.pnlOth.BackColor = System.Drawing.Color.Transparent
        Me.pnlOth.Controls.Add(Me.cmbCity)
        Me.pnlOth.Controls.Add(Me.cmbGender)
        Me.pnlOth.Controls.Add(Me.txtFirstNM)
        Me.pnlOth.Controls.Add(Me.txtMiddlNM)
        Me.pnlOth.Controls.Add(Me.txtLastNM)
        Me.pnlOth.Controls.Add(Me.txtPinCode)
        Me.pnlOth.Controls.Add(Me.txtAdd1)
        Me.pnlOth.Controls.Add(Me.txtTele)
        Me.pnlOth.Controls.Add(Me.txtMob)
        Me.pnlOth.Controls.Add(Me.txtEmail)
        Me.pnlOth.Controls.Add(Me.dtpDOB)
        Me.pnlOth.Controls.Add(Me.Label1)
        Me.pnlOth.Controls.Add(Me.Label17)
        Me.pnlOth.Controls.Add(Me.Label3)
        Me.pnlOth.Controls.Add(Me.Label9)
        Me.pnlOth.Controls.Add(Me.Label10)
        Me.pnlOth.Controls.Add(Me.Label12)
        Me.pnlOth.Controls.Add(Me.Label11)
        Me.pnlOth.Controls.Add(Me.Label7)
        Me.pnlOth.Controls.Add(Me.Label14)
        Me.pnlOth.Controls.Add(Me.Label6)
        Me.pnlOth.Controls.Add(Me.Label5)
        Me.pnlOth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOth.Location = New System.Drawing.Point(3, 3)
        Me.pnlOth.Margin = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.pnlOth.Name = "pnlOth"
        Me.pnlOth.Size = New System.Drawing.Size(821, 349)
        Me.pnlOth.TabIndex = 0
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = Global.briteLio.My.Resources.Resources.Bottom905
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 596)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(898, 25)
        Me.pnlBottom.TabIndex = 1227
        '
        'btnChPass
        '
        Me.btnChPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnChPass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChPass.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChPass.ForeColor = System.Drawing.Color.White
        Me.btnChPass.Location = New System.Drawing.Point(714, 98)
        Me.btnChPass.Name = "btnChPass"
        Me.btnChPass.Size = New System.Drawing.Size(155, 30)
        Me.btnChPass.TabIndex = 214
        Me.btnChPass.Text = "Change Password"
        Me.btnChPass.UseVisualStyleBackColor = False
        Me.btnChPass.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 25)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(898, 24)
        Me.MenuStrip1.TabIndex = 1235
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        '
        'ShortCutToolStripMenuItem
        '
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveCloseToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveCloseToolStripMenuItem
        '
        Me.SaveCloseToolStripMenuItem.Name = "SaveCloseToolStripMenuItem"
        Me.SaveCloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.SaveCloseToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SaveCloseToolStripMenuItem.Text = "SaveClose"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(343, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 19)
        Me.Label1.TabIndex = 204
        Me.Label1.Text = "Gender :"
        '
        'cmbGender
        '
        Me.cmbGender.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.cmbGender.Location = New System.Drawing.Point(456, 148)
        Me.cmbGender.Name = "cmbGender"
        Me.cmbGender.Size = New System.Drawing.Size(153, 25)
        Me.cmbGender.TabIndex = 212
        '
        'cmbCity
        '
        Me.cmbCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCity.Location = New System.Drawing.Point(146, 151)
        Me.cmbCity.Name = "cmbCity"
        Me.cmbCity.Size = New System.Drawing.Size(153, 25)
        Me.cmbCity.TabIndex = 212
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(32, 186)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 19)
        Me.Label17.TabIndex = 205
        Me.Label17.Text = "Pin Code :"
        '
        'txtPinCode
        '
        Me.txtPinCode.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPinCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPinCode.Location = New System.Drawing.Point(146, 183)
        Me.txtPinCode.MaxLength = 50
        Me.txtPinCode.Name = "txtPinCode"
        Me.txtPinCode.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPinCode.Size = New System.Drawing.Size(153, 25)
        Me.txtPinCode.TabIndex = 3
        '
        'frmAddNewUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(900, 623)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAddNewUser"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Details"
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLog.ResumeLayout(False)
        Me.pnlLog.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlOth.ResumeLayout(False)
        Me.pnlOth.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtFirstNM As System.Windows.Forms.TextBox
    Friend WithEvents txtMiddlNM As System.Windows.Forms.TextBox
    Friend WithEvents txtLastNM As System.Windows.Forms.TextBox
    Friend WithEvents txtMob As System.Windows.Forms.TextBox
    Friend WithEvents txtAdd1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbLoginStat As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTele As System.Windows.Forms.TextBox
    Friend WithEvents cmbLoginTyp As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picSave As System.Windows.Forms.Button
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents lblUserText As System.Windows.Forms.Label
    Friend WithEvents pnlLog As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLoginNM As System.Windows.Forms.TextBox
    Friend WithEvents txtPassWD As System.Windows.Forms.TextBox
    Friend WithEvents txtRePW As System.Windows.Forms.TextBox
    Friend WithEvents txtOldPW As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlOth As System.Windows.Forms.Panel
    Friend WithEvents btnChPass As System.Windows.Forms.Button
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShortCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveCloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents txtPinCode As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class

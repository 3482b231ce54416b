Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.btnCmpClr.Size = New System.Drawing.Size(80, 30)
        Me.btnCmpClr.TabIndex = 10
        Me.btnCmpClr.Text = "Remove"
        Me.btnCmpClr.UseVisualStyleBackColor = False
        '
        'btnCmpBrw
        '
        Me.btnCmpBrw.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnCmpBrw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCmpBrw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnCmpBrw.ForeColor = System.Drawing.Color.White
        Me.btnCmpBrw.Location = New System.Drawing.Point(497, 87)
        Me.btnCmpBrw.Name = "btnCmpBrw"
        Me.btnCmpBrw.Size = New System.Drawing.Size(80, 30)
        Me.btnCmpBrw.TabIndex = 8
        Me.btnCmpBrw.Text = "Browse"
        Me.btnCmpBrw.UseVisualStyleBackColor = False
        '
        'txtWebSite
        '
        Me.txtWebSite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWebSite.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebSite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtWebSite.Location = New System.Drawing.Point(125, 301)
        Me.txtWebSite.MaxLength = 25
        Me.txtWebSite.Name = "txtWebSite"
        Me.txtWebSite.Size = New System.Drawing.Size(232, 23)
        Me.txtWebSite.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(20, 305)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 15)
        Me.Label4.TabIndex = 1253
        Me.Label4.Text = "Web Site :"
        '
        'txtEmail2
        '
        Me.txtEmail2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail2.Location = New System.Drawing.Point(448, 273)
        Me.txtEmail2.MaxLength = 35
        Me.txtEmail2.Name = "txtEmail2"
        Me.txtEmail2.Size = New System.Drawing.Size(232, 23)
        Me.txtEmail2.TabIndex = 6
        Me.txtEmail2.Visible = False
        '
        'txtEmail1
        '
        Me.txtEmail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail1.Location = New System.Drawing.Point(125, 273)
        Me.txtEmail1.MaxLength = 35
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.Size = New System.Drawing.Size(232, 23)
        Me.txtEmail1.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(20, 277)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 15)
        Me.Label15.TabIndex = 1253
        Me.Label15.Text = "Email ID :"
        '
        'txtBusLn
        '
        Me.txtBusLn.BackColor = System.Drawing.Color.White
        Me.txtBusLn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtBusLn.Location = New System.Drawing.Point(125, 64)
        Me.txtBusLn.MaxLength = 200
        Me.txtBusLn.Multiline = True
        Me.txtBusLn.Name = "txtBusLn"
        Me.txtBusLn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBusLn.Size = New System.Drawing.Size(232, 46)
        Me.txtBusLn.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(20, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 15)
        Me.Label21.TabIndex = 1250
        Me.Label21.Text = "Business Line :"
        '
        'txtSecAdd
        '
        Me.txtSecAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSecAdd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSecAdd.Location = New System.Drawing.Point(125, 166)
        Me.txtSecAdd.MaxLength = 255
        Me.txtSecAdd.Multiline = True
        Me.txtSecAdd.Name = "txtSecAdd"
        Me.txtSecAdd.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSecAdd.Size = New System.Drawing.Size(232, 46)
        Me.txtSecAdd.TabIndex = 8
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(20, 166)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 15)
        Me.Label46.TabIndex = 1247
        Me.Label46.Text = "Address 2 :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(381, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 15)
        Me.Label5.TabIndex = 1245
        Me.Label5.Text = "Select your company logo Image :"
        '
        'picCompLogo
        '
        Me.picCompLogo.BackColor = System.Drawing.Color.Transparent
        Me.picCompLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCompLogo.ErrorImage = Nothing
        Me.picCompLogo.Location = New System.Drawing.Point(381, 43)
        Me.picCompLogo.Name = "picCompLogo"
        Me.picCompLogo.Size = New System.Drawing.Size(110, 110)
        Me.picCompLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCompLogo.TabIndex = 1244
        Me.picCompLogo.TabStop = False
        '
        'txtOwnerNme
        '
        Me.txtOwnerNme.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOwnerNme.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOwnerNme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtOwnerNme.Location = New System.Drawing.Point(125, 36)
        Me.txtOwnerNme.MaxLength = 20
        Me.txtOwnerNme.Name = "txtOwnerNme"
        Me.txtOwnerNme.Size = New System.Drawing.Size(232, 23)
        Me.txtOwnerNme.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 15)
        Me.Label1.TabIndex = 1243
        Me.Label1.Text = "Kind Attention :"
        '
        'txtMob2
        '
        Me.txtMob2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMob2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMob2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMob2.Location = New System.Drawing.Point(448, 245)
        Me.txtMob2.MaxLength = 100
        Me.txtMob2.Name = "txtMob2"
        Me.txtMob2.Size = New System.Drawing.Size(232, 23)
        Me.txtMob2.TabIndex = 6
        Me.txtMob2.Visible = False
        '
        'txtMob1
        '
        Me.txtMob1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMob1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMob1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMob1.Location = New System.Drawing.Point(125, 245)
        Me.txtMob1.MaxLength = 100
        Me.txtMob1.Name = "txtMob1"
        Me.txtMob1.Size = New System.Drawing.Size(232, 23)
        Me.txtMob1.TabIndex = 6
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label152.Location = New System.Drawing.Point(367, 277)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(65, 15)
        Me.Label152.TabIndex = 1242
        Me.Label152.Text = "Email ID 2 :"
        Me.Label152.Visible = False
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label151.Location = New System.Drawing.Point(367, 249)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(81, 15)
        Me.Label151.TabIndex = 1242
        Me.Label151.Text = "Mobile No. 2 :"
        Me.Label151.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(20, 249)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 15)
        Me.Label7.TabIndex = 1242
        Me.Label7.Text = "Mobile No. :"
        '
        'txtTele2
        '
        Me.txtTele2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTele2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTele2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTele2.Location = New System.Drawing.Point(448, 217)
        Me.txtTele2.MaxLength = 100
        Me.txtTele2.Name = "txtTele2"
        Me.txtTele2.Size = New System.Drawing.Size(232, 23)
        Me.txtTele2.TabIndex = 4
        Me.txtTele2.Visible = False
        '
        'txtTel1
        '
        Me.txtTel1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTel1.Location = New System.Drawing.Point(125, 217)
        Me.txtTel1.MaxLength = 100
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(232, 23)
        Me.txtTel1.TabIndex = 4
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label150.Location = New System.Drawing.Point(367, 221)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(65, 15)
        Me.Label150.TabIndex = 1241
        Me.Label150.Text = "Tele No. 2 :"
        Me.Label150.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(20, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 15)
        Me.Label6.TabIndex = 1241
        Me.Label6.Text = "Tele No. :"
        '
        'txtWAdd
        '
        Me.txtWAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWAdd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtWAdd.Location = New System.Drawing.Point(125, 115)
        Me.txtWAdd.MaxLength = 230
        Me.txtWAdd.Multiline = True
        Me.txtWAdd.Name = "txtWAdd"
        Me.txtWAdd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWAdd.Size = New System.Drawing.Size(232, 46)
        Me.txtWAdd.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 15)
        Me.Label2.TabIndex = 1240
        Me.Label2.Text = "Address 1 :"
        '
        'txtCmpName
        '
        Me.txtCmpName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCmpName.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCmpName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCmpName.Location = New System.Drawing.Point(125, 8)
        Me.txtCmpName.MaxLength = 50
        Me.txtCmpName.Name = "txtCmpName"
        Me.txtCmpName.Size = New System.Drawing.Size(232, 23)
        Me.txtCmpName.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 15)
        Me.Label3.TabIndex = 1239
        Me.Label3.Text = "Company Name :"
        '
        'tblCmpOth
        '
        Me.tblCmpOth.BackColor = System.Drawing.Color.White
        Me.tblCmpOth.Controls.Add(Me.Label153)
        Me.tblCmpOth.Controls.Add(Me.txtCmpGSTNo)
        Me.tblCmpOth.Controls.Add(Me.Label154)
        Me.tblCmpOth.Controls.Add(Me.txtECCNo)
        Me.tblCmpOth.Controls.Add(Me.Label62)
        Me.tblCmpOth.Controls.Add(Me.cmbGSTState)
        Me.tblCmpOth.Controls.Add(Me.txtGod)
        Me.tblCmpOth.Controls.Add(Me.Label45)
        Me.tblCmpOth.Controls.Add(Me.txtVATLaw)
        Me.tblCmpOth.Controls.Add(Me.Label28)
        Me.tblCmpOth.Controls.Add(Me.Label16)
        Me.tblCmpOth.Controls.Add(Me.txtServiceTx)
        Me.tblCmpOth.Controls.Add(Me.txtPan)
        Me.tblCmpOth.Controls.Add(Me.txtLBTNO)
        Me.tblCmpOth.Controls.Add(Me.Label141)
        Me.tblCmpOth.Controls.Add(Me.txtCST)
        Me.tblCmpOth.Controls.Add(Me.Label53)
        Me.tblCmpOth.Controls.Add(Me.Label44)
        Me.tblCmpOth.Controls.Add(Me.txtVat)
        Me.tblCmpOth.Controls.Add(Me.Label8)
        Me.tblCmpOth.Location = New System.Drawing.Point(4, 24)
        Me.tblCmpOth.Name = "tblCmpOth"
        Me.tblCmpOth.Padding = New System.Windows.Forms.Padding(3)
        Me.tblCmpOth.Size = New System.Drawing.Size(769, 327)
        Me.tblCmpOth.TabIndex = 1
        Me.tblCmpOth.Text = "Tax & Other Details"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label153.Location = New System.Drawing.Point(27, 20)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(56, 15)
        Me.Label153.TabIndex = 1273
        Me.Label153.Text = "GST No. :"
        '
        'txtCmpGSTNo
        '
        Me.txtCmpGSTNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCmpGSTNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCmpGSTNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCmpGSTNo.Location = New System.Drawing.Point(148, 16)
        Me.txtCmpGSTNo.MaxLength = 15
        Me.txtCmpGSTNo.Name = "txtCmpGSTNo"
        Me.txtCmpGSTNo.Size = New System.Drawing.Size(199, 23)
        Me.txtCmpGSTNo.TabIndex = 0
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label154.Location = New System.Drawing.Point(27, 49)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(63, 15)
        Me.Label154.TabIndex = 1272
        Me.Label154.Text = "GST State :"
        '
        'txtECCNo
        '
        Me.txtECCNo.AcceptsReturn = True
        Me.txtECCNo.BackColor = System.Drawing.Color.White
        Me.txtECCNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtECCNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtECCNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtECCNo.Location = New System.Drawing.Point(504, 299)
        Me.txtECCNo.MaxLength = 50
        Me.txtECCNo.Name = "txtECCNo"
        Me.txtECCNo.Size = New System.Drawing.Size(199, 25)
        Me.txtECCNo.TabIndex = 1268
        Me.txtECCNo.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.White
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(383, 302)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(66, 19)
        Me.Label62.TabIndex = 1269
        Me.Label62.Text = "ECC No. :"
        Me.Label62.Visible = False
        '
        'cmbGSTState
        '
        Me.cmbGSTState.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGSTState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbGSTState.FormattingEnabled = True
        Me.cmbGSTState.Items.AddRange(New Object() {"Andaman & Nicobar Islands", "Andhra Pradesh", "Arunachal Pradesh", "Assam", "Bihar", "Chandigarh", "Chhattisgarh", "Dadra & Nagar Haveli", "Daman & Diu", "Delhi", "Goa", "Gujarat", "Haryana", "Himachal Pradesh", "Jammu & Kashmir", "Jharkhand", "Karnataka", "Kerala", "Lakshdweep", "Madhya Pradesh", "Maharashtra", "Manipur", "Meghalaya", "Mizoram", "Nagaland", "Orissa", "Pondicherry", "Punjab", "Rajasthan", "Sikkim", "Tamil Nadu", "Tripura", "Uttar Pradesh", "Uttranchal", "West Bengal"})
        Me.cmbGSTState.Location = New System.Drawing.Point(147, 45)
        Me.cmbGSTState.Name = "cmbGSTState"
        Me.cmbGSTState.Size = New System.Drawing.Size(200, 23)
        Me.cmbGSTState.TabIndex = 2
        '
        'txtGod
        '
        Me.txtGod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGod.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtGod.Location = New System.Drawing.Point(148, 74)
        Me.txtGod.MaxLength = 30
        Me.txtGod.Name = "txtGod"
        Me.txtGod.Size = New System.Drawing.Size(199, 23)
        Me.txtGod.TabIndex = 3
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(27, 78)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(78, 15)
        Me.Label45.TabIndex = 1267
        Me.Label45.Text = "God's Name :"
        '
        'txtVATLaw
        '
        Me.txtVATLaw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVATLaw.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVATLaw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtVATLaw.Location = New System.Drawing.Point(430, 17)
        Me.txtVATLaw.MaxLength = 1000
        Me.txtVATLaw.Multiline = True
        Me.txtVATLaw.Name = "txtVATLaw"
        Me.txtVATLaw.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtVATLaw.Size = New System.Drawing.Size(283, 128)
        Me.txtVATLaw.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(354, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 15)
        Me.Label28.TabIndex = 1264
        Me.Label28.Text = "Bank Details :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(383, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 15)
        Me.Label16.TabIndex = 1261
        Me.Label16.Text = "VAT TIN No. :"
        Me.Label16.Visible = False
        '
        'txtServiceTx
        '
        Me.txtServiceTx.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtServiceTx.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceTx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtServiceTx.Location = New System.Drawing.Point(504, 270)
        Me.txtServiceTx.MaxLength = 30
        Me.txtServiceTx.Name = "txtServiceTx"
        Me.txtServiceTx.Size = New System.Drawing.Size(199, 23)
        Me.txtServiceTx.TabIndex = 4
        Me.txtServiceTx.Visible = False
        '
        'txtPan
        '
        Me.txtPan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPan.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPan.Location = New System.Drawing.Point(504, 241)
        Me.txtPan.MaxLength = 30
        Me.txtPan.Name = "txtPan"
        Me.txtPan.Size = New System.Drawing.Size(199, 23)
        Me.txtPan.TabIndex = 3
        Me.txtPan.Visible = False
        '
        'txtLBTNO
        '
        Me.txtLBTNO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLBTNO.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLBTNO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtLBTNO.Location = New System.Drawing.Point(504, 211)
        Me.txtLBTNO.MaxLength = 30
        Me.txtLBTNO.Name = "txtLBTNO"
        Me.txtLBTNO.Size = New System.Drawing.Size(199, 23)
        Me.txtLBTNO.TabIndex = 2
        Me.txtLBTNO.Visible = False
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(383, 274)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(92, 15)
        Me.Label141.TabIndex = 1260
        Me.Label141.Text = "Service Tax No. :"
        Me.Label141.Visible = False
        '
        'txtCST
        '
        Me.txtCST.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCST.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCST.Location = New System.Drawing.Point(504, 181)
        Me.txtCST.MaxLength = 30
        Me.txtCST.Name = "txtCST"
        Me.txtCST.Size = New System.Drawing.Size(199, 23)
        Me.txtCST.TabIndex = 1
        Me.txtCST.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(383, 245)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(55, 15)
        Me.Label53.TabIndex = 1260
        Me.Label53.Text = "Pan No. :"
        Me.Label53.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(383, 215)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(54, 15)
        Me.Label44.TabIndex = 1258
        Me.Label44.Text = "LBT No. :"
        Me.Label44.Visible = False
        '
        'txtVat
        '
        Me.txtVat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtVat.Location = New System.Drawing.Point(504, 151)
        Me.txtVat.MaxLength = 30
        Me.txtVat.Name = "txtVat"
        Me.txtVat.Size = New System.Drawing.Size(199, 23)
        Me.txtVat.TabIndex = 0
        Me.txtVat.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(383, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 15)
        Me.Label8.TabIndex = 1259
        Me.Label8.Text = "CST TIN No. :"
        Me.Label8.Visible = False
        '
        'tbPO
        '
        Me.tbPO.Controls.Add(Me.btnPOSave)
        Me.tbPO.Controls.Add(Me.tbPOFull)
        Me.tbPO.Location = New System.Drawing.Point(4, 24)
        Me.tbPO.Name = "tbPO"
        Me.tbPO.Padding = New System.Windows.Forms.Padding(3)
        Me.tbPO.Size = New System.Drawing.Size(803, 411)
        Me.tbPO.TabIndex = 10
        Me.tbPO.Text = "PO Setting"
        Me.tbPO.UseVisualStyleBackColor = True
        '
        'btnPOSave
        '
        Me.btnPOSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnPOSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPOSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnPOSave.ForeColor = System.Drawing.Color.White
        Me.btnPOSave.Location = New System.Drawing.Point(643, 361)
        Me.btnPOSave.Name = "btnPOSave"
        Me.btnPOSave.Size = New System.Drawing.Size(135, 30)
        Me.btnPOSave.TabIndex = 0
        Me.btnPOSave.Text = "Apply Changes"
        Me.btnPOSave.UseVisualStyleBackColor = False
        '
        'tbPOFull
        '
        Me.tbPOFull.Controls.Add(Me.tblQtBsc)
        Me.tbPOFull.Controls.Add(Me.tblQtMrg)
        Me.tbPOFull.Controls.Add(Me.tblQtImp)
        Me.tbPOFull.Controls.Add(Me.tblQtPrnt)
        Me.tbPOFull.Controls.Add(Me.tbQFont)
        Me.tbPOFull.Location = New System.Drawing.Point(15, 12)
        Me.tbPOFull.Name = "tbPOFull"
        Me.tbPOFull.SelectedIndex = 0
        Me.tbPOFull.Size = New System.Drawing.Size(777, 325)
        Me.tbPOFull.TabIndex = 1203
        '
        'tblQtBsc
        '
        Me.tblQtBsc.BackColor = System.Drawing.Color.White
        Me.tblQtBsc.Controls.Add(Me.lblP)
        Me.tblQtBsc.Controls.Add(Me.GroupBox4)
        Me.tblQtBsc.Controls.Add(Me.GroupBox5)
        Me.tblQtBsc.Location = New System.Drawing.Point(4, 24)
        Me.tblQtBsc.Name = "tblQtBsc"
        Me.tblQtBsc.Padding = New System.Windows.Forms.Padding(3)
        Me.tblQtBsc.Size = New System.Drawing.Size(769, 297)
        Me.tblQtBsc.TabIndex = 0
        Me.tblQtBsc.Text = "Basic Details"
        '
        'lblP
        '
        Me.lblP.AutoSize = True
        Me.lblP.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblP.Location = New System.Drawing.Point(754, 12)
        Me.lblP.Name = "lblP"
        Me.lblP.Size = New System.Drawing.Size(0, 20)
        Me.lblP.TabIndex = 1202
        Me.lblP.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkPOPre)
        Me.GroupBox4.Controls.Add(Me.lblPOPrefixPreview)
        Me.GroupBox4.Controls.Add(Me.txtPOPrefix)
        Me.GroupBox4.Controls.Add(Me.Label108)
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.lblStrtQ)
        Me.GroupBox4.Controls.Add(Me.cmbPOyear)
        Me.GroupBox4.Controls.Add(Me.Label111)
        Me.GroupBox4.Controls.Add(Me.txtPOStart)
        Me.GroupBox4.Controls.Add(Me.Label112)
        Me.GroupBox4.Location = New System.Drawing.Point(22, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(725, 93)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'chkPOPre
        '
        Me.chkPOPre.AutoSize = True
        Me.chkPOPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chkPOPre.Location = New System.Drawing.Point(390, 49)
        Me.chkPOPre.Name = "chkPOPre"
        Me.chkPOPre.Size = New System.Drawing.Size(150, 34)
        Me.chkPOPre.TabIndex = 1285
        Me.chkPOPre.Text = "Check For Current Year " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as Prefix of PO No"
        Me.chkPOPre.UseVisualStyleBackColor = True
        '
        'lblPOPrefixPreview
        '
        Me.lblPOPrefixPreview.AutoSize = True
        Me.lblPOPrefixPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPOPrefixPreview.Location = New System.Drawing.Point(549, 61)
        Me.lblPOPrefixPreview.Name = "lblPOPrefixPreview"
        Me.lblPOPrefixPreview.Size = New System.Drawing.Size(0, 15)
        Me.lblPOPrefixPreview.TabIndex = 5
        '
        'txtPOPrefix
        '
        Me.txtPOPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOPrefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOPrefix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOPrefix.Location = New System.Drawing.Point(278, 57)
        Me.txtPOPrefix.MaxLength = 15
        Me.txtPOPrefix.Name = "txtPOPrefix"
        Me.txtPOPrefix.Size = New System.Drawing.Size(97, 23)
        Me.txtPOPrefix.TabIndex = 2
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(228, 61)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(45, 15)
        Me.Label108.TabIndex = 1
        Me.Label108.Text = "Prefix : "
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdPOMan)
        Me.Panel3.Controls.Add(Me.rdPOAuto)
        Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(558, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(165, 26)
        Me.Panel3.TabIndex = 1
        '
        'rdPOMan
        '
        Me.rdPOMan.AutoSize = True
        Me.rdPOMan.Location = New System.Drawing.Point(8, 3)
        Me.rdPOMan.Name = "rdPOMan"
        Me.rdPOMan.Size = New System.Drawing.Size(65, 19)
        Me.rdPOMan.TabIndex = 1
        Me.rdPOMan.Text = "Manual"
        Me.rdPOMan.UseVisualStyleBackColor = True
        '
        'rdPOAuto
        '
        Me.rdPOAuto.AutoSize = True
        Me.rdPOAuto.Location = New System.Drawing.Point(79, 3)
        Me.rdPOAuto.Name = "rdPOAuto"
        Me.rdPOAuto.Size = New System.Drawing.Size(81, 19)
        Me.rdPOAuto.TabIndex = 0
        Me.rdPOAuto.Text = "Automatic"
        Me.rdPOAuto.UseVisualStyleBackColor = True
        '
        'lblStrtQ
        '
        Me.lblStrtQ.AutoSize = True
        Me.lblStrtQ.BackColor = System.Drawing.Color.Transparent
        Me.lblStrtQ.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStrtQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblStrtQ.Location = New System.Drawing.Point(13, 53)
        Me.lblStrtQ.Name = "lblStrtQ"
        Me.lblStrtQ.Size = New System.Drawing.Size(90, 30)
        Me.lblStrtQ.TabIndex = 1244
        Me.lblStrtQ.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of PO :"
        '
        'cmbPOyear
        '
        Me.cmbPOyear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPOyear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbPOyear.FormattingEnabled = True
        Me.cmbPOyear.Location = New System.Drawing.Point(149, 19)
        Me.cmbPOyear.Name = "cmbPOyear"
        Me.cmbPOyear.Size = New System.Drawing.Size(232, 23)
        Me.cmbPOyear.TabIndex = 0
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(12, 23)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(119, 15)
        Me.Label111.TabIndex = 1242
        Me.Label111.Text = "Select Financial Year :"
        '
        'txtPOStart
        '
        Me.txtPOStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOStart.Location = New System.Drawing.Point(149, 57)
        Me.txtPOStart.MaxLength = 6
        Me.txtPOStart.Name = "txtPOStart"
        Me.txtPOStart.Size = New System.Drawing.Size(70, 22)
        Me.txtPOStart.TabIndex = 1
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(387, 15)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(154, 30)
        Me.Label112.TabIndex = 1238
        Me.Label112.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PO No?"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtPOSign)
        Me.GroupBox5.Controls.Add(Me.txtPOhead)
        Me.GroupBox5.Controls.Add(Me.Label139)
        Me.GroupBox5.Controls.Add(Me.Label114)
        Me.GroupBox5.Controls.Add(Me.txtPOterms)
        Me.GroupBox5.Controls.Add(Me.Label113)
        Me.GroupBox5.Location = New System.Drawing.Point(22, 113)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(725, 160)
        Me.GroupBox5.TabIndex = 1277
        Me.GroupBox5.TabStop = False
        '
        'txtPOSign
        '
        Me.txtPOSign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOSign.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOSign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOSign.Location = New System.Drawing.Point(151, 119)
        Me.txtPOSign.MaxLength = 50
        Me.txtPOSign.Name = "txtPOSign"
        Me.txtPOSign.Size = New System.Drawing.Size(275, 22)
        Me.txtPOSign.TabIndex = 2
        '
        'txtPOhead
        '
        Me.txtPOhead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOhead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOhead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOhead.Location = New System.Drawing.Point(151, 23)
        Me.txtPOhead.MaxLength = 30
        Me.txtPOhead.Name = "txtPOhead"
        Me.txtPOhead.Size = New System.Drawing.Size(516, 22)
        Me.txtPOhead.TabIndex = 0
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(13, 114)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(117, 30)
        Me.Label139.TabIndex = 1255
        Me.Label139.Text = "Signatory Details :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Proprietor / Partner)"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(13, 23)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(70, 15)
        Me.Label114.TabIndex = 1235
        Me.Label114.Text = "PO Header :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtPOterms
        '
        Me.txtPOterms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOterms.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOterms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOterms.Location = New System.Drawing.Point(151, 52)
        Me.txtPOterms.MaxLength = 1000
        Me.txtPOterms.Multiline = True
        Me.txtPOterms.Name = "txtPOterms"
        Me.txtPOterms.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPOterms.Size = New System.Drawing.Size(516, 61)
        Me.txtPOterms.TabIndex = 1
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(13, 51)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(114, 30)
        Me.Label113.TabIndex = 1236
        Me.Label113.Text = "PO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Terms && Condition :"
        '
        'tblQtMrg
        '
        Me.tblQtMrg.BackColor = System.Drawing.Color.White
        Me.tblQtMrg.Controls.Add(Me.GroupBox24)
        Me.tblQtMrg.Controls.Add(Me.grpQStrip)
        Me.tblQtMrg.Controls.Add(Me.GroupBox2)
        Me.tblQtMrg.Controls.Add(Me.grpQMargin)
        Me.tblQtMrg.Location = New System.Drawing.Point(4, 24)
        Me.tblQtMrg.Name = "tblQtMrg"
        Me.tblQtMrg.Padding = New System.Windows.Forms.Padding(3)
        Me.tblQtMrg.Size = New System.Drawing.Size(769, 297)
        Me.tblQtMrg.TabIndex = 2
        Me.tblQtMrg.Text = "Report Setup"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label103)
        Me.GroupBox24.Controls.Add(Me.txtPOCopy1)
        Me.GroupBox24.Controls.Add(Me.Label116)
        Me.GroupBox24.Controls.Add(Me.txtPOCopy3)
        Me.GroupBox24.Controls.Add(Me.txtPOCopy2)
        Me.GroupBox24.Controls.Add(Me.Label130)
        Me.GroupBox24.Controls.Add(Me.Label134)
        Me.GroupBox24.Location = New System.Drawing.Point(489, 6)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(253, 138)
        Me.GroupBox24.TabIndex = 1289
        Me.GroupBox24.TabStop = False
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.White
        Me.Label103.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(6, -2)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(179, 20)
        Me.Label103.TabIndex = 1288
        Me.Label103.Text = "Quotation Copy Heading"
        '
        'txtPOCopy1
        '
        Me.txtPOCopy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOCopy1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOCopy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOCopy1.Location = New System.Drawing.Point(110, 32)
        Me.txtPOCopy1.MaxLength = 25
        Me.txtPOCopy1.Name = "txtPOCopy1"
        Me.txtPOCopy1.Size = New System.Drawing.Size(126, 22)
        Me.txtPOCopy1.TabIndex = 0
        Me.txtPOCopy1.Text = "Office Copy"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(8, 28)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(92, 30)
        Me.Label116.TabIndex = 0
        Me.Label116.Text = "Copy 1 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Office Copy)"
        '
        'txtPOCopy3
        '
        Me.txtPOCopy3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOCopy3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOCopy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOCopy3.Location = New System.Drawing.Point(110, 108)
        Me.txtPOCopy3.MaxLength = 25
        Me.txtPOCopy3.Name = "txtPOCopy3"
        Me.txtPOCopy3.Size = New System.Drawing.Size(126, 22)
        Me.txtPOCopy3.TabIndex = 2
        Me.txtPOCopy3.Text = "Customer Copy"
        '
        'txtPOCopy2
        '
        Me.txtPOCopy2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOCopy2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOCopy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOCopy2.Location = New System.Drawing.Point(110, 69)
        Me.txtPOCopy2.MaxLength = 25
        Me.txtPOCopy2.Name = "txtPOCopy2"
        Me.txtPOCopy2.Size = New System.Drawing.Size(126, 22)
        Me.txtPOCopy2.TabIndex = 1
        Me.txtPOCopy2.Text = "Customer Copy"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(8, 104)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(98, 30)
        Me.Label130.TabIndex = 1257
        Me.Label130.Text = "Copy 3 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(8, 65)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(98, 30)
        Me.Label134.TabIndex = 1257
        Me.Label134.Text = "Copy 2 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'grpQStrip
        '
        Me.grpQStrip.Controls.Add(Me.pnlQStrp)
        Me.grpQStrip.Controls.Add(Me.Label17)
        Me.grpQStrip.Controls.Add(Me.Panel5)
        Me.grpQStrip.Controls.Add(Me.Label61)
        Me.grpQStrip.Location = New System.Drawing.Point(26, 143)
        Me.grpQStrip.Name = "grpQStrip"
        Me.grpQStrip.Size = New System.Drawing.Size(716, 136)
        Me.grpQStrip.TabIndex = 1288
        Me.grpQStrip.TabStop = False
        '
        'pnlQStrp
        '
        Me.pnlQStrp.Controls.Add(Me.lblQtStrip)
        Me.pnlQStrp.Controls.Add(Me.btnPOStripClr)
        Me.pnlQStrp.Controls.Add(Me.btnPOStripBrw)
        Me.pnlQStrp.Controls.Add(Me.picPOStrip)
        Me.pnlQStrp.Controls.Add(Me.lblPOStripSize)
        Me.pnlQStrp.Location = New System.Drawing.Point(4, 54)
        Me.pnlQStrp.Name = "pnlQStrp"
        Me.pnlQStrp.Size = New System.Drawing.Size(711, 81)
        Me.pnlQStrp.TabIndex = 1284
        '
        'lblQtStrip
        '
        Me.lblQtStrip.AutoSize = True
        Me.lblQtStrip.BackColor = System.Drawing.Color.Transparent
        Me.lblQtStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtStrip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblQtStrip.Location = New System.Drawing.Point(14, 11)
        Me.lblQtStrip.Name = "lblQtStrip"
        Me.lblQtStrip.Size = New System.Drawing.Size(79, 30)
        Me.lblQtStrip.TabIndex = 1268
        Me.lblQtStrip.Text = "Select Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Here :"
        '
        'btnPOStripClr
        '
        Me.btnPOStripClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnPOStripClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPOStripClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
    End Sub
End Class

Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.Label184.Location = New System.Drawing.Point(127, 50)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(170, 15)
        Me.Label184.TabIndex = 1249
        Me.Label184.Text = "(Image Size : 298 px X 300 px)"
        Me.Label185.AutoSize = True
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Label185.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label185.Location = New System.Drawing.Point(22, 225)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(99, 15)
        Me.Label185.TabIndex = 1249
        Me.Label185.Text = "Advertisement 4 :"
        Me.Label186.AutoSize = True
        Me.Label186.BackColor = System.Drawing.Color.Transparent
        Me.Label186.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label186.Location = New System.Drawing.Point(9, 93)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(99, 15)
        Me.Label186.TabIndex = 1249
        Me.Label186.Text = "Advertisement 2 :"
        Me.Label187.AutoSize = True
        Me.Label187.BackColor = System.Drawing.Color.Transparent
        Me.Label187.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label187.Location = New System.Drawing.Point(9, 160)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(99, 15)
        Me.Label187.TabIndex = 1249
        Me.Label187.Text = "Advertisement 3 :"
        Me.Label188.AutoSize = True
        Me.Label188.BackColor = System.Drawing.Color.Transparent
        Me.Label188.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label188.Location = New System.Drawing.Point(9, 23)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(99, 15)
        Me.Label188.TabIndex = 1249
        Me.Label188.Text = "Advertisement 1 :"
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.ErrorImage = Nothing
        Me.PictureBox8.Location = New System.Drawing.Point(130, 219)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(384, 24)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 1248
        Me.PictureBox8.TabStop = False
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.ErrorImage = Nothing
        Me.PictureBox9.Location = New System.Drawing.Point(130, 151)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(384, 30)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 1248
        Me.PictureBox9.TabStop = False
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.ErrorImage = Nothing
        Me.PictureBox10.Location = New System.Drawing.Point(130, 84)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(384, 30)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 1248
        Me.PictureBox10.TabStop = False
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.ErrorImage = Nothing
        Me.PictureBox11.Location = New System.Drawing.Point(130, 17)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(384, 30)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 1248
        Me.PictureBox11.TabStop = False
        '
        'tbCrdFont
        '
        Me.tbCrdFont.BackColor = System.Drawing.Color.White
        Me.tbCrdFont.Controls.Add(Me.Panel19)
        Me.tbCrdFont.Controls.Add(Me.Panel20)
        Me.tbCrdFont.Controls.Add(Me.Button14)
        Me.tbCrdFont.Controls.Add(Me.Label189)
        Me.tbCrdFont.Controls.Add(Me.Label190)
        Me.tbCrdFont.Controls.Add(Me.PictureBox13)
        Me.tbCrdFont.Location = New System.Drawing.Point(4, 24)
        Me.tbCrdFont.Name = "tbCrdFont"
        Me.tbCrdFont.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCrdFont.Size = New System.Drawing.Size(769, 298)
        Me.tbCrdFont.TabIndex = 4
        Me.tbCrdFont.Text = "Font"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.PictureBox12)
        Me.Panel19.Location = New System.Drawing.Point(16, 106)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(737, 188)
        Me.Panel19.TabIndex = 1288
        Me.Panel19.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(337, 61)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox12.TabIndex = 0
        Me.PictureBox12.TabStop = False
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.CrystalReportViewer5)
        Me.Panel20.Location = New System.Drawing.Point(35, 140)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(701, 151)
        Me.Panel20.TabIndex = 1287
        '
        'CrystalReportViewer5
        '
        Me.CrystalReportViewer5.ActiveViewIndex = -1
        Me.CrystalReportViewer5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer5.DisplayStatusBar = False
        Me.CrystalReportViewer5.DisplayToolbar = False
        Me.CrystalReportViewer5.Location = New System.Drawing.Point(-35, -42)
        Me.CrystalReportViewer5.Name = "CrystalReportViewer5"
        Me.CrystalReportViewer5.SelectionFormula = ""
        Me.CrystalReportViewer5.Size = New System.Drawing.Size(781, 215)
        Me.CrystalReportViewer5.TabIndex = 1286
        Me.CrystalReportViewer5.ViewTimeSelectionFormula = ""
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(522, 70)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(135, 30)
        Me.Button14.TabIndex = 1282
        Me.Button14.Text = "Preview"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.White
        Me.Label189.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label189.Location = New System.Drawing.Point(26, 74)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(237, 26)
        Me.Label189.TabIndex = 1278
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label189.Visible = False
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.BackColor = System.Drawing.Color.White
        Me.Label190.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label190.Location = New System.Drawing.Point(240, 17)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(288, 20)
        Me.Label190.TabIndex = 1276
        Me.Label190.Text = "Select Font For Company Name (Invoice)"
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox13.Location = New System.Drawing.Point(369, 70)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox13.TabIndex = 1281
        Me.PictureBox13.TabStop = False
        '
        'tblDbt
        '
        Me.tblDbt.Controls.Add(Me.btnDbtSave)
        Me.tblDbt.Controls.Add(Me.tblDbtFull)
        Me.tblDbt.Location = New System.Drawing.Point(4, 24)
        Me.tblDbt.Name = "tblDbt"
        Me.tblDbt.Size = New System.Drawing.Size(803, 411)
        Me.tblDbt.TabIndex = 14
        Me.tblDbt.Text = "Debit Note"
        Me.tblDbt.UseVisualStyleBackColor = True
        '
        'btnDbtSave
        '
        Me.btnDbtSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnDbtSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDbtSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnDbtSave.ForeColor = System.Drawing.Color.White
        Me.btnDbtSave.Location = New System.Drawing.Point(624, 346)
        Me.btnDbtSave.Name = "btnDbtSave"
        Me.btnDbtSave.Size = New System.Drawing.Size(135, 30)
        Me.btnDbtSave.TabIndex = 1207
        Me.btnDbtSave.Text = "Apply Changes"
        Me.btnDbtSave.UseVisualStyleBackColor = False
        '
        'tblDbtFull
        '
        Me.tblDbtFull.Controls.Add(Me.tbDbtBasic)
        Me.tblDbtFull.Controls.Add(Me.tbDbtRpt)
        Me.tblDbtFull.Controls.Add(Me.tbDbtExport)
        Me.tblDbtFull.Controls.Add(Me.tbDbtAdvert)
        Me.tblDbtFull.Controls.Add(Me.tbDbtFont)
        Me.tblDbtFull.Location = New System.Drawing.Point(13, 14)
        Me.tblDbtFull.Name = "tblDbtFull"
        Me.tblDbtFull.SelectedIndex = 0
        Me.tblDbtFull.Size = New System.Drawing.Size(777, 326)
        Me.tblDbtFull.TabIndex = 1206
        '
        'tbDbtBasic
        '
        Me.tbDbtBasic.BackColor = System.Drawing.Color.White
        Me.tbDbtBasic.Controls.Add(Me.GroupBox20)
        Me.tbDbtBasic.Controls.Add(Me.GroupBox34)
        Me.tbDbtBasic.Controls.Add(Me.Label195)
        Me.tbDbtBasic.Controls.Add(Me.lblFinlDbtNo)
        Me.tbDbtBasic.Location = New System.Drawing.Point(4, 24)
        Me.tbDbtBasic.Name = "tbDbtBasic"
        Me.tbDbtBasic.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDbtBasic.Size = New System.Drawing.Size(769, 298)
        Me.tbDbtBasic.TabIndex = 0
        Me.tbDbtBasic.Text = "Basic Details"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.txtDbthead)
        Me.GroupBox20.Controls.Add(Me.Label158)
        Me.GroupBox20.Controls.Add(Me.txtDbtsign)
        Me.GroupBox20.Controls.Add(Me.txtDbtterms)
        Me.GroupBox20.Controls.Add(Me.Label168)
        Me.GroupBox20.Controls.Add(Me.Label170)
        Me.GroupBox20.Location = New System.Drawing.Point(22, 113)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(725, 160)
        Me.GroupBox20.TabIndex = 1282
        Me.GroupBox20.TabStop = False
        '
        'txtDbthead
        '
        Me.txtDbthead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbthead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbthead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbthead.Location = New System.Drawing.Point(151, 23)
        Me.txtDbthead.MaxLength = 50
        Me.txtDbthead.Name = "txtDbthead"
        Me.txtDbthead.Size = New System.Drawing.Size(516, 22)
        Me.txtDbthead.TabIndex = 0
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label158.Location = New System.Drawing.Point(13, 19)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(86, 30)
        Me.Label158.TabIndex = 1235
        Me.Label158.Text = "Invoice Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Debit Note) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtDbtsign
        '
        Me.txtDbtsign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtsign.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtsign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtsign.Location = New System.Drawing.Point(151, 119)
        Me.txtDbtsign.MaxLength = 50
        Me.txtDbtsign.Name = "txtDbtsign"
        Me.txtDbtsign.Size = New System.Drawing.Size(199, 22)
        Me.txtDbtsign.TabIndex = 2
        '
        'txtDbtterms
        '
        Me.txtDbtterms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtterms.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtterms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtterms.Location = New System.Drawing.Point(151, 52)
        Me.txtDbtterms.MaxLength = 1000
        Me.txtDbtterms.Multiline = True
        Me.txtDbtterms.Name = "txtDbtterms"
        Me.txtDbtterms.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDbtterms.Size = New System.Drawing.Size(516, 61)
        Me.txtDbtterms.TabIndex = 1
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label168.Location = New System.Drawing.Point(12, 111)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(117, 30)
        Me.Label168.TabIndex = 1267
        Me.Label168.Text = "Signatory Details :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Proprietor / Partner)"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label170.Location = New System.Drawing.Point(13, 52)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(66, 30)
        Me.Label170.TabIndex = 1269
        Me.Label170.Text = "Terms &&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Condition :"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.chkDbtPre)
        Me.GroupBox34.Controls.Add(Me.lblDbtPrefixPreview)
        Me.GroupBox34.Controls.Add(Me.txtDbtPrefix)
        Me.GroupBox34.Controls.Add(Me.Label191)
        Me.GroupBox34.Controls.Add(Me.Label192)
        Me.GroupBox34.Controls.Add(Me.cmbDbtyear)
        Me.GroupBox34.Controls.Add(Me.Panel21)
        Me.GroupBox34.Controls.Add(Me.Label193)
        Me.GroupBox34.Controls.Add(Me.txtDbtStart)
        Me.GroupBox34.Controls.Add(Me.Label194)
        Me.GroupBox34.Location = New System.Drawing.Point(22, 16)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(725, 93)
        Me.GroupBox34.TabIndex = 1281
        Me.GroupBox34.TabStop = False
        '
        'chkDbtPre
        '
        Me.chkDbtPre.AutoSize = True
        Me.chkDbtPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chkDbtPre.Location = New System.Drawing.Point(390, 51)
        Me.chkDbtPre.Name = "chkDbtPre"
        Me.chkDbtPre.Size = New System.Drawing.Size(165, 34)
        Me.chkDbtPre.TabIndex = 3
        Me.chkDbtPre.Text = "Check For Current Year " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as Prefix of Debit Note No."
        Me.chkDbtPre.UseVisualStyleBackColor = True
        '
        'lblDbtPrefixPreview
        '
        Me.lblDbtPrefixPreview.AutoSize = True
        Me.lblDbtPrefixPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDbtPrefixPreview.Location = New System.Drawing.Point(562, 59)
        Me.lblDbtPrefixPreview.Name = "lblDbtPrefixPreview"
        Me.lblDbtPrefixPreview.Size = New System.Drawing.Size(0, 15)
        Me.lblDbtPrefixPreview.TabIndex = 4
        '
        'txtDbtPrefix
        '
        Me.txtDbtPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtPrefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtPrefix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtPrefix.Location = New System.Drawing.Point(278, 57)
        Me.txtDbtPrefix.MaxLength = 15
        Me.txtDbtPrefix.Name = "txtDbtPrefix"
        Me.txtDbtPrefix.Size = New System.Drawing.Size(97, 23)
        Me.txtDbtPrefix.TabIndex = 2
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.BackColor = System.Drawing.Color.Transparent
        Me.Label191.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label191.Location = New System.Drawing.Point(228, 61)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(45, 15)
        Me.Label191.TabIndex = 1282
        Me.Label191.Text = "Prefix : "
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.BackColor = System.Drawing.Color.Transparent
        Me.Label192.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label192.Location = New System.Drawing.Point(13, 53)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(118, 30)
        Me.Label192.TabIndex = 1243
        Me.Label192.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of Dbt. No. :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmbDbtyear
        '
        Me.cmbDbtyear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDbtyear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbDbtyear.FormattingEnabled = True
        Me.cmbDbtyear.Location = New System.Drawing.Point(149, 19)
        Me.cmbDbtyear.Name = "cmbDbtyear"
        Me.cmbDbtyear.Size = New System.Drawing.Size(226, 23)
        Me.cmbDbtyear.TabIndex = 0
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.rdDbtMan)
        Me.Panel21.Controls.Add(Me.rdDbtAuto)
        Me.Panel21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel21.Location = New System.Drawing.Point(550, 17)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(165, 27)
        Me.Panel21.TabIndex = 1280
        '
        'rdDbtMan
        '
        Me.rdDbtMan.AutoSize = True
        Me.rdDbtMan.Location = New System.Drawing.Point(8, 3)
        Me.rdDbtMan.Name = "rdDbtMan"
        Me.rdDbtMan.Size = New System.Drawing.Size(65, 19)
        Me.rdDbtMan.TabIndex = 0
        Me.rdDbtMan.Text = "Manual"
        Me.rdDbtMan.UseVisualStyleBackColor = True
        '
        'rdDbtAuto
        '
        Me.rdDbtAuto.AutoSize = True
        Me.rdDbtAuto.Location = New System.Drawing.Point(79, 3)
        Me.rdDbtAuto.Name = "rdDbtAuto"
        Me.rdDbtAuto.Size = New System.Drawing.Size(81, 19)
        Me.rdDbtAuto.TabIndex = 1
        Me.rdDbtAuto.Text = "Automatic"
        Me.rdDbtAuto.UseVisualStyleBackColor = True
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.BackColor = System.Drawing.Color.Transparent
        Me.Label193.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label193.Location = New System.Drawing.Point(387, 15)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(154, 30)
        Me.Label193.TabIndex = 1238
        Me.Label193.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Debit Note No.? :"
        '
        'txtDbtStart
        '
        Me.txtDbtStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtStart.Location = New System.Drawing.Point(149, 57)
        Me.txtDbtStart.MaxLength = 6
        Me.txtDbtStart.Name = "txtDbtStart"
        Me.txtDbtStart.Size = New System.Drawing.Size(70, 22)
        Me.txtDbtStart.TabIndex = 1
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label194.Location = New System.Drawing.Point(12, 23)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(119, 15)
        Me.Label194.TabIndex = 1242
        Me.Label194.Text = "Select Financial Year :"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.ForeColor = System.Drawing.Color.Gray
        Me.Label195.Location = New System.Drawing.Point(520, 80)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(0, 15)
        Me.Label195.TabIndex = 206
        Me.Label195.Visible = False
        '
        'lblFinlDbtNo
        '
        Me.lblFinlDbtNo.AutoSize = True
        Me.lblFinlDbtNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinlDbtNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblFinlDbtNo.Location = New System.Drawing.Point(56, 3)
        Me.lblFinlDbtNo.Name = "lblFinlDbtNo"
        Me.lblFinlDbtNo.Size = New System.Drawing.Size(0, 15)
        Me.lblFinlDbtNo.TabIndex = 1242
        Me.lblFinlDbtNo.Visible = False
        '
        'tbDbtRpt
        '
        Me.tbDbtRpt.BackColor = System.Drawing.Color.White
        Me.tbDbtRpt.Controls.Add(Me.GroupBox37)
        Me.tbDbtRpt.Controls.Add(Me.grpDbtMargin)
        Me.tbDbtRpt.Controls.Add(Me.GroupBox39)
        Me.tbDbtRpt.Controls.Add(Me.grpDbtStrip)
        Me.tbDbtRpt.Location = New System.Drawing.Point(4, 24)
        Me.tbDbtRpt.Name = "tbDbtRpt"
        Me.tbDbtRpt.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDbtRpt.Size = New System.Drawing.Size(769, 298)
        Me.tbDbtRpt.TabIndex = 2
        Me.tbDbtRpt.Text = "Report Setup"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label197)
        Me.GroupBox37.Controls.Add(Me.txtDbtCopy1)
        Me.GroupBox37.Controls.Add(Me.Label198)
        Me.GroupBox37.Controls.Add(Me.txtDbtCopy3)
        Me.GroupBox37.Controls.Add(Me.txtDbtCopy2)
        Me.GroupBox37.Controls.Add(Me.Label199)
        Me.GroupBox37.Controls.Add(Me.Label200)
        Me.GroupBox37.Location = New System.Drawing.Point(489, 6)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(253, 138)
        Me.GroupBox37.TabIndex = 1290
        Me.GroupBox37.TabStop = False
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.BackColor = System.Drawing.Color.White
        Me.Label197.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label197.Location = New System.Drawing.Point(6, -2)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(185, 20)
        Me.Label197.TabIndex = 1288
        Me.Label197.Text = "Debit Note Copy Heading"
        '
        'txtDbtCopy1
        '
        Me.txtDbtCopy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtCopy1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtCopy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtCopy1.Location = New System.Drawing.Point(110, 32)
        Me.txtDbtCopy1.MaxLength = 25
        Me.txtDbtCopy1.Name = "txtDbtCopy1"
        Me.txtDbtCopy1.Size = New System.Drawing.Size(126, 22)
        Me.txtDbtCopy1.TabIndex = 1
        Me.txtDbtCopy1.Text = "Office Copy"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label198.Location = New System.Drawing.Point(8, 28)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(92, 30)
        Me.Label198.TabIndex = 1257
        Me.Label198.Text = "Copy 1 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Office Copy)"
        '
        'txtDbtCopy3
        '
        Me.txtDbtCopy3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtCopy3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtCopy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtCopy3.Location = New System.Drawing.Point(110, 108)
        Me.txtDbtCopy3.MaxLength = 25
        Me.txtDbtCopy3.Name = "txtDbtCopy3"
        Me.txtDbtCopy3.Size = New System.Drawing.Size(126, 22)
        Me.txtDbtCopy3.TabIndex = 0
        Me.txtDbtCopy3.Text = "Customer Copy"
        '
        'txtDbtCopy2
        '
        Me.txtDbtCopy2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtCopy2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtCopy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtCopy2.Location = New System.Drawing.Point(110, 69)
        Me.txtDbtCopy2.MaxLength = 25
        Me.txtDbtCopy2.Name = "txtDbtCopy2"
        Me.txtDbtCopy2.Size = New System.Drawing.Size(126, 22)
        Me.txtDbtCopy2.TabIndex = 0
        Me.txtDbtCopy2.Text = "Customer Copy"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label199.Location = New System.Drawing.Point(8, 104)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(98, 30)
        Me.Label199.TabIndex = 1257
        Me.Label199.Text = "Copy 3 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label200.Location = New System.Drawing.Point(8, 65)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(98, 30)
        Me.Label200.TabIndex = 1257
        Me.Label200.Text = "Copy 2 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'grpDbtMargin
        '
        Me.grpDbtMargin.Controls.Add(Me.lblDbtBtmMax)
        Me.grpDbtMargin.Controls.Add(Me.Label202)
        Me.grpDbtMargin.Controls.Add(Me.lblDbtTopMax)
        Me.grpDbtMargin.Controls.Add(Me.Label204)
        Me.grpDbtMargin.Controls.Add(Me.Label205)
        Me.grpDbtMargin.Controls.Add(Me.txtDbtBtm)
        Me.grpDbtMargin.Controls.Add(Me.txtDbtTop)
        Me.grpDbtMargin.Location = New System.Drawing.Point(206, 19)
        Me.grpDbtMargin.Name = "grpDbtMargin"
        Me.grpDbtMargin.Size = New System.Drawing.Size(270, 108)
        Me.grpDbtMargin.TabIndex = 1285
        Me.grpDbtMargin.TabStop = False
        '
        'lblDbtBtmMax
        '
        Me.lblDbtBtmMax.AutoSize = True
        Me.lblDbtBtmMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDbtBtmMax.Location = New System.Drawing.Point(187, 71)
        Me.lblDbtBtmMax.Name = "lblDbtBtmMax"
        Me.lblDbtBtmMax.Size = New System.Drawing.Size(78, 15)
        Me.lblDbtBtmMax.TabIndex = 1289
        Me.lblDbtBtmMax.Text = "(0.65"" - 1.25"")"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.BackColor = System.Drawing.Color.Transparent
        Me.Label202.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label202.Location = New System.Drawing.Point(10, 28)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(98, 30)
        Me.Label202.TabIndex = 1287
        Me.Label202.Text = "Top Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'lblDbtTopMax
        '
        Me.lblDbtTopMax.AutoSize = True
        Me.lblDbtTopMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDbtTopMax.Location = New System.Drawing.Point(187, 34)
        Me.lblDbtTopMax.Name = "lblDbtTopMax"
        Me.lblDbtTopMax.Size = New System.Drawing.Size(75, 15)
        Me.lblDbtTopMax.TabIndex = 0
        Me.lblDbtTopMax.Text = "( 0.25"" - 2.5"")"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.BackColor = System.Drawing.Color.Transparent
        Me.Label204.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label204.Location = New System.Drawing.Point(10, 65)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(98, 30)
        Me.Label204.TabIndex = 1286
        Me.Label204.Text = "Bottom Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.BackColor = System.Drawing.Color.White
        Me.Label205.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label205.Location = New System.Drawing.Point(6, -1)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(140, 20)
        Me.Label205.TabIndex = 1275
        Me.Label205.Text = "Page Margin Setup"
        '
        'txtDbtBtm
        '
        Me.txtDbtBtm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtBtm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtBtm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtBtm.Location = New System.Drawing.Point(108, 67)
        Me.txtDbtBtm.MaxLength = 4
        Me.txtDbtBtm.Name = "txtDbtBtm"
        Me.txtDbtBtm.Size = New System.Drawing.Size(71, 23)
        Me.txtDbtBtm.TabIndex = 1
        '
        'txtDbtTop
        '
        Me.txtDbtTop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDbtTop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbtTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDbtTop.Location = New System.Drawing.Point(108, 30)
        Me.txtDbtTop.MaxLength = 4
        Me.txtDbtTop.Name = "txtDbtTop"
        Me.txtDbtTop.Size = New System.Drawing.Size(71, 23)
        Me.txtDbtTop.TabIndex = 0
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Label206)
        Me.GroupBox39.Controls.Add(Me.rdDbtPrint)
        Me.GroupBox39.Controls.Add(Me.rdDbtBlank)
        Me.GroupBox39.Location = New System.Drawing.Point(26, 19)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(168, 108)
        Me.GroupBox39.TabIndex = 1284
        Me.GroupBox39.TabStop = False
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.BackColor = System.Drawing.Color.White
        Me.Label206.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label206.Location = New System.Drawing.Point(9, -2)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(137, 20)
        Me.Label206.TabIndex = 1275
        Me.Label206.Text = "Select Paper Type :"
        '
        'rdDbtPrint
        '
        Me.rdDbtPrint.AutoSize = True
        Me.rdDbtPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdDbtPrint.Location = New System.Drawing.Point(23, 32)
        Me.rdDbtPrint.Name = "rdDbtPrint"
        Me.rdDbtPrint.Size = New System.Drawing.Size(96, 19)
        Me.rdDbtPrint.TabIndex = 0
        Me.rdDbtPrint.TabStop = True
        Me.rdDbtPrint.Text = "Printed Paper"
        Me.rdDbtPrint.UseVisualStyleBackColor = True
        '
        'rdDbtBlank
        '
        Me.rdDbtBlank.AutoSize = True
        Me.rdDbtBlank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdDbtBlank.Location = New System.Drawing.Point(23, 64)
        Me.rdDbtBlank.Name = "rdDbtBlank"
        Me.rdDbtBlank.Size = New System.Drawing.Size(87, 19)
        Me.rdDbtBlank.TabIndex = 1
        Me.rdDbtBlank.TabStop = True
        Me.rdDbtBlank.Text = "Blank Paper"
        Me.rdDbtBlank.UseVisualStyleBackColor = True
        '
        'grpDbtStrip
        '
        Me.grpDbtStrip.Controls.Add(Me.Panel22)
        Me.grpDbtStrip.Controls.Add(Me.Label209)
        Me.grpDbtStrip.Controls.Add(Me.Label210)
        Me.grpDbtStrip.Controls.Add(Me.Panel23)
        Me.grpDbtStrip.Location = New System.Drawing.Point(26, 143)
        Me.grpDbtStrip.Name = "grpDbtStrip"
        Me.grpDbtStrip.Size = New System.Drawing.Size(716, 136)
        Me.grpDbtStrip.TabIndex = 1286
        Me.grpDbtStrip.TabStop = False
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label207)
        Me.Panel22.Controls.Add(Me.btnDbtStripClr)
        Me.Panel22.Controls.Add(Me.btnDbtStripBrw)
        Me.Panel22.Controls.Add(Me.Label208)
        Me.Panel22.Controls.Add(Me.picDbtStrip)
        Me.Panel22.Enabled = False
        Me.Panel22.Location = New System.Drawing.Point(10, 54)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(705, 81)
        Me.Panel22.TabIndex = 1285
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.BackColor = System.Drawing.Color.Transparent
        Me.Label207.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label207.Location = New System.Drawing.Point(523, 42)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(166, 30)
        Me.Label207.TabIndex = 1274
        Me.Label207.Text = "(Recommnded " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Size : 298 px X 300 px)"
        '
        'btnDbtStripClr
        '
        Me.btnDbtStripClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnDbtStripClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDbtStripClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnDbtStripClr.ForeColor = System.Drawing.Color.White
        Me.btnDbtStripClr.Location = New System.Drawing.Point(609, 5)
        Me.btnDbtStripClr.Name = "btnDbtStripClr"
        Me.btnDbtStripClr.Size = New System.Drawing.Size(80, 30)
        Me.btnDbtStripClr.TabIndex = 1
        Me.btnDbtStripClr.Text = "Remove"
        Me.btnDbtStripClr.UseVisualStyleBackColor = False
        '
        'btnDbtStripBrw
        '
        Me.btnDbtStripBrw.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnDbtStripBrw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDbtStripBrw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnDbtStripBrw.ForeColor = System.Drawing.Color.White
        Me.btnDbtStripBrw.Location = New System.Drawing.Point(523, 5)
        Me.btnDbtStripBrw.Name = "btnDbtStripBrw"
        Me.btnDbtStripBrw.Size = New System.Drawing.Size(80, 30)
        Me.btnDbtStripBrw.TabIndex = 0
        Me.btnDbtStripBrw.Text = "Browse"
        Me.btnDbtStripBrw.UseVisualStyleBackColor = False
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.BackColor = System.Drawing.Color.Transparent
        Me.Label208.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label208.Location = New System.Drawing.Point(8, 5)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(79, 30)
        Me.Label208.TabIndex = 1273
        Me.Label208.Text = "Select Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Here :"
        '
        'picDbtStrip
        '
        Me.picDbtStrip.BackColor = System.Drawing.Color.Transparent
        Me.picDbtStrip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDbtStrip.ErrorImage = Nothing
        Me.picDbtStrip.Location = New System.Drawing.Point(115, 5)
        Me.picDbtStrip.Name = "picDbtStrip"
        Me.picDbtStrip.Size = New System.Drawing.Size(402, 61)
        Me.picDbtStrip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDbtStrip.TabIndex = 1272
        Me.picDbtStrip.TabStop = False
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.BackColor = System.Drawing.Color.White
        Me.Label209.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label209.Location = New System.Drawing.Point(9, -2)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(413, 20)
        Me.Label209.TabIndex = 1284
        Me.Label209.Text = "To put your own image in Header area, Use below options :"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.Transparent
        Me.Label210.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label210.Location = New System.Drawing.Point(18, 29)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(105, 15)
        Me.Label210.TabIndex = 1279
        Me.Label210.Text = "Image in Header? :"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.rdDbtStrpYes)
        Me.Panel23.Controls.Add(Me.rdDbtStrpNo)
        Me.Panel23.Location = New System.Drawing.Point(126, 26)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(147, 27)
        Me.Panel23.TabIndex = 1283
        '
        'rdDbtStrpYes
        '
        Me.rdDbtStrpYes.AutoSize = True
        Me.rdDbtStrpYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdDbtStrpYes.Location = New System.Drawing.Point(14, 3)
        Me.rdDbtStrpYes.Name = "rdDbtStrpYes"
        Me.rdDbtStrpYes.Size = New System.Drawing.Size(42, 19)
        Me.rdDbtStrpYes.TabIndex = 0
        Me.rdDbtStrpYes.Text = "Yes"
        Me.rdDbtStrpYes.UseVisualStyleBackColor = True
        '
        'rdDbtStrpNo
        '
        Me.rdDbtStrpNo.AutoSize = True
        Me.rdDbtStrpNo.Checked = True
        Me.rdDbtStrpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdDbtStrpNo.Location = New System.Drawing.Point(73, 3)
        Me.rdDbtStrpNo.Name = "rdDbtStrpNo"
        Me.rdDbtStrpNo.Size = New System.Drawing.Size(41, 19)
        Me.rdDbtStrpNo.TabIndex = 1
        Me.rdDbtStrpNo.TabStop = True
        Me.rdDbtStrpNo.Text = "No"
        Me.rdDbtStrpNo.UseVisualStyleBackColor = True
        '
        'tbDbtExport
        '
        Me.tbDbtExport.BackColor = System.Drawing.Color.White
        Me.tbDbtExport.Controls.Add(Me.GroupBox41)
        Me.tbDbtExport.Controls.Add(Me.GroupBox42)
        Me.tbDbtExport.Location = New System.Drawing.Point(4, 24)
        Me.tbDbtExport.Name = "tbDbtExport"
        Me.tbDbtExport.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDbtExport.Size = New System.Drawing.Size(769, 298)
        Me.tbDbtExport.TabIndex = 3
        Me.tbDbtExport.Text = "Report Import / Export"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Label211)
        Me.GroupBox41.Controls.Add(Me.Label212)
        Me.GroupBox41.Controls.Add(Me.TextBox14)
        Me.GroupBox41.Controls.Add(Me.Button15)
        Me.GroupBox41.Controls.Add(Me.Button16)
        Me.GroupBox41.Location = New System.Drawing.Point(22, 30)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox41.TabIndex = 1266
        Me.GroupBox41.TabStop = False
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.ForeColor = System.Drawing.Color.Red
        Me.Label211.Location = New System.Drawing.Point(22, 72)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(311, 15)
        Me.Label211.TabIndex = 1277
        Me.Label211.Text = "Do you want to make this template default ? Message Box"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.BackColor = System.Drawing.Color.White
        Me.Label212.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label212.Location = New System.Drawing.Point(10, -3)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(232, 20)
        Me.Label212.TabIndex = 1276
        Me.Label212.Text = "Import Invoice Report Template :"
        '
        'TextBox14
        '
        Me.TextBox14.Enabled = False
        Me.TextBox14.Location = New System.Drawing.Point(25, 43)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(510, 23)
        Me.TextBox14.TabIndex = 1262
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(627, 39)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(80, 30)
        Me.Button15.TabIndex = 1
        Me.Button15.Text = "Clear"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(541, 39)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(80, 30)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "Browse"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Button17)
        Me.GroupBox42.Controls.Add(Me.TextBox15)
        Me.GroupBox42.Controls.Add(Me.Label213)
        Me.GroupBox42.Location = New System.Drawing.Point(22, 158)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox42.TabIndex = 1267
        Me.GroupBox42.TabStop = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Location = New System.Drawing.Point(541, 40)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(166, 30)
        Me.Button17.TabIndex = 0
        Me.Button17.Text = "Choose Location"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'TextBox15
        '
        Me.TextBox15.Enabled = False
        Me.TextBox15.Location = New System.Drawing.Point(24, 44)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(511, 23)
        Me.TextBox15.TabIndex = 1264
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.BackColor = System.Drawing.Color.White
        Me.Label213.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label213.Location = New System.Drawing.Point(10, -3)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(221, 20)
        Me.Label213.TabIndex = 1278
        Me.Label213.Text = "Export Current Invoice Report :"
        '
        'tbDbtAdvert
        '
        Me.tbDbtAdvert.BackColor = System.Drawing.Color.White
        Me.tbDbtAdvert.Controls.Add(Me.Button18)
        Me.tbDbtAdvert.Controls.Add(Me.Button19)
        Me.tbDbtAdvert.Controls.Add(Me.Button20)
        Me.tbDbtAdvert.Controls.Add(Me.Button21)
        Me.tbDbtAdvert.Controls.Add(Me.Button22)
        Me.tbDbtAdvert.Controls.Add(Me.Button23)
        Me.tbDbtAdvert.Controls.Add(Me.Button24)
        Me.tbDbtAdvert.Controls.Add(Me.Button25)
        Me.tbDbtAdvert.Controls.Add(Me.Label214)
        Me.tbDbtAdvert.Controls.Add(Me.Label215)
        Me.tbDbtAdvert.Controls.Add(Me.Label216)
        Me.tbDbtAdvert.Controls.Add(Me.Label217)
        Me.tbDbtAdvert.Controls.Add(Me.Label218)
        Me.tbDbtAdvert.Controls.Add(Me.Label219)
        Me.tbDbtAdvert.Controls.Add(Me.Label220)
        Me.tbDbtAdvert.Controls.Add(Me.Label221)
        Me.tbDbtAdvert.Controls.Add(Me.PictureBox14)
        Me.tbDbtAdvert.Controls.Add(Me.PictureBox15)
        Me.tbDbtAdvert.Controls.Add(Me.PictureBox16)
        Me.tbDbtAdvert.Controls.Add(Me.PictureBox17)
        Me.tbDbtAdvert.Location = New System.Drawing.Point(4, 24)
        Me.tbDbtAdvert.Name = "tbDbtAdvert"
        Me.tbDbtAdvert.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDbtAdvert.Size = New System.Drawing.Size(769, 298)
        Me.tbDbtAdvert.TabIndex = 1
        Me.tbDbtAdvert.Text = "Advertisement"
    End Sub

End Class

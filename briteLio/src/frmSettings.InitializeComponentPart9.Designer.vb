Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(606, 217)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(80, 30)
        Me.Button18.TabIndex = 7
        Me.Button18.Text = "Clear"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(606, 83)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(80, 30)
        Me.Button19.TabIndex = 3
        Me.Button19.Text = "Clear"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button20.ForeColor = System.Drawing.Color.White
        Me.Button20.Location = New System.Drawing.Point(606, 150)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(80, 30)
        Me.Button20.TabIndex = 5
        Me.Button20.Text = "Clear"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button21.ForeColor = System.Drawing.Color.White
        Me.Button21.Location = New System.Drawing.Point(606, 16)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(80, 30)
        Me.Button21.TabIndex = 1
        Me.Button21.Text = "Clear"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.Location = New System.Drawing.Point(520, 217)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(80, 30)
        Me.Button22.TabIndex = 6
        Me.Button22.Text = "Browse"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.Location = New System.Drawing.Point(520, 83)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(80, 30)
        Me.Button23.TabIndex = 2
        Me.Button23.Text = "Browse"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(520, 150)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(80, 30)
        Me.Button24.TabIndex = 4
        Me.Button24.Text = "Browse"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button25.ForeColor = System.Drawing.Color.White
        Me.Button25.Location = New System.Drawing.Point(520, 16)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(80, 30)
        Me.Button25.TabIndex = 0
        Me.Button25.Text = "Browse"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.BackColor = System.Drawing.Color.Transparent
        Me.Label214.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label214.Location = New System.Drawing.Point(127, 244)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(170, 15)
        Me.Label214.TabIndex = 1249
        Me.Label214.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.BackColor = System.Drawing.Color.Transparent
        Me.Label215.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label215.Location = New System.Drawing.Point(127, 117)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(170, 15)
        Me.Label215.TabIndex = 1249
        Me.Label215.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.BackColor = System.Drawing.Color.Transparent
        Me.Label216.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label216.Location = New System.Drawing.Point(127, 184)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(170, 15)
        Me.Label216.TabIndex = 1249
        Me.Label216.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.BackColor = System.Drawing.Color.Transparent
        Me.Label217.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label217.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label217.Location = New System.Drawing.Point(127, 50)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(170, 15)
        Me.Label217.TabIndex = 1249
        Me.Label217.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.BackColor = System.Drawing.Color.Transparent
        Me.Label218.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label218.Location = New System.Drawing.Point(22, 225)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(99, 15)
        Me.Label218.TabIndex = 1249
        Me.Label218.Text = "Advertisement 4 :"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.BackColor = System.Drawing.Color.Transparent
        Me.Label219.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label219.Location = New System.Drawing.Point(9, 93)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(99, 15)
        Me.Label219.TabIndex = 1249
        Me.Label219.Text = "Advertisement 2 :"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.BackColor = System.Drawing.Color.Transparent
        Me.Label220.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label220.Location = New System.Drawing.Point(9, 160)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(99, 15)
        Me.Label220.TabIndex = 1249
        Me.Label220.Text = "Advertisement 3 :"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.BackColor = System.Drawing.Color.Transparent
        Me.Label221.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label221.Location = New System.Drawing.Point(9, 23)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(99, 15)
        Me.Label221.TabIndex = 1249
        Me.Label221.Text = "Advertisement 1 :"
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.ErrorImage = Nothing
        Me.PictureBox14.Location = New System.Drawing.Point(130, 219)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(384, 24)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 1248
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.ErrorImage = Nothing
        Me.PictureBox15.Location = New System.Drawing.Point(130, 151)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(384, 30)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 1248
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox16.ErrorImage = Nothing
        Me.PictureBox16.Location = New System.Drawing.Point(130, 84)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(384, 30)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 1248
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.ErrorImage = Nothing
        Me.PictureBox17.Location = New System.Drawing.Point(130, 17)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(384, 30)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 1248
        Me.PictureBox17.TabStop = False
        '
        'tbDbtFont
        '
        Me.tbDbtFont.BackColor = System.Drawing.Color.White
        Me.tbDbtFont.Controls.Add(Me.Panel24)
        Me.tbDbtFont.Controls.Add(Me.Panel25)
        Me.tbDbtFont.Controls.Add(Me.Button26)
        Me.tbDbtFont.Controls.Add(Me.Label222)
        Me.tbDbtFont.Controls.Add(Me.Label223)
        Me.tbDbtFont.Controls.Add(Me.PictureBox19)
        Me.tbDbtFont.Location = New System.Drawing.Point(4, 24)
        Me.tbDbtFont.Name = "tbDbtFont"
        Me.tbDbtFont.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDbtFont.Size = New System.Drawing.Size(769, 298)
        Me.tbDbtFont.TabIndex = 4
        Me.tbDbtFont.Text = "Font"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.PictureBox18)
        Me.Panel24.Location = New System.Drawing.Point(16, 106)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(737, 188)
        Me.Panel24.TabIndex = 1288
        Me.Panel24.Visible = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(337, 61)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox18.TabIndex = 0
        Me.PictureBox18.TabStop = False
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.CrystalReportViewer6)
        Me.Panel25.Location = New System.Drawing.Point(35, 140)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(701, 151)
        Me.Panel25.TabIndex = 1287
        '
        'CrystalReportViewer6
        '
        Me.CrystalReportViewer6.ActiveViewIndex = -1
        Me.CrystalReportViewer6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer6.DisplayStatusBar = False
        Me.CrystalReportViewer6.DisplayToolbar = False
        Me.CrystalReportViewer6.Location = New System.Drawing.Point(-35, -42)
        Me.CrystalReportViewer6.Name = "CrystalReportViewer6"
        Me.CrystalReportViewer6.SelectionFormula = ""
        Me.CrystalReportViewer6.Size = New System.Drawing.Size(781, 215)
        Me.CrystalReportViewer6.TabIndex = 1286
        Me.CrystalReportViewer6.ViewTimeSelectionFormula = ""
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button26.ForeColor = System.Drawing.Color.White
        Me.Button26.Location = New System.Drawing.Point(522, 70)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(135, 30)
        Me.Button26.TabIndex = 1282
        Me.Button26.Text = "Preview"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Label222
        '
        Me.Label222.BackColor = System.Drawing.Color.White
        Me.Label222.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label222.Location = New System.Drawing.Point(26, 74)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(237, 26)
        Me.Label222.TabIndex = 1278
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label222.Visible = False
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.BackColor = System.Drawing.Color.White
        Me.Label223.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label223.Location = New System.Drawing.Point(240, 17)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(288, 20)
        Me.Label223.TabIndex = 1276
        Me.Label223.Text = "Select Font For Company Name (Invoice)"
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox19.Location = New System.Drawing.Point(369, 70)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox19.TabIndex = 1281
        Me.PictureBox19.TabStop = False
        '
        'tbBkUp
        '
        Me.tbBkUp.BackColor = System.Drawing.Color.White
        Me.tbBkUp.Controls.Add(Me.btnBackupSave)
        Me.tbBkUp.Controls.Add(Me.GroupBox25)
        Me.tbBkUp.ForeColor = System.Drawing.Color.Gray
        Me.tbBkUp.Location = New System.Drawing.Point(4, 24)
        Me.tbBkUp.Name = "tbBkUp"
        Me.tbBkUp.Padding = New System.Windows.Forms.Padding(3)
        Me.tbBkUp.Size = New System.Drawing.Size(803, 411)
        Me.tbBkUp.TabIndex = 3
        Me.tbBkUp.Text = "Backup Settings"
        Me.tbBkUp.UseVisualStyleBackColor = True
        '
        'btnBackupSave
        '
        Me.btnBackupSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnBackupSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnBackupSave.ForeColor = System.Drawing.Color.White
        Me.btnBackupSave.Location = New System.Drawing.Point(643, 344)
        Me.btnBackupSave.Name = "btnBackupSave"
        Me.btnBackupSave.Size = New System.Drawing.Size(135, 30)
        Me.btnBackupSave.TabIndex = 0
        Me.btnBackupSave.Text = "Apply Changes"
        Me.btnBackupSave.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.btnBackupNow)
        Me.GroupBox25.Controls.Add(Me.Label104)
        Me.GroupBox25.Controls.Add(Me.PictureBox3)
        Me.GroupBox25.Controls.Add(Me.Label22)
        Me.GroupBox25.Controls.Add(Me.PictureBox2)
        Me.GroupBox25.Controls.Add(Me.cmbDays)
        Me.GroupBox25.Controls.Add(Me.Label20)
        Me.GroupBox25.Controls.Add(Me.Label12)
        Me.GroupBox25.Controls.Add(Me.Label10)
        Me.GroupBox25.Controls.Add(Me.btnPath)
        Me.GroupBox25.Controls.Add(Me.Label11)
        Me.GroupBox25.Controls.Add(Me.lblPath)
        Me.GroupBox25.Controls.Add(Me.Label23)
        Me.GroupBox25.Controls.Add(Me.txtTime)
        Me.GroupBox25.Location = New System.Drawing.Point(34, 31)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(744, 297)
        Me.GroupBox25.TabIndex = 1183
        Me.GroupBox25.TabStop = False
        '
        'btnBackupNow
        '
        Me.btnBackupNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnBackupNow.FlatAppearance.BorderSize = 0
        Me.btnBackupNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupNow.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnBackupNow.ForeColor = System.Drawing.Color.White
        Me.btnBackupNow.Location = New System.Drawing.Point(609, 22)
        Me.btnBackupNow.Name = "btnBackupNow"
        Me.btnBackupNow.Size = New System.Drawing.Size(126, 32)
        Me.btnBackupNow.TabIndex = 3
        Me.btnBackupNow.Text = "Backup Now"
        Me.btnBackupNow.UseVisualStyleBackColor = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.White
        Me.Label104.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(10, -2)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(222, 20)
        Me.Label104.TabIndex = 1278
        Me.Label104.Text = "Set your backup options here : "
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox3.Location = New System.Drawing.Point(42, 197)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(408, 1)
        Me.PictureBox3.TabIndex = 1182
        Me.PictureBox3.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(42, 173)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(262, 20)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "Change or Select Backup Path Below "
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(39, 82)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(408, 1)
        Me.PictureBox2.TabIndex = 1182
        Me.PictureBox2.TabStop = False
        '
        'cmbDays
        '
        Me.cmbDays.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbDays.FormattingEnabled = True
        Me.cmbDays.Location = New System.Drawing.Point(86, 95)
        Me.cmbDays.Name = "cmbDays"
        Me.cmbDays.Size = New System.Drawing.Size(139, 23)
        Me.cmbDays.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(43, 99)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 15)
        Me.Label20.TabIndex = 95
        Me.Label20.Text = "Day :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(238, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 15)
        Me.Label12.TabIndex = 96
        Me.Label12.Text = "Time :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(365, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 15)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "O'Clock"
        '
        'btnPath
        '
        Me.btnPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnPath.FlatAppearance.BorderSize = 0
        Me.btnPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPath.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnPath.ForeColor = System.Drawing.Color.White
        Me.btnPath.Location = New System.Drawing.Point(485, 203)
        Me.btnPath.Name = "btnPath"
        Me.btnPath.Size = New System.Drawing.Size(126, 32)
        Me.btnPath.TabIndex = 2
        Me.btnPath.Text = "Change Path"
        Me.btnPath.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(53, 213)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 97
        Me.Label11.Text = "Backup Path :"
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPath.Location = New System.Drawing.Point(143, 213)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(31, 15)
        Me.lblPath.TabIndex = 100
        Me.lblPath.Text = "Path"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(39, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(229, 20)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "Select Backup Days && Time Here"
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTime.Location = New System.Drawing.Point(295, 95)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(63, 23)
        Me.txtTime.TabIndex = 1
        Me.txtTime.Text = "1"
        Me.txtTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbRights
        '
        Me.tbRights.BackColor = System.Drawing.Color.White
        Me.tbRights.Controls.Add(Me.btnUserRightSave)
        Me.tbRights.Controls.Add(Me.GroupBox26)
        Me.tbRights.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.tbRights.Location = New System.Drawing.Point(4, 24)
        Me.tbRights.Name = "tbRights"
        Me.tbRights.Size = New System.Drawing.Size(803, 411)
        Me.tbRights.TabIndex = 2
        Me.tbRights.Text = "User Rights"
        Me.tbRights.UseVisualStyleBackColor = True
        '
        'btnUserRightSave
        '
        Me.btnUserRightSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnUserRightSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUserRightSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnUserRightSave.ForeColor = System.Drawing.Color.White
        Me.btnUserRightSave.Location = New System.Drawing.Point(643, 344)
        Me.btnUserRightSave.Name = "btnUserRightSave"
        Me.btnUserRightSave.Size = New System.Drawing.Size(135, 30)
        Me.btnUserRightSave.TabIndex = 0
        Me.btnUserRightSave.Text = "Apply Changes"
        Me.btnUserRightSave.UseVisualStyleBackColor = False
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.CheckedListBox2)
        Me.GroupBox26.Controls.Add(Me.Label33)
        Me.GroupBox26.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox26.Controls.Add(Me.cmbChekFrm)
        Me.GroupBox26.Controls.Add(Me.Label36)
        Me.GroupBox26.Controls.Add(Me.cmbChekRpt)
        Me.GroupBox26.Controls.Add(Me.Label37)
        Me.GroupBox26.Controls.Add(Me.Label38)
        Me.GroupBox26.Controls.Add(Me.cmbUserNM)
        Me.GroupBox26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.GroupBox26.Location = New System.Drawing.Point(34, 31)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(744, 297)
        Me.GroupBox26.TabIndex = 1183
        Me.GroupBox26.TabStop = False
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox2.CheckOnClick = True
        Me.CheckedListBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.CheckedListBox2.FormattingEnabled = True
        Me.CheckedListBox2.Location = New System.Drawing.Point(272, 117)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox2.TabIndex = 4
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(10, -2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(181, 20)
        Me.Label33.TabIndex = 1181
        Me.Label33.Text = "User Rights Management"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(30, 117)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox1.TabIndex = 2
        '
        'cmbChekFrm
        '
        Me.cmbChekFrm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChekFrm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChekFrm.FormattingEnabled = True
        Me.cmbChekFrm.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.cmbChekFrm.Location = New System.Drawing.Point(30, 87)
        Me.cmbChekFrm.Name = "cmbChekFrm"
        Me.cmbChekFrm.Size = New System.Drawing.Size(222, 23)
        Me.cmbChekFrm.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(269, 63)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(132, 15)
        Me.Label36.TabIndex = 84
        Me.Label36.Text = "Select && Permit Reports"
        '
        'cmbChekRpt
        '
        Me.cmbChekRpt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChekRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChekRpt.FormattingEnabled = True
        Me.cmbChekRpt.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.cmbChekRpt.Location = New System.Drawing.Point(272, 87)
        Me.cmbChekRpt.Name = "cmbChekRpt"
        Me.cmbChekRpt.Size = New System.Drawing.Size(222, 23)
        Me.cmbChekRpt.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(28, 63)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(125, 15)
        Me.Label37.TabIndex = 86
        Me.Label37.Text = "Select && Permit Forms"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(28, 34)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(124, 15)
        Me.Label38.TabIndex = 88
        Me.Label38.Text = "Select User to Manage"
        '
        'cmbUserNM
        '
        Me.cmbUserNM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUserNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbUserNM.FormattingEnabled = True
        Me.cmbUserNM.Location = New System.Drawing.Point(160, 30)
        Me.cmbUserNM.Name = "cmbUserNM"
        Me.cmbUserNM.Size = New System.Drawing.Size(194, 23)
        Me.cmbUserNM.TabIndex = 0
        '
        'tbAut
        '
        Me.tbAut.BackColor = System.Drawing.Color.White
        Me.tbAut.Controls.Add(Me.btnAutoLogOffSave)
        Me.tbAut.Controls.Add(Me.GroupBox27)
        Me.tbAut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.tbAut.Location = New System.Drawing.Point(4, 24)
        Me.tbAut.Name = "tbAut"
        Me.tbAut.Padding = New System.Windows.Forms.Padding(3)
        Me.tbAut.Size = New System.Drawing.Size(803, 411)
        Me.tbAut.TabIndex = 1
        Me.tbAut.Text = "Auto Log Off"
        Me.tbAut.UseVisualStyleBackColor = True
        '
        'btnAutoLogOffSave
        '
        Me.btnAutoLogOffSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnAutoLogOffSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoLogOffSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnAutoLogOffSave.ForeColor = System.Drawing.Color.White
        Me.btnAutoLogOffSave.Location = New System.Drawing.Point(643, 344)
        Me.btnAutoLogOffSave.Name = "btnAutoLogOffSave"
        Me.btnAutoLogOffSave.Size = New System.Drawing.Size(135, 30)
        Me.btnAutoLogOffSave.TabIndex = 0
        Me.btnAutoLogOffSave.Text = "Apply Changes"
        Me.btnAutoLogOffSave.UseVisualStyleBackColor = False
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label13)
        Me.GroupBox27.Controls.Add(Me.txtMinute)
        Me.GroupBox27.Controls.Add(Me.Label27)
        Me.GroupBox27.Controls.Add(Me.rdnNo)
        Me.GroupBox27.Controls.Add(Me.Label14)
        Me.GroupBox27.Controls.Add(Me.rdnYes)
        Me.GroupBox27.Controls.Add(Me.Label24)
        Me.GroupBox27.Controls.Add(Me.Label25)
        Me.GroupBox27.Location = New System.Drawing.Point(34, 31)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(744, 297)
        Me.GroupBox27.TabIndex = 1181
        Me.GroupBox27.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(28, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(441, 30)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Log Off Timer is very useful when you leave your computer without Log out it will " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatically" & _
            " Log Off Our Software and no one can access or change your data."
        '
        'txtMinute
        '
        Me.txtMinute.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinute.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMinute.Items.Add("1")
        Me.txtMinute.Items.Add("2")
        Me.txtMinute.Items.Add("3")
        Me.txtMinute.Items.Add("4")
        Me.txtMinute.Items.Add("5")
        Me.txtMinute.Items.Add("6")
        Me.txtMinute.Items.Add("7")
        Me.txtMinute.Items.Add("8")
        Me.txtMinute.Items.Add("9")
        Me.txtMinute.Items.Add("10")
        Me.txtMinute.Items.Add("11")
        Me.txtMinute.Items.Add("12")
        Me.txtMinute.Items.Add("13")
        Me.txtMinute.Items.Add("14")
        Me.txtMinute.Items.Add("15")
        Me.txtMinute.Location = New System.Drawing.Point(225, 142)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = New System.Drawing.Size(63, 23)
        Me.txtMinute.TabIndex = 2
        Me.txtMinute.Text = "1"
        Me.txtMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(10, -2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(205, 20)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Auto Log Off Timer Settings :"
        '
        'rdnNo
        '
        Me.rdnNo.AutoSize = True
        Me.rdnNo.Checked = True
        Me.rdnNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdnNo.Location = New System.Drawing.Point(295, 104)
        Me.rdnNo.Name = "rdnNo"
        Me.rdnNo.Size = New System.Drawing.Size(41, 19)
        Me.rdnNo.TabIndex = 1
        Me.rdnNo.TabStop = True
        Me.rdnNo.Text = "No"
        Me.rdnNo.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(67, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(132, 15)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Log Off Time (Minute) :"
        '
        'rdnYes
        '
        Me.rdnYes.AutoSize = True
        Me.rdnYes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdnYes.Location = New System.Drawing.Point(225, 104)
        Me.rdnYes.Name = "rdnYes"
        Me.rdnYes.Size = New System.Drawing.Size(42, 19)
        Me.rdnYes.TabIndex = 0
        Me.rdnYes.Text = "Yes"
        Me.rdnYes.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(294, 146)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 15)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Minute(s)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(66, 106)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(135, 15)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Switch on auto Log off ?"
        '
        'tbGen
        '
        Me.tbGen.BackColor = System.Drawing.Color.White
        Me.tbGen.Controls.Add(Me.btnGenSave)
        Me.tbGen.Controls.Add(Me.GroupBox23)
        Me.tbGen.Location = New System.Drawing.Point(4, 24)
        Me.tbGen.Name = "tbGen"
        Me.tbGen.Size = New System.Drawing.Size(803, 411)
        Me.tbGen.TabIndex = 12
        Me.tbGen.Text = "General"
        '
        'btnGenSave
        '
        Me.btnGenSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnGenSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnGenSave.ForeColor = System.Drawing.Color.White
        Me.btnGenSave.Location = New System.Drawing.Point(643, 344)
        Me.btnGenSave.Name = "btnGenSave"
        Me.btnGenSave.Size = New System.Drawing.Size(135, 30)
        Me.btnGenSave.TabIndex = 1
        Me.btnGenSave.Text = "Apply Changes"
        Me.btnGenSave.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.chkDirChal)
        Me.GroupBox23.Controls.Add(Me.chkSv)
        Me.GroupBox23.Controls.Add(Me.Panel8)
        Me.GroupBox23.Controls.Add(Me.lblCmpFont)
        Me.GroupBox23.Controls.Add(Me.Label19)
        Me.GroupBox23.Controls.Add(Me.chkCust)
        Me.GroupBox23.Controls.Add(Me.chkIS)
        Me.GroupBox23.Controls.Add(Me.chkChl)
        Me.GroupBox23.Controls.Add(Me.chkPO)
        Me.GroupBox23.Controls.Add(Me.chkInv)
        Me.GroupBox23.Controls.Add(Me.chkDel)
        Me.GroupBox23.Controls.Add(Me.chkList)
        Me.GroupBox23.Controls.Add(Me.chkForm)
        Me.GroupBox23.Controls.Add(Me.chkEsc)
        Me.GroupBox23.Controls.Add(Me.Label18)
        Me.GroupBox23.Location = New System.Drawing.Point(34, 15)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(744, 324)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        '
        'chkDirChal
        '
        Me.chkDirChal.AutoSize = True
        Me.chkDirChal.Location = New System.Drawing.Point(87, 300)
        Me.chkDirChal.Name = "chkDirChal"
        Me.chkDirChal.Size = New System.Drawing.Size(195, 19)
        Me.chkDirChal.TabIndex = 1244
        Me.chkDirChal.Text = "Click For Direct Entry Of Challan"
        Me.chkDirChal.UseVisualStyleBackColor = True
        Me.chkDirChal.Visible = False
        '
        'chkSv
        '
        Me.chkSv.AutoSize = True
        Me.chkSv.Location = New System.Drawing.Point(86, 79)
        Me.chkSv.Name = "chkSv"
        Me.chkSv.Size = New System.Drawing.Size(192, 19)
        Me.chkSv.TabIndex = 1243
        Me.chkSv.Text = "Close Form When Data is Saved"
        Me.chkSv.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rdTax)
        Me.Panel8.Controls.Add(Me.rdAsk)
        Me.Panel8.Controls.Add(Me.rdSer)
        Me.Panel8.Location = New System.Drawing.Point(76, 47)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(410, 28)
        Me.Panel8.TabIndex = 1242
        Me.Panel8.Visible = False
        '
        'rdTax
        '
        Me.rdTax.AutoSize = True
        Me.rdTax.Location = New System.Drawing.Point(10, 4)
        Me.rdTax.Name = "rdTax"
        Me.rdTax.Size = New System.Drawing.Size(83, 19)
        Me.rdTax.TabIndex = 1240
        Me.rdTax.Text = "Tax Invoice"
        Me.rdTax.UseVisualStyleBackColor = True
        '
        'rdAsk
        '
        Me.rdAsk.AutoSize = True
        Me.rdAsk.Location = New System.Drawing.Point(224, 4)
        Me.rdAsk.Name = "rdAsk"
        Me.rdAsk.Size = New System.Drawing.Size(171, 19)
        Me.rdAsk.TabIndex = 1239
        Me.rdAsk.Text = "Ask Before Opening Invoice"
        Me.rdAsk.UseVisualStyleBackColor = True
        '
        'rdSer
        '
        Me.rdSer.AutoSize = True
        Me.rdSer.Location = New System.Drawing.Point(110, 4)
        Me.rdSer.Name = "rdSer"
        Me.rdSer.Size = New System.Drawing.Size(103, 19)
        Me.rdSer.TabIndex = 1239
        Me.rdSer.Text = "Service Invoice"
        Me.rdSer.UseVisualStyleBackColor = True
        '
        'lblCmpFont
        '
        Me.lblCmpFont.AutoSize = True
        Me.lblCmpFont.BackColor = System.Drawing.Color.Transparent
        Me.lblCmpFont.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmpFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblCmpFont.Location = New System.Drawing.Point(32, 179)
        Me.lblCmpFont.Name = "lblCmpFont"
        Me.lblCmpFont.Size = New System.Drawing.Size(0, 15)
        Me.lblCmpFont.TabIndex = 1241
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(83, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(260, 21)
        Me.Label19.TabIndex = 1241
        Me.Label19.Text = "How you will prefer to open Invoice "
        Me.Label19.Visible = False
        '
        'chkCust
        '
        Me.chkCust.AutoSize = True
        Me.chkCust.Location = New System.Drawing.Point(86, 277)
        Me.chkCust.Name = "chkCust"
        Me.chkCust.Size = New System.Drawing.Size(273, 19)
        Me.chkCust.TabIndex = 7
        Me.chkCust.Text = "Click For Direct Entry Of Customer in All Forms"
        Me.chkCust.UseVisualStyleBackColor = True
        '
        'chkIS
        '
        Me.chkIS.AutoSize = True
        Me.chkIS.Location = New System.Drawing.Point(86, 255)
        Me.chkIS.Name = "chkIS"
        Me.chkIS.Size = New System.Drawing.Size(321, 19)
        Me.chkIS.TabIndex = 6
        Me.chkIS.Text = "Ask For Popup Service Print Orignal/Duplicate/Triplicate"
        Me.chkIS.UseVisualStyleBackColor = True
        '
        'chkChl
        '
        Me.chkChl.AutoSize = True
        Me.chkChl.Location = New System.Drawing.Point(86, 233)
        Me.chkChl.Name = "chkChl"
        Me.chkChl.Size = New System.Drawing.Size(324, 19)
        Me.chkChl.TabIndex = 5
        Me.chkChl.Text = "Ask For Popup Challan Print Orignal/Duplicate/Triplicate"
        Me.chkChl.UseVisualStyleBackColor = True
        '
        'chkPO
        '
        Me.chkPO.AutoSize = True
        Me.chkPO.Location = New System.Drawing.Point(86, 211)
        Me.chkPO.Name = "chkPO"
        Me.chkPO.Size = New System.Drawing.Size(365, 19)
        Me.chkPO.TabIndex = 4
        Me.chkPO.Text = "Ask For Popup Purchase Order Print Orignal/Duplicate/Triplicate"
        Me.chkPO.UseVisualStyleBackColor = True
        '
        'chkInv
        '
        Me.chkInv.AutoSize = True
        Me.chkInv.Location = New System.Drawing.Point(86, 189)
        Me.chkInv.Name = "chkInv"
        Me.chkInv.Size = New System.Drawing.Size(322, 19)
        Me.chkInv.TabIndex = 3
        Me.chkInv.Text = "Ask For Popup Invoice Print Orignal/Duplicate/Triplicate"
        Me.chkInv.UseVisualStyleBackColor = True
        '
        'chkDel
        '
        Me.chkDel.AutoSize = True
        Me.chkDel.Location = New System.Drawing.Point(86, 167)
        Me.chkDel.Name = "chkDel"
        Me.chkDel.Size = New System.Drawing.Size(326, 19)
        Me.chkDel.TabIndex = 24
        Me.chkDel.Text = "Allow User to Delete Data When DEL Key is Pressed in List"
        Me.chkDel.UseVisualStyleBackColor = True
        '
        'chkList
        '
        Me.chkList.AutoSize = True
        Me.chkList.Location = New System.Drawing.Point(86, 145)
        Me.chkList.Name = "chkList"
        Me.chkList.Size = New System.Drawing.Size(356, 19)
        Me.chkList.TabIndex = 22
        Me.chkList.Text = "Allow to Print Preview Data When Ctrl + P Key is Pressed in List"
        Me.chkList.UseVisualStyleBackColor = True
        '
        'chkForm
        '
        Me.chkForm.AutoSize = True
        Me.chkForm.Location = New System.Drawing.Point(86, 123)
        Me.chkForm.Name = "chkForm"
        Me.chkForm.Size = New System.Drawing.Size(362, 19)
        Me.chkForm.TabIndex = 2
        Me.chkForm.Text = "Allow to Save && Print Data When Ctrl + P Key is Pressed in Form"
        Me.chkForm.UseVisualStyleBackColor = True
        '
        'chkEsc
        '
        Me.chkEsc.AutoSize = True
        Me.chkEsc.Location = New System.Drawing.Point(86, 101)
        Me.chkEsc.Name = "chkEsc"
        Me.chkEsc.Size = New System.Drawing.Size(246, 19)
        Me.chkEsc.TabIndex = 0
        Me.chkEsc.Text = "Ask for Confirmation before closing Form"
        Me.chkEsc.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
    End Sub
End Class

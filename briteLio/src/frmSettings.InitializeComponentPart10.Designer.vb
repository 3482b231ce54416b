Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.Label18.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(10, -2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 20)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "General Settings"
        '
        'tbBillSett
        '
        Me.tbBillSett.Controls.Add(Me.btnBillingSave)
        Me.tbBillSett.Controls.Add(Me.GroupBox38)
        Me.tbBillSett.Location = New System.Drawing.Point(4, 24)
        Me.tbBillSett.Name = "tbBillSett"
        Me.tbBillSett.Size = New System.Drawing.Size(803, 411)
        Me.tbBillSett.TabIndex = 15
        Me.tbBillSett.Text = "Billing Setting"
        Me.tbBillSett.UseVisualStyleBackColor = True
        '
        'btnBillingSave
        '
        Me.btnBillingSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnBillingSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBillingSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnBillingSave.ForeColor = System.Drawing.Color.White
        Me.btnBillingSave.Location = New System.Drawing.Point(638, 353)
        Me.btnBillingSave.Name = "btnBillingSave"
        Me.btnBillingSave.Size = New System.Drawing.Size(135, 30)
        Me.btnBillingSave.TabIndex = 1183
        Me.btnBillingSave.Text = "Apply Changes"
        Me.btnBillingSave.UseVisualStyleBackColor = False
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.Panel26)
        Me.GroupBox38.Controls.Add(Me.PictureBox20)
        Me.GroupBox38.Controls.Add(Me.chkGrn)
        Me.GroupBox38.Controls.Add(Me.Label225)
        Me.GroupBox38.Controls.Add(Me.rdBtnBillWise)
        Me.GroupBox38.Controls.Add(Me.rdBtnItemWise)
        Me.GroupBox38.Controls.Add(Me.Label196)
        Me.GroupBox38.Controls.Add(Me.Label201)
        Me.GroupBox38.Controls.Add(Me.lblChanges)
        Me.GroupBox38.Controls.Add(Me.Label224)
        Me.GroupBox38.Location = New System.Drawing.Point(29, 31)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(744, 297)
        Me.GroupBox38.TabIndex = 1182
        Me.GroupBox38.TabStop = False
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.rdBtnNr)
        Me.Panel26.Controls.Add(Me.rdBtnCo)
        Me.Panel26.Controls.Add(Me.rdBtnDp)
        Me.Panel26.Controls.Add(Me.Label174)
        Me.Panel26.Location = New System.Drawing.Point(151, 150)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(557, 110)
        Me.Panel26.TabIndex = 1252
        '
        'rdBtnNr
        '
        Me.rdBtnNr.AutoSize = True
        Me.rdBtnNr.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdBtnNr.Location = New System.Drawing.Point(13, 61)
        Me.rdBtnNr.Name = "rdBtnNr"
        Me.rdBtnNr.Size = New System.Drawing.Size(186, 21)
        Me.rdBtnNr.TabIndex = 1245
        Me.rdBtnNr.Text = "Not required Product Code"
        Me.rdBtnNr.UseVisualStyleBackColor = True
        '
        'rdBtnCo
        '
        Me.rdBtnCo.AutoSize = True
        Me.rdBtnCo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdBtnCo.Location = New System.Drawing.Point(230, 81)
        Me.rdBtnCo.Name = "rdBtnCo"
        Me.rdBtnCo.Size = New System.Drawing.Size(167, 21)
        Me.rdBtnCo.TabIndex = 1243
        Me.rdBtnCo.Text = "Auto Create By Software"
        Me.rdBtnCo.UseVisualStyleBackColor = True
        Me.rdBtnCo.Visible = False
        '
        'rdBtnDp
        '
        Me.rdBtnDp.AutoSize = True
        Me.rdBtnDp.Checked = True
        Me.rdBtnDp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdBtnDp.Location = New System.Drawing.Point(13, 9)
        Me.rdBtnDp.Name = "rdBtnDp"
        Me.rdBtnDp.Size = New System.Drawing.Size(179, 21)
        Me.rdBtnDp.TabIndex = 1242
        Me.rdBtnDp.TabStop = True
        Me.rdBtnDp.Text = "Depend on Product Code "
        Me.rdBtnDp.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdBtnDp.UseVisualStyleBackColor = True
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.Label174.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label174.Location = New System.Drawing.Point(41, 33)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(410, 15)
        Me.Label174.TabIndex = 15
        Me.Label174.Text = "[Its Already Printing On Product Or  Manually enter as per your requirement]"
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox20.Location = New System.Drawing.Point(62, 143)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(651, 1)
        Me.PictureBox20.TabIndex = 1251
        Me.PictureBox20.TabStop = False
        '
        'chkGrn
        '
        Me.chkGrn.AutoSize = True
        Me.chkGrn.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrn.Location = New System.Drawing.Point(67, 95)
        Me.chkGrn.Name = "chkGrn"
        Me.chkGrn.Size = New System.Drawing.Size(481, 21)
        Me.chkGrn.TabIndex = 1248
        Me.chkGrn.Text = "Would you like to use PO(Purchase Order) with GRN(Goods Receive Notes)"
        Me.chkGrn.UseVisualStyleBackColor = True
        '
        'Label225
        '
        Me.Label225.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label225.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Red
        Me.Label225.Location = New System.Drawing.Point(167, 116)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(504, 21)
        Me.Label225.TabIndex = 1250
        Me.Label225.Text = "Note : If you uncheck this then you will not able to use purchase order"
        '
        'rdBtnBillWise
        '
        Me.rdBtnBillWise.AutoSize = True
        Me.rdBtnBillWise.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdBtnBillWise.Location = New System.Drawing.Point(378, 56)
        Me.rdBtnBillWise.Name = "rdBtnBillWise"
        Me.rdBtnBillWise.Size = New System.Drawing.Size(73, 21)
        Me.rdBtnBillWise.TabIndex = 1239
        Me.rdBtnBillWise.Text = "Bill wise"
        Me.rdBtnBillWise.UseVisualStyleBackColor = True
        '
        'rdBtnItemWise
        '
        Me.rdBtnItemWise.AutoSize = True
        Me.rdBtnItemWise.Checked = True
        Me.rdBtnItemWise.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdBtnItemWise.Location = New System.Drawing.Point(290, 56)
        Me.rdBtnItemWise.Name = "rdBtnItemWise"
        Me.rdBtnItemWise.Size = New System.Drawing.Size(84, 21)
        Me.rdBtnItemWise.TabIndex = 1238
        Me.rdBtnItemWise.TabStop = True
        Me.rdBtnItemWise.Text = "Item wise"
        Me.rdBtnItemWise.UseVisualStyleBackColor = True
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.BackColor = System.Drawing.Color.White
        Me.Label196.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label196.Location = New System.Drawing.Point(10, -2)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(104, 20)
        Me.Label196.TabIndex = 19
        Me.Label196.Text = "Billing Setting"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label201.Location = New System.Drawing.Point(70, 158)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(75, 17)
        Me.Label201.TabIndex = 15
        Me.Label201.Text = "Item Code :"
        '
        'lblChanges
        '
        Me.lblChanges.AutoSize = True
        Me.lblChanges.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChanges.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChanges.Location = New System.Drawing.Point(235, 19)
        Me.lblChanges.Name = "lblChanges"
        Me.lblChanges.Size = New System.Drawing.Size(0, 17)
        Me.lblChanges.TabIndex = 17
        Me.lblChanges.Visible = False
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label224.Location = New System.Drawing.Point(64, 58)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(216, 17)
        Me.Label224.TabIndex = 17
        Me.Label224.Text = "How would you prefer your Billing? "
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.picSave)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.tbSetting)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(856, 604)
        Me.Panel1.TabIndex = 216
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.White
        Me.pnlBottom.BackgroundImage = CType(resources.GetObject("pnlBottom.BackgroundImage"), System.Drawing.Image)
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.ForeColor = System.Drawing.Color.White
        Me.pnlBottom.Location = New System.Drawing.Point(0, 577)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(854, 25)
        Me.pnlBottom.TabIndex = 1179
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(739, 524)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(80, 30)
        Me.btnClos.TabIndex = 1178
        Me.btnClos.Text = "Cancel"
        Me.btnClos.UseVisualStyleBackColor = False
        '
        'picSave
        '
        Me.picSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.picSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.picSave.ForeColor = System.Drawing.Color.White
        Me.picSave.Location = New System.Drawing.Point(650, 524)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(80, 30)
        Me.picSave.TabIndex = 1177
        Me.picSave.Text = "Save"
        Me.picSave.UseVisualStyleBackColor = False
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.White
        Me.pnlTop.BackgroundImage = CType(resources.GetObject("pnlTop.BackgroundImage"), System.Drawing.Image)
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(854, 55)
        Me.pnlTop.TabIndex = 1175
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = CType(resources.GetObject("picClose.BackgroundImage"), System.Drawing.Image)
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(827, 0)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 23)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(854, 24)
        Me.MenuStrip1.TabIndex = 1234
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
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(9, 314)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 15)
        Me.Label30.TabIndex = 1253
        Me.Label30.Text = "Web Site :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(9, 286)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 15)
        Me.Label31.TabIndex = 1253
        Me.Label31.Text = "Email ID :"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(24, 47)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(198, 15)
        Me.Label132.TabIndex = 1259
        Me.Label132.Text = "Please Select Location for Export File"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton1)
        Me.Panel10.Controls.Add(Me.RadioButton2)
        Me.Panel10.Location = New System.Drawing.Point(172, 51)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(165, 26)
        Me.Panel10.TabIndex = 1275
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton1.TabIndex = 1187
        Me.RadioButton1.Text = "Manual"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(79, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Automatic"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(416, 50)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(128, 30)
        Me.Label70.TabIndex = 1244
        Me.Label70.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of Quotation :"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(174, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(219, 23)
        Me.ComboBox1.TabIndex = 1241
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(12, 19)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(120, 15)
        Me.Label71.TabIndex = 1242
        Me.Label71.Text = "Select Financial Year :"
        '
        'TextBox1
        '
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(550, 54)
        Me.TextBox1.MaxLength = 3
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(139, 22)
        Me.TextBox1.TabIndex = 1237
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(12, 49)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(154, 30)
        Me.Label72.TabIndex = 1238
        Me.Label72.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quotation No ?"
        '
        'CheckedListBox3
        '
        Me.CheckedListBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox3.CheckOnClick = True
        Me.CheckedListBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.CheckedListBox3.FormattingEnabled = True
        Me.CheckedListBox3.Location = New System.Drawing.Point(272, 117)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.CheckedListBox3.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox3.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(10, -2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(181, 20)
        Me.Label29.TabIndex = 1181
        Me.Label29.Text = "User Rights Management"
        '
        'CheckedListBox4
        '
        Me.CheckedListBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox4.CheckOnClick = True
        Me.CheckedListBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.CheckedListBox4.FormattingEnabled = True
        Me.CheckedListBox4.Location = New System.Drawing.Point(30, 117)
        Me.CheckedListBox4.Name = "CheckedListBox4"
        Me.CheckedListBox4.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox4.TabIndex = 2
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.ComboBox2.Location = New System.Drawing.Point(30, 87)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(222, 23)
        Me.ComboBox2.TabIndex = 1
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(269, 63)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(132, 15)
        Me.Label105.TabIndex = 84
        Me.Label105.Text = "Select && Permit Reports"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.ComboBox3.Location = New System.Drawing.Point(272, 87)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(222, 23)
        Me.ComboBox3.TabIndex = 3
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(28, 63)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(125, 15)
        Me.Label106.TabIndex = 86
        Me.Label106.Text = "Select && Permit Forms"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(28, 34)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(124, 15)
        Me.Label107.TabIndex = 88
        Me.Label107.Text = "Select User to Manage"
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(160, 30)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(194, 23)
        Me.ComboBox4.TabIndex = 0
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(38, 108)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(61, 15)
        Me.Label92.TabIndex = 200
        '
        'cmbTax
        '
        Me.cmbTax.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.cmbTax.FormattingEnabled = True
        Me.cmbTax.Location = New System.Drawing.Point(173, 75)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Size = New System.Drawing.Size(173, 21)
        Me.cmbTax.TabIndex = 0
        '
        'txtTaxRt
        '
        Me.txtTaxRt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTaxRt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxRt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtTaxRt.Location = New System.Drawing.Point(173, 104)
        Me.txtTaxRt.MaxLength = 5
        Me.txtTaxRt.Name = "txtTaxRt"
        Me.txtTaxRt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTaxRt.Size = New System.Drawing.Size(60, 23)
        Me.txtTaxRt.TabIndex = 1
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(38, 230)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(97, 30)
        Me.Label90.TabIndex = 203
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(38, 78)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(70, 15)
        Me.Label93.TabIndex = 199
        '
        'rdbTaxYes
        '
        Me.rdbTaxYes.AutoSize = True
        Me.rdbTaxYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdbTaxYes.Location = New System.Drawing.Point(173, 236)
        Me.rdbTaxYes.Name = "rdbTaxYes"
        Me.rdbTaxYes.Size = New System.Drawing.Size(43, 19)
        Me.rdbTaxYes.TabIndex = 4
        Me.rdbTaxYes.Text = "Yes"
        Me.rdbTaxYes.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(38, 133)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(73, 15)
        Me.Label94.TabIndex = 198
        '
        'rdbTaxNo
        '
        Me.rdbTaxNo.AutoSize = True
        Me.rdbTaxNo.Checked = True
        Me.rdbTaxNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdbTaxNo.Location = New System.Drawing.Point(228, 236)
        Me.rdbTaxNo.Name = "rdbTaxNo"
        Me.rdbTaxNo.Size = New System.Drawing.Size(41, 19)
        Me.rdbTaxNo.TabIndex = 3
        Me.rdbTaxNo.TabStop = True
        Me.rdbTaxNo.Text = "No"
        Me.rdbTaxNo.UseVisualStyleBackColor = True
        '
        'txtDetails
        '
        Me.txtDetails.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDetails.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtDetails.Location = New System.Drawing.Point(173, 133)
        Me.txtDetails.MaxLength = 200
        Me.txtDetails.Multiline = True
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDetails.Size = New System.Drawing.Size(365, 87)
        Me.txtDetails.TabIndex = 2
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(239, 107)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(17, 15)
        Me.Label91.TabIndex = 201
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.White
        Me.Label100.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(10, -2)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(237, 20)
        Me.Label100.TabIndex = 1276
        '
        'Panel9
        '
        Me.Panel9.Location = New System.Drawing.Point(173, 38)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(307, 31)
        Me.Panel9.TabIndex = 1178
        '
        'rdVat
        '
        Me.rdVat.AutoSize = True
        Me.rdVat.Checked = True
        Me.rdVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdVat.Location = New System.Drawing.Point(9, 6)
        Me.rdVat.Name = "rdVat"
        Me.rdVat.Size = New System.Drawing.Size(47, 19)
        Me.rdVat.TabIndex = 4
        Me.rdVat.TabStop = True
        Me.rdVat.Text = "VAT"
        Me.rdVat.UseVisualStyleBackColor = True
        '
        'rdCST
        '
        Me.rdCST.AutoSize = True
        Me.rdCST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdCST.Location = New System.Drawing.Point(62, 6)
        Me.rdCST.Name = "rdCST"
        Me.rdCST.Size = New System.Drawing.Size(46, 19)
        Me.rdCST.TabIndex = 3
        Me.rdCST.Text = "CST"
        Me.rdCST.UseVisualStyleBackColor = True
        '
        'rdLBT
        '
        Me.rdLBT.AutoSize = True
        Me.rdLBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdLBT.Location = New System.Drawing.Point(114, 6)
        Me.rdLBT.Name = "rdLBT"
        Me.rdLBT.Size = New System.Drawing.Size(45, 19)
        Me.rdLBT.TabIndex = 3
        Me.rdLBT.Text = "LBT"
        Me.rdLBT.UseVisualStyleBackColor = True
        '
        'rdSerTx
        '
        Me.rdSerTx.AutoSize = True
        Me.rdSerTx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdSerTx.Location = New System.Drawing.Point(165, 6)
        Me.rdSerTx.Name = "rdSerTx"
        Me.rdSerTx.Size = New System.Drawing.Size(93, 19)
        Me.rdSerTx.TabIndex = 3
        Me.rdSerTx.Text = "SERVICE TAX"
        Me.rdSerTx.UseVisualStyleBackColor = True
        '
        'lblTaxId
        '
        Me.lblTaxId.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxId.ForeColor = System.Drawing.Color.Gray
        Me.lblTaxId.Location = New System.Drawing.Point(456, 102)
        Me.lblTaxId.Name = "lblTaxId"
        Me.lblTaxId.Size = New System.Drawing.Size(82, 24)
        Me.lblTaxId.TabIndex = 218
        Me.lblTaxId.Visible = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(38, 47)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(120, 15)
        Me.Label101.TabIndex = 1277
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(856, 604)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.tbSetting.ResumeLayout(False)
        Me.tbCmp.ResumeLayout(False)
        Me.tbFullCmp.ResumeLayout(False)
        Me.tblCmpBsc.ResumeLayout(False)
        Me.tblCmpBsc.PerformLayout()
        CType(Me.picCompLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblCmpOth.ResumeLayout(False)
        Me.tblCmpOth.PerformLayout()
        Me.tbPO.ResumeLayout(False)
        Me.tbPOFull.ResumeLayout(False)
        Me.tblQtBsc.ResumeLayout(False)
        Me.tblQtBsc.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tblQtMrg.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.grpQStrip.ResumeLayout(False)
        Me.grpQStrip.PerformLayout()
        Me.pnlQStrp.ResumeLayout(False)
        Me.pnlQStrp.PerformLayout()
        CType(Me.picPOStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpQMargin.ResumeLayout(False)
        Me.grpQMargin.PerformLayout()
        Me.tblQtImp.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tblQtPrnt.ResumeLayout(False)
        Me.tblQtPrnt.PerformLayout()
        CType(Me.picQtAdv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picQtAdv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picQtAdv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picQtAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbQFont.ResumeLayout(False)
        Me.tbQFont.PerformLayout()
        Me.pnlQProcess.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.picQtFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbChallan.ResumeLayout(False)
        Me.tblSOFull.ResumeLayout(False)
        Me.tblSOBsc.ResumeLayout(False)
        Me.tblSOBsc.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tblSOMar.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.grpSOStrip.ResumeLayout(False)
        Me.grpSOStrip.PerformLayout()
        Me.pnlSOStrp.ResumeLayout(False)
        Me.pnlSOStrp.PerformLayout()
        CType(Me.picChlStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.grpChlMargin.ResumeLayout(False)
        Me.grpChlMargin.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.tblSOImp.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.tbSOPrnt.ResumeLayout(False)
        Me.tbSOPrnt.PerformLayout()
        CType(Me.picAd4Ch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAd3Ch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAd2Ch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAd1Ch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSOFont.ResumeLayout(False)
        Me.tbSOFont.PerformLayout()
        Me.pnlCProcess.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.picChFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbGRN.ResumeLayout(False)
        Me.tbServiceFull.ResumeLayout(False)
        Me.tbSerBsaic.ResumeLayout(False)
        Me.tbSerBsaic.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.tbSerRpt.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.grpISStrip.ResumeLayout(False)
        Me.grpISStrip.PerformLayout()
        Me.pnlISerStrp.ResumeLayout(False)
        Me.pnlISerStrp.PerformLayout()
        CType(Me.picInvSerStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpISMargin.ResumeLayout(False)
        Me.grpISMargin.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.tbSerRptImp.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.tbSerAD.ResumeLayout(False)
        Me.tbSerAD.PerformLayout()
        CType(Me.picAdCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picISerAdv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picISerAdv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picISerAdv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picISerAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbISFont.ResumeLayout(False)
        Me.tbISFont.PerformLayout()
        Me.pnlISProcess.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        CType(Me.picISFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblInv.ResumeLayout(False)
        Me.tblInvFull.ResumeLayout(False)
        Me.tblInvBsc.ResumeLayout(False)
        Me.tblInvBsc.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tblInvMar.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.grpIMargin.ResumeLayout(False)
        Me.grpIMargin.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.grpIStrip.ResumeLayout(False)
        Me.grpIStrip.PerformLayout()
        Me.pnlIStrp.ResumeLayout(False)
        Me.pnlIStrp.PerformLayout()
        CType(Me.picInvStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.tblInvImp.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.tblInvPrnt.ResumeLayout(False)
        Me.tblInvPrnt.PerformLayout()
        CType(Me.picIAdv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIAdv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIAdv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbIFont.ResumeLayout(False)
        Me.tbIFont.PerformLayout()
        Me.pnlIProcess.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        CType(Me.picIFont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbCrd.ResumeLayout(False)
        Me.tblCrdFull.ResumeLayout(False)
        Me.tbCrdBasic.ResumeLayout(False)
        Me.tbCrdBasic.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.tbCrdRpt.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.grpCrdMargin.ResumeLayout(False)
        Me.grpCrdMargin.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.grpCrdStrip.ResumeLayout(False)
        Me.grpCrdStrip.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.picCrdStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.tbCrdExport.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.tbCrdAdvert.ResumeLayout(False)
        Me.tbCrdAdvert.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbCrdFont.ResumeLayout(False)
        Me.tbCrdFont.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblDbt.ResumeLayout(False)
        Me.tblDbtFull.ResumeLayout(False)
        Me.tbDbtBasic.ResumeLayout(False)
        Me.tbDbtBasic.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.tbDbtRpt.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.grpDbtMargin.ResumeLayout(False)
        Me.grpDbtMargin.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.grpDbtStrip.ResumeLayout(False)
        Me.grpDbtStrip.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        CType(Me.picDbtStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.tbDbtExport.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.tbDbtAdvert.ResumeLayout(False)
        Me.tbDbtAdvert.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDbtFont.ResumeLayout(False)
        Me.tbDbtFont.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbBkUp.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbRights.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.tbAut.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.tbGen.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.tbBillSett.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

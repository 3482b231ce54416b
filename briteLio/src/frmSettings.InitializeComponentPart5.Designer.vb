Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.lblISStrt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISStrt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblISStrt.Location = New System.Drawing.Point(13, 53)
        Me.lblISStrt.Name = "lblISStrt"
        Me.lblISStrt.Size = New System.Drawing.Size(95, 30)
        Me.lblISStrt.TabIndex = 1243
        Me.lblISStrt.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of GRN:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmbISYear
        '
        Me.cmbISYear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbISYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbISYear.FormattingEnabled = True
        Me.cmbISYear.Location = New System.Drawing.Point(149, 19)
        Me.cmbISYear.Name = "cmbISYear"
        Me.cmbISYear.Size = New System.Drawing.Size(226, 23)
        Me.cmbISYear.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.rdISMan)
        Me.Panel11.Controls.Add(Me.rdISAuto)
        Me.Panel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel11.Location = New System.Drawing.Point(550, 17)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(165, 27)
        Me.Panel11.TabIndex = 1280
        '
        'rdISMan
        '
        Me.rdISMan.AutoSize = True
        Me.rdISMan.Location = New System.Drawing.Point(8, 3)
        Me.rdISMan.Name = "rdISMan"
        Me.rdISMan.Size = New System.Drawing.Size(65, 19)
        Me.rdISMan.TabIndex = 0
        Me.rdISMan.Text = "Manual"
        Me.rdISMan.UseVisualStyleBackColor = True
        '
        'rdISAuto
        '
        Me.rdISAuto.AutoSize = True
        Me.rdISAuto.Location = New System.Drawing.Point(79, 3)
        Me.rdISAuto.Name = "rdISAuto"
        Me.rdISAuto.Size = New System.Drawing.Size(81, 19)
        Me.rdISAuto.TabIndex = 1
        Me.rdISAuto.Text = "Automatic"
        Me.rdISAuto.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(387, 15)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(154, 30)
        Me.Label131.TabIndex = 1238
        Me.Label131.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GRN No.? :"
        '
        'txtISStart
        '
        Me.txtISStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISStart.Location = New System.Drawing.Point(149, 57)
        Me.txtISStart.MaxLength = 6
        Me.txtISStart.Name = "txtISStart"
        Me.txtISStart.Size = New System.Drawing.Size(70, 22)
        Me.txtISStart.TabIndex = 1
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(12, 23)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(119, 15)
        Me.Label133.TabIndex = 1242
        Me.Label133.Text = "Select Financial Year :"
        '
        'lblIS
        '
        Me.lblIS.AutoSize = True
        Me.lblIS.ForeColor = System.Drawing.Color.Gray
        Me.lblIS.Location = New System.Drawing.Point(520, 80)
        Me.lblIS.Name = "lblIS"
        Me.lblIS.Size = New System.Drawing.Size(0, 15)
        Me.lblIS.TabIndex = 1286
        Me.lblIS.Visible = False
        '
        'tbSerRpt
        '
        Me.tbSerRpt.BackColor = System.Drawing.Color.White
        Me.tbSerRpt.Controls.Add(Me.GroupBox32)
        Me.tbSerRpt.Controls.Add(Me.grpISStrip)
        Me.tbSerRpt.Controls.Add(Me.grpISMargin)
        Me.tbSerRpt.Controls.Add(Me.GroupBox11)
        Me.tbSerRpt.Location = New System.Drawing.Point(4, 24)
        Me.tbSerRpt.Name = "tbSerRpt"
        Me.tbSerRpt.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSerRpt.Size = New System.Drawing.Size(769, 297)
        Me.tbSerRpt.TabIndex = 2
        Me.tbSerRpt.Text = "Report Setup"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label143)
        Me.GroupBox32.Controls.Add(Me.txtISCopy1)
        Me.GroupBox32.Controls.Add(Me.Label144)
        Me.GroupBox32.Controls.Add(Me.txtISCopy3)
        Me.GroupBox32.Controls.Add(Me.txtISCopy2)
        Me.GroupBox32.Controls.Add(Me.Label145)
        Me.GroupBox32.Controls.Add(Me.Label146)
        Me.GroupBox32.Location = New System.Drawing.Point(485, 2)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(274, 138)
        Me.GroupBox32.TabIndex = 1292
        Me.GroupBox32.TabStop = False
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.White
        Me.Label143.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label143.Location = New System.Drawing.Point(6, -2)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(213, 20)
        Me.Label143.TabIndex = 1288
        Me.Label143.Text = "Service Invoice Copy Heading"
        '
        'txtISCopy1
        '
        Me.txtISCopy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISCopy1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISCopy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISCopy1.Location = New System.Drawing.Point(110, 32)
        Me.txtISCopy1.MaxLength = 25
        Me.txtISCopy1.Name = "txtISCopy1"
        Me.txtISCopy1.Size = New System.Drawing.Size(126, 22)
        Me.txtISCopy1.TabIndex = 0
        Me.txtISCopy1.Text = "Office Copy"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label144.Location = New System.Drawing.Point(8, 28)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(92, 30)
        Me.Label144.TabIndex = 1257
        Me.Label144.Text = "Copy 1 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Office Copy)"
        '
        'txtISCopy3
        '
        Me.txtISCopy3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISCopy3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISCopy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISCopy3.Location = New System.Drawing.Point(110, 108)
        Me.txtISCopy3.MaxLength = 25
        Me.txtISCopy3.Name = "txtISCopy3"
        Me.txtISCopy3.Size = New System.Drawing.Size(126, 22)
        Me.txtISCopy3.TabIndex = 2
        Me.txtISCopy3.Text = "Customer Copy"
        '
        'txtISCopy2
        '
        Me.txtISCopy2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISCopy2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISCopy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISCopy2.Location = New System.Drawing.Point(110, 69)
        Me.txtISCopy2.MaxLength = 25
        Me.txtISCopy2.Name = "txtISCopy2"
        Me.txtISCopy2.Size = New System.Drawing.Size(126, 22)
        Me.txtISCopy2.TabIndex = 1
        Me.txtISCopy2.Text = "Customer Copy"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label145.Location = New System.Drawing.Point(8, 104)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(98, 30)
        Me.Label145.TabIndex = 1257
        Me.Label145.Text = "Copy 3 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label146.Location = New System.Drawing.Point(8, 65)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(98, 30)
        Me.Label146.TabIndex = 1257
        Me.Label146.Text = "Copy 2 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'grpISStrip
        '
        Me.grpISStrip.Controls.Add(Me.rdInvSerStrpYes)
        Me.grpISStrip.Controls.Add(Me.pnlISerStrp)
        Me.grpISStrip.Controls.Add(Me.Label52)
        Me.grpISStrip.Controls.Add(Me.Label129)
        Me.grpISStrip.Controls.Add(Me.rdInvSerStrpNo)
        Me.grpISStrip.Location = New System.Drawing.Point(25, 145)
        Me.grpISStrip.Name = "grpISStrip"
        Me.grpISStrip.Size = New System.Drawing.Size(719, 146)
        Me.grpISStrip.TabIndex = 1291
        Me.grpISStrip.TabStop = False
        '
        'rdInvSerStrpYes
        '
        Me.rdInvSerStrpYes.AutoSize = True
        Me.rdInvSerStrpYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdInvSerStrpYes.Location = New System.Drawing.Point(129, 30)
        Me.rdInvSerStrpYes.Name = "rdInvSerStrpYes"
        Me.rdInvSerStrpYes.Size = New System.Drawing.Size(42, 19)
        Me.rdInvSerStrpYes.TabIndex = 1283
        Me.rdInvSerStrpYes.Text = "Yes"
        Me.rdInvSerStrpYes.UseVisualStyleBackColor = True
        '
        'pnlISerStrp
        '
        Me.pnlISerStrp.Controls.Add(Me.btnISStripClr)
        Me.pnlISerStrp.Controls.Add(Me.lblSerInvStripSize)
        Me.pnlISerStrp.Controls.Add(Me.picInvSerStrip)
        Me.pnlISerStrp.Controls.Add(Me.btnISStripBrw)
        Me.pnlISerStrp.Controls.Add(Me.lblSerInvStrip)
        Me.pnlISerStrp.Location = New System.Drawing.Point(8, 55)
        Me.pnlISerStrp.Name = "pnlISerStrp"
        Me.pnlISerStrp.Size = New System.Drawing.Size(705, 103)
        Me.pnlISerStrp.TabIndex = 1286
        '
        'btnISStripClr
        '
        Me.btnISStripClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnISStripClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISStripClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISStripClr.ForeColor = System.Drawing.Color.White
        Me.btnISStripClr.Location = New System.Drawing.Point(604, 23)
        Me.btnISStripClr.Name = "btnISStripClr"
        Me.btnISStripClr.Size = New System.Drawing.Size(80, 30)
        Me.btnISStripClr.TabIndex = 1
        Me.btnISStripClr.Text = "Clear"
        Me.btnISStripClr.UseVisualStyleBackColor = False
        '
        'lblSerInvStripSize
        '
        Me.lblSerInvStripSize.AutoSize = True
        Me.lblSerInvStripSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSerInvStripSize.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerInvStripSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSerInvStripSize.Location = New System.Drawing.Point(524, 70)
        Me.lblSerInvStripSize.Name = "lblSerInvStripSize"
        Me.lblSerInvStripSize.Size = New System.Drawing.Size(170, 15)
        Me.lblSerInvStripSize.TabIndex = 1279
        Me.lblSerInvStripSize.Text = "(Image Size : 298 px X 300 px)"
        '
        'picInvSerStrip
        '
        Me.picInvSerStrip.BackColor = System.Drawing.Color.Transparent
        Me.picInvSerStrip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picInvSerStrip.ErrorImage = Nothing
        Me.picInvSerStrip.Location = New System.Drawing.Point(112, 23)
        Me.picInvSerStrip.Name = "picInvSerStrip"
        Me.picInvSerStrip.Size = New System.Drawing.Size(402, 61)
        Me.picInvSerStrip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInvSerStrip.TabIndex = 1277
        Me.picInvSerStrip.TabStop = False
        '
        'btnISStripBrw
        '
        Me.btnISStripBrw.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnISStripBrw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISStripBrw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISStripBrw.ForeColor = System.Drawing.Color.White
        Me.btnISStripBrw.Location = New System.Drawing.Point(518, 23)
        Me.btnISStripBrw.Name = "btnISStripBrw"
        Me.btnISStripBrw.Size = New System.Drawing.Size(80, 30)
        Me.btnISStripBrw.TabIndex = 0
        Me.btnISStripBrw.Text = "Browse"
        Me.btnISStripBrw.UseVisualStyleBackColor = False
        '
        'lblSerInvStrip
        '
        Me.lblSerInvStrip.AutoSize = True
        Me.lblSerInvStrip.BackColor = System.Drawing.Color.Transparent
        Me.lblSerInvStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerInvStrip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSerInvStrip.Location = New System.Drawing.Point(7, 23)
        Me.lblSerInvStrip.Name = "lblSerInvStrip"
        Me.lblSerInvStrip.Size = New System.Drawing.Size(79, 30)
        Me.lblSerInvStrip.TabIndex = 1278
        Me.lblSerInvStrip.Text = "Select Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Here :"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(15, 30)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(105, 15)
        Me.Label52.TabIndex = 1284
        Me.Label52.Text = "Image in Header? :"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.White
        Me.Label129.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(14, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(413, 20)
        Me.Label129.TabIndex = 1285
        Me.Label129.Text = "To put your own image in Header area, Use below options :"
        '
        'rdInvSerStrpNo
        '
        Me.rdInvSerStrpNo.AutoSize = True
        Me.rdInvSerStrpNo.Checked = True
        Me.rdInvSerStrpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdInvSerStrpNo.Location = New System.Drawing.Point(188, 30)
        Me.rdInvSerStrpNo.Name = "rdInvSerStrpNo"
        Me.rdInvSerStrpNo.Size = New System.Drawing.Size(41, 19)
        Me.rdInvSerStrpNo.TabIndex = 1282
        Me.rdInvSerStrpNo.TabStop = True
        Me.rdInvSerStrpNo.Text = "No"
        Me.rdInvSerStrpNo.UseVisualStyleBackColor = True
        '
        'grpISMargin
        '
        Me.grpISMargin.Controls.Add(Me.lblISBtmMax)
        Me.grpISMargin.Controls.Add(Me.Label119)
        Me.grpISMargin.Controls.Add(Me.lblISTopMax)
        Me.grpISMargin.Controls.Add(Me.Label122)
        Me.grpISMargin.Controls.Add(Me.Label123)
        Me.grpISMargin.Controls.Add(Me.txtISBtm)
        Me.grpISMargin.Controls.Add(Me.txtISTop)
        Me.grpISMargin.Location = New System.Drawing.Point(205, 12)
        Me.grpISMargin.Name = "grpISMargin"
        Me.grpISMargin.Size = New System.Drawing.Size(270, 108)
        Me.grpISMargin.TabIndex = 1290
        Me.grpISMargin.TabStop = False
        '
        'lblISBtmMax
        '
        Me.lblISBtmMax.AutoSize = True
        Me.lblISBtmMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblISBtmMax.Location = New System.Drawing.Point(187, 71)
        Me.lblISBtmMax.Name = "lblISBtmMax"
        Me.lblISBtmMax.Size = New System.Drawing.Size(78, 15)
        Me.lblISBtmMax.TabIndex = 1289
        Me.lblISBtmMax.Text = "(0.65"" - 1.25"")"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(10, 28)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(98, 30)
        Me.Label119.TabIndex = 0
        Me.Label119.Text = "Top Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'lblISTopMax
        '
        Me.lblISTopMax.AutoSize = True
        Me.lblISTopMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblISTopMax.Location = New System.Drawing.Point(187, 34)
        Me.lblISTopMax.Name = "lblISTopMax"
        Me.lblISTopMax.Size = New System.Drawing.Size(75, 15)
        Me.lblISTopMax.TabIndex = 1288
        Me.lblISTopMax.Text = "( 0.25"" - 2.5"")"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(10, 65)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(98, 30)
        Me.Label122.TabIndex = 1
        Me.Label122.Text = "Bottom Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.White
        Me.Label123.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(6, -1)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(140, 20)
        Me.Label123.TabIndex = 1275
        Me.Label123.Text = "Page Margin Setup"
        '
        'txtISBtm
        '
        Me.txtISBtm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISBtm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISBtm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISBtm.Location = New System.Drawing.Point(108, 67)
        Me.txtISBtm.MaxLength = 4
        Me.txtISBtm.Name = "txtISBtm"
        Me.txtISBtm.Size = New System.Drawing.Size(71, 23)
        Me.txtISBtm.TabIndex = 1240
        '
        'txtISTop
        '
        Me.txtISTop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISTop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISTop.Location = New System.Drawing.Point(108, 30)
        Me.txtISTop.MaxLength = 4
        Me.txtISTop.Name = "txtISTop"
        Me.txtISTop.Size = New System.Drawing.Size(71, 23)
        Me.txtISTop.TabIndex = 1240
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label128)
        Me.GroupBox11.Controls.Add(Me.rdISPrint)
        Me.GroupBox11.Controls.Add(Me.rdISBlank)
        Me.GroupBox11.Location = New System.Drawing.Point(25, 12)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(168, 108)
        Me.GroupBox11.TabIndex = 1289
        Me.GroupBox11.TabStop = False
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.White
        Me.Label128.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(9, -2)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(137, 20)
        Me.Label128.TabIndex = 1275
        Me.Label128.Text = "Select Paper Type :"
        '
        'rdISPrint
        '
        Me.rdISPrint.AutoSize = True
        Me.rdISPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdISPrint.Location = New System.Drawing.Point(23, 32)
        Me.rdISPrint.Name = "rdISPrint"
        Me.rdISPrint.Size = New System.Drawing.Size(96, 19)
        Me.rdISPrint.TabIndex = 1278
        Me.rdISPrint.TabStop = True
        Me.rdISPrint.Text = "Printed Paper"
        Me.rdISPrint.UseVisualStyleBackColor = True
        '
        'rdISBlank
        '
        Me.rdISBlank.AutoSize = True
        Me.rdISBlank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdISBlank.Location = New System.Drawing.Point(23, 64)
        Me.rdISBlank.Name = "rdISBlank"
        Me.rdISBlank.Size = New System.Drawing.Size(87, 19)
        Me.rdISBlank.TabIndex = 1277
        Me.rdISBlank.TabStop = True
        Me.rdISBlank.Text = "Blank Paper"
        Me.rdISBlank.UseVisualStyleBackColor = True
        '
        'tbSerRptImp
        '
        Me.tbSerRptImp.BackColor = System.Drawing.Color.White
        Me.tbSerRptImp.Controls.Add(Me.GroupBox1)
        Me.tbSerRptImp.Controls.Add(Me.GroupBox28)
        Me.tbSerRptImp.Location = New System.Drawing.Point(4, 24)
        Me.tbSerRptImp.Name = "tbSerRptImp"
        Me.tbSerRptImp.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSerRptImp.Size = New System.Drawing.Size(769, 297)
        Me.tbSerRptImp.TabIndex = 3
        Me.tbSerRptImp.Text = "Report Import / Export"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.txtISImp)
        Me.GroupBox1.Controls.Add(Me.btnISImpClr)
        Me.GroupBox1.Controls.Add(Me.btnISBrImp)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox1.TabIndex = 1270
        Me.GroupBox1.TabStop = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(22, 72)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(311, 15)
        Me.Label67.TabIndex = 1277
        Me.Label67.Text = "Do you want to make this template default ? Message Box"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(10, -3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(232, 20)
        Me.Label68.TabIndex = 1276
        Me.Label68.Text = "Import Invoice Report Template :"
        '
        'txtISImp
        '
        Me.txtISImp.Enabled = False
        Me.txtISImp.Location = New System.Drawing.Point(25, 43)
        Me.txtISImp.Name = "txtISImp"
        Me.txtISImp.Size = New System.Drawing.Size(510, 23)
        Me.txtISImp.TabIndex = 1262
        '
        'btnISImpClr
        '
        Me.btnISImpClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISImpClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISImpClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISImpClr.ForeColor = System.Drawing.Color.White
        Me.btnISImpClr.Location = New System.Drawing.Point(627, 39)
        Me.btnISImpClr.Name = "btnISImpClr"
        Me.btnISImpClr.Size = New System.Drawing.Size(80, 30)
        Me.btnISImpClr.TabIndex = 1
        Me.btnISImpClr.Text = "Clear"
        Me.btnISImpClr.UseVisualStyleBackColor = False
        '
        'btnISBrImp
        '
        Me.btnISBrImp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISBrImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISBrImp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISBrImp.ForeColor = System.Drawing.Color.White
        Me.btnISBrImp.Location = New System.Drawing.Point(541, 39)
        Me.btnISBrImp.Name = "btnISBrImp"
        Me.btnISBrImp.Size = New System.Drawing.Size(80, 30)
        Me.btnISBrImp.TabIndex = 0
        Me.btnISBrImp.Text = "Browse"
        Me.btnISBrImp.UseVisualStyleBackColor = False
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.btnISExp)
        Me.GroupBox28.Controls.Add(Me.txtISExp)
        Me.GroupBox28.Controls.Add(Me.Label78)
        Me.GroupBox28.Location = New System.Drawing.Point(22, 158)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox28.TabIndex = 1271
        Me.GroupBox28.TabStop = False
        '
        'btnISExp
        '
        Me.btnISExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISExp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISExp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISExp.ForeColor = System.Drawing.Color.White
        Me.btnISExp.Location = New System.Drawing.Point(541, 40)
        Me.btnISExp.Name = "btnISExp"
        Me.btnISExp.Size = New System.Drawing.Size(166, 30)
        Me.btnISExp.TabIndex = 0
        Me.btnISExp.Text = "Choose Location"
        Me.btnISExp.UseVisualStyleBackColor = False
        '
        'txtISExp
        '
        Me.txtISExp.Enabled = False
        Me.txtISExp.Location = New System.Drawing.Point(24, 44)
        Me.txtISExp.Name = "txtISExp"
        Me.txtISExp.Size = New System.Drawing.Size(511, 23)
        Me.txtISExp.TabIndex = 1264
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.White
        Me.Label78.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(10, -3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(221, 20)
        Me.Label78.TabIndex = 1278
        Me.Label78.Text = "Export Current Invoice Report :"
        '
        'tbSerAD
        '
        Me.tbSerAD.BackColor = System.Drawing.Color.White
        Me.tbSerAD.Controls.Add(Me.picAdCopy)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv4Clr)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv2Clr)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv3Clr)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv1Clr)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv4Brw)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv2Brw)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv3Brw)
        Me.tbSerAD.Controls.Add(Me.btnISerAdv1Brw)
        Me.tbSerAD.Controls.Add(Me.lblISerAdv4Size)
        Me.tbSerAD.Controls.Add(Me.lblISerAdv2Size)
        Me.tbSerAD.Controls.Add(Me.lblISerAdv3Size)
        Me.tbSerAD.Controls.Add(Me.lblISerAdv1Size)
        Me.tbSerAD.Controls.Add(Me.Label63)
        Me.tbSerAD.Controls.Add(Me.Label64)
        Me.tbSerAD.Controls.Add(Me.Label65)
        Me.tbSerAD.Controls.Add(Me.Label66)
        Me.tbSerAD.Controls.Add(Me.picISerAdv4)
        Me.tbSerAD.Controls.Add(Me.picISerAdv3)
        Me.tbSerAD.Controls.Add(Me.picISerAdv2)
        Me.tbSerAD.Controls.Add(Me.picISerAdv1)
        Me.tbSerAD.Location = New System.Drawing.Point(4, 24)
        Me.tbSerAD.Name = "tbSerAD"
        Me.tbSerAD.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSerAD.Size = New System.Drawing.Size(769, 297)
        Me.tbSerAD.TabIndex = 1
        Me.tbSerAD.Text = "Advertisement"
        '
        'picAdCopy
        '
        Me.picAdCopy.BackgroundImage = CType(resources.GetObject("picAdCopy.BackgroundImage"), System.Drawing.Image)
        Me.picAdCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAdCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAdCopy.Location = New System.Drawing.Point(690, 246)
        Me.picAdCopy.Name = "picAdCopy"
        Me.picAdCopy.Size = New System.Drawing.Size(30, 30)
        Me.picAdCopy.TabIndex = 1292
        Me.picAdCopy.TabStop = False
        Me.ToolTip.SetToolTip(Me.picAdCopy, "Copy Advertisement " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Images From Invoice")
        '
        'btnISerAdv4Clr
        '
        Me.btnISerAdv4Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv4Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv4Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv4Clr.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv4Clr.Location = New System.Drawing.Point(643, 199)
        Me.btnISerAdv4Clr.Name = "btnISerAdv4Clr"
        Me.btnISerAdv4Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv4Clr.TabIndex = 1289
        Me.btnISerAdv4Clr.Text = "Clear"
        Me.btnISerAdv4Clr.UseVisualStyleBackColor = False
        '
        'btnISerAdv2Clr
        '
        Me.btnISerAdv2Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv2Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv2Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv2Clr.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv2Clr.Location = New System.Drawing.Point(643, 92)
        Me.btnISerAdv2Clr.Name = "btnISerAdv2Clr"
        Me.btnISerAdv2Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv2Clr.TabIndex = 1288
        Me.btnISerAdv2Clr.Text = "Clear"
        Me.btnISerAdv2Clr.UseVisualStyleBackColor = False
        '
        'btnISerAdv3Clr
        '
        Me.btnISerAdv3Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv3Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv3Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv3Clr.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv3Clr.Location = New System.Drawing.Point(643, 146)
        Me.btnISerAdv3Clr.Name = "btnISerAdv3Clr"
        Me.btnISerAdv3Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv3Clr.TabIndex = 1291
        Me.btnISerAdv3Clr.Text = "Clear"
        Me.btnISerAdv3Clr.UseVisualStyleBackColor = False
        '
        'btnISerAdv1Clr
        '
        Me.btnISerAdv1Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv1Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv1Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv1Clr.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv1Clr.Location = New System.Drawing.Point(643, 36)
        Me.btnISerAdv1Clr.Name = "btnISerAdv1Clr"
        Me.btnISerAdv1Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv1Clr.TabIndex = 1290
        Me.btnISerAdv1Clr.Text = "Clear"
        Me.btnISerAdv1Clr.UseVisualStyleBackColor = False
        '
        'btnISerAdv4Brw
        '
        Me.btnISerAdv4Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv4Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv4Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv4Brw.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv4Brw.Location = New System.Drawing.Point(557, 199)
        Me.btnISerAdv4Brw.Name = "btnISerAdv4Brw"
        Me.btnISerAdv4Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv4Brw.TabIndex = 1285
        Me.btnISerAdv4Brw.Text = "Browse"
        Me.btnISerAdv4Brw.UseVisualStyleBackColor = False
        '
        'btnISerAdv2Brw
        '
        Me.btnISerAdv2Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv2Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv2Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv2Brw.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv2Brw.Location = New System.Drawing.Point(557, 92)
        Me.btnISerAdv2Brw.Name = "btnISerAdv2Brw"
        Me.btnISerAdv2Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv2Brw.TabIndex = 1284
        Me.btnISerAdv2Brw.Text = "Browse"
        Me.btnISerAdv2Brw.UseVisualStyleBackColor = False
        '
        'btnISerAdv3Brw
        '
        Me.btnISerAdv3Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv3Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv3Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv3Brw.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv3Brw.Location = New System.Drawing.Point(557, 146)
        Me.btnISerAdv3Brw.Name = "btnISerAdv3Brw"
        Me.btnISerAdv3Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv3Brw.TabIndex = 1287
        Me.btnISerAdv3Brw.Text = "Browse"
        Me.btnISerAdv3Brw.UseVisualStyleBackColor = False
        '
        'btnISerAdv1Brw
        '
        Me.btnISerAdv1Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISerAdv1Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerAdv1Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerAdv1Brw.ForeColor = System.Drawing.Color.White
        Me.btnISerAdv1Brw.Location = New System.Drawing.Point(557, 36)
        Me.btnISerAdv1Brw.Name = "btnISerAdv1Brw"
        Me.btnISerAdv1Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnISerAdv1Brw.TabIndex = 1286
        Me.btnISerAdv1Brw.Text = "Browse"
        Me.btnISerAdv1Brw.UseVisualStyleBackColor = False
        '
        'lblISerAdv4Size
        '
        Me.lblISerAdv4Size.AutoSize = True
        Me.lblISerAdv4Size.BackColor = System.Drawing.Color.Transparent
        Me.lblISerAdv4Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISerAdv4Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblISerAdv4Size.Location = New System.Drawing.Point(164, 232)
        Me.lblISerAdv4Size.Name = "lblISerAdv4Size"
        Me.lblISerAdv4Size.Size = New System.Drawing.Size(170, 15)
        Me.lblISerAdv4Size.TabIndex = 1282
        Me.lblISerAdv4Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'lblISerAdv2Size
        '
        Me.lblISerAdv2Size.AutoSize = True
        Me.lblISerAdv2Size.BackColor = System.Drawing.Color.Transparent
        Me.lblISerAdv2Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISerAdv2Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblISerAdv2Size.Location = New System.Drawing.Point(164, 125)
        Me.lblISerAdv2Size.Name = "lblISerAdv2Size"
        Me.lblISerAdv2Size.Size = New System.Drawing.Size(170, 15)
        Me.lblISerAdv2Size.TabIndex = 1283
        Me.lblISerAdv2Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'lblISerAdv3Size
        '
        Me.lblISerAdv3Size.AutoSize = True
        Me.lblISerAdv3Size.BackColor = System.Drawing.Color.Transparent
        Me.lblISerAdv3Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISerAdv3Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblISerAdv3Size.Location = New System.Drawing.Point(164, 179)
        Me.lblISerAdv3Size.Name = "lblISerAdv3Size"
        Me.lblISerAdv3Size.Size = New System.Drawing.Size(170, 15)
        Me.lblISerAdv3Size.TabIndex = 1278
        Me.lblISerAdv3Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'lblISerAdv1Size
        '
        Me.lblISerAdv1Size.AutoSize = True
        Me.lblISerAdv1Size.BackColor = System.Drawing.Color.Transparent
        Me.lblISerAdv1Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISerAdv1Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblISerAdv1Size.Location = New System.Drawing.Point(164, 69)
        Me.lblISerAdv1Size.Name = "lblISerAdv1Size"
        Me.lblISerAdv1Size.Size = New System.Drawing.Size(170, 15)
        Me.lblISerAdv1Size.TabIndex = 1277
        Me.lblISerAdv1Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(46, 199)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(99, 15)
        Me.Label63.TabIndex = 1276
        Me.Label63.Text = "Advertisement 4 :"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(46, 92)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(99, 15)
        Me.Label64.TabIndex = 1281
        Me.Label64.Text = "Advertisement 2 :"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(46, 146)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(99, 15)
        Me.Label65.TabIndex = 1280
        Me.Label65.Text = "Advertisement 3 :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(46, 36)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(99, 15)
        Me.Label66.TabIndex = 1279
        Me.Label66.Text = "Advertisement 1 :"
        '
        'picISerAdv4
        '
        Me.picISerAdv4.BackColor = System.Drawing.Color.Transparent
        Me.picISerAdv4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picISerAdv4.ErrorImage = Nothing
        Me.picISerAdv4.Location = New System.Drawing.Point(167, 199)
        Me.picISerAdv4.Name = "picISerAdv4"
        Me.picISerAdv4.Size = New System.Drawing.Size(384, 30)
        Me.picISerAdv4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picISerAdv4.TabIndex = 1273
        Me.picISerAdv4.TabStop = False
        '
        'picISerAdv3
        '
        Me.picISerAdv3.BackColor = System.Drawing.Color.Transparent
        Me.picISerAdv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picISerAdv3.ErrorImage = Nothing
        Me.picISerAdv3.Location = New System.Drawing.Point(167, 146)
        Me.picISerAdv3.Name = "picISerAdv3"
        Me.picISerAdv3.Size = New System.Drawing.Size(384, 30)
        Me.picISerAdv3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picISerAdv3.TabIndex = 1272
        Me.picISerAdv3.TabStop = False
        '
        'picISerAdv2
        '
        Me.picISerAdv2.BackColor = System.Drawing.Color.Transparent
        Me.picISerAdv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picISerAdv2.ErrorImage = Nothing
        Me.picISerAdv2.Location = New System.Drawing.Point(167, 92)
        Me.picISerAdv2.Name = "picISerAdv2"
        Me.picISerAdv2.Size = New System.Drawing.Size(384, 30)
        Me.picISerAdv2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picISerAdv2.TabIndex = 1275
        Me.picISerAdv2.TabStop = False
        '
        'picISerAdv1
        '
        Me.picISerAdv1.BackColor = System.Drawing.Color.Transparent
        Me.picISerAdv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picISerAdv1.ErrorImage = Nothing
        Me.picISerAdv1.Location = New System.Drawing.Point(167, 36)
        Me.picISerAdv1.Name = "picISerAdv1"
        Me.picISerAdv1.Size = New System.Drawing.Size(384, 30)
        Me.picISerAdv1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picISerAdv1.TabIndex = 1274
        Me.picISerAdv1.TabStop = False
        '
        'tbISFont
        '
        Me.tbISFont.BackColor = System.Drawing.Color.White
        Me.tbISFont.Controls.Add(Me.pnlISProcess)
        Me.tbISFont.Controls.Add(Me.Panel15)
        Me.tbISFont.Controls.Add(Me.btnISPview)
        Me.tbISFont.Controls.Add(Me.lblISFont)
        Me.tbISFont.Controls.Add(Me.Label149)
        Me.tbISFont.Controls.Add(Me.picISFont)
        Me.tbISFont.Location = New System.Drawing.Point(4, 24)
        Me.tbISFont.Name = "tbISFont"
        Me.tbISFont.Padding = New System.Windows.Forms.Padding(3)
        Me.tbISFont.Size = New System.Drawing.Size(769, 297)
        Me.tbISFont.TabIndex = 4
        Me.tbISFont.Text = "Font"
        '
        'pnlISProcess
        '
        Me.pnlISProcess.Controls.Add(Me.PictureBox6)
        Me.pnlISProcess.Location = New System.Drawing.Point(16, 106)
        Me.pnlISProcess.Name = "pnlISProcess"
        Me.pnlISProcess.Size = New System.Drawing.Size(737, 188)
        Me.pnlISProcess.TabIndex = 1289
        Me.pnlISProcess.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(337, 61)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.CrystalReportViewer4)
        Me.Panel15.Location = New System.Drawing.Point(35, 140)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(701, 151)
        Me.Panel15.TabIndex = 1288
        '
        'CrystalReportViewer4
        '
        Me.CrystalReportViewer4.ActiveViewIndex = -1
        Me.CrystalReportViewer4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer4.DisplayStatusBar = False
        Me.CrystalReportViewer4.DisplayToolbar = False
        Me.CrystalReportViewer4.Location = New System.Drawing.Point(-35, -42)
        Me.CrystalReportViewer4.Name = "CrystalReportViewer4"
        Me.CrystalReportViewer4.SelectionFormula = ""
        Me.CrystalReportViewer4.Size = New System.Drawing.Size(781, 215)
        Me.CrystalReportViewer4.TabIndex = 1287
        Me.CrystalReportViewer4.ViewTimeSelectionFormula = ""
        '
        'btnISPview
        '
        Me.btnISPview.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnISPview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISPview.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISPview.ForeColor = System.Drawing.Color.White
        Me.btnISPview.Location = New System.Drawing.Point(508, 70)
        Me.btnISPview.Name = "btnISPview"
        Me.btnISPview.Size = New System.Drawing.Size(135, 30)
        Me.btnISPview.TabIndex = 0
        Me.btnISPview.Text = "Preview"
        Me.btnISPview.UseVisualStyleBackColor = False
        '
        'lblISFont
        '
        Me.lblISFont.BackColor = System.Drawing.Color.White
        Me.lblISFont.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblISFont.Location = New System.Drawing.Point(26, 68)
        Me.lblISFont.Name = "lblISFont"
        Me.lblISFont.Size = New System.Drawing.Size(314, 32)
        Me.lblISFont.TabIndex = 1277
        Me.lblISFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblISFont.Visible = False
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.White
        Me.Label149.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label149.Location = New System.Drawing.Point(214, 17)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(342, 20)
        Me.Label149.TabIndex = 1276
        Me.Label149.Text = "Select Font For Company Name (Service Invoice)"
        '
        'picISFont
        '
        Me.picISFont.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picISFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picISFont.Location = New System.Drawing.Point(369, 70)
        Me.picISFont.Name = "picISFont"
        Me.picISFont.Size = New System.Drawing.Size(30, 30)
        Me.picISFont.TabIndex = 1280
        Me.picISFont.TabStop = False
        '
        'tblInv
        '
        Me.tblInv.Controls.Add(Me.tblInvFull)
        Me.tblInv.Controls.Add(Me.btnInvSave)
        Me.tblInv.Location = New System.Drawing.Point(4, 24)
        Me.tblInv.Name = "tblInv"
        Me.tblInv.Padding = New System.Windows.Forms.Padding(3)
        Me.tblInv.Size = New System.Drawing.Size(803, 411)
        Me.tblInv.TabIndex = 7
        Me.tblInv.Text = "Invoice Setting"
        Me.tblInv.UseVisualStyleBackColor = True
        '
        'tblInvFull
        '
        Me.tblInvFull.Controls.Add(Me.tblInvBsc)
        Me.tblInvFull.Controls.Add(Me.tblInvMar)
        Me.tblInvFull.Controls.Add(Me.tblInvImp)
        Me.tblInvFull.Controls.Add(Me.tblInvPrnt)
        Me.tblInvFull.Controls.Add(Me.tbIFont)
        Me.tblInvFull.Location = New System.Drawing.Point(15, 12)
        Me.tblInvFull.Name = "tblInvFull"
        Me.tblInvFull.SelectedIndex = 0
        Me.tblInvFull.Size = New System.Drawing.Size(777, 326)
        Me.tblInvFull.TabIndex = 1204
        '
        'tblInvBsc
        '
        Me.tblInvBsc.BackColor = System.Drawing.Color.White
        Me.tblInvBsc.Controls.Add(Me.GroupBox17)
        Me.tblInvBsc.Controls.Add(Me.GroupBox16)
        Me.tblInvBsc.Controls.Add(Me.lblFinInvNo)
        Me.tblInvBsc.Location = New System.Drawing.Point(4, 24)
        Me.tblInvBsc.Name = "tblInvBsc"
        Me.tblInvBsc.Padding = New System.Windows.Forms.Padding(3)
        Me.tblInvBsc.Size = New System.Drawing.Size(769, 298)
        Me.tblInvBsc.TabIndex = 0
        Me.tblInvBsc.Text = "Basic Details"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.txtIhead)
        Me.GroupBox17.Controls.Add(Me.Label41)
        Me.GroupBox17.Controls.Add(Me.txtIsign)
        Me.GroupBox17.Controls.Add(Me.txtIterms)
        Me.GroupBox17.Controls.Add(Me.Label40)
        Me.GroupBox17.Controls.Add(Me.Label9)
        Me.GroupBox17.Location = New System.Drawing.Point(22, 113)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(725, 160)
        Me.GroupBox17.TabIndex = 1282
        Me.GroupBox17.TabStop = False
        '
        'txtIhead
        '
        Me.txtIhead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIhead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class

Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'CrystalReportViewer3
        '
        Me.CrystalReportViewer3.Name = "CrystalReportViewer3"
        Me.CrystalReportViewer3.SelectionFormula = ""
        Me.CrystalReportViewer3.Size = New System.Drawing.Size(781, 215)
        Me.CrystalReportViewer3.TabIndex = 1286
        Me.CrystalReportViewer3.ViewTimeSelectionFormula = ""
        '
        'btnIPview
        '
        Me.btnIPview.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIPview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIPview.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIPview.ForeColor = System.Drawing.Color.White
        Me.btnIPview.Location = New System.Drawing.Point(522, 70)
        Me.btnIPview.Name = "btnIPview"
        Me.btnIPview.Size = New System.Drawing.Size(135, 30)
        Me.btnIPview.TabIndex = 1282
        Me.btnIPview.Text = "Preview"
        Me.btnIPview.UseVisualStyleBackColor = False
        '
        'lblIFont
        '
        Me.lblIFont.BackColor = System.Drawing.Color.White
        Me.lblIFont.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblIFont.Location = New System.Drawing.Point(26, 74)
        Me.lblIFont.Name = "lblIFont"
        Me.lblIFont.Size = New System.Drawing.Size(237, 26)
        Me.lblIFont.TabIndex = 1278
        Me.lblIFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIFont.Visible = False
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.BackColor = System.Drawing.Color.White
        Me.Label148.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label148.Location = New System.Drawing.Point(240, 17)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(288, 20)
        Me.Label148.TabIndex = 1276
        Me.Label148.Text = "Select Font For Company Name (Invoice)"
        '
        'picIFont
        '
        Me.picIFont.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picIFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picIFont.Location = New System.Drawing.Point(369, 70)
        Me.picIFont.Name = "picIFont"
        Me.picIFont.Size = New System.Drawing.Size(30, 30)
        Me.picIFont.TabIndex = 1281
        Me.picIFont.TabStop = False
        '
        'btnInvSave
        '
        Me.btnInvSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnInvSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnInvSave.ForeColor = System.Drawing.Color.White
        Me.btnInvSave.Location = New System.Drawing.Point(643, 344)
        Me.btnInvSave.Name = "btnInvSave"
        Me.btnInvSave.Size = New System.Drawing.Size(135, 30)
        Me.btnInvSave.TabIndex = 0
        Me.btnInvSave.Text = "Apply Changes"
        Me.btnInvSave.UseVisualStyleBackColor = False
        '
        'tbCrd
        '
        Me.tbCrd.Controls.Add(Me.btnCrdSave)
        Me.tbCrd.Controls.Add(Me.tblCrdFull)
        Me.tbCrd.Location = New System.Drawing.Point(4, 24)
        Me.tbCrd.Name = "tbCrd"
        Me.tbCrd.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCrd.Size = New System.Drawing.Size(803, 411)
        Me.tbCrd.TabIndex = 13
        Me.tbCrd.Text = "Crd. Setting"
        Me.tbCrd.UseVisualStyleBackColor = True
        '
        'btnCrdSave
        '
        Me.btnCrdSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnCrdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCrdSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnCrdSave.ForeColor = System.Drawing.Color.White
        Me.btnCrdSave.Location = New System.Drawing.Point(643, 346)
        Me.btnCrdSave.Name = "btnCrdSave"
        Me.btnCrdSave.Size = New System.Drawing.Size(135, 30)
        Me.btnCrdSave.TabIndex = 1206
        Me.btnCrdSave.Text = "Apply Changes"
        Me.btnCrdSave.UseVisualStyleBackColor = False
        '
        'tblCrdFull
        '
        Me.tblCrdFull.Controls.Add(Me.tbCrdBasic)
        Me.tblCrdFull.Controls.Add(Me.tbCrdRpt)
        Me.tblCrdFull.Controls.Add(Me.tbCrdExport)
        Me.tblCrdFull.Controls.Add(Me.tbCrdAdvert)
        Me.tblCrdFull.Controls.Add(Me.tbCrdFont)
        Me.tblCrdFull.Location = New System.Drawing.Point(13, 14)
        Me.tblCrdFull.Name = "tblCrdFull"
        Me.tblCrdFull.SelectedIndex = 0
        Me.tblCrdFull.Size = New System.Drawing.Size(777, 326)
        Me.tblCrdFull.TabIndex = 1205
        '
        'tbCrdBasic
        '
        Me.tbCrdBasic.BackColor = System.Drawing.Color.White
        Me.tbCrdBasic.Controls.Add(Me.GroupBox3)
        Me.tbCrdBasic.Controls.Add(Me.GroupBox12)
        Me.tbCrdBasic.Controls.Add(Me.Label163)
        Me.tbCrdBasic.Controls.Add(Me.lblFinlCrdNo)
        Me.tbCrdBasic.Location = New System.Drawing.Point(4, 24)
        Me.tbCrdBasic.Name = "tbCrdBasic"
        Me.tbCrdBasic.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCrdBasic.Size = New System.Drawing.Size(769, 298)
        Me.tbCrdBasic.TabIndex = 0
        Me.tbCrdBasic.Text = "Basic Details"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCrdhead)
        Me.GroupBox3.Controls.Add(Me.Label155)
        Me.GroupBox3.Controls.Add(Me.txtCrdsign)
        Me.GroupBox3.Controls.Add(Me.txtCrdterms)
        Me.GroupBox3.Controls.Add(Me.Label156)
        Me.GroupBox3.Controls.Add(Me.Label157)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 113)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(725, 160)
        Me.GroupBox3.TabIndex = 1282
        Me.GroupBox3.TabStop = False
        '
        'txtCrdhead
        '
        Me.txtCrdhead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdhead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdhead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdhead.Location = New System.Drawing.Point(151, 23)
        Me.txtCrdhead.MaxLength = 50
        Me.txtCrdhead.Name = "txtCrdhead"
        Me.txtCrdhead.Size = New System.Drawing.Size(516, 22)
        Me.txtCrdhead.TabIndex = 0
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label155.Location = New System.Drawing.Point(13, 19)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(82, 30)
        Me.Label155.TabIndex = 1235
        Me.Label155.Text = "Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Credit Note) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtCrdsign
        '
        Me.txtCrdsign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdsign.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdsign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdsign.Location = New System.Drawing.Point(151, 119)
        Me.txtCrdsign.MaxLength = 50
        Me.txtCrdsign.Name = "txtCrdsign"
        Me.txtCrdsign.Size = New System.Drawing.Size(199, 22)
        Me.txtCrdsign.TabIndex = 2
        '
        'txtCrdterms
        '
        Me.txtCrdterms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdterms.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdterms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdterms.Location = New System.Drawing.Point(151, 52)
        Me.txtCrdterms.MaxLength = 1000
        Me.txtCrdterms.Multiline = True
        Me.txtCrdterms.Name = "txtCrdterms"
        Me.txtCrdterms.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCrdterms.Size = New System.Drawing.Size(516, 61)
        Me.txtCrdterms.TabIndex = 1
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label156.Location = New System.Drawing.Point(12, 111)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(117, 30)
        Me.Label156.TabIndex = 1267
        Me.Label156.Text = "Signatory Details :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Proprietor / Partner)"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label157.Location = New System.Drawing.Point(13, 52)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(66, 30)
        Me.Label157.TabIndex = 1269
        Me.Label157.Text = "Terms &&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Condition :"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.chkCrdPre)
        Me.GroupBox12.Controls.Add(Me.lblCrdPrefixPreview)
        Me.GroupBox12.Controls.Add(Me.txtCrdPrefix)
        Me.GroupBox12.Controls.Add(Me.Label159)
        Me.GroupBox12.Controls.Add(Me.Label160)
        Me.GroupBox12.Controls.Add(Me.cmbCrdyear)
        Me.GroupBox12.Controls.Add(Me.Panel16)
        Me.GroupBox12.Controls.Add(Me.Label161)
        Me.GroupBox12.Controls.Add(Me.txtCrdStart)
        Me.GroupBox12.Controls.Add(Me.Label162)
        Me.GroupBox12.Location = New System.Drawing.Point(22, 16)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(725, 93)
        Me.GroupBox12.TabIndex = 1281
        Me.GroupBox12.TabStop = False
        '
        'chkCrdPre
        '
        Me.chkCrdPre.AutoSize = True
        Me.chkCrdPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chkCrdPre.Location = New System.Drawing.Point(390, 51)
        Me.chkCrdPre.Name = "chkCrdPre"
        Me.chkCrdPre.Size = New System.Drawing.Size(169, 34)
        Me.chkCrdPre.TabIndex = 3
        Me.chkCrdPre.Text = "Check For Current Year " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as Prefix of Credit Note No."
        Me.chkCrdPre.UseVisualStyleBackColor = True
        '
        'lblCrdPrefixPreview
        '
        Me.lblCrdPrefixPreview.AutoSize = True
        Me.lblCrdPrefixPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCrdPrefixPreview.Location = New System.Drawing.Point(562, 59)
        Me.lblCrdPrefixPreview.Name = "lblCrdPrefixPreview"
        Me.lblCrdPrefixPreview.Size = New System.Drawing.Size(0, 15)
        Me.lblCrdPrefixPreview.TabIndex = 4
        '
        'txtCrdPrefix
        '
        Me.txtCrdPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdPrefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdPrefix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdPrefix.Location = New System.Drawing.Point(278, 57)
        Me.txtCrdPrefix.MaxLength = 15
        Me.txtCrdPrefix.Name = "txtCrdPrefix"
        Me.txtCrdPrefix.Size = New System.Drawing.Size(97, 23)
        Me.txtCrdPrefix.TabIndex = 2
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label159.Location = New System.Drawing.Point(228, 61)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(45, 15)
        Me.Label159.TabIndex = 1282
        Me.Label159.Text = "Prefix : "
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label160.Location = New System.Drawing.Point(13, 53)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(118, 30)
        Me.Label160.TabIndex = 1243
        Me.Label160.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of Crd. No. :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmbCrdyear
        '
        Me.cmbCrdyear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCrdyear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCrdyear.FormattingEnabled = True
        Me.cmbCrdyear.Location = New System.Drawing.Point(149, 19)
        Me.cmbCrdyear.Name = "cmbCrdyear"
        Me.cmbCrdyear.Size = New System.Drawing.Size(226, 23)
        Me.cmbCrdyear.TabIndex = 0
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.rdCrdMan)
        Me.Panel16.Controls.Add(Me.rdCrdAuto)
        Me.Panel16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel16.Location = New System.Drawing.Point(550, 17)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(165, 27)
        Me.Panel16.TabIndex = 1280
        '
        'rdCrdMan
        '
        Me.rdCrdMan.AutoSize = True
        Me.rdCrdMan.Location = New System.Drawing.Point(8, 3)
        Me.rdCrdMan.Name = "rdCrdMan"
        Me.rdCrdMan.Size = New System.Drawing.Size(65, 19)
        Me.rdCrdMan.TabIndex = 0
        Me.rdCrdMan.Text = "Manual"
        Me.rdCrdMan.UseVisualStyleBackColor = True
        '
        'rdCrdAuto
        '
        Me.rdCrdAuto.AutoSize = True
        Me.rdCrdAuto.Location = New System.Drawing.Point(79, 3)
        Me.rdCrdAuto.Name = "rdCrdAuto"
        Me.rdCrdAuto.Size = New System.Drawing.Size(81, 19)
        Me.rdCrdAuto.TabIndex = 1
        Me.rdCrdAuto.Text = "Automatic"
        Me.rdCrdAuto.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label161.Location = New System.Drawing.Point(387, 15)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(154, 30)
        Me.Label161.TabIndex = 1238
        Me.Label161.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Credit Note No.? :"
        '
        'txtCrdStart
        '
        Me.txtCrdStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdStart.Location = New System.Drawing.Point(149, 57)
        Me.txtCrdStart.MaxLength = 6
        Me.txtCrdStart.Name = "txtCrdStart"
        Me.txtCrdStart.Size = New System.Drawing.Size(70, 22)
        Me.txtCrdStart.TabIndex = 1
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label162.Location = New System.Drawing.Point(12, 23)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(119, 15)
        Me.Label162.TabIndex = 1242
        Me.Label162.Text = "Select Financial Year :"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.Color.Gray
        Me.Label163.Location = New System.Drawing.Point(520, 80)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(0, 15)
        Me.Label163.TabIndex = 206
        Me.Label163.Visible = False
        '
        'lblFinlCrdNo
        '
        Me.lblFinlCrdNo.AutoSize = True
        Me.lblFinlCrdNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinlCrdNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblFinlCrdNo.Location = New System.Drawing.Point(56, 3)
        Me.lblFinlCrdNo.Name = "lblFinlCrdNo"
        Me.lblFinlCrdNo.Size = New System.Drawing.Size(0, 15)
        Me.lblFinlCrdNo.TabIndex = 1242
        Me.lblFinlCrdNo.Visible = False
        '
        'tbCrdRpt
        '
        Me.tbCrdRpt.BackColor = System.Drawing.Color.White
        Me.tbCrdRpt.Controls.Add(Me.GroupBox19)
        Me.tbCrdRpt.Controls.Add(Me.grpCrdMargin)
        Me.tbCrdRpt.Controls.Add(Me.GroupBox33)
        Me.tbCrdRpt.Controls.Add(Me.grpCrdStrip)
        Me.tbCrdRpt.Location = New System.Drawing.Point(4, 24)
        Me.tbCrdRpt.Name = "tbCrdRpt"
        Me.tbCrdRpt.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCrdRpt.Size = New System.Drawing.Size(769, 298)
        Me.tbCrdRpt.TabIndex = 2
        Me.tbCrdRpt.Text = "Report Setup"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label164)
        Me.GroupBox19.Controls.Add(Me.txtCrdCopy1)
        Me.GroupBox19.Controls.Add(Me.Label165)
        Me.GroupBox19.Controls.Add(Me.txtCrdCopy3)
        Me.GroupBox19.Controls.Add(Me.txtCrdCopy2)
        Me.GroupBox19.Controls.Add(Me.Label166)
        Me.GroupBox19.Controls.Add(Me.Label167)
        Me.GroupBox19.Location = New System.Drawing.Point(489, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(253, 138)
        Me.GroupBox19.TabIndex = 1290
        Me.GroupBox19.TabStop = False
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.White
        Me.Label164.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label164.Location = New System.Drawing.Point(6, -2)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(189, 20)
        Me.Label164.TabIndex = 1288
        Me.Label164.Text = "Credit Note Copy Heading"
        '
        'txtCrdCopy1
        '
        Me.txtCrdCopy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdCopy1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdCopy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdCopy1.Location = New System.Drawing.Point(110, 32)
        Me.txtCrdCopy1.MaxLength = 25
        Me.txtCrdCopy1.Name = "txtCrdCopy1"
        Me.txtCrdCopy1.Size = New System.Drawing.Size(126, 22)
        Me.txtCrdCopy1.TabIndex = 1
        Me.txtCrdCopy1.Text = "Office Copy"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label165.Location = New System.Drawing.Point(8, 28)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(92, 30)
        Me.Label165.TabIndex = 1257
        Me.Label165.Text = "Copy 1 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Office Copy)"
        '
        'txtCrdCopy3
        '
        Me.txtCrdCopy3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdCopy3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdCopy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdCopy3.Location = New System.Drawing.Point(110, 108)
        Me.txtCrdCopy3.MaxLength = 25
        Me.txtCrdCopy3.Name = "txtCrdCopy3"
        Me.txtCrdCopy3.Size = New System.Drawing.Size(126, 22)
        Me.txtCrdCopy3.TabIndex = 0
        Me.txtCrdCopy3.Text = "Customer Copy"
        '
        'txtCrdCopy2
        '
        Me.txtCrdCopy2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdCopy2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdCopy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdCopy2.Location = New System.Drawing.Point(110, 69)
        Me.txtCrdCopy2.MaxLength = 25
        Me.txtCrdCopy2.Name = "txtCrdCopy2"
        Me.txtCrdCopy2.Size = New System.Drawing.Size(126, 22)
        Me.txtCrdCopy2.TabIndex = 0
        Me.txtCrdCopy2.Text = "Customer Copy"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label166.Location = New System.Drawing.Point(8, 104)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(98, 30)
        Me.Label166.TabIndex = 1257
        Me.Label166.Text = "Copy 3 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label167.Location = New System.Drawing.Point(8, 65)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(98, 30)
        Me.Label167.TabIndex = 1257
        Me.Label167.Text = "Copy 2 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'grpCrdMargin
        '
        Me.grpCrdMargin.Controls.Add(Me.lblCrdBtmMax)
        Me.grpCrdMargin.Controls.Add(Me.Label169)
        Me.grpCrdMargin.Controls.Add(Me.lblCrdTopMax)
        Me.grpCrdMargin.Controls.Add(Me.Label171)
        Me.grpCrdMargin.Controls.Add(Me.Label172)
        Me.grpCrdMargin.Controls.Add(Me.txtCrdBtm)
        Me.grpCrdMargin.Controls.Add(Me.txtCrdTop)
        Me.grpCrdMargin.Location = New System.Drawing.Point(206, 19)
        Me.grpCrdMargin.Name = "grpCrdMargin"
        Me.grpCrdMargin.Size = New System.Drawing.Size(270, 108)
        Me.grpCrdMargin.TabIndex = 1285
        Me.grpCrdMargin.TabStop = False
        '
        'lblCrdBtmMax
        '
        Me.lblCrdBtmMax.AutoSize = True
        Me.lblCrdBtmMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCrdBtmMax.Location = New System.Drawing.Point(187, 71)
        Me.lblCrdBtmMax.Name = "lblCrdBtmMax"
        Me.lblCrdBtmMax.Size = New System.Drawing.Size(78, 15)
        Me.lblCrdBtmMax.TabIndex = 1289
        Me.lblCrdBtmMax.Text = "(0.65"" - 1.25"")"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label169.Location = New System.Drawing.Point(10, 28)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(98, 30)
        Me.Label169.TabIndex = 1287
        Me.Label169.Text = "Top Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'lblCrdTopMax
        '
        Me.lblCrdTopMax.AutoSize = True
        Me.lblCrdTopMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCrdTopMax.Location = New System.Drawing.Point(187, 34)
        Me.lblCrdTopMax.Name = "lblCrdTopMax"
        Me.lblCrdTopMax.Size = New System.Drawing.Size(75, 15)
        Me.lblCrdTopMax.TabIndex = 0
        Me.lblCrdTopMax.Text = "( 0.25"" - 2.5"")"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label171.Location = New System.Drawing.Point(10, 65)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(98, 30)
        Me.Label171.TabIndex = 1286
        Me.Label171.Text = "Bottom Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.BackColor = System.Drawing.Color.White
        Me.Label172.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label172.Location = New System.Drawing.Point(6, -1)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(140, 20)
        Me.Label172.TabIndex = 1275
        Me.Label172.Text = "Page Margin Setup"
        '
        'txtCrdBtm
        '
        Me.txtCrdBtm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdBtm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdBtm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdBtm.Location = New System.Drawing.Point(108, 67)
        Me.txtCrdBtm.MaxLength = 4
        Me.txtCrdBtm.Name = "txtCrdBtm"
        Me.txtCrdBtm.Size = New System.Drawing.Size(71, 23)
        Me.txtCrdBtm.TabIndex = 1
        '
        'txtCrdTop
        '
        Me.txtCrdTop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCrdTop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrdTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCrdTop.Location = New System.Drawing.Point(108, 30)
        Me.txtCrdTop.MaxLength = 4
        Me.txtCrdTop.Name = "txtCrdTop"
        Me.txtCrdTop.Size = New System.Drawing.Size(71, 23)
        Me.txtCrdTop.TabIndex = 0
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label173)
        Me.GroupBox33.Controls.Add(Me.rdCrdPrint)
        Me.GroupBox33.Controls.Add(Me.rdCrdBlank)
        Me.GroupBox33.Location = New System.Drawing.Point(26, 19)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(168, 108)
        Me.GroupBox33.TabIndex = 1284
        Me.GroupBox33.TabStop = False
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.BackColor = System.Drawing.Color.White
        Me.Label173.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label173.Location = New System.Drawing.Point(9, -2)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(137, 20)
        Me.Label173.TabIndex = 1275
        Me.Label173.Text = "Select Paper Type :"
        '
        'rdCrdPrint
        '
        Me.rdCrdPrint.AutoSize = True
        Me.rdCrdPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdCrdPrint.Location = New System.Drawing.Point(23, 32)
        Me.rdCrdPrint.Name = "rdCrdPrint"
        Me.rdCrdPrint.Size = New System.Drawing.Size(96, 19)
        Me.rdCrdPrint.TabIndex = 0
        Me.rdCrdPrint.TabStop = True
        Me.rdCrdPrint.Text = "Printed Paper"
        Me.rdCrdPrint.UseVisualStyleBackColor = True
        '
        'rdCrdBlank
        '
        Me.rdCrdBlank.AutoSize = True
        Me.rdCrdBlank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdCrdBlank.Location = New System.Drawing.Point(23, 64)
        Me.rdCrdBlank.Name = "rdCrdBlank"
        Me.rdCrdBlank.Size = New System.Drawing.Size(87, 19)
        Me.rdCrdBlank.TabIndex = 1
        Me.rdCrdBlank.TabStop = True
        Me.rdCrdBlank.Text = "Blank Paper"
        Me.rdCrdBlank.UseVisualStyleBackColor = True
        '
        'grpCrdStrip
        '
        Me.grpCrdStrip.Controls.Add(Me.Panel17)
        Me.grpCrdStrip.Controls.Add(Me.Label176)
        Me.grpCrdStrip.Controls.Add(Me.Label177)
        Me.grpCrdStrip.Controls.Add(Me.Panel18)
        Me.grpCrdStrip.Location = New System.Drawing.Point(26, 143)
        Me.grpCrdStrip.Name = "grpCrdStrip"
        Me.grpCrdStrip.Size = New System.Drawing.Size(716, 136)
        Me.grpCrdStrip.TabIndex = 1286
        Me.grpCrdStrip.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.lblCrdStripSize)
        Me.Panel17.Controls.Add(Me.btnCrdStripClr)
        Me.Panel17.Controls.Add(Me.btnCrdStripBrw)
        Me.Panel17.Controls.Add(Me.Label175)
        Me.Panel17.Controls.Add(Me.picCrdStrip)
        Me.Panel17.Enabled = False
        Me.Panel17.Location = New System.Drawing.Point(10, 54)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(705, 81)
        Me.Panel17.TabIndex = 1285
        '
        'lblCrdStripSize
        '
        Me.lblCrdStripSize.AutoSize = True
        Me.lblCrdStripSize.BackColor = System.Drawing.Color.Transparent
        Me.lblCrdStripSize.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCrdStripSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCrdStripSize.Location = New System.Drawing.Point(523, 42)
        Me.lblCrdStripSize.Name = "lblCrdStripSize"
        Me.lblCrdStripSize.Size = New System.Drawing.Size(166, 30)
        Me.lblCrdStripSize.TabIndex = 1274
        Me.lblCrdStripSize.Text = "(Recommnded " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Size : 298 px X 300 px)"
        '
        'btnCrdStripClr
        '
        Me.btnCrdStripClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnCrdStripClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCrdStripClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnCrdStripClr.ForeColor = System.Drawing.Color.White
        Me.btnCrdStripClr.Location = New System.Drawing.Point(609, 5)
        Me.btnCrdStripClr.Name = "btnCrdStripClr"
        Me.btnCrdStripClr.Size = New System.Drawing.Size(80, 30)
        Me.btnCrdStripClr.TabIndex = 1
        Me.btnCrdStripClr.Text = "Remove"
        Me.btnCrdStripClr.UseVisualStyleBackColor = False
        '
        'btnCrdStripBrw
        '
        Me.btnCrdStripBrw.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnCrdStripBrw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCrdStripBrw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnCrdStripBrw.ForeColor = System.Drawing.Color.White
        Me.btnCrdStripBrw.Location = New System.Drawing.Point(523, 5)
        Me.btnCrdStripBrw.Name = "btnCrdStripBrw"
        Me.btnCrdStripBrw.Size = New System.Drawing.Size(80, 30)
        Me.btnCrdStripBrw.TabIndex = 0
        Me.btnCrdStripBrw.Text = "Browse"
        Me.btnCrdStripBrw.UseVisualStyleBackColor = False
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label175.Location = New System.Drawing.Point(8, 5)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(79, 30)
        Me.Label175.TabIndex = 1273
        Me.Label175.Text = "Select Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Here :"
        '
        'picCrdStrip
        '
        Me.picCrdStrip.BackColor = System.Drawing.Color.Transparent
        Me.picCrdStrip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCrdStrip.ErrorImage = Nothing
        Me.picCrdStrip.Location = New System.Drawing.Point(115, 5)
        Me.picCrdStrip.Name = "picCrdStrip"
        Me.picCrdStrip.Size = New System.Drawing.Size(402, 61)
        Me.picCrdStrip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCrdStrip.TabIndex = 1272
        Me.picCrdStrip.TabStop = False
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.BackColor = System.Drawing.Color.White
        Me.Label176.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label176.Location = New System.Drawing.Point(9, -2)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(413, 20)
        Me.Label176.TabIndex = 1284
        Me.Label176.Text = "To put your own image in Header area, Use below options :"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.Transparent
        Me.Label177.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label177.Location = New System.Drawing.Point(18, 29)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(105, 15)
        Me.Label177.TabIndex = 1279
        Me.Label177.Text = "Image in Header? :"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.rdCrdStrpYes)
        Me.Panel18.Controls.Add(Me.rdCrdStrpNo)
        Me.Panel18.Location = New System.Drawing.Point(126, 26)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(147, 27)
        Me.Panel18.TabIndex = 1283
        '
        'rdCrdStrpYes
        '
        Me.rdCrdStrpYes.AutoSize = True
        Me.rdCrdStrpYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdCrdStrpYes.Location = New System.Drawing.Point(14, 3)
        Me.rdCrdStrpYes.Name = "rdCrdStrpYes"
        Me.rdCrdStrpYes.Size = New System.Drawing.Size(42, 19)
        Me.rdCrdStrpYes.TabIndex = 0
        Me.rdCrdStrpYes.Text = "Yes"
        Me.rdCrdStrpYes.UseVisualStyleBackColor = True
        '
        'rdCrdStrpNo
        '
        Me.rdCrdStrpNo.AutoSize = True
        Me.rdCrdStrpNo.Checked = True
        Me.rdCrdStrpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdCrdStrpNo.Location = New System.Drawing.Point(73, 3)
        Me.rdCrdStrpNo.Name = "rdCrdStrpNo"
        Me.rdCrdStrpNo.Size = New System.Drawing.Size(41, 19)
        Me.rdCrdStrpNo.TabIndex = 1
        Me.rdCrdStrpNo.TabStop = True
        Me.rdCrdStrpNo.Text = "No"
        Me.rdCrdStrpNo.UseVisualStyleBackColor = True
        '
        'tbCrdExport
        '
        Me.tbCrdExport.BackColor = System.Drawing.Color.White
        Me.tbCrdExport.Controls.Add(Me.GroupBox35)
        Me.tbCrdExport.Controls.Add(Me.GroupBox36)
        Me.tbCrdExport.Location = New System.Drawing.Point(4, 24)
        Me.tbCrdExport.Name = "tbCrdExport"
        Me.tbCrdExport.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCrdExport.Size = New System.Drawing.Size(769, 298)
        Me.tbCrdExport.TabIndex = 3
        Me.tbCrdExport.Text = "Report Import / Export"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label178)
        Me.GroupBox35.Controls.Add(Me.Label179)
        Me.GroupBox35.Controls.Add(Me.TextBox12)
        Me.GroupBox35.Controls.Add(Me.Button3)
        Me.GroupBox35.Controls.Add(Me.Button4)
        Me.GroupBox35.Location = New System.Drawing.Point(22, 30)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox35.TabIndex = 1266
        Me.GroupBox35.TabStop = False
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.ForeColor = System.Drawing.Color.Red
        Me.Label178.Location = New System.Drawing.Point(22, 72)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(311, 15)
        Me.Label178.TabIndex = 1277
        Me.Label178.Text = "Do you want to make this template default ? Message Box"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.BackColor = System.Drawing.Color.White
        Me.Label179.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label179.Location = New System.Drawing.Point(10, -3)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(232, 20)
        Me.Label179.TabIndex = 1276
        Me.Label179.Text = "Import Invoice Report Template :"
        '
        'TextBox12
        '
        Me.TextBox12.Enabled = False
        Me.TextBox12.Location = New System.Drawing.Point(25, 43)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(510, 23)
        Me.TextBox12.TabIndex = 1262
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(627, 39)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 30)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Clear"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(541, 39)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 30)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "Browse"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Button5)
        Me.GroupBox36.Controls.Add(Me.TextBox13)
        Me.GroupBox36.Controls.Add(Me.Label180)
        Me.GroupBox36.Location = New System.Drawing.Point(22, 158)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox36.TabIndex = 1267
        Me.GroupBox36.TabStop = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(541, 40)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(166, 30)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "Choose Location"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'TextBox13
        '
        Me.TextBox13.Enabled = False
        Me.TextBox13.Location = New System.Drawing.Point(24, 44)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(511, 23)
        Me.TextBox13.TabIndex = 1264
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.White
        Me.Label180.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label180.Location = New System.Drawing.Point(10, -3)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(221, 20)
        Me.Label180.TabIndex = 1278
        Me.Label180.Text = "Export Current Invoice Report :"
        '
        'tbCrdAdvert
        '
        Me.tbCrdAdvert.BackColor = System.Drawing.Color.White
        Me.tbCrdAdvert.Controls.Add(Me.Button6)
        Me.tbCrdAdvert.Controls.Add(Me.Button7)
        Me.tbCrdAdvert.Controls.Add(Me.Button8)
        Me.tbCrdAdvert.Controls.Add(Me.Button9)
        Me.tbCrdAdvert.Controls.Add(Me.Button10)
        Me.tbCrdAdvert.Controls.Add(Me.Button11)
        Me.tbCrdAdvert.Controls.Add(Me.Button12)
        Me.tbCrdAdvert.Controls.Add(Me.Button13)
        Me.tbCrdAdvert.Controls.Add(Me.Label181)
        Me.tbCrdAdvert.Controls.Add(Me.Label182)
        Me.tbCrdAdvert.Controls.Add(Me.Label183)
        Me.tbCrdAdvert.Controls.Add(Me.Label184)
        Me.tbCrdAdvert.Controls.Add(Me.Label185)
        Me.tbCrdAdvert.Controls.Add(Me.Label186)
        Me.tbCrdAdvert.Controls.Add(Me.Label187)
        Me.tbCrdAdvert.Controls.Add(Me.Label188)
        Me.tbCrdAdvert.Controls.Add(Me.PictureBox8)
        Me.tbCrdAdvert.Controls.Add(Me.PictureBox9)
        Me.tbCrdAdvert.Controls.Add(Me.PictureBox10)
        Me.tbCrdAdvert.Controls.Add(Me.PictureBox11)
        Me.tbCrdAdvert.Location = New System.Drawing.Point(4, 24)
        Me.tbCrdAdvert.Name = "tbCrdAdvert"
        Me.tbCrdAdvert.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCrdAdvert.Size = New System.Drawing.Size(769, 298)
        Me.tbCrdAdvert.TabIndex = 1
        Me.tbCrdAdvert.Text = "Advertisement"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(606, 217)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 30)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "Clear"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(606, 83)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 30)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "Clear"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(606, 150)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 30)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "Clear"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(606, 16)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(80, 30)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "Clear"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(520, 217)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 30)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "Browse"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(520, 83)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 30)
        Me.Button11.TabIndex = 2
        Me.Button11.Text = "Browse"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(520, 150)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(80, 30)
        Me.Button12.TabIndex = 4
        Me.Button12.Text = "Browse"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(520, 16)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(80, 30)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "Browse"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.Transparent
        Me.Label181.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label181.Location = New System.Drawing.Point(127, 244)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(170, 15)
        Me.Label181.TabIndex = 1249
        Me.Label181.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.Transparent
        Me.Label182.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label182.Location = New System.Drawing.Point(127, 117)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(170, 15)
        Me.Label182.TabIndex = 1249
        Me.Label182.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label183.Location = New System.Drawing.Point(127, 184)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(170, 15)
        Me.Label183.TabIndex = 1249
        Me.Label183.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.BackColor = System.Drawing.Color.Transparent
        Me.Label184.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
    End Sub

End Class

Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.GroupBox13.Size = New System.Drawing.Size(253, 138)
        Me.GroupBox13.TabIndex = 1287
        Me.GroupBox13.TabStop = False
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.White
        Me.Label81.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(6, -2)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(161, 20)
        Me.Label81.TabIndex = 1288
        Me.Label81.Text = "Challan Copy Heading"
        Me.txtChlCopy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlCopy1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlCopy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlCopy1.Location = New System.Drawing.Point(110, 32)
        Me.txtChlCopy1.MaxLength = 25
        Me.txtChlCopy1.Name = "txtChlCopy1"
        Me.txtChlCopy1.Size = New System.Drawing.Size(126, 22)
        Me.txtChlCopy1.TabIndex = 0
        Me.txtChlCopy1.Text = "Office Copy"
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(8, 28)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(92, 30)
        Me.Label54.TabIndex = 1257
        Me.Label54.Text = "Copy 1 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Office Copy)"
        Me.txtChlCopy3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlCopy3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlCopy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlCopy3.Location = New System.Drawing.Point(110, 108)
        Me.txtChlCopy3.MaxLength = 25
        Me.txtChlCopy3.Name = "txtChlCopy3"
        Me.txtChlCopy3.Size = New System.Drawing.Size(126, 22)
        Me.txtChlCopy3.TabIndex = 2
        Me.txtChlCopy3.Text = "Customer Copy"
        Me.txtChlCopy2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlCopy2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlCopy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlCopy2.Location = New System.Drawing.Point(110, 69)
        Me.txtChlCopy2.MaxLength = 25
        Me.txtChlCopy2.Name = "txtChlCopy2"
        Me.txtChlCopy2.Size = New System.Drawing.Size(126, 22)
        Me.txtChlCopy2.TabIndex = 1
        Me.txtChlCopy2.Text = "Customer Copy"
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(8, 104)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(98, 30)
        Me.Label102.TabIndex = 1257
        Me.Label102.Text = "Copy 3 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(8, 65)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(98, 30)
        Me.Label55.TabIndex = 1257
        Me.Label55.Text = "Copy 2 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        Me.grpSOStrip.Controls.Add(Me.pnlSOStrp)
        Me.grpSOStrip.Controls.Add(Me.Label80)
        Me.grpSOStrip.Controls.Add(Me.Panel7)
        Me.grpSOStrip.Controls.Add(Me.Label60)
        Me.grpSOStrip.Location = New System.Drawing.Point(26, 156)
        Me.grpSOStrip.Name = "grpSOStrip"
        Me.grpSOStrip.Size = New System.Drawing.Size(716, 136)
        Me.grpSOStrip.TabIndex = 1286
        Me.grpSOStrip.TabStop = False
        Me.pnlSOStrp.Controls.Add(Me.btnChlStripClr)
        Me.pnlSOStrp.Controls.Add(Me.lblSOStripSize)
        Me.pnlSOStrp.Controls.Add(Me.btnChlStripBrw)
        Me.pnlSOStrp.Controls.Add(Me.lblSOStrip)
        Me.pnlSOStrp.Controls.Add(Me.picChlStrip)
        Me.pnlSOStrp.Location = New System.Drawing.Point(8, 55)
        Me.pnlSOStrp.Name = "pnlSOStrp"
        Me.pnlSOStrp.Size = New System.Drawing.Size(707, 80)
        Me.pnlSOStrp.TabIndex = 1285
        Me.btnChlStripClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnChlStripClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChlStripClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChlStripClr.ForeColor = System.Drawing.Color.White
        Me.btnChlStripClr.Location = New System.Drawing.Point(611, 4)
        Me.btnChlStripClr.Name = "btnChlStripClr"
        Me.btnChlStripClr.Size = New System.Drawing.Size(80, 30)
        Me.btnChlStripClr.TabIndex = 1
        Me.btnChlStripClr.Text = "Remove"
        Me.btnChlStripClr.UseVisualStyleBackColor = False
        Me.lblSOStripSize.AutoSize = True
        Me.lblSOStripSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSOStripSize.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOStripSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSOStripSize.Location = New System.Drawing.Point(525, 41)
        Me.lblSOStripSize.Name = "lblSOStripSize"
        Me.lblSOStripSize.Size = New System.Drawing.Size(170, 15)
        Me.lblSOStripSize.TabIndex = 1264
        Me.lblSOStripSize.Text = "(Image Size : 298 px X 300 px)"
        Me.btnChlStripBrw.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnChlStripBrw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChlStripBrw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChlStripBrw.ForeColor = System.Drawing.Color.White
        Me.btnChlStripBrw.Location = New System.Drawing.Point(525, 4)
        Me.btnChlStripBrw.Name = "btnChlStripBrw"
        Me.btnChlStripBrw.Size = New System.Drawing.Size(80, 30)
        Me.btnChlStripBrw.TabIndex = 0
        Me.btnChlStripBrw.Text = "Browse"
        Me.btnChlStripBrw.UseVisualStyleBackColor = False
        Me.lblSOStrip.AutoSize = True
        Me.lblSOStrip.BackColor = System.Drawing.Color.Transparent
        Me.lblSOStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOStrip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSOStrip.Location = New System.Drawing.Point(10, 4)
        Me.lblSOStrip.Name = "lblSOStrip"
        Me.lblSOStrip.Size = New System.Drawing.Size(79, 30)
        Me.lblSOStrip.TabIndex = 1263
        Me.lblSOStrip.Text = "Select Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Here :"
        Me.picChlStrip.BackColor = System.Drawing.Color.Transparent
        Me.picChlStrip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picChlStrip.ErrorImage = Nothing
        Me.picChlStrip.Location = New System.Drawing.Point(117, 4)
        Me.picChlStrip.Name = "picChlStrip"
        Me.picChlStrip.Size = New System.Drawing.Size(402, 61)
        Me.picChlStrip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picChlStrip.TabIndex = 1262
        Me.picChlStrip.TabStop = False
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.White
        Me.Label80.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(9, -2)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(413, 20)
        Me.Label80.TabIndex = 1284
        Me.Label80.Text = "To put your own image in Header area, Use below options :"
        Me.Panel7.Controls.Add(Me.rdChlStrpYes)
        Me.Panel7.Controls.Add(Me.rdChlStrpNo)
        Me.Panel7.Location = New System.Drawing.Point(126, 26)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(147, 27)
        Me.Panel7.TabIndex = 1283
        Me.rdChlStrpYes.AutoSize = True
        Me.rdChlStrpYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdChlStrpYes.Location = New System.Drawing.Point(14, 3)
        Me.rdChlStrpYes.Name = "rdChlStrpYes"
        Me.rdChlStrpYes.Size = New System.Drawing.Size(42, 19)
        Me.rdChlStrpYes.TabIndex = 0
        Me.rdChlStrpYes.Text = "Yes"
        Me.rdChlStrpYes.UseVisualStyleBackColor = True
        Me.rdChlStrpNo.AutoSize = True
        Me.rdChlStrpNo.Checked = True
        Me.rdChlStrpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdChlStrpNo.Location = New System.Drawing.Point(73, 3)
        Me.rdChlStrpNo.Name = "rdChlStrpNo"
        Me.rdChlStrpNo.Size = New System.Drawing.Size(41, 19)
        Me.rdChlStrpNo.TabIndex = 1
        Me.rdChlStrpNo.TabStop = True
        Me.rdChlStrpNo.Text = "No"
        Me.rdChlStrpNo.UseVisualStyleBackColor = True
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(18, 29)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(105, 15)
        Me.Label60.TabIndex = 1281
        Me.Label60.Text = "Image in Header? :"
        Me.grpChlMargin.Controls.Add(Me.lblCBtmMax)
        Me.grpChlMargin.Controls.Add(Me.lblCTopMax)
        Me.grpChlMargin.Controls.Add(Me.Label76)
        Me.grpChlMargin.Controls.Add(Me.Label77)
        Me.grpChlMargin.Controls.Add(Me.Label75)
        Me.grpChlMargin.Controls.Add(Me.txtChlBtm)
        Me.grpChlMargin.Controls.Add(Me.txtChlTop)
        Me.grpChlMargin.Location = New System.Drawing.Point(206, 19)
        Me.grpChlMargin.Name = "grpChlMargin"
        Me.grpChlMargin.Size = New System.Drawing.Size(270, 108)
        Me.grpChlMargin.TabIndex = 1285
        Me.grpChlMargin.TabStop = False
        Me.lblCBtmMax.AutoSize = True
        Me.lblCBtmMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCBtmMax.Location = New System.Drawing.Point(187, 71)
        Me.lblCBtmMax.Name = "lblCBtmMax"
        Me.lblCBtmMax.Size = New System.Drawing.Size(63, 15)
        Me.lblCBtmMax.TabIndex = 1287
        Me.lblCBtmMax.Text = "(0.25"" - 1"")"
        Me.lblCTopMax.AutoSize = True
        Me.lblCTopMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCTopMax.Location = New System.Drawing.Point(187, 34)
        Me.lblCTopMax.Name = "lblCTopMax"
        Me.lblCTopMax.Size = New System.Drawing.Size(81, 15)
        Me.lblCTopMax.TabIndex = 1286
        Me.lblCTopMax.Text = "( 0.25"" - 1.75"")"
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(10, 28)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(98, 30)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "Top Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(10, 65)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(98, 30)
        Me.Label77.TabIndex = 1
        Me.Label77.Text = "Bottom Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.White
        Me.Label75.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(6, -1)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(140, 20)
        Me.Label75.TabIndex = 1275
        Me.Label75.Text = "Page Margin Setup"
        Me.txtChlBtm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlBtm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlBtm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlBtm.Location = New System.Drawing.Point(108, 67)
        Me.txtChlBtm.MaxLength = 4
        Me.txtChlBtm.Name = "txtChlBtm"
        Me.txtChlBtm.Size = New System.Drawing.Size(71, 23)
        Me.txtChlBtm.TabIndex = 1
        Me.txtChlTop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlTop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlTop.Location = New System.Drawing.Point(108, 30)
        Me.txtChlTop.MaxLength = 4
        Me.txtChlTop.Name = "txtChlTop"
        Me.txtChlTop.Size = New System.Drawing.Size(71, 23)
        Me.txtChlTop.TabIndex = 0
        Me.GroupBox10.Controls.Add(Me.Label39)
        Me.GroupBox10.Controls.Add(Me.rdChlBlank)
        Me.GroupBox10.Controls.Add(Me.rdChlPrint)
        Me.GroupBox10.Location = New System.Drawing.Point(26, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(168, 108)
        Me.GroupBox10.TabIndex = 1284
        Me.GroupBox10.TabStop = False
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(9, -2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(137, 20)
        Me.Label39.TabIndex = 1275
        Me.Label39.Text = "Select Paper Type :"
        Me.rdChlBlank.AutoSize = True
        Me.rdChlBlank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdChlBlank.Location = New System.Drawing.Point(23, 64)
        Me.rdChlBlank.Name = "rdChlBlank"
        Me.rdChlBlank.Size = New System.Drawing.Size(87, 19)
        Me.rdChlBlank.TabIndex = 1
        Me.rdChlBlank.TabStop = True
        Me.rdChlBlank.Text = "Blank Paper"
        Me.rdChlBlank.UseVisualStyleBackColor = True
        Me.rdChlPrint.AutoSize = True
        Me.rdChlPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdChlPrint.Location = New System.Drawing.Point(23, 32)
        Me.rdChlPrint.Name = "rdChlPrint"
        Me.rdChlPrint.Size = New System.Drawing.Size(96, 19)
        Me.rdChlPrint.TabIndex = 0
        Me.rdChlPrint.TabStop = True
        Me.rdChlPrint.Text = "Printed Paper"
        Me.rdChlPrint.UseVisualStyleBackColor = True
        Me.tblSOImp.BackColor = System.Drawing.Color.White
        Me.tblSOImp.Controls.Add(Me.GroupBox14)
        Me.tblSOImp.Controls.Add(Me.GroupBox15)
        Me.tblSOImp.Location = New System.Drawing.Point(4, 24)
        Me.tblSOImp.Name = "tblSOImp"
        Me.tblSOImp.Padding = New System.Windows.Forms.Padding(3)
        Me.tblSOImp.Size = New System.Drawing.Size(769, 297)
        Me.tblSOImp.TabIndex = 3
        Me.tblSOImp.Text = "Report Import / Export"
        Me.GroupBox14.Controls.Add(Me.Label84)
        Me.GroupBox14.Controls.Add(Me.Label82)
        Me.GroupBox14.Controls.Add(Me.txtChlImp)
        Me.GroupBox14.Controls.Add(Me.btnChlImp)
        Me.GroupBox14.Controls.Add(Me.btnChlImClr)
        Me.GroupBox14.Location = New System.Drawing.Point(22, 30)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.Red
        Me.Label84.Location = New System.Drawing.Point(22, 69)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(311, 15)
        Me.Label84.TabIndex = 1277
        Me.Label84.Text = "Do you want to make this template default ? Message Box"
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.White
        Me.Label82.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(10, -3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(234, 20)
        Me.Label82.TabIndex = 1276
        Me.Label82.Text = "Import Challan Report Template :"
        Me.txtChlImp.Enabled = False
        Me.txtChlImp.Location = New System.Drawing.Point(25, 43)
        Me.txtChlImp.Name = "txtChlImp"
        Me.txtChlImp.Size = New System.Drawing.Size(510, 23)
        Me.txtChlImp.TabIndex = 1258
        Me.btnChlImp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnChlImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChlImp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChlImp.ForeColor = System.Drawing.Color.White
        Me.btnChlImp.Location = New System.Drawing.Point(541, 39)
        Me.btnChlImp.Name = "btnChlImp"
        Me.btnChlImp.Size = New System.Drawing.Size(80, 30)
        Me.btnChlImp.TabIndex = 1
        Me.btnChlImp.Text = "Browse"
        Me.btnChlImp.UseVisualStyleBackColor = False
        Me.btnChlImClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnChlImClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChlImClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChlImClr.ForeColor = System.Drawing.Color.White
        Me.btnChlImClr.Location = New System.Drawing.Point(627, 39)
        Me.btnChlImClr.Name = "btnChlImClr"
        Me.btnChlImClr.Size = New System.Drawing.Size(80, 30)
        Me.btnChlImClr.TabIndex = 2
        Me.btnChlImClr.Text = "Clear"
        Me.btnChlImClr.UseVisualStyleBackColor = False
        Me.GroupBox15.Controls.Add(Me.btnChlBrExp)
        Me.GroupBox15.Controls.Add(Me.txtChlExp)
        Me.GroupBox15.Controls.Add(Me.Label83)
        Me.GroupBox15.Location = New System.Drawing.Point(22, 158)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox15.TabIndex = 1264
        Me.GroupBox15.TabStop = False
        Me.btnChlBrExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnChlBrExp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChlBrExp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChlBrExp.ForeColor = System.Drawing.Color.White
        Me.btnChlBrExp.Location = New System.Drawing.Point(541, 40)
        Me.btnChlBrExp.Name = "btnChlBrExp"
        Me.btnChlBrExp.Size = New System.Drawing.Size(166, 30)
        Me.btnChlBrExp.TabIndex = 0
        Me.btnChlBrExp.Text = "Choose Location"
        Me.btnChlBrExp.UseVisualStyleBackColor = False
        Me.txtChlExp.Enabled = False
        Me.txtChlExp.Location = New System.Drawing.Point(24, 44)
        Me.txtChlExp.Name = "txtChlExp"
        Me.txtChlExp.Size = New System.Drawing.Size(511, 23)
        Me.txtChlExp.TabIndex = 1261
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(10, -3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(223, 20)
        Me.Label83.TabIndex = 1278
        Me.Label83.Text = "Export Current Challan Report :"
        Me.tbSOPrnt.BackColor = System.Drawing.Color.White
        Me.tbSOPrnt.Controls.Add(Me.btnChClr3)
        Me.tbSOPrnt.Controls.Add(Me.btnChClr1)
        Me.tbSOPrnt.Controls.Add(Me.btnChClr4)
        Me.tbSOPrnt.Controls.Add(Me.btnChClr2)
        Me.tbSOPrnt.Controls.Add(Me.btnBrwAd4)
        Me.tbSOPrnt.Controls.Add(Me.btnBrwAd2)
        Me.tbSOPrnt.Controls.Add(Me.btnBrwAd3)
        Me.tbSOPrnt.Controls.Add(Me.btnBrwAd1)
        Me.tbSOPrnt.Controls.Add(Me.lblAd4Ch)
        Me.tbSOPrnt.Controls.Add(Me.lblAd2Ch)
        Me.tbSOPrnt.Controls.Add(Me.lblAd3Ch)
        Me.tbSOPrnt.Controls.Add(Me.lblAd1Ch)
        Me.tbSOPrnt.Controls.Add(Me.Label58)
        Me.tbSOPrnt.Controls.Add(Me.Label124)
        Me.tbSOPrnt.Controls.Add(Me.Label57)
        Me.tbSOPrnt.Controls.Add(Me.Label125)
        Me.tbSOPrnt.Controls.Add(Me.picAd4Ch)
        Me.tbSOPrnt.Controls.Add(Me.picAd3Ch)
        Me.tbSOPrnt.Controls.Add(Me.picAd2Ch)
        Me.tbSOPrnt.Controls.Add(Me.picAd1Ch)
        Me.tbSOPrnt.Location = New System.Drawing.Point(4, 24)
        Me.tbSOPrnt.Name = "tbSOPrnt"
        Me.tbSOPrnt.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSOPrnt.Size = New System.Drawing.Size(769, 297)
        Me.tbSOPrnt.TabIndex = 1
        Me.tbSOPrnt.Text = "Advertisement"
        Me.btnChClr3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnChClr3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChClr3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChClr3.ForeColor = System.Drawing.Color.White
        Me.btnChClr3.Location = New System.Drawing.Point(608, 119)
        Me.btnChClr3.Name = "btnChClr3"
        Me.btnChClr3.Size = New System.Drawing.Size(80, 30)
        Me.btnChClr3.TabIndex = 5
        Me.btnChClr3.Text = "Clear"
        Me.btnChClr3.UseVisualStyleBackColor = False
        Me.btnChClr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnChClr1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChClr1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChClr1.ForeColor = System.Drawing.Color.White
        Me.btnChClr1.Location = New System.Drawing.Point(608, 9)
        Me.btnChClr1.Name = "btnChClr1"
        Me.btnChClr1.Size = New System.Drawing.Size(80, 30)
        Me.btnChClr1.TabIndex = 1
        Me.btnChClr1.Text = "Clear"
        Me.btnChClr1.UseVisualStyleBackColor = False
        Me.btnChClr4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnChClr4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChClr4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChClr4.ForeColor = System.Drawing.Color.White
        Me.btnChClr4.Location = New System.Drawing.Point(608, 181)
        Me.btnChClr4.Name = "btnChClr4"
        Me.btnChClr4.Size = New System.Drawing.Size(80, 30)
        Me.btnChClr4.TabIndex = 7
        Me.btnChClr4.Text = "Clear"
        Me.btnChClr4.UseVisualStyleBackColor = False
        Me.btnChClr2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnChClr2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChClr2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChClr2.ForeColor = System.Drawing.Color.White
        Me.btnChClr2.Location = New System.Drawing.Point(608, 64)
        Me.btnChClr2.Name = "btnChClr2"
        Me.btnChClr2.Size = New System.Drawing.Size(80, 30)
        Me.btnChClr2.TabIndex = 3
        Me.btnChClr2.Text = "Clear"
        Me.btnChClr2.UseVisualStyleBackColor = False
        Me.btnBrwAd4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnBrwAd4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrwAd4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnBrwAd4.ForeColor = System.Drawing.Color.White
        Me.btnBrwAd4.Location = New System.Drawing.Point(522, 181)
        Me.btnBrwAd4.Name = "btnBrwAd4"
        Me.btnBrwAd4.Size = New System.Drawing.Size(80, 30)
        Me.btnBrwAd4.TabIndex = 6
        Me.btnBrwAd4.Text = "Browse"
        Me.btnBrwAd4.UseVisualStyleBackColor = False
        Me.btnBrwAd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnBrwAd2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrwAd2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnBrwAd2.ForeColor = System.Drawing.Color.White
        Me.btnBrwAd2.Location = New System.Drawing.Point(522, 64)
        Me.btnBrwAd2.Name = "btnBrwAd2"
        Me.btnBrwAd2.Size = New System.Drawing.Size(80, 30)
        Me.btnBrwAd2.TabIndex = 2
        Me.btnBrwAd2.Text = "Browse"
        Me.btnBrwAd2.UseVisualStyleBackColor = False
        Me.btnBrwAd3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnBrwAd3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrwAd3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnBrwAd3.ForeColor = System.Drawing.Color.White
        Me.btnBrwAd3.Location = New System.Drawing.Point(522, 119)
        Me.btnBrwAd3.Name = "btnBrwAd3"
        Me.btnBrwAd3.Size = New System.Drawing.Size(80, 30)
        Me.btnBrwAd3.TabIndex = 4
        Me.btnBrwAd3.Text = "Browse"
        Me.btnBrwAd3.UseVisualStyleBackColor = False
        Me.btnBrwAd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnBrwAd1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrwAd1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnBrwAd1.ForeColor = System.Drawing.Color.White
        Me.btnBrwAd1.Location = New System.Drawing.Point(522, 9)
        Me.btnBrwAd1.Name = "btnBrwAd1"
        Me.btnBrwAd1.Size = New System.Drawing.Size(80, 30)
        Me.btnBrwAd1.TabIndex = 0
        Me.btnBrwAd1.Text = "Browse"
        Me.btnBrwAd1.UseVisualStyleBackColor = False
        Me.lblAd4Ch.AutoSize = True
        Me.lblAd4Ch.BackColor = System.Drawing.Color.Transparent
        Me.lblAd4Ch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAd4Ch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblAd4Ch.Location = New System.Drawing.Point(129, 214)
        Me.lblAd4Ch.Name = "lblAd4Ch"
        Me.lblAd4Ch.Size = New System.Drawing.Size(170, 15)
        Me.lblAd4Ch.TabIndex = 1249
        Me.lblAd4Ch.Text = "(Image Size : 298 px X 300 px)"
        Me.lblAd2Ch.AutoSize = True
        Me.lblAd2Ch.BackColor = System.Drawing.Color.Transparent
        Me.lblAd2Ch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAd2Ch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblAd2Ch.Location = New System.Drawing.Point(129, 97)
        Me.lblAd2Ch.Name = "lblAd2Ch"
        Me.lblAd2Ch.Size = New System.Drawing.Size(170, 15)
        Me.lblAd2Ch.TabIndex = 1249
        Me.lblAd2Ch.Text = "(Image Size : 298 px X 300 px)"
        Me.lblAd3Ch.AutoSize = True
        Me.lblAd3Ch.BackColor = System.Drawing.Color.Transparent
        Me.lblAd3Ch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAd3Ch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblAd3Ch.Location = New System.Drawing.Point(129, 159)
        Me.lblAd3Ch.Name = "lblAd3Ch"
        Me.lblAd3Ch.Size = New System.Drawing.Size(170, 15)
        Me.lblAd3Ch.TabIndex = 1249
        Me.lblAd3Ch.Text = "(Image Size : 298 px X 300 px)"
        Me.lblAd1Ch.AutoSize = True
        Me.lblAd1Ch.BackColor = System.Drawing.Color.Transparent
        Me.lblAd1Ch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAd1Ch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblAd1Ch.Location = New System.Drawing.Point(129, 42)
        Me.lblAd1Ch.Name = "lblAd1Ch"
        Me.lblAd1Ch.Size = New System.Drawing.Size(170, 15)
        Me.lblAd1Ch.TabIndex = 1249
        Me.lblAd1Ch.Text = "(Image Size : 298 px X 300 px)"
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(11, 181)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(99, 15)
        Me.Label58.TabIndex = 1249
        Me.Label58.Text = "Advertisement 4 :"
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label124.Location = New System.Drawing.Point(11, 64)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(99, 15)
        Me.Label124.TabIndex = 1249
        Me.Label124.Text = "Advertisement 2 :"
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(11, 119)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(99, 15)
        Me.Label57.TabIndex = 1249
        Me.Label57.Text = "Advertisement 3 :"
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(11, 9)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(99, 15)
        Me.Label125.TabIndex = 1249
        Me.Label125.Text = "Advertisement 1 :"
        Me.picAd4Ch.BackColor = System.Drawing.Color.Transparent
        Me.picAd4Ch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAd4Ch.ErrorImage = Nothing
        Me.picAd4Ch.Location = New System.Drawing.Point(132, 181)
        Me.picAd4Ch.Name = "picAd4Ch"
        Me.picAd4Ch.Size = New System.Drawing.Size(384, 30)
        Me.picAd4Ch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAd4Ch.TabIndex = 1248
        Me.picAd4Ch.TabStop = False
        Me.picAd3Ch.BackColor = System.Drawing.Color.Transparent
        Me.picAd3Ch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAd3Ch.ErrorImage = Nothing
        Me.picAd3Ch.Location = New System.Drawing.Point(132, 119)
        Me.picAd3Ch.Name = "picAd3Ch"
        Me.picAd3Ch.Size = New System.Drawing.Size(384, 30)
        Me.picAd3Ch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAd3Ch.TabIndex = 1248
        Me.picAd3Ch.TabStop = False
        Me.picAd2Ch.BackColor = System.Drawing.Color.Transparent
        Me.picAd2Ch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAd2Ch.ErrorImage = Nothing
        Me.picAd2Ch.Location = New System.Drawing.Point(132, 64)
        Me.picAd2Ch.Name = "picAd2Ch"
        Me.picAd2Ch.Size = New System.Drawing.Size(384, 30)
        Me.picAd2Ch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAd2Ch.TabIndex = 1248
        Me.picAd2Ch.TabStop = False
        Me.picAd1Ch.BackColor = System.Drawing.Color.Transparent
        Me.picAd1Ch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAd1Ch.ErrorImage = Nothing
        Me.picAd1Ch.Location = New System.Drawing.Point(132, 9)
        Me.picAd1Ch.Name = "picAd1Ch"
        Me.picAd1Ch.Size = New System.Drawing.Size(384, 30)
        Me.picAd1Ch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAd1Ch.TabIndex = 1248
        Me.picAd1Ch.TabStop = False
        Me.tbSOFont.BackColor = System.Drawing.Color.White
        Me.tbSOFont.Controls.Add(Me.pnlCProcess)
        Me.tbSOFont.Controls.Add(Me.Panel13)
        Me.tbSOFont.Controls.Add(Me.btnCPView)
        Me.tbSOFont.Controls.Add(Me.lblCFont)
        Me.tbSOFont.Controls.Add(Me.Label147)
        Me.tbSOFont.Controls.Add(Me.picChFont)
        Me.tbSOFont.Location = New System.Drawing.Point(4, 24)
        Me.tbSOFont.Name = "tbSOFont"
        Me.tbSOFont.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSOFont.Size = New System.Drawing.Size(769, 297)
        Me.tbSOFont.TabIndex = 4
        Me.tbSOFont.Text = "Font"
        Me.pnlCProcess.Controls.Add(Me.PictureBox4)
        Me.pnlCProcess.Location = New System.Drawing.Point(16, 106)
        Me.pnlCProcess.Name = "pnlCProcess"
        Me.pnlCProcess.Size = New System.Drawing.Size(737, 188)
        Me.pnlCProcess.TabIndex = 1287
        Me.pnlCProcess.Visible = False
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(337, 61)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        Me.Panel13.Controls.Add(Me.CrystalReportViewer2)
        Me.Panel13.Location = New System.Drawing.Point(35, 140)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(701, 151)
        Me.Panel13.TabIndex = 1286
        Me.CrystalReportViewer2.ActiveViewIndex = -1
        Me.CrystalReportViewer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer2.DisplayStatusBar = False
        Me.CrystalReportViewer2.DisplayToolbar = False
        Me.CrystalReportViewer2.Location = New System.Drawing.Point(-35, -42)
        Me.CrystalReportViewer2.Name = "CrystalReportViewer2"
        Me.CrystalReportViewer2.SelectionFormula = ""
        Me.CrystalReportViewer2.Size = New System.Drawing.Size(781, 240)
        Me.CrystalReportViewer2.TabIndex = 1285
        Me.CrystalReportViewer2.ViewTimeSelectionFormula = ""
        Me.btnCPView.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnCPView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCPView.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnCPView.ForeColor = System.Drawing.Color.White
        Me.btnCPView.Location = New System.Drawing.Point(560, 70)
        Me.btnCPView.Name = "btnCPView"
        Me.btnCPView.Size = New System.Drawing.Size(135, 30)
        Me.btnCPView.TabIndex = 1284
        Me.btnCPView.Text = "Preview"
        Me.btnCPView.UseVisualStyleBackColor = False
        Me.lblCFont.BackColor = System.Drawing.Color.White
        Me.lblCFont.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblCFont.Location = New System.Drawing.Point(22, 61)
        Me.lblCFont.Name = "lblCFont"
        Me.lblCFont.Size = New System.Drawing.Size(311, 39)
        Me.lblCFont.TabIndex = 1279
        Me.lblCFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCFont.Visible = False
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.White
        Me.Label147.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(240, 17)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(290, 20)
        Me.Label147.TabIndex = 1276
        Me.Label147.Text = "Select Font For Company Name (Challan)"
        Me.picChFont.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picChFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picChFont.Location = New System.Drawing.Point(369, 70)
        Me.picChFont.Name = "picChFont"
        Me.picChFont.Size = New System.Drawing.Size(30, 30)
        Me.picChFont.TabIndex = 1281
        Me.picChFont.TabStop = False
        Me.tbGRN.Controls.Add(Me.btnISerSave)
        Me.tbGRN.Controls.Add(Me.tbServiceFull)
        Me.tbGRN.Location = New System.Drawing.Point(4, 24)
        Me.tbGRN.Name = "tbGRN"
        Me.tbGRN.Padding = New System.Windows.Forms.Padding(3)
        Me.tbGRN.Size = New System.Drawing.Size(803, 411)
        Me.tbGRN.TabIndex = 11
        Me.tbGRN.Text = "GRN Setting"
        Me.tbGRN.UseVisualStyleBackColor = True
        Me.btnISerSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnISerSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnISerSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnISerSave.ForeColor = System.Drawing.Color.White
        Me.btnISerSave.Location = New System.Drawing.Point(643, 344)
        Me.btnISerSave.Name = "btnISerSave"
        Me.btnISerSave.Size = New System.Drawing.Size(135, 30)
        Me.btnISerSave.TabIndex = 0
        Me.btnISerSave.Text = "Apply Changes"
        Me.btnISerSave.UseVisualStyleBackColor = False
        Me.tbServiceFull.Controls.Add(Me.tbSerBsaic)
        Me.tbServiceFull.Controls.Add(Me.tbSerRpt)
        Me.tbServiceFull.Controls.Add(Me.tbSerRptImp)
        Me.tbServiceFull.Controls.Add(Me.tbSerAD)
        Me.tbServiceFull.Controls.Add(Me.tbISFont)
        Me.tbServiceFull.Location = New System.Drawing.Point(15, 12)
        Me.tbServiceFull.Name = "tbServiceFull"
        Me.tbServiceFull.SelectedIndex = 0
        Me.tbServiceFull.Size = New System.Drawing.Size(777, 325)
        Me.tbServiceFull.TabIndex = 1204
        Me.tbSerBsaic.BackColor = System.Drawing.Color.White
        Me.tbSerBsaic.Controls.Add(Me.GroupBox29)
        Me.tbSerBsaic.Controls.Add(Me.GroupBox30)
        Me.tbSerBsaic.Controls.Add(Me.lblIS)
        Me.tbSerBsaic.Location = New System.Drawing.Point(4, 24)
        Me.tbSerBsaic.Name = "tbSerBsaic"
        Me.tbSerBsaic.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSerBsaic.Size = New System.Drawing.Size(769, 297)
        Me.tbSerBsaic.TabIndex = 0
        Me.tbSerBsaic.Text = "Basic Details"
        Me.GroupBox29.Controls.Add(Me.txtISHead)
        Me.GroupBox29.Controls.Add(Me.Label79)
        Me.GroupBox29.Controls.Add(Me.txtISSign)
        Me.GroupBox29.Controls.Add(Me.txtISTerms)
        Me.GroupBox29.Controls.Add(Me.Label86)
        Me.GroupBox29.Controls.Add(Me.Label88)
        Me.GroupBox29.Location = New System.Drawing.Point(22, 113)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(725, 160)
        Me.GroupBox29.TabIndex = 1288
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Visible = False
        Me.txtISHead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISHead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISHead.Location = New System.Drawing.Point(151, 23)
        Me.txtISHead.MaxLength = 50
        Me.txtISHead.Name = "txtISHead"
        Me.txtISHead.Size = New System.Drawing.Size(516, 22)
        Me.txtISHead.TabIndex = 0
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(13, 19)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(86, 30)
        Me.Label79.TabIndex = 1235
        Me.Label79.Text = "Invoice Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(GRN) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtISSign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISSign.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISSign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISSign.Location = New System.Drawing.Point(151, 119)
        Me.txtISSign.MaxLength = 50
        Me.txtISSign.Name = "txtISSign"
        Me.txtISSign.Size = New System.Drawing.Size(199, 22)
        Me.txtISSign.TabIndex = 2
        Me.txtISTerms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISTerms.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISTerms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISTerms.Location = New System.Drawing.Point(151, 52)
        Me.txtISTerms.MaxLength = 1000
        Me.txtISTerms.Multiline = True
        Me.txtISTerms.Name = "txtISTerms"
        Me.txtISTerms.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtISTerms.Size = New System.Drawing.Size(516, 61)
        Me.txtISTerms.TabIndex = 1
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(12, 111)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(117, 30)
        Me.Label86.TabIndex = 1267
        Me.Label86.Text = "Signatory Details :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Proprietor / Partner)"
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(13, 52)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(66, 30)
        Me.Label88.TabIndex = 1269
        Me.Label88.Text = "Terms &&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Condition :"
        Me.GroupBox30.Controls.Add(Me.chkISPre)
        Me.GroupBox30.Controls.Add(Me.lblISPrv)
        Me.GroupBox30.Controls.Add(Me.txtISPrefix)
        Me.GroupBox30.Controls.Add(Me.Label121)
        Me.GroupBox30.Controls.Add(Me.lblISStrt)
        Me.GroupBox30.Controls.Add(Me.cmbISYear)
        Me.GroupBox30.Controls.Add(Me.Panel11)
        Me.GroupBox30.Controls.Add(Me.Label131)
        Me.GroupBox30.Controls.Add(Me.txtISStart)
        Me.GroupBox30.Controls.Add(Me.Label133)
        Me.GroupBox30.Location = New System.Drawing.Point(22, 16)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(725, 93)
        Me.GroupBox30.TabIndex = 1287
        Me.GroupBox30.TabStop = False
        Me.chkISPre.AutoSize = True
        Me.chkISPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chkISPre.Location = New System.Drawing.Point(390, 52)
        Me.chkISPre.Name = "chkISPre"
        Me.chkISPre.Size = New System.Drawing.Size(150, 34)
        Me.chkISPre.TabIndex = 1288
        Me.chkISPre.Text = "Check For Current Year " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as Prefix of GRN No"
        Me.chkISPre.UseVisualStyleBackColor = True
        Me.lblISPrv.AutoSize = True
        Me.lblISPrv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblISPrv.Location = New System.Drawing.Point(552, 62)
        Me.lblISPrv.Name = "lblISPrv"
        Me.lblISPrv.Size = New System.Drawing.Size(0, 15)
        Me.lblISPrv.TabIndex = 1283
        Me.txtISPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtISPrefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISPrefix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtISPrefix.Location = New System.Drawing.Point(278, 57)
        Me.txtISPrefix.MaxLength = 10
        Me.txtISPrefix.Name = "txtISPrefix"
        Me.txtISPrefix.Size = New System.Drawing.Size(97, 23)
        Me.txtISPrefix.TabIndex = 2
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(228, 61)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(45, 15)
        Me.Label121.TabIndex = 2
        Me.Label121.Text = "Prefix : "
        Me.lblISStrt.AutoSize = True
        Me.lblISStrt.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class

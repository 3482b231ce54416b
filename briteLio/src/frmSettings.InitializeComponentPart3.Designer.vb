Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.btnPOStripClr.ForeColor = System.Drawing.Color.White
        Me.btnPOStripClr.Location = New System.Drawing.Point(615, 11)
        Me.btnPOStripClr.Name = "btnPOStripClr"
        Me.btnPOStripClr.Size = New System.Drawing.Size(80, 30)
        Me.btnPOStripClr.TabIndex = 1
        Me.btnPOStripClr.Text = "Remove"
        Me.btnPOStripClr.UseVisualStyleBackColor = False
        '
        'btnPOStripBrw
        '
        Me.btnPOStripBrw.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnPOStripBrw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPOStripBrw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnPOStripBrw.ForeColor = System.Drawing.Color.White
        Me.btnPOStripBrw.Location = New System.Drawing.Point(529, 11)
        Me.btnPOStripBrw.Name = "btnPOStripBrw"
        Me.btnPOStripBrw.Size = New System.Drawing.Size(80, 30)
        Me.btnPOStripBrw.TabIndex = 0
        Me.btnPOStripBrw.Text = "Browse"
        Me.btnPOStripBrw.UseVisualStyleBackColor = False
        '
        'picPOStrip
        '
        Me.picPOStrip.BackColor = System.Drawing.Color.Transparent
        Me.picPOStrip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPOStrip.ErrorImage = Nothing
        Me.picPOStrip.Location = New System.Drawing.Point(121, 11)
        Me.picPOStrip.Name = "picPOStrip"
        Me.picPOStrip.Size = New System.Drawing.Size(402, 61)
        Me.picPOStrip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPOStrip.TabIndex = 1267
        Me.picPOStrip.TabStop = False
        '
        'lblPOStripSize
        '
        Me.lblPOStripSize.AutoSize = True
        Me.lblPOStripSize.BackColor = System.Drawing.Color.Transparent
        Me.lblPOStripSize.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPOStripSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPOStripSize.Location = New System.Drawing.Point(529, 48)
        Me.lblPOStripSize.Name = "lblPOStripSize"
        Me.lblPOStripSize.Size = New System.Drawing.Size(166, 30)
        Me.lblPOStripSize.TabIndex = 1269
        Me.lblPOStripSize.Text = "(Recommnded " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Size : 298 px X" & Global.Microsoft.VisualBasic.ChrW(32) & "300 px)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(9, -2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(413, 20)
        Me.Label17.TabIndex = 1283
        Me.Label17.Text = "To put your own image in Header area, Use below options :"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdPOStrpYes)
        Me.Panel5.Controls.Add(Me.rdPOStrpNo)
        Me.Panel5.Location = New System.Drawing.Point(126, 26)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(128, 27)
        Me.Panel5.TabIndex = 0
        '
        'rdPOStrpYes
        '
        Me.rdPOStrpYes.AutoSize = True
        Me.rdPOStrpYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdPOStrpYes.Location = New System.Drawing.Point(14, 3)
        Me.rdPOStrpYes.Name = "rdPOStrpYes"
        Me.rdPOStrpYes.Size = New System.Drawing.Size(42, 19)
        Me.rdPOStrpYes.TabIndex = 0
        Me.rdPOStrpYes.Text = "Yes"
        Me.rdPOStrpYes.UseVisualStyleBackColor = True
        '
        'rdPOStrpNo
        '
        Me.rdPOStrpNo.AutoSize = True
        Me.rdPOStrpNo.Checked = True
        Me.rdPOStrpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdPOStrpNo.Location = New System.Drawing.Point(73, 3)
        Me.rdPOStrpNo.Name = "rdPOStrpNo"
        Me.rdPOStrpNo.Size = New System.Drawing.Size(41, 19)
        Me.rdPOStrpNo.TabIndex = 1
        Me.rdPOStrpNo.TabStop = True
        Me.rdPOStrpNo.Text = "No"
        Me.rdPOStrpNo.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(18, 29)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(105, 15)
        Me.Label61.TabIndex = 1281
        Me.Label61.Text = "Image in Header? :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label118)
        Me.GroupBox2.Controls.Add(Me.rdPOPrint)
        Me.GroupBox2.Controls.Add(Me.rdPOBlank)
        Me.GroupBox2.Location = New System.Drawing.Point(26, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 108)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.White
        Me.Label118.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(9, -2)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(137, 20)
        Me.Label118.TabIndex = 1274
        Me.Label118.Text = "Select Paper Type :"
        '
        'rdPOPrint
        '
        Me.rdPOPrint.AutoSize = True
        Me.rdPOPrint.Location = New System.Drawing.Point(23, 32)
        Me.rdPOPrint.Name = "rdPOPrint"
        Me.rdPOPrint.Size = New System.Drawing.Size(96, 19)
        Me.rdPOPrint.TabIndex = 0
        Me.rdPOPrint.TabStop = True
        Me.rdPOPrint.Text = "Printed Paper"
        Me.rdPOPrint.UseVisualStyleBackColor = True
        '
        'rdPOBlank
        '
        Me.rdPOBlank.AutoSize = True
        Me.rdPOBlank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdPOBlank.Location = New System.Drawing.Point(23, 64)
        Me.rdPOBlank.Name = "rdPOBlank"
        Me.rdPOBlank.Size = New System.Drawing.Size(87, 19)
        Me.rdPOBlank.TabIndex = 1
        Me.rdPOBlank.TabStop = True
        Me.rdPOBlank.Text = "Blank Paper"
        Me.rdPOBlank.UseVisualStyleBackColor = True
        '
        'grpQMargin
        '
        Me.grpQMargin.Controls.Add(Me.Label69)
        Me.grpQMargin.Controls.Add(Me.txtPOTop)
        Me.grpQMargin.Controls.Add(Me.lblQBtmMax)
        Me.grpQMargin.Controls.Add(Me.Label126)
        Me.grpQMargin.Controls.Add(Me.lblQTopMax)
        Me.grpQMargin.Controls.Add(Me.txtPOBtm)
        Me.grpQMargin.Controls.Add(Me.Label127)
        Me.grpQMargin.Enabled = False
        Me.grpQMargin.Location = New System.Drawing.Point(206, 19)
        Me.grpQMargin.Name = "grpQMargin"
        Me.grpQMargin.Size = New System.Drawing.Size(270, 108)
        Me.grpQMargin.TabIndex = 1286
        Me.grpQMargin.TabStop = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.White
        Me.Label69.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(6, -1)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(140, 20)
        Me.Label69.TabIndex = 1274
        Me.Label69.Text = "Page Margin Setup"
        '
        'txtPOTop
        '
        Me.txtPOTop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOTop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOTop.Location = New System.Drawing.Point(108, 30)
        Me.txtPOTop.MaxLength = 4
        Me.txtPOTop.Name = "txtPOTop"
        Me.txtPOTop.Size = New System.Drawing.Size(71, 23)
        Me.txtPOTop.TabIndex = 0
        '
        'lblQBtmMax
        '
        Me.lblQBtmMax.AutoSize = True
        Me.lblQBtmMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblQBtmMax.Location = New System.Drawing.Point(187, 71)
        Me.lblQBtmMax.Name = "lblQBtmMax"
        Me.lblQBtmMax.Size = New System.Drawing.Size(81, 15)
        Me.lblQBtmMax.TabIndex = 1
        Me.lblQBtmMax.Text = "(0.65"" - 1.25"") "
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(10, 28)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(98, 30)
        Me.Label126.TabIndex = 1241
        Me.Label126.Text = "Top Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'lblQTopMax
        '
        Me.lblQTopMax.AutoSize = True
        Me.lblQTopMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblQTopMax.Location = New System.Drawing.Point(187, 34)
        Me.lblQTopMax.Name = "lblQTopMax"
        Me.lblQTopMax.Size = New System.Drawing.Size(75, 15)
        Me.lblQTopMax.TabIndex = 1284
        Me.lblQTopMax.Text = "( 0.25"" - 2.5"")"
        '
        'txtPOBtm
        '
        Me.txtPOBtm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOBtm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOBtm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPOBtm.Location = New System.Drawing.Point(108, 67)
        Me.txtPOBtm.MaxLength = 4
        Me.txtPOBtm.Name = "txtPOBtm"
        Me.txtPOBtm.Size = New System.Drawing.Size(70, 23)
        Me.txtPOBtm.TabIndex = 1
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(10, 65)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(98, 30)
        Me.Label127.TabIndex = 1241
        Me.Label127.Text = "Bottom Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'tblQtImp
        '
        Me.tblQtImp.BackColor = System.Drawing.Color.White
        Me.tblQtImp.Controls.Add(Me.GroupBox6)
        Me.tblQtImp.Controls.Add(Me.GroupBox7)
        Me.tblQtImp.Location = New System.Drawing.Point(4, 24)
        Me.tblQtImp.Name = "tblQtImp"
        Me.tblQtImp.Padding = New System.Windows.Forms.Padding(3)
        Me.tblQtImp.Size = New System.Drawing.Size(769, 297)
        Me.tblQtImp.TabIndex = 3
        Me.tblQtImp.Text = "Report Import / Export"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label73)
        Me.GroupBox6.Controls.Add(Me.btnQutImClr)
        Me.GroupBox6.Controls.Add(Me.btnQutImpBr)
        Me.GroupBox6.Controls.Add(Me.txtQtBrIm)
        Me.GroupBox6.Location = New System.Drawing.Point(22, 30)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox6.TabIndex = 1260
        Me.GroupBox6.TabStop = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(22, 69)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(311, 15)
        Me.Label34.TabIndex = 1276
        Me.Label34.Text = "Do you want to make this template default ? Message Box"
        Me.Label34.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.White
        Me.Label73.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(10, -3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(252, 20)
        Me.Label73.TabIndex = 1275
        Me.Label73.Text = "Import Quotation Report Template :"
        '
        'btnQutImClr
        '
        Me.btnQutImClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQutImClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQutImClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQutImClr.ForeColor = System.Drawing.Color.White
        Me.btnQutImClr.Location = New System.Drawing.Point(627, 39)
        Me.btnQutImClr.Name = "btnQutImClr"
        Me.btnQutImClr.Size = New System.Drawing.Size(80, 30)
        Me.btnQutImClr.TabIndex = 1
        Me.btnQutImClr.Text = "Clear"
        Me.btnQutImClr.UseVisualStyleBackColor = False
        '
        'btnQutImpBr
        '
        Me.btnQutImpBr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQutImpBr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQutImpBr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQutImpBr.ForeColor = System.Drawing.Color.White
        Me.btnQutImpBr.Location = New System.Drawing.Point(541, 39)
        Me.btnQutImpBr.Name = "btnQutImpBr"
        Me.btnQutImpBr.Size = New System.Drawing.Size(80, 30)
        Me.btnQutImpBr.TabIndex = 0
        Me.btnQutImpBr.Text = "Browse"
        Me.btnQutImpBr.UseVisualStyleBackColor = False
        '
        'txtQtBrIm
        '
        Me.txtQtBrIm.Enabled = False
        Me.txtQtBrIm.Location = New System.Drawing.Point(25, 43)
        Me.txtQtBrIm.Name = "txtQtBrIm"
        Me.txtQtBrIm.Size = New System.Drawing.Size(510, 23)
        Me.txtQtBrIm.TabIndex = 1254
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label74)
        Me.GroupBox7.Controls.Add(Me.btnExpQ)
        Me.GroupBox7.Controls.Add(Me.txtExpQ)
        Me.GroupBox7.Location = New System.Drawing.Point(22, 158)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox7.TabIndex = 1261
        Me.GroupBox7.TabStop = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.White
        Me.Label74.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(10, -3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(241, 20)
        Me.Label74.TabIndex = 1277
        Me.Label74.Text = "Export Current Quotation Report :"
        '
        'btnExpQ
        '
        Me.btnExpQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnExpQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExpQ.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnExpQ.ForeColor = System.Drawing.Color.White
        Me.btnExpQ.Location = New System.Drawing.Point(541, 40)
        Me.btnExpQ.Name = "btnExpQ"
        Me.btnExpQ.Size = New System.Drawing.Size(166, 30)
        Me.btnExpQ.TabIndex = 0
        Me.btnExpQ.Text = "Choose Location"
        Me.btnExpQ.UseVisualStyleBackColor = False
        '
        'txtExpQ
        '
        Me.txtExpQ.Enabled = False
        Me.txtExpQ.Location = New System.Drawing.Point(24, 44)
        Me.txtExpQ.Name = "txtExpQ"
        Me.txtExpQ.Size = New System.Drawing.Size(511, 23)
        Me.txtExpQ.TabIndex = 1258
        '
        'tblQtPrnt
        '
        Me.tblQtPrnt.BackColor = System.Drawing.Color.White
        Me.tblQtPrnt.Controls.Add(Me.btnQClr4)
        Me.tblQtPrnt.Controls.Add(Me.btnQClr2)
        Me.tblQtPrnt.Controls.Add(Me.btnQClr3)
        Me.tblQtPrnt.Controls.Add(Me.btnQClr1)
        Me.tblQtPrnt.Controls.Add(Me.btnQAdv4Brw)
        Me.tblQtPrnt.Controls.Add(Me.btnQAdv2Brw)
        Me.tblQtPrnt.Controls.Add(Me.btnQAdv3Brw)
        Me.tblQtPrnt.Controls.Add(Me.btnQAdv1Brw)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdvSize4)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdvSize2)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdvSize3)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdvSize1)
        Me.tblQtPrnt.Controls.Add(Me.Label56)
        Me.tblQtPrnt.Controls.Add(Me.Label117)
        Me.tblQtPrnt.Controls.Add(Me.Label35)
        Me.tblQtPrnt.Controls.Add(Me.Label115)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdv4)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdv3)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdv2)
        Me.tblQtPrnt.Controls.Add(Me.picQtAdv1)
        Me.tblQtPrnt.Location = New System.Drawing.Point(4, 24)
        Me.tblQtPrnt.Name = "tblQtPrnt"
        Me.tblQtPrnt.Padding = New System.Windows.Forms.Padding(3)
        Me.tblQtPrnt.Size = New System.Drawing.Size(769, 297)
        Me.tblQtPrnt.TabIndex = 1
        Me.tblQtPrnt.Text = "Advertisement"
        '
        'btnQClr4
        '
        Me.btnQClr4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQClr4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQClr4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQClr4.ForeColor = System.Drawing.Color.White
        Me.btnQClr4.Location = New System.Drawing.Point(606, 208)
        Me.btnQClr4.Name = "btnQClr4"
        Me.btnQClr4.Size = New System.Drawing.Size(80, 30)
        Me.btnQClr4.TabIndex = 7
        Me.btnQClr4.Text = "Clear"
        Me.btnQClr4.UseVisualStyleBackColor = False
        '
        'btnQClr2
        '
        Me.btnQClr2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQClr2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQClr2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQClr2.ForeColor = System.Drawing.Color.White
        Me.btnQClr2.Location = New System.Drawing.Point(606, 75)
        Me.btnQClr2.Name = "btnQClr2"
        Me.btnQClr2.Size = New System.Drawing.Size(80, 30)
        Me.btnQClr2.TabIndex = 3
        Me.btnQClr2.Text = "Clear"
        Me.btnQClr2.UseVisualStyleBackColor = False
        '
        'btnQClr3
        '
        Me.btnQClr3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQClr3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQClr3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQClr3.ForeColor = System.Drawing.Color.White
        Me.btnQClr3.Location = New System.Drawing.Point(606, 141)
        Me.btnQClr3.Name = "btnQClr3"
        Me.btnQClr3.Size = New System.Drawing.Size(80, 30)
        Me.btnQClr3.TabIndex = 5
        Me.btnQClr3.Text = "Clear"
        Me.btnQClr3.UseVisualStyleBackColor = False
        '
        'btnQClr1
        '
        Me.btnQClr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQClr1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQClr1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQClr1.ForeColor = System.Drawing.Color.White
        Me.btnQClr1.Location = New System.Drawing.Point(606, 8)
        Me.btnQClr1.Name = "btnQClr1"
        Me.btnQClr1.Size = New System.Drawing.Size(80, 30)
        Me.btnQClr1.TabIndex = 1
        Me.btnQClr1.Text = "Clear"
        Me.btnQClr1.UseVisualStyleBackColor = False
        '
        'btnQAdv4Brw
        '
        Me.btnQAdv4Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQAdv4Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQAdv4Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQAdv4Brw.ForeColor = System.Drawing.Color.White
        Me.btnQAdv4Brw.Location = New System.Drawing.Point(520, 208)
        Me.btnQAdv4Brw.Name = "btnQAdv4Brw"
        Me.btnQAdv4Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnQAdv4Brw.TabIndex = 6
        Me.btnQAdv4Brw.Text = "Browse"
        Me.btnQAdv4Brw.UseVisualStyleBackColor = False
        '
        'btnQAdv2Brw
        '
        Me.btnQAdv2Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQAdv2Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQAdv2Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQAdv2Brw.ForeColor = System.Drawing.Color.White
        Me.btnQAdv2Brw.Location = New System.Drawing.Point(520, 75)
        Me.btnQAdv2Brw.Name = "btnQAdv2Brw"
        Me.btnQAdv2Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnQAdv2Brw.TabIndex = 2
        Me.btnQAdv2Brw.Text = "Browse"
        Me.btnQAdv2Brw.UseVisualStyleBackColor = False
        '
        'btnQAdv3Brw
        '
        Me.btnQAdv3Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQAdv3Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQAdv3Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQAdv3Brw.ForeColor = System.Drawing.Color.White
        Me.btnQAdv3Brw.Location = New System.Drawing.Point(520, 141)
        Me.btnQAdv3Brw.Name = "btnQAdv3Brw"
        Me.btnQAdv3Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnQAdv3Brw.TabIndex = 4
        Me.btnQAdv3Brw.Text = "Browse"
        Me.btnQAdv3Brw.UseVisualStyleBackColor = False
        '
        'btnQAdv1Brw
        '
        Me.btnQAdv1Brw.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQAdv1Brw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQAdv1Brw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQAdv1Brw.ForeColor = System.Drawing.Color.White
        Me.btnQAdv1Brw.Location = New System.Drawing.Point(520, 8)
        Me.btnQAdv1Brw.Name = "btnQAdv1Brw"
        Me.btnQAdv1Brw.Size = New System.Drawing.Size(80, 30)
        Me.btnQAdv1Brw.TabIndex = 0
        Me.btnQAdv1Brw.Text = "Browse"
        Me.btnQAdv1Brw.UseVisualStyleBackColor = False
        '
        'picQtAdvSize4
        '
        Me.picQtAdvSize4.AutoSize = True
        Me.picQtAdvSize4.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdvSize4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picQtAdvSize4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.picQtAdvSize4.Location = New System.Drawing.Point(127, 241)
        Me.picQtAdvSize4.Name = "picQtAdvSize4"
        Me.picQtAdvSize4.Size = New System.Drawing.Size(170, 15)
        Me.picQtAdvSize4.TabIndex = 1249
        Me.picQtAdvSize4.Text = "(Image Size : 298 px X 300 px)"
        '
        'picQtAdvSize2
        '
        Me.picQtAdvSize2.AutoSize = True
        Me.picQtAdvSize2.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdvSize2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picQtAdvSize2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.picQtAdvSize2.Location = New System.Drawing.Point(127, 119)
        Me.picQtAdvSize2.Name = "picQtAdvSize2"
        Me.picQtAdvSize2.Size = New System.Drawing.Size(170, 15)
        Me.picQtAdvSize2.TabIndex = 1249
        Me.picQtAdvSize2.Text = "(Image Size : 298 px X 300 px)"
        '
        'picQtAdvSize3
        '
        Me.picQtAdvSize3.AutoSize = True
        Me.picQtAdvSize3.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdvSize3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picQtAdvSize3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.picQtAdvSize3.Location = New System.Drawing.Point(127, 183)
        Me.picQtAdvSize3.Name = "picQtAdvSize3"
        Me.picQtAdvSize3.Size = New System.Drawing.Size(170, 15)
        Me.picQtAdvSize3.TabIndex = 1249
        Me.picQtAdvSize3.Text = "(Image Size : 298 px X 300 px)"
        '
        'picQtAdvSize1
        '
        Me.picQtAdvSize1.AutoSize = True
        Me.picQtAdvSize1.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdvSize1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picQtAdvSize1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.picQtAdvSize1.Location = New System.Drawing.Point(127, 50)
        Me.picQtAdvSize1.Name = "picQtAdvSize1"
        Me.picQtAdvSize1.Size = New System.Drawing.Size(170, 15)
        Me.picQtAdvSize1.TabIndex = 1249
        Me.picQtAdvSize1.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(9, 208)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(99, 15)
        Me.Label56.TabIndex = 1249
        Me.Label56.Text = "Advertisement 4 :"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(9, 75)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(99, 15)
        Me.Label117.TabIndex = 1249
        Me.Label117.Text = "Advertisement 2 :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(9, 141)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(99, 15)
        Me.Label35.TabIndex = 1249
        Me.Label35.Text = "Advertisement 3 :"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(9, 8)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(99, 15)
        Me.Label115.TabIndex = 1249
        Me.Label115.Text = "Advertisement 1 :"
        '
        'picQtAdv4
        '
        Me.picQtAdv4.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdv4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picQtAdv4.ErrorImage = Nothing
        Me.picQtAdv4.Location = New System.Drawing.Point(130, 208)
        Me.picQtAdv4.Name = "picQtAdv4"
        Me.picQtAdv4.Size = New System.Drawing.Size(384, 30)
        Me.picQtAdv4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picQtAdv4.TabIndex = 1248
        Me.picQtAdv4.TabStop = False
        '
        'picQtAdv3
        '
        Me.picQtAdv3.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picQtAdv3.ErrorImage = Nothing
        Me.picQtAdv3.Location = New System.Drawing.Point(130, 141)
        Me.picQtAdv3.Name = "picQtAdv3"
        Me.picQtAdv3.Size = New System.Drawing.Size(384, 37)
        Me.picQtAdv3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picQtAdv3.TabIndex = 1248
        Me.picQtAdv3.TabStop = False
        '
        'picQtAdv2
        '
        Me.picQtAdv2.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picQtAdv2.ErrorImage = Nothing
        Me.picQtAdv2.Location = New System.Drawing.Point(130, 75)
        Me.picQtAdv2.Name = "picQtAdv2"
        Me.picQtAdv2.Size = New System.Drawing.Size(384, 30)
        Me.picQtAdv2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picQtAdv2.TabIndex = 1248
        Me.picQtAdv2.TabStop = False
        '
        'picQtAdv1
        '
        Me.picQtAdv1.BackColor = System.Drawing.Color.Transparent
        Me.picQtAdv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picQtAdv1.ErrorImage = Nothing
        Me.picQtAdv1.Location = New System.Drawing.Point(130, 8)
        Me.picQtAdv1.Name = "picQtAdv1"
        Me.picQtAdv1.Size = New System.Drawing.Size(384, 30)
        Me.picQtAdv1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picQtAdv1.TabIndex = 1248
        Me.picQtAdv1.TabStop = False
        '
        'tbQFont
        '
        Me.tbQFont.BackColor = System.Drawing.Color.White
        Me.tbQFont.Controls.Add(Me.pnlQProcess)
        Me.tbQFont.Controls.Add(Me.Panel12)
        Me.tbQFont.Controls.Add(Me.btnQPview)
        Me.tbQFont.Controls.Add(Me.lblQFont)
        Me.tbQFont.Controls.Add(Me.Label135)
        Me.tbQFont.Controls.Add(Me.picQtFont)
        Me.tbQFont.Location = New System.Drawing.Point(4, 24)
        Me.tbQFont.Name = "tbQFont"
        Me.tbQFont.Padding = New System.Windows.Forms.Padding(3)
        Me.tbQFont.Size = New System.Drawing.Size(769, 297)
        Me.tbQFont.TabIndex = 4
        Me.tbQFont.Text = "Font"
        '
        'pnlQProcess
        '
        Me.pnlQProcess.Controls.Add(Me.PictureBox1)
        Me.pnlQProcess.Location = New System.Drawing.Point(16, 106)
        Me.pnlQProcess.Name = "pnlQProcess"
        Me.pnlQProcess.Size = New System.Drawing.Size(737, 188)
        Me.pnlQProcess.TabIndex = 1286
        Me.pnlQProcess.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(337, 61)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.CrystalReportViewer1)
        Me.Panel12.Location = New System.Drawing.Point(35, 140)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(701, 151)
        Me.Panel12.TabIndex = 1285
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.DisplayStatusBar = False
        Me.CrystalReportViewer1.DisplayToolbar = False
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(-35, -42)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(781, 215)
        Me.CrystalReportViewer1.TabIndex = 1284
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'btnQPview
        '
        Me.btnQPview.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnQPview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQPview.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnQPview.ForeColor = System.Drawing.Color.White
        Me.btnQPview.Location = New System.Drawing.Point(522, 70)
        Me.btnQPview.Name = "btnQPview"
        Me.btnQPview.Size = New System.Drawing.Size(135, 30)
        Me.btnQPview.TabIndex = 1283
        Me.btnQPview.Text = "Preview"
        Me.btnQPview.UseVisualStyleBackColor = False
        '
        'lblQFont
        '
        Me.lblQFont.BackColor = System.Drawing.Color.White
        Me.lblQFont.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblQFont.Location = New System.Drawing.Point(6, 68)
        Me.lblQFont.Name = "lblQFont"
        Me.lblQFont.Size = New System.Drawing.Size(353, 34)
        Me.lblQFont.TabIndex = 1279
        Me.lblQFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblQFont.Visible = False
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.White
        Me.Label135.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label135.Location = New System.Drawing.Point(230, 17)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(308, 20)
        Me.Label135.TabIndex = 1275
        Me.Label135.Text = "Select Font For Company Name (Quotation)"
        '
        'picQtFont
        '
        Me.picQtFont.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picQtFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picQtFont.Location = New System.Drawing.Point(369, 70)
        Me.picQtFont.Name = "picQtFont"
        Me.picQtFont.Size = New System.Drawing.Size(30, 30)
        Me.picQtFont.TabIndex = 1281
        Me.picQtFont.TabStop = False
        '
        'tbChallan
        '
        Me.tbChallan.Controls.Add(Me.btnChlSave)
        Me.tbChallan.Controls.Add(Me.tblSOFull)
        Me.tbChallan.Location = New System.Drawing.Point(4, 24)
        Me.tbChallan.Name = "tbChallan"
        Me.tbChallan.Padding = New System.Windows.Forms.Padding(3)
        Me.tbChallan.Size = New System.Drawing.Size(803, 411)
        Me.tbChallan.TabIndex = 9
        Me.tbChallan.Text = "Challan Setting"
        Me.tbChallan.UseVisualStyleBackColor = True
        '
        'btnChlSave
        '
        Me.btnChlSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnChlSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChlSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnChlSave.ForeColor = System.Drawing.Color.White
        Me.btnChlSave.Location = New System.Drawing.Point(643, 344)
        Me.btnChlSave.Name = "btnChlSave"
        Me.btnChlSave.Size = New System.Drawing.Size(135, 30)
        Me.btnChlSave.TabIndex = 0
        Me.btnChlSave.Text = "Apply Changes"
        Me.btnChlSave.UseVisualStyleBackColor = False
        '
        'tblSOFull
        '
        Me.tblSOFull.Controls.Add(Me.tblSOBsc)
        Me.tblSOFull.Controls.Add(Me.tblSOMar)
        Me.tblSOFull.Controls.Add(Me.tblSOImp)
        Me.tblSOFull.Controls.Add(Me.tbSOPrnt)
        Me.tblSOFull.Controls.Add(Me.tbSOFont)
        Me.tblSOFull.Location = New System.Drawing.Point(15, 12)
        Me.tblSOFull.Name = "tblSOFull"
        Me.tblSOFull.SelectedIndex = 0
        Me.tblSOFull.Size = New System.Drawing.Size(777, 325)
        Me.tblSOFull.TabIndex = 1204
        '
        'tblSOBsc
        '
        Me.tblSOBsc.BackColor = System.Drawing.Color.White
        Me.tblSOBsc.Controls.Add(Me.GroupBox9)
        Me.tblSOBsc.Controls.Add(Me.GroupBox8)
        Me.tblSOBsc.Controls.Add(Me.lblCh)
        Me.tblSOBsc.Location = New System.Drawing.Point(4, 24)
        Me.tblSOBsc.Name = "tblSOBsc"
        Me.tblSOBsc.Padding = New System.Windows.Forms.Padding(3)
        Me.tblSOBsc.Size = New System.Drawing.Size(769, 297)
        Me.tblSOBsc.TabIndex = 0
        Me.tblSOBsc.Text = "Basic Details"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtChlHead)
        Me.GroupBox9.Controls.Add(Me.txtChlSign)
        Me.GroupBox9.Controls.Add(Me.Label142)
        Me.GroupBox9.Controls.Add(Me.Label120)
        Me.GroupBox9.Controls.Add(Me.txtChlTerms)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Location = New System.Drawing.Point(22, 113)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(725, 160)
        Me.GroupBox9.TabIndex = 1269
        Me.GroupBox9.TabStop = False
        '
        'txtChlHead
        '
        Me.txtChlHead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlHead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlHead.Location = New System.Drawing.Point(150, 22)
        Me.txtChlHead.MaxLength = 30
        Me.txtChlHead.Name = "txtChlHead"
        Me.txtChlHead.Size = New System.Drawing.Size(525, 22)
        Me.txtChlHead.TabIndex = 0
        '
        'txtChlSign
        '
        Me.txtChlSign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlSign.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlSign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlSign.Location = New System.Drawing.Point(150, 112)
        Me.txtChlSign.MaxLength = 50
        Me.txtChlSign.Name = "txtChlSign"
        Me.txtChlSign.Size = New System.Drawing.Size(525, 22)
        Me.txtChlSign.TabIndex = 2
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(12, 108)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(117, 30)
        Me.Label142.TabIndex = 1257
        Me.Label142.Text = "Signatory Details :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Proprietor / Partner)"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label120.Location = New System.Drawing.Point(12, 26)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(94, 15)
        Me.Label120.TabIndex = 1235
        Me.Label120.Text = "Challan Header :"
        '
        'txtChlTerms
        '
        Me.txtChlTerms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlTerms.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlTerms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlTerms.Location = New System.Drawing.Point(150, 52)
        Me.txtChlTerms.MaxLength = 1000
        Me.txtChlTerms.Multiline = True
        Me.txtChlTerms.Name = "txtChlTerms"
        Me.txtChlTerms.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtChlTerms.Size = New System.Drawing.Size(525, 52)
        Me.txtChlTerms.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(12, 52)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(114, 15)
        Me.Label50.TabIndex = 1236
        Me.Label50.Text = "Terms && Condition :"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkChlPre)
        Me.GroupBox8.Controls.Add(Me.lbChlPrefixPreview)
        Me.GroupBox8.Controls.Add(Me.txtChlPrefix)
        Me.GroupBox8.Controls.Add(Me.Label109)
        Me.GroupBox8.Controls.Add(Me.Panel2)
        Me.GroupBox8.Controls.Add(Me.lblStrtC)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.cmbChlyear)
        Me.GroupBox8.Controls.Add(Me.txtChlStart)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Location = New System.Drawing.Point(22, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(725, 93)
        Me.GroupBox8.TabIndex = 1268
        Me.GroupBox8.TabStop = False
        '
        'chkChlPre
        '
        Me.chkChlPre.AutoSize = True
        Me.chkChlPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chkChlPre.Location = New System.Drawing.Point(390, 50)
        Me.chkChlPre.Name = "chkChlPre"
        Me.chkChlPre.Size = New System.Drawing.Size(150, 34)
        Me.chkChlPre.TabIndex = 0
        Me.chkChlPre.Text = "Check For Current Year " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as Prefix of Challan No"
        Me.chkChlPre.UseVisualStyleBackColor = True
        '
        'lbChlPrefixPreview
        '
        Me.lbChlPrefixPreview.AutoSize = True
        Me.lbChlPrefixPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbChlPrefixPreview.Location = New System.Drawing.Point(545, 61)
        Me.lbChlPrefixPreview.Name = "lbChlPrefixPreview"
        Me.lbChlPrefixPreview.Size = New System.Drawing.Size(0, 15)
        Me.lbChlPrefixPreview.TabIndex = 1284
        '
        'txtChlPrefix
        '
        Me.txtChlPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlPrefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlPrefix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlPrefix.Location = New System.Drawing.Point(278, 57)
        Me.txtChlPrefix.MaxLength = 15
        Me.txtChlPrefix.Name = "txtChlPrefix"
        Me.txtChlPrefix.Size = New System.Drawing.Size(97, 23)
        Me.txtChlPrefix.TabIndex = 2
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(228, 61)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(45, 15)
        Me.Label109.TabIndex = 2
        Me.Label109.Text = "Prefix : "
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdChlAuto)
        Me.Panel2.Controls.Add(Me.rdChlMan)
        Me.Panel2.Location = New System.Drawing.Point(550, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(165, 26)
        Me.Panel2.TabIndex = 3
        '
        'rdChlAuto
        '
        Me.rdChlAuto.AutoSize = True
        Me.rdChlAuto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdChlAuto.Location = New System.Drawing.Point(79, 3)
        Me.rdChlAuto.Name = "rdChlAuto"
        Me.rdChlAuto.Size = New System.Drawing.Size(81, 19)
        Me.rdChlAuto.TabIndex = 1
        Me.rdChlAuto.TabStop = True
        Me.rdChlAuto.Text = "Automatic"
        Me.rdChlAuto.UseVisualStyleBackColor = True
        '
        'rdChlMan
        '
        Me.rdChlMan.AutoSize = True
        Me.rdChlMan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdChlMan.Location = New System.Drawing.Point(8, 3)
        Me.rdChlMan.Name = "rdChlMan"
        Me.rdChlMan.Size = New System.Drawing.Size(65, 19)
        Me.rdChlMan.TabIndex = 0
        Me.rdChlMan.TabStop = True
        Me.rdChlMan.Text = "Manual"
        Me.rdChlMan.UseVisualStyleBackColor = True
        '
        'lblStrtC
        '
        Me.lblStrtC.AutoSize = True
        Me.lblStrtC.BackColor = System.Drawing.Color.Transparent
        Me.lblStrtC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStrtC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblStrtC.Location = New System.Drawing.Point(13, 53)
        Me.lblStrtC.Name = "lblStrtC"
        Me.lblStrtC.Size = New System.Drawing.Size(114, 30)
        Me.lblStrtC.TabIndex = 1243
        Me.lblStrtC.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of Challan :"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(12, 23)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(119, 15)
        Me.Label48.TabIndex = 1242
        Me.Label48.Text = "Select Financial Year :"
        '
        'cmbChlyear
        '
        Me.cmbChlyear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChlyear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChlyear.FormattingEnabled = True
        Me.cmbChlyear.Location = New System.Drawing.Point(149, 19)
        Me.cmbChlyear.Name = "cmbChlyear"
        Me.cmbChlyear.Size = New System.Drawing.Size(226, 23)
        Me.cmbChlyear.TabIndex = 0
        '
        'txtChlStart
        '
        Me.txtChlStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChlStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChlStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlStart.Location = New System.Drawing.Point(149, 57)
        Me.txtChlStart.MaxLength = 6
        Me.txtChlStart.Name = "txtChlStart"
        Me.txtChlStart.Size = New System.Drawing.Size(70, 22)
        Me.txtChlStart.TabIndex = 1
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(387, 15)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(154, 30)
        Me.Label49.TabIndex = 1238
        Me.Label49.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan No.? :"
        '
        'lblCh
        '
        Me.lblCh.AutoSize = True
        Me.lblCh.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblCh.Location = New System.Drawing.Point(526, 71)
        Me.lblCh.Name = "lblCh"
        Me.lblCh.Size = New System.Drawing.Size(0, 20)
        Me.lblCh.TabIndex = 1258
        Me.lblCh.Visible = False
        '
        'tblSOMar
        '
        Me.tblSOMar.BackColor = System.Drawing.Color.White
        Me.tblSOMar.Controls.Add(Me.GroupBox13)
        Me.tblSOMar.Controls.Add(Me.grpSOStrip)
        Me.tblSOMar.Controls.Add(Me.grpChlMargin)
        Me.tblSOMar.Controls.Add(Me.GroupBox10)
        Me.tblSOMar.Location = New System.Drawing.Point(4, 24)
        Me.tblSOMar.Name = "tblSOMar"
        Me.tblSOMar.Padding = New System.Windows.Forms.Padding(3)
        Me.tblSOMar.Size = New System.Drawing.Size(769, 297)
        Me.tblSOMar.TabIndex = 2
        Me.tblSOMar.Text = "Report Setup"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label81)
        Me.GroupBox13.Controls.Add(Me.txtChlCopy1)
        Me.GroupBox13.Controls.Add(Me.Label54)
        Me.GroupBox13.Controls.Add(Me.txtChlCopy3)
        Me.GroupBox13.Controls.Add(Me.txtChlCopy2)
        Me.GroupBox13.Controls.Add(Me.Label102)
        Me.GroupBox13.Controls.Add(Me.Label55)
        Me.GroupBox13.Location = New System.Drawing.Point(489, 19)
        Me.GroupBox13.Name = "GroupBox13"
    End Sub

End Class

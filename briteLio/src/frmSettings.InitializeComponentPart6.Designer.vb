Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.txtIhead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIhead.Location = New System.Drawing.Point(151, 23)
        Me.txtIhead.MaxLength = 50
        Me.txtIhead.Name = "txtIhead"
        Me.txtIhead.Size = New System.Drawing.Size(516, 22)
        Me.txtIhead.TabIndex = 0
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(13, 19)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(92, 30)
        Me.Label41.TabIndex = 1235
        Me.Label41.Text = "Invoice Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(TAX-INVOICE) :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtIsign
        '
        Me.txtIsign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIsign.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIsign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIsign.Location = New System.Drawing.Point(151, 119)
        Me.txtIsign.MaxLength = 50
        Me.txtIsign.Name = "txtIsign"
        Me.txtIsign.Size = New System.Drawing.Size(199, 22)
        Me.txtIsign.TabIndex = 2
        '
        'txtIterms
        '
        Me.txtIterms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIterms.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIterms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIterms.Location = New System.Drawing.Point(151, 52)
        Me.txtIterms.MaxLength = 1000
        Me.txtIterms.Multiline = True
        Me.txtIterms.Name = "txtIterms"
        Me.txtIterms.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtIterms.Size = New System.Drawing.Size(516, 61)
        Me.txtIterms.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(12, 111)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 30)
        Me.Label40.TabIndex = 1267
        Me.Label40.Text = "Signatory Details :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Proprietor / Partner)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(13, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 30)
        Me.Label9.TabIndex = 1269
        Me.Label9.Text = "Terms &&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Condition :"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.chkIPre)
        Me.GroupBox16.Controls.Add(Me.lblPrefixPreview)
        Me.GroupBox16.Controls.Add(Me.txtIPrefix)
        Me.GroupBox16.Controls.Add(Me.Label110)
        Me.GroupBox16.Controls.Add(Me.lblInvSt)
        Me.GroupBox16.Controls.Add(Me.cmbIyear)
        Me.GroupBox16.Controls.Add(Me.Panel4)
        Me.GroupBox16.Controls.Add(Me.Label32)
        Me.GroupBox16.Controls.Add(Me.txtIStart)
        Me.GroupBox16.Controls.Add(Me.Label26)
        Me.GroupBox16.Location = New System.Drawing.Point(22, 16)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(725, 93)
        Me.GroupBox16.TabIndex = 1281
        Me.GroupBox16.TabStop = False
        '
        'chkIPre
        '
        Me.chkIPre.AutoSize = True
        Me.chkIPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chkIPre.Location = New System.Drawing.Point(390, 51)
        Me.chkIPre.Name = "chkIPre"
        Me.chkIPre.Size = New System.Drawing.Size(150, 34)
        Me.chkIPre.TabIndex = 3
        Me.chkIPre.Text = "Check For Current Year " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as Prefix of Invoice No"
        Me.chkIPre.UseVisualStyleBackColor = True
        '
        'lblPrefixPreview
        '
        Me.lblPrefixPreview.AutoSize = True
        Me.lblPrefixPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPrefixPreview.Location = New System.Drawing.Point(547, 59)
        Me.lblPrefixPreview.Name = "lblPrefixPreview"
        Me.lblPrefixPreview.Size = New System.Drawing.Size(0, 15)
        Me.lblPrefixPreview.TabIndex = 4
        '
        'txtIPrefix
        '
        Me.txtIPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIPrefix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPrefix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIPrefix.Location = New System.Drawing.Point(278, 57)
        Me.txtIPrefix.MaxLength = 15
        Me.txtIPrefix.Name = "txtIPrefix"
        Me.txtIPrefix.Size = New System.Drawing.Size(97, 23)
        Me.txtIPrefix.TabIndex = 2
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(228, 61)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(45, 15)
        Me.Label110.TabIndex = 1282
        Me.Label110.Text = "Prefix : "
        '
        'lblInvSt
        '
        Me.lblInvSt.AutoSize = True
        Me.lblInvSt.BackColor = System.Drawing.Color.Transparent
        Me.lblInvSt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvSt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvSt.Location = New System.Drawing.Point(13, 53)
        Me.lblInvSt.Name = "lblInvSt"
        Me.lblInvSt.Size = New System.Drawing.Size(112, 30)
        Me.lblInvSt.TabIndex = 1243
        Me.lblInvSt.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of Invoice :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmbIyear
        '
        Me.cmbIyear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIyear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbIyear.FormattingEnabled = True
        Me.cmbIyear.Location = New System.Drawing.Point(149, 19)
        Me.cmbIyear.Name = "cmbIyear"
        Me.cmbIyear.Size = New System.Drawing.Size(226, 23)
        Me.cmbIyear.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rdIMan)
        Me.Panel4.Controls.Add(Me.rdIAuto)
        Me.Panel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(550, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(165, 27)
        Me.Panel4.TabIndex = 1280
        '
        'rdIMan
        '
        Me.rdIMan.AutoSize = True
        Me.rdIMan.Location = New System.Drawing.Point(8, 3)
        Me.rdIMan.Name = "rdIMan"
        Me.rdIMan.Size = New System.Drawing.Size(65, 19)
        Me.rdIMan.TabIndex = 0
        Me.rdIMan.Text = "Manual"
        Me.rdIMan.UseVisualStyleBackColor = True
        '
        'rdIAuto
        '
        Me.rdIAuto.AutoSize = True
        Me.rdIAuto.Location = New System.Drawing.Point(79, 3)
        Me.rdIAuto.Name = "rdIAuto"
        Me.rdIAuto.Size = New System.Drawing.Size(81, 19)
        Me.rdIAuto.TabIndex = 1
        Me.rdIAuto.Text = "Automatic"
        Me.rdIAuto.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(387, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(154, 30)
        Me.Label32.TabIndex = 1238
        Me.Label32.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice No.? :"
        '
        'txtIStart
        '
        Me.txtIStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIStart.Location = New System.Drawing.Point(149, 57)
        Me.txtIStart.MaxLength = 6
        Me.txtIStart.Name = "txtIStart"
        Me.txtIStart.Size = New System.Drawing.Size(70, 22)
        Me.txtIStart.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(12, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 15)
        Me.Label26.TabIndex = 1242
        Me.Label26.Text = "Select Financial Year :"
        '
        'lblFinInvNo
        '
        Me.lblFinInvNo.AutoSize = True
        Me.lblFinInvNo.ForeColor = System.Drawing.Color.Gray
        Me.lblFinInvNo.Location = New System.Drawing.Point(520, 80)
        Me.lblFinInvNo.Name = "lblFinInvNo"
        Me.lblFinInvNo.Size = New System.Drawing.Size(0, 15)
        Me.lblFinInvNo.TabIndex = 206
        Me.lblFinInvNo.Visible = False
        '
        'tblInvMar
        '
        Me.tblInvMar.BackColor = System.Drawing.Color.White
        Me.tblInvMar.Controls.Add(Me.GroupBox31)
        Me.tblInvMar.Controls.Add(Me.grpIMargin)
        Me.tblInvMar.Controls.Add(Me.GroupBox18)
        Me.tblInvMar.Controls.Add(Me.grpIStrip)
        Me.tblInvMar.Location = New System.Drawing.Point(4, 24)
        Me.tblInvMar.Name = "tblInvMar"
        Me.tblInvMar.Padding = New System.Windows.Forms.Padding(3)
        Me.tblInvMar.Size = New System.Drawing.Size(769, 298)
        Me.tblInvMar.TabIndex = 2
        Me.tblInvMar.Text = "Report Setup"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label136)
        Me.GroupBox31.Controls.Add(Me.txtICopy1)
        Me.GroupBox31.Controls.Add(Me.Label137)
        Me.GroupBox31.Controls.Add(Me.txtICopy3)
        Me.GroupBox31.Controls.Add(Me.txtICopy2)
        Me.GroupBox31.Controls.Add(Me.Label138)
        Me.GroupBox31.Controls.Add(Me.Label140)
        Me.GroupBox31.Location = New System.Drawing.Point(489, 6)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(253, 138)
        Me.GroupBox31.TabIndex = 1290
        Me.GroupBox31.TabStop = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.White
        Me.Label136.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(6, -2)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(159, 20)
        Me.Label136.TabIndex = 1288
        Me.Label136.Text = "Invoice Copy Heading"
        '
        'txtICopy1
        '
        Me.txtICopy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtICopy1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtICopy1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtICopy1.Location = New System.Drawing.Point(110, 32)
        Me.txtICopy1.MaxLength = 25
        Me.txtICopy1.Name = "txtICopy1"
        Me.txtICopy1.Size = New System.Drawing.Size(126, 22)
        Me.txtICopy1.TabIndex = 1
        Me.txtICopy1.Text = "Office Copy"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label137.Location = New System.Drawing.Point(8, 28)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(92, 30)
        Me.Label137.TabIndex = 1257
        Me.Label137.Text = "Copy 1 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Office Copy)"
        '
        'txtICopy3
        '
        Me.txtICopy3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtICopy3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtICopy3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtICopy3.Location = New System.Drawing.Point(110, 108)
        Me.txtICopy3.MaxLength = 25
        Me.txtICopy3.Name = "txtICopy3"
        Me.txtICopy3.Size = New System.Drawing.Size(126, 22)
        Me.txtICopy3.TabIndex = 0
        Me.txtICopy3.Text = "Customer Copy"
        '
        'txtICopy2
        '
        Me.txtICopy2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtICopy2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtICopy2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtICopy2.Location = New System.Drawing.Point(110, 69)
        Me.txtICopy2.MaxLength = 25
        Me.txtICopy2.Name = "txtICopy2"
        Me.txtICopy2.Size = New System.Drawing.Size(126, 22)
        Me.txtICopy2.TabIndex = 0
        Me.txtICopy2.Text = "Customer Copy"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label138.Location = New System.Drawing.Point(8, 104)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(98, 30)
        Me.Label138.TabIndex = 1257
        Me.Label138.Text = "Copy 3 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label140.Location = New System.Drawing.Point(8, 65)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(98, 30)
        Me.Label140.TabIndex = 1257
        Me.Label140.Text = "Copy 2 Heading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Customer Copy)"
        '
        'grpIMargin
        '
        Me.grpIMargin.Controls.Add(Me.lblIBtmMax)
        Me.grpIMargin.Controls.Add(Me.Label87)
        Me.grpIMargin.Controls.Add(Me.lblITopMax)
        Me.grpIMargin.Controls.Add(Me.Label89)
        Me.grpIMargin.Controls.Add(Me.Label42)
        Me.grpIMargin.Controls.Add(Me.txtIBtm)
        Me.grpIMargin.Controls.Add(Me.txtITop)
        Me.grpIMargin.Location = New System.Drawing.Point(206, 19)
        Me.grpIMargin.Name = "grpIMargin"
        Me.grpIMargin.Size = New System.Drawing.Size(270, 108)
        Me.grpIMargin.TabIndex = 1285
        Me.grpIMargin.TabStop = False
        '
        'lblIBtmMax
        '
        Me.lblIBtmMax.AutoSize = True
        Me.lblIBtmMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblIBtmMax.Location = New System.Drawing.Point(187, 71)
        Me.lblIBtmMax.Name = "lblIBtmMax"
        Me.lblIBtmMax.Size = New System.Drawing.Size(78, 15)
        Me.lblIBtmMax.TabIndex = 1289
        Me.lblIBtmMax.Text = "(0.65"" - 1.25"")"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(10, 28)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(98, 30)
        Me.Label87.TabIndex = 1287
        Me.Label87.Text = "Top Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'lblITopMax
        '
        Me.lblITopMax.AutoSize = True
        Me.lblITopMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblITopMax.Location = New System.Drawing.Point(187, 34)
        Me.lblITopMax.Name = "lblITopMax"
        Me.lblITopMax.Size = New System.Drawing.Size(75, 15)
        Me.lblITopMax.TabIndex = 0
        Me.lblITopMax.Text = "( 0.25"" - 2.5"")"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(10, 65)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(98, 30)
        Me.Label89.TabIndex = 1286
        Me.Label89.Text = "Bottom Margin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Specify in Inch) :"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(6, -1)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(140, 20)
        Me.Label42.TabIndex = 1275
        Me.Label42.Text = "Page Margin Setup"
        '
        'txtIBtm
        '
        Me.txtIBtm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIBtm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIBtm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIBtm.Location = New System.Drawing.Point(108, 67)
        Me.txtIBtm.MaxLength = 4
        Me.txtIBtm.Name = "txtIBtm"
        Me.txtIBtm.Size = New System.Drawing.Size(71, 23)
        Me.txtIBtm.TabIndex = 1
        '
        'txtITop
        '
        Me.txtITop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtITop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtITop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtITop.Location = New System.Drawing.Point(108, 30)
        Me.txtITop.MaxLength = 4
        Me.txtITop.Name = "txtITop"
        Me.txtITop.Size = New System.Drawing.Size(71, 23)
        Me.txtITop.TabIndex = 0
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label85)
        Me.GroupBox18.Controls.Add(Me.rdIPrint)
        Me.GroupBox18.Controls.Add(Me.rdIBlank)
        Me.GroupBox18.Location = New System.Drawing.Point(26, 19)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(168, 108)
        Me.GroupBox18.TabIndex = 1284
        Me.GroupBox18.TabStop = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.White
        Me.Label85.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(9, -2)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(137, 20)
        Me.Label85.TabIndex = 1275
        Me.Label85.Text = "Select Paper Type :"
        '
        'rdIPrint
        '
        Me.rdIPrint.AutoSize = True
        Me.rdIPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdIPrint.Location = New System.Drawing.Point(23, 32)
        Me.rdIPrint.Name = "rdIPrint"
        Me.rdIPrint.Size = New System.Drawing.Size(96, 19)
        Me.rdIPrint.TabIndex = 0
        Me.rdIPrint.TabStop = True
        Me.rdIPrint.Text = "Printed Paper"
        Me.rdIPrint.UseVisualStyleBackColor = True
        '
        'rdIBlank
        '
        Me.rdIBlank.AutoSize = True
        Me.rdIBlank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdIBlank.Location = New System.Drawing.Point(23, 64)
        Me.rdIBlank.Name = "rdIBlank"
        Me.rdIBlank.Size = New System.Drawing.Size(87, 19)
        Me.rdIBlank.TabIndex = 1
        Me.rdIBlank.TabStop = True
        Me.rdIBlank.Text = "Blank Paper"
        Me.rdIBlank.UseVisualStyleBackColor = True
        '
        'grpIStrip
        '
        Me.grpIStrip.Controls.Add(Me.pnlIStrp)
        Me.grpIStrip.Controls.Add(Me.Label96)
        Me.grpIStrip.Controls.Add(Me.Label59)
        Me.grpIStrip.Controls.Add(Me.Panel6)
        Me.grpIStrip.Location = New System.Drawing.Point(26, 143)
        Me.grpIStrip.Name = "grpIStrip"
        Me.grpIStrip.Size = New System.Drawing.Size(716, 136)
        Me.grpIStrip.TabIndex = 1286
        Me.grpIStrip.TabStop = False
        '
        'pnlIStrp
        '
        Me.pnlIStrp.Controls.Add(Me.lblInvStripSize)
        Me.pnlIStrp.Controls.Add(Me.btnInvStripClr)
        Me.pnlIStrp.Controls.Add(Me.btnInvStripBrw)
        Me.pnlIStrp.Controls.Add(Me.lblInvStrip)
        Me.pnlIStrp.Controls.Add(Me.picInvStrip)
        Me.pnlIStrp.Enabled = False
        Me.pnlIStrp.Location = New System.Drawing.Point(10, 54)
        Me.pnlIStrp.Name = "pnlIStrp"
        Me.pnlIStrp.Size = New System.Drawing.Size(705, 81)
        Me.pnlIStrp.TabIndex = 1285
        '
        'lblInvStripSize
        '
        Me.lblInvStripSize.AutoSize = True
        Me.lblInvStripSize.BackColor = System.Drawing.Color.Transparent
        Me.lblInvStripSize.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvStripSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvStripSize.Location = New System.Drawing.Point(523, 42)
        Me.lblInvStripSize.Name = "lblInvStripSize"
        Me.lblInvStripSize.Size = New System.Drawing.Size(166, 30)
        Me.lblInvStripSize.TabIndex = 1274
        Me.lblInvStripSize.Text = "(Recommnded " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Size : 298 px X 300 px)"
        '
        'btnInvStripClr
        '
        Me.btnInvStripClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnInvStripClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvStripClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnInvStripClr.ForeColor = System.Drawing.Color.White
        Me.btnInvStripClr.Location = New System.Drawing.Point(609, 5)
        Me.btnInvStripClr.Name = "btnInvStripClr"
        Me.btnInvStripClr.Size = New System.Drawing.Size(80, 30)
        Me.btnInvStripClr.TabIndex = 1
        Me.btnInvStripClr.Text = "Remove"
        Me.btnInvStripClr.UseVisualStyleBackColor = False
        '
        'btnInvStripBrw
        '
        Me.btnInvStripBrw.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnInvStripBrw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvStripBrw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnInvStripBrw.ForeColor = System.Drawing.Color.White
        Me.btnInvStripBrw.Location = New System.Drawing.Point(523, 5)
        Me.btnInvStripBrw.Name = "btnInvStripBrw"
        Me.btnInvStripBrw.Size = New System.Drawing.Size(80, 30)
        Me.btnInvStripBrw.TabIndex = 0
        Me.btnInvStripBrw.Text = "Browse"
        Me.btnInvStripBrw.UseVisualStyleBackColor = False
        '
        'lblInvStrip
        '
        Me.lblInvStrip.AutoSize = True
        Me.lblInvStrip.BackColor = System.Drawing.Color.Transparent
        Me.lblInvStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvStrip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvStrip.Location = New System.Drawing.Point(8, 5)
        Me.lblInvStrip.Name = "lblInvStrip"
        Me.lblInvStrip.Size = New System.Drawing.Size(79, 30)
        Me.lblInvStrip.TabIndex = 1273
        Me.lblInvStrip.Text = "Select Header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image Here :"
        '
        'picInvStrip
        '
        Me.picInvStrip.BackColor = System.Drawing.Color.Transparent
        Me.picInvStrip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picInvStrip.ErrorImage = Nothing
        Me.picInvStrip.Location = New System.Drawing.Point(115, 5)
        Me.picInvStrip.Name = "picInvStrip"
        Me.picInvStrip.Size = New System.Drawing.Size(402, 61)
        Me.picInvStrip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInvStrip.TabIndex = 1272
        Me.picInvStrip.TabStop = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.White
        Me.Label96.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(9, -2)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(413, 20)
        Me.Label96.TabIndex = 1284
        Me.Label96.Text = "To put your own image in Header area, Use below options :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(18, 29)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(105, 15)
        Me.Label59.TabIndex = 1279
        Me.Label59.Text = "Image in Header? :"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rdInvStrpYes)
        Me.Panel6.Controls.Add(Me.rdInvStrpNo)
        Me.Panel6.Location = New System.Drawing.Point(126, 26)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(147, 27)
        Me.Panel6.TabIndex = 1283
        '
        'rdInvStrpYes
        '
        Me.rdInvStrpYes.AutoSize = True
        Me.rdInvStrpYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdInvStrpYes.Location = New System.Drawing.Point(14, 3)
        Me.rdInvStrpYes.Name = "rdInvStrpYes"
        Me.rdInvStrpYes.Size = New System.Drawing.Size(42, 19)
        Me.rdInvStrpYes.TabIndex = 0
        Me.rdInvStrpYes.Text = "Yes"
        Me.rdInvStrpYes.UseVisualStyleBackColor = True
        '
        'rdInvStrpNo
        '
        Me.rdInvStrpNo.AutoSize = True
        Me.rdInvStrpNo.Checked = True
        Me.rdInvStrpNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdInvStrpNo.Location = New System.Drawing.Point(73, 3)
        Me.rdInvStrpNo.Name = "rdInvStrpNo"
        Me.rdInvStrpNo.Size = New System.Drawing.Size(41, 19)
        Me.rdInvStrpNo.TabIndex = 1
        Me.rdInvStrpNo.TabStop = True
        Me.rdInvStrpNo.Text = "No"
        Me.rdInvStrpNo.UseVisualStyleBackColor = True
        '
        'tblInvImp
        '
        Me.tblInvImp.BackColor = System.Drawing.Color.White
        Me.tblInvImp.Controls.Add(Me.GroupBox21)
        Me.tblInvImp.Controls.Add(Me.GroupBox22)
        Me.tblInvImp.Location = New System.Drawing.Point(4, 24)
        Me.tblInvImp.Name = "tblInvImp"
        Me.tblInvImp.Padding = New System.Windows.Forms.Padding(3)
        Me.tblInvImp.Size = New System.Drawing.Size(769, 298)
        Me.tblInvImp.TabIndex = 3
        Me.tblInvImp.Text = "Report Import / Export"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label99)
        Me.GroupBox21.Controls.Add(Me.Label97)
        Me.GroupBox21.Controls.Add(Me.txtInvImp)
        Me.GroupBox21.Controls.Add(Me.btnInvImpClr)
        Me.GroupBox21.Controls.Add(Me.btnInvBrImp)
        Me.GroupBox21.Location = New System.Drawing.Point(22, 30)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox21.TabIndex = 1266
        Me.GroupBox21.TabStop = False
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Red
        Me.Label99.Location = New System.Drawing.Point(22, 72)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(311, 15)
        Me.Label99.TabIndex = 1277
        Me.Label99.Text = "Do you want to make this template default ? Message Box"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.White
        Me.Label97.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(10, -3)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(232, 20)
        Me.Label97.TabIndex = 1276
        Me.Label97.Text = "Import Invoice Report Template :"
        '
        'txtInvImp
        '
        Me.txtInvImp.Enabled = False
        Me.txtInvImp.Location = New System.Drawing.Point(25, 43)
        Me.txtInvImp.Name = "txtInvImp"
        Me.txtInvImp.Size = New System.Drawing.Size(510, 23)
        Me.txtInvImp.TabIndex = 1262
        '
        'btnInvImpClr
        '
        Me.btnInvImpClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnInvImpClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvImpClr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnInvImpClr.ForeColor = System.Drawing.Color.White
        Me.btnInvImpClr.Location = New System.Drawing.Point(627, 39)
        Me.btnInvImpClr.Name = "btnInvImpClr"
        Me.btnInvImpClr.Size = New System.Drawing.Size(80, 30)
        Me.btnInvImpClr.TabIndex = 1
        Me.btnInvImpClr.Text = "Clear"
        Me.btnInvImpClr.UseVisualStyleBackColor = False
        '
        'btnInvBrImp
        '
        Me.btnInvBrImp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnInvBrImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvBrImp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnInvBrImp.ForeColor = System.Drawing.Color.White
        Me.btnInvBrImp.Location = New System.Drawing.Point(541, 39)
        Me.btnInvBrImp.Name = "btnInvBrImp"
        Me.btnInvBrImp.Size = New System.Drawing.Size(80, 30)
        Me.btnInvBrImp.TabIndex = 0
        Me.btnInvBrImp.Text = "Browse"
        Me.btnInvBrImp.UseVisualStyleBackColor = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.btnInvExp)
        Me.GroupBox22.Controls.Add(Me.txtInvExp)
        Me.GroupBox22.Controls.Add(Me.Label98)
        Me.GroupBox22.Location = New System.Drawing.Point(22, 158)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(725, 99)
        Me.GroupBox22.TabIndex = 1267
        Me.GroupBox22.TabStop = False
        '
        'btnInvExp
        '
        Me.btnInvExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnInvExp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvExp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnInvExp.ForeColor = System.Drawing.Color.White
        Me.btnInvExp.Location = New System.Drawing.Point(541, 40)
        Me.btnInvExp.Name = "btnInvExp"
        Me.btnInvExp.Size = New System.Drawing.Size(166, 30)
        Me.btnInvExp.TabIndex = 0
        Me.btnInvExp.Text = "Choose Location"
        Me.btnInvExp.UseVisualStyleBackColor = False
        '
        'txtInvExp
        '
        Me.txtInvExp.Enabled = False
        Me.txtInvExp.Location = New System.Drawing.Point(24, 44)
        Me.txtInvExp.Name = "txtInvExp"
        Me.txtInvExp.Size = New System.Drawing.Size(511, 23)
        Me.txtInvExp.TabIndex = 1264
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.White
        Me.Label98.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(10, -3)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(221, 20)
        Me.Label98.TabIndex = 1278
        Me.Label98.Text = "Export Current Invoice Report :"
        '
        'tblInvPrnt
        '
        Me.tblInvPrnt.BackColor = System.Drawing.Color.White
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv4Clr)
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv2Clr)
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv3Clr)
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv1Clr)
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv4Br)
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv2Br)
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv3Br)
        Me.tblInvPrnt.Controls.Add(Me.btnIAdv1Br)
        Me.tblInvPrnt.Controls.Add(Me.lblIAdv4Size)
        Me.tblInvPrnt.Controls.Add(Me.lblIAdv2Size)
        Me.tblInvPrnt.Controls.Add(Me.lblIAdv3Size)
        Me.tblInvPrnt.Controls.Add(Me.lblIAdv1Size)
        Me.tblInvPrnt.Controls.Add(Me.Label47)
        Me.tblInvPrnt.Controls.Add(Me.Label51)
        Me.tblInvPrnt.Controls.Add(Me.Label43)
        Me.tblInvPrnt.Controls.Add(Me.Label95)
        Me.tblInvPrnt.Controls.Add(Me.picIAdv4)
        Me.tblInvPrnt.Controls.Add(Me.picIAdv3)
        Me.tblInvPrnt.Controls.Add(Me.picIAdv2)
        Me.tblInvPrnt.Controls.Add(Me.picIAdv1)
        Me.tblInvPrnt.Location = New System.Drawing.Point(4, 24)
        Me.tblInvPrnt.Name = "tblInvPrnt"
        Me.tblInvPrnt.Padding = New System.Windows.Forms.Padding(3)
        Me.tblInvPrnt.Size = New System.Drawing.Size(769, 298)
        Me.tblInvPrnt.TabIndex = 1
        Me.tblInvPrnt.Text = "Advertisement"
        '
        'btnIAdv4Clr
        '
        Me.btnIAdv4Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv4Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv4Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv4Clr.ForeColor = System.Drawing.Color.White
        Me.btnIAdv4Clr.Location = New System.Drawing.Point(606, 217)
        Me.btnIAdv4Clr.Name = "btnIAdv4Clr"
        Me.btnIAdv4Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv4Clr.TabIndex = 7
        Me.btnIAdv4Clr.Text = "Clear"
        Me.btnIAdv4Clr.UseVisualStyleBackColor = False
        '
        'btnIAdv2Clr
        '
        Me.btnIAdv2Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv2Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv2Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv2Clr.ForeColor = System.Drawing.Color.White
        Me.btnIAdv2Clr.Location = New System.Drawing.Point(606, 83)
        Me.btnIAdv2Clr.Name = "btnIAdv2Clr"
        Me.btnIAdv2Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv2Clr.TabIndex = 3
        Me.btnIAdv2Clr.Text = "Clear"
        Me.btnIAdv2Clr.UseVisualStyleBackColor = False
        '
        'btnIAdv3Clr
        '
        Me.btnIAdv3Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv3Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv3Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv3Clr.ForeColor = System.Drawing.Color.White
        Me.btnIAdv3Clr.Location = New System.Drawing.Point(606, 150)
        Me.btnIAdv3Clr.Name = "btnIAdv3Clr"
        Me.btnIAdv3Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv3Clr.TabIndex = 5
        Me.btnIAdv3Clr.Text = "Clear"
        Me.btnIAdv3Clr.UseVisualStyleBackColor = False
        '
        'btnIAdv1Clr
        '
        Me.btnIAdv1Clr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv1Clr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv1Clr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv1Clr.ForeColor = System.Drawing.Color.White
        Me.btnIAdv1Clr.Location = New System.Drawing.Point(606, 16)
        Me.btnIAdv1Clr.Name = "btnIAdv1Clr"
        Me.btnIAdv1Clr.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv1Clr.TabIndex = 1
        Me.btnIAdv1Clr.Text = "Clear"
        Me.btnIAdv1Clr.UseVisualStyleBackColor = False
        '
        'btnIAdv4Br
        '
        Me.btnIAdv4Br.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv4Br.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv4Br.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv4Br.ForeColor = System.Drawing.Color.White
        Me.btnIAdv4Br.Location = New System.Drawing.Point(520, 217)
        Me.btnIAdv4Br.Name = "btnIAdv4Br"
        Me.btnIAdv4Br.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv4Br.TabIndex = 6
        Me.btnIAdv4Br.Text = "Browse"
        Me.btnIAdv4Br.UseVisualStyleBackColor = False
        '
        'btnIAdv2Br
        '
        Me.btnIAdv2Br.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv2Br.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv2Br.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv2Br.ForeColor = System.Drawing.Color.White
        Me.btnIAdv2Br.Location = New System.Drawing.Point(520, 83)
        Me.btnIAdv2Br.Name = "btnIAdv2Br"
        Me.btnIAdv2Br.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv2Br.TabIndex = 2
        Me.btnIAdv2Br.Text = "Browse"
        Me.btnIAdv2Br.UseVisualStyleBackColor = False
        '
        'btnIAdv3Br
        '
        Me.btnIAdv3Br.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv3Br.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv3Br.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv3Br.ForeColor = System.Drawing.Color.White
        Me.btnIAdv3Br.Location = New System.Drawing.Point(520, 150)
        Me.btnIAdv3Br.Name = "btnIAdv3Br"
        Me.btnIAdv3Br.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv3Br.TabIndex = 4
        Me.btnIAdv3Br.Text = "Browse"
        Me.btnIAdv3Br.UseVisualStyleBackColor = False
        '
        'btnIAdv1Br
        '
        Me.btnIAdv1Br.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnIAdv1Br.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAdv1Br.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnIAdv1Br.ForeColor = System.Drawing.Color.White
        Me.btnIAdv1Br.Location = New System.Drawing.Point(520, 16)
        Me.btnIAdv1Br.Name = "btnIAdv1Br"
        Me.btnIAdv1Br.Size = New System.Drawing.Size(80, 30)
        Me.btnIAdv1Br.TabIndex = 0
        Me.btnIAdv1Br.Text = "Browse"
        Me.btnIAdv1Br.UseVisualStyleBackColor = False
        '
        'lblIAdv4Size
        '
        Me.lblIAdv4Size.AutoSize = True
        Me.lblIAdv4Size.BackColor = System.Drawing.Color.Transparent
        Me.lblIAdv4Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIAdv4Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblIAdv4Size.Location = New System.Drawing.Point(127, 244)
        Me.lblIAdv4Size.Name = "lblIAdv4Size"
        Me.lblIAdv4Size.Size = New System.Drawing.Size(170, 15)
        Me.lblIAdv4Size.TabIndex = 1249
        Me.lblIAdv4Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'lblIAdv2Size
        '
        Me.lblIAdv2Size.AutoSize = True
        Me.lblIAdv2Size.BackColor = System.Drawing.Color.Transparent
        Me.lblIAdv2Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIAdv2Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblIAdv2Size.Location = New System.Drawing.Point(127, 117)
        Me.lblIAdv2Size.Name = "lblIAdv2Size"
        Me.lblIAdv2Size.Size = New System.Drawing.Size(170, 15)
        Me.lblIAdv2Size.TabIndex = 1249
        Me.lblIAdv2Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'lblIAdv3Size
        '
        Me.lblIAdv3Size.AutoSize = True
        Me.lblIAdv3Size.BackColor = System.Drawing.Color.Transparent
        Me.lblIAdv3Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIAdv3Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblIAdv3Size.Location = New System.Drawing.Point(127, 184)
        Me.lblIAdv3Size.Name = "lblIAdv3Size"
        Me.lblIAdv3Size.Size = New System.Drawing.Size(170, 15)
        Me.lblIAdv3Size.TabIndex = 1249
        Me.lblIAdv3Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'lblIAdv1Size
        '
        Me.lblIAdv1Size.AutoSize = True
        Me.lblIAdv1Size.BackColor = System.Drawing.Color.Transparent
        Me.lblIAdv1Size.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIAdv1Size.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblIAdv1Size.Location = New System.Drawing.Point(127, 50)
        Me.lblIAdv1Size.Name = "lblIAdv1Size"
        Me.lblIAdv1Size.Size = New System.Drawing.Size(170, 15)
        Me.lblIAdv1Size.TabIndex = 1249
        Me.lblIAdv1Size.Text = "(Image Size : 298 px X 300 px)"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(22, 225)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(99, 15)
        Me.Label47.TabIndex = 1249
        Me.Label47.Text = "Advertisement 4 :"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(9, 93)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(99, 15)
        Me.Label51.TabIndex = 1249
        Me.Label51.Text = "Advertisement 2 :"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(9, 160)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(99, 15)
        Me.Label43.TabIndex = 1249
        Me.Label43.Text = "Advertisement 3 :"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(9, 23)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(99, 15)
        Me.Label95.TabIndex = 1249
        Me.Label95.Text = "Advertisement 1 :"
        '
        'picIAdv4
        '
        Me.picIAdv4.BackColor = System.Drawing.Color.Transparent
        Me.picIAdv4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picIAdv4.ErrorImage = Nothing
        Me.picIAdv4.Location = New System.Drawing.Point(130, 219)
        Me.picIAdv4.Name = "picIAdv4"
        Me.picIAdv4.Size = New System.Drawing.Size(384, 24)
        Me.picIAdv4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIAdv4.TabIndex = 1248
        Me.picIAdv4.TabStop = False
        '
        'picIAdv3
        '
        Me.picIAdv3.BackColor = System.Drawing.Color.Transparent
        Me.picIAdv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picIAdv3.ErrorImage = Nothing
        Me.picIAdv3.Location = New System.Drawing.Point(130, 151)
        Me.picIAdv3.Name = "picIAdv3"
        Me.picIAdv3.Size = New System.Drawing.Size(384, 30)
        Me.picIAdv3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIAdv3.TabIndex = 1248
        Me.picIAdv3.TabStop = False
        '
        'picIAdv2
        '
        Me.picIAdv2.BackColor = System.Drawing.Color.Transparent
        Me.picIAdv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picIAdv2.ErrorImage = Nothing
        Me.picIAdv2.Location = New System.Drawing.Point(130, 84)
        Me.picIAdv2.Name = "picIAdv2"
        Me.picIAdv2.Size = New System.Drawing.Size(384, 30)
        Me.picIAdv2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIAdv2.TabIndex = 1248
        Me.picIAdv2.TabStop = False
        '
        'picIAdv1
        '
        Me.picIAdv1.BackColor = System.Drawing.Color.Transparent
        Me.picIAdv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picIAdv1.ErrorImage = Nothing
        Me.picIAdv1.Location = New System.Drawing.Point(130, 17)
        Me.picIAdv1.Name = "picIAdv1"
        Me.picIAdv1.Size = New System.Drawing.Size(384, 30)
        Me.picIAdv1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIAdv1.TabIndex = 1248
        Me.picIAdv1.TabStop = False
        '
        'tbIFont
        '
        Me.tbIFont.BackColor = System.Drawing.Color.White
        Me.tbIFont.Controls.Add(Me.pnlIProcess)
        Me.tbIFont.Controls.Add(Me.Panel14)
        Me.tbIFont.Controls.Add(Me.btnIPview)
        Me.tbIFont.Controls.Add(Me.lblIFont)
        Me.tbIFont.Controls.Add(Me.Label148)
        Me.tbIFont.Controls.Add(Me.picIFont)
        Me.tbIFont.Location = New System.Drawing.Point(4, 24)
        Me.tbIFont.Name = "tbIFont"
        Me.tbIFont.Padding = New System.Windows.Forms.Padding(3)
        Me.tbIFont.Size = New System.Drawing.Size(769, 298)
        Me.tbIFont.TabIndex = 4
        Me.tbIFont.Text = "Font"
        '
        'pnlIProcess
        '
        Me.pnlIProcess.Controls.Add(Me.PictureBox5)
        Me.pnlIProcess.Location = New System.Drawing.Point(16, 106)
        Me.pnlIProcess.Name = "pnlIProcess"
        Me.pnlIProcess.Size = New System.Drawing.Size(737, 188)
        Me.pnlIProcess.TabIndex = 1288
        Me.pnlIProcess.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(337, 61)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.CrystalReportViewer3)
        Me.Panel14.Location = New System.Drawing.Point(35, 140)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(701, 151)
        Me.Panel14.TabIndex = 1287
        '
        'CrystalReportViewer3
        '
        Me.CrystalReportViewer3.ActiveViewIndex = -1
        Me.CrystalReportViewer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer3.DisplayStatusBar = False
        Me.CrystalReportViewer3.DisplayToolbar = False
        Me.CrystalReportViewer3.Location = New System.Drawing.Point(-35, -42)
    End Sub

End Class

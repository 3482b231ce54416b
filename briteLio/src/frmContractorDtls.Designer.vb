<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContractorDtls
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtTeleNo1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtMobNo = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.cmbCity1 = New System.Windows.Forms.ComboBox
        Me.cmbState1 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtAddr11 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCmpNm = New System.Windows.Forms.Label
        Me.Cancel = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pnlCust = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtKindAtt = New System.Windows.Forms.TextBox
        Me.txtAddr12 = New System.Windows.Forms.TextBox
        Me.txtAddr13 = New System.Windows.Forms.TextBox
        Me.cmbCountry1 = New System.Windows.Forms.ComboBox
        Me.txtPincode = New System.Windows.Forms.TextBox
        Me.txtAddr21 = New System.Windows.Forms.TextBox
        Me.txtAddr22 = New System.Windows.Forms.TextBox
        Me.txtAddr23 = New System.Windows.Forms.TextBox
        Me.cmbCode = New System.Windows.Forms.ComboBox
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.cmbCity2 = New System.Windows.Forms.ComboBox
        Me.cmbCountry2 = New System.Windows.Forms.ComboBox
        Me.cmbState2 = New System.Windows.Forms.ComboBox
        Me.txtPincode2 = New System.Windows.Forms.TextBox
        Me.txtTeleNo3 = New System.Windows.Forms.TextBox
        Me.txtTeleNo4 = New System.Windows.Forms.TextBox
        Me.txtTeleNo2 = New System.Windows.Forms.TextBox
        Me.txtMobNo2 = New System.Windows.Forms.TextBox
        Me.chkExcise = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pnlVAT = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtEmail2 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtECCNo = New System.Windows.Forms.TextBox
        Me.txtPan = New System.Windows.Forms.TextBox
        Me.txtSTNo = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblCrd = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtVATNo = New System.Windows.Forms.TextBox
        Me.txtCSTNo = New System.Windows.Forms.TextBox
        Me.txtLbt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblSup = New System.Windows.Forms.Label
        Me.btnClos = New System.Windows.Forms.Button
        Me.picSave = New System.Windows.Forms.Button
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlCust.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlVAT.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTeleNo1
        '
        Me.txtTeleNo1.BackColor = System.Drawing.Color.White
        Me.txtTeleNo1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeleNo1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTeleNo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTeleNo1.Location = New System.Drawing.Point(140, 296)
        Me.txtTeleNo1.MaxLength = 15
        Me.txtTeleNo1.Name = "txtTeleNo1"
        Me.txtTeleNo1.Size = New System.Drawing.Size(180, 25)
        Me.txtTeleNo1.TabIndex = 17
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(25, 299)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 19)
        Me.Label12.TabIndex = 234
        Me.Label12.Text = "Tel. 1 :"
        '
        'txtMobNo
        '
        Me.txtMobNo.BackColor = System.Drawing.Color.White
        Me.txtMobNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtMobNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMobNo.Location = New System.Drawing.Point(140, 360)
        Me.txtMobNo.MaxLength = 13
        Me.txtMobNo.Name = "txtMobNo"
        Me.txtMobNo.Size = New System.Drawing.Size(180, 25)
        Me.txtMobNo.TabIndex = 21
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtName.Location = New System.Drawing.Point(140, 6)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(285, 25)
        Me.txtName.TabIndex = 0
        '
        'cmbCity1
        '
        Me.cmbCity1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCity1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCity1.BackColor = System.Drawing.Color.White
        Me.cmbCity1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCity1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCity1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCity1.FormattingEnabled = True
        Me.cmbCity1.Location = New System.Drawing.Point(140, 174)
        Me.cmbCity1.Name = "cmbCity1"
        Me.cmbCity1.Size = New System.Drawing.Size(180, 25)
        Me.cmbCity1.TabIndex = 6
        '
        'cmbState1
        '
        Me.cmbState1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbState1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbState1.BackColor = System.Drawing.Color.White
        Me.cmbState1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbState1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbState1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbState1.FormattingEnabled = True
        Me.cmbState1.Location = New System.Drawing.Point(140, 206)
        Me.cmbState1.Name = "cmbState1"
        Me.cmbState1.Size = New System.Drawing.Size(180, 25)
        Me.cmbState1.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(25, 177)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 19)
        Me.Label17.TabIndex = 233
        Me.Label17.Text = "City :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(25, 209)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 19)
        Me.Label16.TabIndex = 232
        Me.Label16.Text = "State :"
        '
        'txtAddr11
        '
        Me.txtAddr11.BackColor = System.Drawing.Color.White
        Me.txtAddr11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAddr11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAddr11.Location = New System.Drawing.Point(140, 78)
        Me.txtAddr11.MaxLength = 200
        Me.txtAddr11.Name = "txtAddr11"
        Me.txtAddr11.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddr11.Size = New System.Drawing.Size(180, 25)
        Me.txtAddr11.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 19)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Address 1 : "
        '
        'lblCmpNm
        '
        Me.lblCmpNm.AutoSize = True
        Me.lblCmpNm.BackColor = System.Drawing.Color.White
        Me.lblCmpNm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCmpNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCmpNm.Location = New System.Drawing.Point(13, 7)
        Me.lblCmpNm.Margin = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.lblCmpNm.Name = "lblCmpNm"
        Me.lblCmpNm.Size = New System.Drawing.Size(115, 19)
        Me.lblCmpNm.TabIndex = 230
        Me.lblCmpNm.Text = "Company Name :"
        Me.lblCmpNm.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.Color.White
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DeepSkyBlue
        Me.Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Cancel.Location = New System.Drawing.Point(593, 628)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(80, 25)
        Me.Cancel.TabIndex = 218
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(25, 363)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 19)
        Me.Label3.TabIndex = 208
        Me.Label3.Text = "Mobile 1 :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(454, 299)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 19)
        Me.Label18.TabIndex = 212
        Me.Label18.Text = "Tel. 2 :"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.lblSup)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.picSave)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.Cancel)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 623)
        Me.Panel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(31, 116)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(831, 433)
        Me.TabControl1.TabIndex = 1237
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnlCust)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(823, 405)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basic Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pnlCust
        '
        Me.pnlCust.Controls.Add(Me.Label24)
        Me.pnlCust.Controls.Add(Me.txtName)
        Me.pnlCust.Controls.Add(Me.txtKindAtt)
        Me.pnlCust.Controls.Add(Me.txtAddr11)
        Me.pnlCust.Controls.Add(Me.txtAddr12)
        Me.pnlCust.Controls.Add(Me.txtAddr13)
        Me.pnlCust.Controls.Add(Me.cmbCity1)
        Me.pnlCust.Controls.Add(Me.cmbCountry1)
        Me.pnlCust.Controls.Add(Me.cmbState1)
        Me.pnlCust.Controls.Add(Me.txtPincode)
        Me.pnlCust.Controls.Add(Me.txtAddr21)
        Me.pnlCust.Controls.Add(Me.txtAddr22)
        Me.pnlCust.Controls.Add(Me.txtAddr23)
        Me.pnlCust.Controls.Add(Me.cmbCode)
        Me.pnlCust.Controls.Add(Me.cmbType)
        Me.pnlCust.Controls.Add(Me.cmbCity2)
        Me.pnlCust.Controls.Add(Me.cmbCountry2)
        Me.pnlCust.Controls.Add(Me.cmbState2)
        Me.pnlCust.Controls.Add(Me.txtPincode2)
        Me.pnlCust.Controls.Add(Me.txtTeleNo3)
        Me.pnlCust.Controls.Add(Me.txtTeleNo1)
        Me.pnlCust.Controls.Add(Me.txtTeleNo4)
        Me.pnlCust.Controls.Add(Me.txtTeleNo2)
        Me.pnlCust.Controls.Add(Me.txtMobNo2)
        Me.pnlCust.Controls.Add(Me.txtMobNo)
        Me.pnlCust.Controls.Add(Me.chkExcise)
        Me.pnlCust.Controls.Add(Me.Label13)
        Me.pnlCust.Controls.Add(Me.Label10)
        Me.pnlCust.Controls.Add(Me.Label27)
        Me.pnlCust.Controls.Add(Me.Label18)
        Me.pnlCust.Controls.Add(Me.Label7)
        Me.pnlCust.Controls.Add(Me.Label30)
        Me.pnlCust.Controls.Add(Me.Label3)
        Me.pnlCust.Controls.Add(Me.Label29)
        Me.pnlCust.Controls.Add(Me.lblCmpNm)
        Me.pnlCust.Controls.Add(Me.Label12)
        Me.pnlCust.Controls.Add(Me.Label1)
        Me.pnlCust.Controls.Add(Me.Label25)
        Me.pnlCust.Controls.Add(Me.Label17)
        Me.pnlCust.Controls.Add(Me.Label33)
        Me.pnlCust.Controls.Add(Me.Label9)
        Me.pnlCust.Controls.Add(Me.Label16)
        Me.pnlCust.Controls.Add(Me.Label21)
        Me.pnlCust.Controls.Add(Me.Label19)
        Me.pnlCust.Controls.Add(Me.Label20)
        Me.pnlCust.Controls.Add(Me.Label15)
        Me.pnlCust.Controls.Add(Me.Label34)
        Me.pnlCust.Controls.Add(Me.Label26)
        Me.pnlCust.Controls.Add(Me.Label23)
        Me.pnlCust.Controls.Add(Me.Label14)
        Me.pnlCust.Controls.Add(Me.Label2)
        Me.pnlCust.Location = New System.Drawing.Point(3, 6)
        Me.pnlCust.Name = "pnlCust"
        Me.pnlCust.Size = New System.Drawing.Size(811, 393)
        Me.pnlCust.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(13, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 19)
        Me.Label24.TabIndex = 241
        Me.Label24.Text = "Kind Att. :"
        '
        'txtKindAtt
        '
        Me.txtKindAtt.BackColor = System.Drawing.Color.White
        Me.txtKindAtt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKindAtt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtKindAtt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtKindAtt.Location = New System.Drawing.Point(140, 34)
        Me.txtKindAtt.MaxLength = 200
        Me.txtKindAtt.Name = "txtKindAtt"
        Me.txtKindAtt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtKindAtt.Size = New System.Drawing.Size(180, 25)
        Me.txtKindAtt.TabIndex = 2
        '
        'txtAddr12
        '
        Me.txtAddr12.BackColor = System.Drawing.Color.White
        Me.txtAddr12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAddr12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAddr12.Location = New System.Drawing.Point(140, 110)
        Me.txtAddr12.MaxLength = 200
        Me.txtAddr12.Name = "txtAddr12"
        Me.txtAddr12.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddr12.Size = New System.Drawing.Size(180, 25)
        Me.txtAddr12.TabIndex = 4
        '
        'txtAddr13
        '
        Me.txtAddr13.BackColor = System.Drawing.Color.White
        Me.txtAddr13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAddr13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAddr13.Location = New System.Drawing.Point(140, 142)
        Me.txtAddr13.MaxLength = 200
        Me.txtAddr13.Name = "txtAddr13"
        Me.txtAddr13.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddr13.Size = New System.Drawing.Size(180, 25)
        Me.txtAddr13.TabIndex = 5
        '
        'cmbCountry1
        '
        Me.cmbCountry1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCountry1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCountry1.BackColor = System.Drawing.Color.White
        Me.cmbCountry1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCountry1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCountry1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCountry1.FormattingEnabled = True
        Me.cmbCountry1.Location = New System.Drawing.Point(140, 236)
        Me.cmbCountry1.Name = "cmbCountry1"
        Me.cmbCountry1.Size = New System.Drawing.Size(180, 25)
        Me.cmbCountry1.TabIndex = 8
        '
        'txtPincode
        '
        Me.txtPincode.BackColor = System.Drawing.Color.White
        Me.txtPincode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPincode.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPincode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPincode.Location = New System.Drawing.Point(141, 264)
        Me.txtPincode.MaxLength = 8
        Me.txtPincode.Name = "txtPincode"
        Me.txtPincode.Size = New System.Drawing.Size(77, 25)
        Me.txtPincode.TabIndex = 9
        '
        'txtAddr21
        '
        Me.txtAddr21.BackColor = System.Drawing.Color.White
        Me.txtAddr21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr21.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAddr21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAddr21.Location = New System.Drawing.Point(544, 78)
        Me.txtAddr21.MaxLength = 200
        Me.txtAddr21.Name = "txtAddr21"
        Me.txtAddr21.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddr21.Size = New System.Drawing.Size(180, 25)
        Me.txtAddr21.TabIndex = 10
        '
        'txtAddr22
        '
        Me.txtAddr22.BackColor = System.Drawing.Color.White
        Me.txtAddr22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr22.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAddr22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAddr22.Location = New System.Drawing.Point(544, 110)
        Me.txtAddr22.MaxLength = 200
        Me.txtAddr22.Name = "txtAddr22"
        Me.txtAddr22.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddr22.Size = New System.Drawing.Size(180, 25)
        Me.txtAddr22.TabIndex = 11
        '
        'txtAddr23
        '
        Me.txtAddr23.BackColor = System.Drawing.Color.White
        Me.txtAddr23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr23.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAddr23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAddr23.Location = New System.Drawing.Point(544, 142)
        Me.txtAddr23.MaxLength = 200
        Me.txtAddr23.Name = "txtAddr23"
        Me.txtAddr23.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddr23.Size = New System.Drawing.Size(180, 25)
        Me.txtAddr23.TabIndex = 12
        '
        'cmbCode
        '
        Me.cmbCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCode.BackColor = System.Drawing.Color.White
        Me.cmbCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCode.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCode.FormattingEnabled = True
        Me.cmbCode.Location = New System.Drawing.Point(544, 6)
        Me.cmbCode.Name = "cmbCode"
        Me.cmbCode.Size = New System.Drawing.Size(180, 25)
        Me.cmbCode.TabIndex = 13
        '
        'cmbType
        '
        Me.cmbType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbType.BackColor = System.Drawing.Color.White
        Me.cmbType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Laminator"})
        Me.cmbType.Location = New System.Drawing.Point(544, 34)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(180, 25)
        Me.cmbType.TabIndex = 13
        '
        'cmbCity2
        '
        Me.cmbCity2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCity2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCity2.BackColor = System.Drawing.Color.White
        Me.cmbCity2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCity2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCity2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCity2.FormattingEnabled = True
        Me.cmbCity2.Location = New System.Drawing.Point(544, 174)
        Me.cmbCity2.Name = "cmbCity2"
        Me.cmbCity2.Size = New System.Drawing.Size(180, 25)
        Me.cmbCity2.TabIndex = 13
        '
        'cmbCountry2
        '
        Me.cmbCountry2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCountry2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCountry2.BackColor = System.Drawing.Color.White
        Me.cmbCountry2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCountry2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCountry2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCountry2.FormattingEnabled = True
        Me.cmbCountry2.Location = New System.Drawing.Point(544, 236)
        Me.cmbCountry2.Name = "cmbCountry2"
        Me.cmbCountry2.Size = New System.Drawing.Size(180, 25)
        Me.cmbCountry2.TabIndex = 15
        '
        'cmbState2
        '
        Me.cmbState2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbState2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbState2.BackColor = System.Drawing.Color.White
        Me.cmbState2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbState2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbState2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbState2.FormattingEnabled = True
        Me.cmbState2.Location = New System.Drawing.Point(544, 206)
        Me.cmbState2.Name = "cmbState2"
        Me.cmbState2.Size = New System.Drawing.Size(180, 25)
        Me.cmbState2.TabIndex = 14
        '
        'txtPincode2
        '
        Me.txtPincode2.BackColor = System.Drawing.Color.White
        Me.txtPincode2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPincode2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPincode2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPincode2.Location = New System.Drawing.Point(544, 264)
        Me.txtPincode2.MaxLength = 8
        Me.txtPincode2.Name = "txtPincode2"
        Me.txtPincode2.Size = New System.Drawing.Size(77, 25)
        Me.txtPincode2.TabIndex = 16
        '
        'txtTeleNo3
        '
        Me.txtTeleNo3.BackColor = System.Drawing.Color.White
        Me.txtTeleNo3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeleNo3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTeleNo3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTeleNo3.Location = New System.Drawing.Point(141, 328)
        Me.txtTeleNo3.MaxLength = 15
        Me.txtTeleNo3.Name = "txtTeleNo3"
        Me.txtTeleNo3.Size = New System.Drawing.Size(180, 25)
        Me.txtTeleNo3.TabIndex = 19
        '
        'txtTeleNo4
        '
        Me.txtTeleNo4.BackColor = System.Drawing.Color.White
        Me.txtTeleNo4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeleNo4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTeleNo4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTeleNo4.Location = New System.Drawing.Point(544, 328)
        Me.txtTeleNo4.MaxLength = 15
        Me.txtTeleNo4.Name = "txtTeleNo4"
        Me.txtTeleNo4.Size = New System.Drawing.Size(180, 25)
        Me.txtTeleNo4.TabIndex = 20
        '
        'txtTeleNo2
        '
        Me.txtTeleNo2.BackColor = System.Drawing.Color.White
        Me.txtTeleNo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeleNo2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTeleNo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTeleNo2.Location = New System.Drawing.Point(544, 296)
        Me.txtTeleNo2.MaxLength = 15
        Me.txtTeleNo2.Name = "txtTeleNo2"
        Me.txtTeleNo2.Size = New System.Drawing.Size(180, 25)
        Me.txtTeleNo2.TabIndex = 18
        '
        'txtMobNo2
        '
        Me.txtMobNo2.BackColor = System.Drawing.Color.White
        Me.txtMobNo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobNo2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtMobNo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMobNo2.Location = New System.Drawing.Point(546, 360)
        Me.txtMobNo2.MaxLength = 13
        Me.txtMobNo2.Name = "txtMobNo2"
        Me.txtMobNo2.Size = New System.Drawing.Size(180, 25)
        Me.txtMobNo2.TabIndex = 22
        '
        'chkExcise
        '
        Me.chkExcise.AutoSize = True
        Me.chkExcise.BackColor = System.Drawing.Color.White
        Me.chkExcise.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chkExcise.Location = New System.Drawing.Point(730, 12)
        Me.chkExcise.Name = "chkExcise"
        Me.chkExcise.Size = New System.Drawing.Size(58, 19)
        Me.chkExcise.TabIndex = 1
        Me.chkExcise.Text = "Excise"
        Me.chkExcise.UseVisualStyleBackColor = False
        Me.chkExcise.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(454, 267)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 19)
        Me.Label13.TabIndex = 210
        Me.Label13.Text = "Pin :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(25, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 19)
        Me.Label10.TabIndex = 210
        Me.Label10.Text = "Pin :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(454, 331)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 19)
        Me.Label27.TabIndex = 212
        Me.Label27.Text = "Tel. 4 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(441, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 19)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "Address 2 : "
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(431, 363)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 19)
        Me.Label30.TabIndex = 208
        Me.Label30.Text = "Mobile 2 :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(26, 331)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(47, 19)
        Me.Label29.TabIndex = 234
        Me.Label29.Text = "Tel. 3 :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(454, 177)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 19)
        Me.Label1.TabIndex = 233
        Me.Label1.Text = "City :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(454, 239)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 19)
        Me.Label25.TabIndex = 232
        Me.Label25.Text = "Country :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(25, 239)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(66, 19)
        Me.Label33.TabIndex = 232
        Me.Label33.Text = "Country :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(454, 209)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 19)
        Me.Label9.TabIndex = 232
        Me.Label9.Text = "State :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(454, 145)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 19)
        Me.Label21.TabIndex = 231
        Me.Label21.Text = "Line3 :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(25, 145)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 19)
        Me.Label19.TabIndex = 231
        Me.Label19.Text = "Line3 :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(454, 113)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 19)
        Me.Label20.TabIndex = 231
        Me.Label20.Text = "Line2 :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(25, 113)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 19)
        Me.Label15.TabIndex = 231
        Me.Label15.Text = "Line2 :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(454, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 19)
        Me.Label34.TabIndex = 231
        Me.Label34.Text = "Code :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(454, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 19)
        Me.Label26.TabIndex = 231
        Me.Label26.Text = "Type :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(454, 81)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 19)
        Me.Label23.TabIndex = 231
        Me.Label23.Text = "Line1 :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(25, 81)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 19)
        Me.Label14.TabIndex = 231
        Me.Label14.Text = "Line1 :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlVAT)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(823, 405)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Other Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pnlVAT
        '
        Me.pnlVAT.Controls.Add(Me.Label8)
        Me.pnlVAT.Controls.Add(Me.txtWebsite)
        Me.pnlVAT.Controls.Add(Me.txtEmail)
        Me.pnlVAT.Controls.Add(Me.Label31)
        Me.pnlVAT.Controls.Add(Me.txtEmail2)
        Me.pnlVAT.Controls.Add(Me.Label28)
        Me.pnlVAT.Controls.Add(Me.txtECCNo)
        Me.pnlVAT.Controls.Add(Me.txtPan)
        Me.pnlVAT.Controls.Add(Me.txtSTNo)
        Me.pnlVAT.Controls.Add(Me.Label32)
        Me.pnlVAT.Controls.Add(Me.lblCrd)
        Me.pnlVAT.Controls.Add(Me.Label4)
        Me.pnlVAT.Controls.Add(Me.txtVATNo)
        Me.pnlVAT.Controls.Add(Me.txtCSTNo)
        Me.pnlVAT.Controls.Add(Me.txtLbt)
        Me.pnlVAT.Controls.Add(Me.Label6)
        Me.pnlVAT.Controls.Add(Me.Label11)
        Me.pnlVAT.Controls.Add(Me.Label5)
        Me.pnlVAT.Location = New System.Drawing.Point(13, 12)
        Me.pnlVAT.Name = "pnlVAT"
        Me.pnlVAT.Size = New System.Drawing.Size(797, 387)
        Me.pnlVAT.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(435, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 19)
        Me.Label8.TabIndex = 260
        Me.Label8.Text = "Email ID 2 :"
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.Color.White
        Me.txtWebsite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWebsite.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtWebsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtWebsite.Location = New System.Drawing.Point(144, 46)
        Me.txtWebsite.MaxLength = 50
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(180, 25)
        Me.txtWebsite.TabIndex = 2
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(144, 14)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(180, 25)
        Me.txtEmail.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(29, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 19)
        Me.Label31.TabIndex = 259
        Me.Label31.Text = "Website  :"
        '
        'txtEmail2
        '
        Me.txtEmail2.BackColor = System.Drawing.Color.White
        Me.txtEmail2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail2.Location = New System.Drawing.Point(550, 14)
        Me.txtEmail2.MaxLength = 50
        Me.txtEmail2.Name = "txtEmail2"
        Me.txtEmail2.Size = New System.Drawing.Size(180, 25)
        Me.txtEmail2.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(29, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 19)
        Me.Label28.TabIndex = 259
        Me.Label28.Text = "Email ID 1 :"
        '
        'txtECCNo
        '
        Me.txtECCNo.AcceptsReturn = True
        Me.txtECCNo.BackColor = System.Drawing.Color.White
        Me.txtECCNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtECCNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtECCNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtECCNo.Location = New System.Drawing.Point(550, 110)
        Me.txtECCNo.MaxLength = 50
        Me.txtECCNo.Name = "txtECCNo"
        Me.txtECCNo.Size = New System.Drawing.Size(180, 25)
        Me.txtECCNo.TabIndex = 7
        '
        'txtPan
        '
        Me.txtPan.AcceptsReturn = True
        Me.txtPan.BackColor = System.Drawing.Color.White
        Me.txtPan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPan.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPan.Location = New System.Drawing.Point(144, 110)
        Me.txtPan.MaxLength = 50
        Me.txtPan.Name = "txtPan"
        Me.txtPan.Size = New System.Drawing.Size(180, 25)
        Me.txtPan.TabIndex = 6
        '
        'txtSTNo
        '
        Me.txtSTNo.AcceptsReturn = True
        Me.txtSTNo.BackColor = System.Drawing.Color.White
        Me.txtSTNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSTNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtSTNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSTNo.Location = New System.Drawing.Point(145, 142)
        Me.txtSTNo.MaxLength = 25
        Me.txtSTNo.Name = "txtSTNo"
        Me.txtSTNo.Size = New System.Drawing.Size(180, 25)
        Me.txtSTNo.TabIndex = 8
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(435, 113)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 19)
        Me.Label32.TabIndex = 254
        Me.Label32.Text = "ECC No. :"
        '
        'lblCrd
        '
        Me.lblCrd.AutoSize = True
        Me.lblCrd.BackColor = System.Drawing.Color.White
        Me.lblCrd.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCrd.Location = New System.Drawing.Point(29, 145)
        Me.lblCrd.Name = "lblCrd"
        Me.lblCrd.Size = New System.Drawing.Size(52, 19)
        Me.lblCrd.TabIndex = 253
        Me.lblCrd.Text = "ST No :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(29, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 19)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "PAN No. :"
        '
        'txtVATNo
        '
        Me.txtVATNo.BackColor = System.Drawing.Color.White
        Me.txtVATNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVATNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtVATNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtVATNo.Location = New System.Drawing.Point(550, 46)
        Me.txtVATNo.MaxLength = 50
        Me.txtVATNo.Name = "txtVATNo"
        Me.txtVATNo.Size = New System.Drawing.Size(180, 25)
        Me.txtVATNo.TabIndex = 3
        '
        'txtCSTNo
        '
        Me.txtCSTNo.AcceptsReturn = True
        Me.txtCSTNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCSTNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCSTNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCSTNo.Location = New System.Drawing.Point(144, 78)
        Me.txtCSTNo.MaxLength = 50
        Me.txtCSTNo.Name = "txtCSTNo"
        Me.txtCSTNo.Size = New System.Drawing.Size(180, 25)
        Me.txtCSTNo.TabIndex = 4
        '
        'txtLbt
        '
        Me.txtLbt.AcceptsReturn = True
        Me.txtLbt.BackColor = System.Drawing.Color.White
        Me.txtLbt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLbt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtLbt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtLbt.Location = New System.Drawing.Point(550, 78)
        Me.txtLbt.MaxLength = 50
        Me.txtLbt.Name = "txtLbt"
        Me.txtLbt.Size = New System.Drawing.Size(180, 25)
        Me.txtLbt.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(29, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 19)
        Me.Label6.TabIndex = 248
        Me.Label6.Text = "CST TIN No. :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(435, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 19)
        Me.Label11.TabIndex = 249
        Me.Label11.Text = "VAT TIN No. :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(435, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 19)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "LBT No. :"
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom905
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 596)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(898, 25)
        Me.pnlBottom.TabIndex = 1236
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(31, 109)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(837, 1)
        Me.PictureBox1.TabIndex = 1179
        Me.PictureBox1.TabStop = False
        '
        'lblSup
        '
        Me.lblSup.AutoSize = True
        Me.lblSup.BackColor = System.Drawing.Color.Transparent
        Me.lblSup.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSup.Location = New System.Drawing.Point(24, 69)
        Me.lblSup.Name = "lblSup"
        Me.lblSup.Size = New System.Drawing.Size(280, 40)
        Me.lblSup.TabIndex = 0
        Me.lblSup.Text = "Add New Contractor"
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(788, 555)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(80, 30)
        Me.btnClos.TabIndex = 3
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        '
        'picSave
        '
        Me.picSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.picSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.picSave.ForeColor = System.Drawing.Color.White
        Me.picSave.Location = New System.Drawing.Point(699, 555)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(80, 30)
        Me.picSave.TabIndex = 2
        Me.picSave.Text = "Save"
        Me.picSave.UseVisualStyleBackColor = False
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.White
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top905
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(898, 55)
        Me.pnlTop.TabIndex = 12
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(874, -1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(898, 24)
        Me.MenuStrip1.TabIndex = 1235
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        '
        'ShortCutToolStripMenuItem
        '
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'frmContractorDtls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(900, 623)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmContractorDtls"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supplier Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlCust.ResumeLayout(False)
        Me.pnlCust.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlVAT.ResumeLayout(False)
        Me.pnlVAT.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents txtTeleNo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMobNo As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cmbCity1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbState1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAddr11 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCmpNm As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTeleNo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPincode As System.Windows.Forms.TextBox
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents picSave As System.Windows.Forms.Button
    Friend WithEvents lblSup As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAddr21 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtPincode2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbCity2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbState2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAddr23 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr22 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr13 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtAddr12 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlCust As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShortCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents chkExcise As System.Windows.Forms.CheckBox
    Friend WithEvents txtKindAtt As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTeleNo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTeleNo4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMobNo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlVAT As System.Windows.Forms.Panel
    Friend WithEvents txtPan As System.Windows.Forms.TextBox
    Friend WithEvents txtSTNo As System.Windows.Forms.TextBox
    Friend WithEvents lblCrd As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtVATNo As System.Windows.Forms.TextBox
    Friend WithEvents txtCSTNo As System.Windows.Forms.TextBox
    Friend WithEvents txtLbt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtEmail2 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtECCNo As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbCountry1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCountry2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbCode As System.Windows.Forms.ComboBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductDetails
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.lblSup = New System.Windows.Forms.Label()
        Me.pnlProd = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtProdNM = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSize1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSize2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSize3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHSN = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTax1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTax2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTax3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOpStock = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtWQty = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.clbUnit = New System.Windows.Forms.CheckedListBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dgvSupRate = New System.Windows.Forms.DataGridView()
        Me.colSupNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSupID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSupRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAddSup = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbCust = New System.Windows.Forms.ComboBox()
        Me.txtCustRate = New System.Windows.Forms.TextBox()
        Me.btnAddCust = New System.Windows.Forms.Button()
        Me.dgvCustRate = New System.Windows.Forms.DataGridView()
        Me.colCustNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCustID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCustRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.picSave = New System.Windows.Forms.Button()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlProd.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSupRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCustRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.lblSup)
        Me.Panel1.Controls.Add(Me.pnlProd)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.dgvSupRate)
        Me.Panel1.Controls.Add(Me.btnAddSup)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.cmbCust)
        Me.Panel1.Controls.Add(Me.txtCustRate)
        Me.Panel1.Controls.Add(Me.btnAddCust)
        Me.Panel1.Controls.Add(Me.dgvCustRate)
        Me.Panel1.Controls.Add(Me.picSave)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(780, 660)
        '
        'pnlTop
        '
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top905
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(778, 40)
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(752, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabStop = False
        '
        'lblSup
        '
        Me.lblSup.AutoSize = True
        Me.lblSup.Font = New System.Drawing.Font("Segoe UI Light", 18.0!)
        Me.lblSup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSup.Location = New System.Drawing.Point(20, 45)
        Me.lblSup.Name = "lblSup"
        Me.lblSup.Text = "Add New Product Details"
        '
        'pnlProd
        '
        Me.pnlProd.Controls.Add(Me.txtProdNM)
        Me.pnlProd.Controls.Add(Me.txtCode)
        Me.pnlProd.Controls.Add(Me.txtSize1)
        Me.pnlProd.Controls.Add(Me.txtSize2)
        Me.pnlProd.Controls.Add(Me.txtSize3)
        Me.pnlProd.Controls.Add(Me.txtHSN)
        Me.pnlProd.Controls.Add(Me.cmbType)
        Me.pnlProd.Controls.Add(Me.cmbLocation)
        Me.pnlProd.Controls.Add(Me.txtDesc)
        Me.pnlProd.Controls.Add(Me.txtPrice)
        Me.pnlProd.Controls.Add(Me.txtTax1)
        Me.pnlProd.Controls.Add(Me.txtTax2)
        Me.pnlProd.Controls.Add(Me.txtTax3)
        Me.pnlProd.Controls.Add(Me.cmbUnit)
        Me.pnlProd.Controls.Add(Me.txtOpStock)
        Me.pnlProd.Controls.Add(Me.txtWQty)
        Me.pnlProd.Controls.Add(Me.Label1)
        Me.pnlProd.Controls.Add(Me.Label2)
        Me.pnlProd.Controls.Add(Me.Label3)
        Me.pnlProd.Controls.Add(Me.Label4)
        Me.pnlProd.Controls.Add(Me.Label5)
        Me.pnlProd.Controls.Add(Me.Label6)
        Me.pnlProd.Controls.Add(Me.Label7)
        Me.pnlProd.Controls.Add(Me.Label8)
        Me.pnlProd.Controls.Add(Me.Label9)
        Me.pnlProd.Controls.Add(Me.Label10)
        Me.pnlProd.Controls.Add(Me.Label11)
        Me.pnlProd.Controls.Add(Me.Label12)
        Me.pnlProd.Controls.Add(Me.Label13)
        Me.pnlProd.Controls.Add(Me.Label14)
        Me.pnlProd.Controls.Add(Me.Label15)
        Me.pnlProd.Controls.Add(Me.Label16)
        Me.pnlProd.Controls.Add(Me.Label17)
        Me.pnlProd.Controls.Add(Me.clbUnit)
        Me.pnlProd.Location = New System.Drawing.Point(10, 85)
        Me.pnlProd.Name = "pnlProd"
        Me.pnlProd.Size = New System.Drawing.Size(758, 330)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Product Name :"
        '
        'txtProdNM
        '
        Me.txtProdNM.Location = New System.Drawing.Point(130, 5)
        Me.txtProdNM.Name = "txtProdNM"
        Me.txtProdNM.Size = New System.Drawing.Size(230, 25)
        Me.txtProdNM.TabIndex = 0
        Me.txtProdNM.MaxLength = 200
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(390, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Product Code :"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(510, 5)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(230, 25)
        Me.txtCode.TabIndex = 1
        Me.txtCode.MaxLength = 200
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Size 1 :"
        '
        'txtSize1
        '
        Me.txtSize1.Location = New System.Drawing.Point(130, 43)
        Me.txtSize1.Name = "txtSize1"
        Me.txtSize1.Size = New System.Drawing.Size(230, 25)
        Me.txtSize1.TabIndex = 2
        Me.txtSize1.MaxLength = 200
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(390, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Size 2 :"
        '
        'txtSize2
        '
        Me.txtSize2.Location = New System.Drawing.Point(510, 43)
        Me.txtSize2.Name = "txtSize2"
        Me.txtSize2.Size = New System.Drawing.Size(230, 25)
        Me.txtSize2.TabIndex = 3
        Me.txtSize2.MaxLength = 200
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(10, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Size 3 :"
        '
        'txtSize3
        '
        Me.txtSize3.Location = New System.Drawing.Point(130, 81)
        Me.txtSize3.Name = "txtSize3"
        Me.txtSize3.Size = New System.Drawing.Size(230, 25)
        Me.txtSize3.TabIndex = 4
        Me.txtSize3.MaxLength = 200
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(390, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "HSN Code :"
        '
        'txtHSN
        '
        Me.txtHSN.Location = New System.Drawing.Point(510, 81)
        Me.txtHSN.Name = "txtHSN"
        Me.txtHSN.Size = New System.Drawing.Size(230, 25)
        Me.txtHSN.TabIndex = 5
        Me.txtHSN.MaxLength = 200
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(10, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Type :"
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(130, 119)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(230, 25)
        Me.cmbType.TabIndex = 6
        Me.cmbType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(390, 122)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Location :"
        '
        'cmbLocation
        '
        Me.cmbLocation.Location = New System.Drawing.Point(510, 119)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(230, 25)
        Me.cmbLocation.TabIndex = 7
        Me.cmbLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(10, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Description :"
        '
        'txtDesc
        '
        Me.txtDesc.Location = New System.Drawing.Point(130, 157)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(230, 25)
        Me.txtDesc.TabIndex = 8
        Me.txtDesc.MaxLength = 200
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(390, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Price :"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(510, 157)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(230, 25)
        Me.txtPrice.TabIndex = 9
        Me.txtPrice.MaxLength = 200
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(10, 198)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "CGST % :"
        '
        'txtTax1
        '
        Me.txtTax1.Location = New System.Drawing.Point(130, 195)
        Me.txtTax1.Name = "txtTax1"
        Me.txtTax1.Size = New System.Drawing.Size(230, 25)
        Me.txtTax1.TabIndex = 10
        Me.txtTax1.MaxLength = 200
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(390, 198)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "SGST % :"
        '
        'txtTax2
        '
        Me.txtTax2.Location = New System.Drawing.Point(510, 195)
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.Size = New System.Drawing.Size(230, 25)
        Me.txtTax2.TabIndex = 11
        Me.txtTax2.MaxLength = 200
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(10, 236)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "IGST % :"
        '
        'txtTax3
        '
        Me.txtTax3.Location = New System.Drawing.Point(130, 233)
        Me.txtTax3.Name = "txtTax3"
        Me.txtTax3.Size = New System.Drawing.Size(230, 25)
        Me.txtTax3.TabIndex = 12
        Me.txtTax3.MaxLength = 200
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(390, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Unit :"
        '
        'cmbUnit
        '
        Me.cmbUnit.Location = New System.Drawing.Point(510, 233)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(230, 25)
        Me.cmbUnit.TabIndex = 13
        Me.cmbUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(10, 274)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Opening Stock :"
        '
        'txtOpStock
        '
        Me.txtOpStock.Location = New System.Drawing.Point(130, 271)
        Me.txtOpStock.Name = "txtOpStock"
        Me.txtOpStock.Size = New System.Drawing.Size(230, 25)
        Me.txtOpStock.TabIndex = 14
        Me.txtOpStock.MaxLength = 200
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(390, 274)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Warning Qty :"
        '
        'txtWQty
        '
        Me.txtWQty.Location = New System.Drawing.Point(510, 271)
        Me.txtWQty.Name = "txtWQty"
        Me.txtWQty.Size = New System.Drawing.Size(230, 25)
        Me.txtWQty.TabIndex = 15
        Me.txtWQty.MaxLength = 200
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(10, 312)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Other Units :"
        '
        'clbUnit
        '
        Me.clbUnit.CheckOnClick = True
        Me.clbUnit.FormattingEnabled = True
        Me.clbUnit.Location = New System.Drawing.Point(130, 308)
        Me.clbUnit.MultiColumn = True
        Me.clbUnit.Name = "clbUnit"
        Me.clbUnit.Size = New System.Drawing.Size(610, 22)
        Me.clbUnit.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(20, 425)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Supplier Rates :"
        '
        'btnAddSup
        '
        Me.btnAddSup.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnAddSup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddSup.ForeColor = System.Drawing.Color.White
        Me.btnAddSup.Location = New System.Drawing.Point(270, 420)
        Me.btnAddSup.Name = "btnAddSup"
        Me.btnAddSup.Size = New System.Drawing.Size(110, 30)
        Me.btnAddSup.TabIndex = 17
        Me.btnAddSup.Text = "Suppliers..."
        Me.btnAddSup.UseVisualStyleBackColor = False
        '
        'dgvSupRate
        '
        Me.dgvSupRate.AllowUserToAddRows = False
        Me.dgvSupRate.AllowUserToResizeRows = False
        Me.dgvSupRate.BackgroundColor = System.Drawing.Color.White
        Me.dgvSupRate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSupRate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSupNM, Me.colSupID, Me.colSupRate})
        Me.dgvSupRate.Location = New System.Drawing.Point(20, 455)
        Me.dgvSupRate.Name = "dgvSupRate"
        Me.dgvSupRate.RowHeadersVisible = False
        Me.dgvSupRate.Size = New System.Drawing.Size(360, 130)
        Me.dgvSupRate.TabIndex = 18
        '
        'colSupNM
        '
        Me.colSupNM.HeaderText = "Supplier"
        Me.colSupNM.Name = "colSupNM"
        Me.colSupNM.Width = 230
        Me.colSupNM.ReadOnly = True
        '
        'colSupID
        '
        Me.colSupID.HeaderText = "SupID"
        Me.colSupID.Name = "colSupID"
        Me.colSupID.Visible = False
        Me.colSupID.ReadOnly = True
        '
        'colSupRate
        '
        Me.colSupRate.HeaderText = "Rate"
        Me.colSupRate.Name = "colSupRate"
        Me.colSupRate.Width = 100
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(400, 425)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Customer Rates :"
        '
        'cmbCust
        '
        Me.cmbCust.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCust.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCust.Location = New System.Drawing.Point(520, 422)
        Me.cmbCust.Name = "cmbCust"
        Me.cmbCust.Size = New System.Drawing.Size(130, 25)
        Me.cmbCust.TabIndex = 19
        '
        'txtCustRate
        '
        Me.txtCustRate.Location = New System.Drawing.Point(655, 422)
        Me.txtCustRate.Name = "txtCustRate"
        Me.txtCustRate.Size = New System.Drawing.Size(55, 25)
        Me.txtCustRate.TabIndex = 20
        '
        'btnAddCust
        '
        Me.btnAddCust.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnAddCust.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCust.ForeColor = System.Drawing.Color.White
        Me.btnAddCust.Location = New System.Drawing.Point(713, 420)
        Me.btnAddCust.Name = "btnAddCust"
        Me.btnAddCust.Size = New System.Drawing.Size(47, 30)
        Me.btnAddCust.TabIndex = 21
        Me.btnAddCust.Text = "Add"
        Me.btnAddCust.UseVisualStyleBackColor = False
        '
        'dgvCustRate
        '
        Me.dgvCustRate.AllowUserToAddRows = False
        Me.dgvCustRate.AllowUserToResizeRows = False
        Me.dgvCustRate.BackgroundColor = System.Drawing.Color.White
        Me.dgvCustRate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCustRate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCustNM, Me.colCustID, Me.colCustRate})
        Me.dgvCustRate.Location = New System.Drawing.Point(400, 455)
        Me.dgvCustRate.Name = "dgvCustRate"
        Me.dgvCustRate.RowHeadersVisible = False
        Me.dgvCustRate.Size = New System.Drawing.Size(360, 130)
        Me.dgvCustRate.TabIndex = 22
        '
        'colCustNM
        '
        Me.colCustNM.HeaderText = "Customer"
        Me.colCustNM.Name = "colCustNM"
        Me.colCustNM.Width = 230
        Me.colCustNM.ReadOnly = True
        '
        'colCustID
        '
        Me.colCustID.HeaderText = "CustID"
        Me.colCustID.Name = "colCustID"
        Me.colCustID.Visible = False
        Me.colCustID.ReadOnly = True
        '
        'colCustRate
        '
        Me.colCustRate.HeaderText = "Rate"
        Me.colCustRate.Name = "colCustRate"
        Me.colCustRate.Width = 100
        '
        'picSave
        '
        Me.picSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.picSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picSave.ForeColor = System.Drawing.Color.White
        Me.picSave.Location = New System.Drawing.Point(540, 600)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(100, 30)
        Me.picSave.TabIndex = 23
        Me.picSave.Text = "Save"
        Me.picSave.UseVisualStyleBackColor = False
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(650, 600)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(100, 30)
        Me.btnClos.TabIndex = 24
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom905
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(778, 15)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        '
        'ShortCutToolStripMenuItem
        '
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'frmProductDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(780, 660)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmProductDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Details"
        Me.Panel1.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlProd.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlProd.PerformLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSupRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCustRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblSup As System.Windows.Forms.Label
    Friend WithEvents pnlProd As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProdNM As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSize1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSize2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSize3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHSN As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTax1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTax2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTax3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtOpStock As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtWQty As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents clbUnit As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dgvSupRate As System.Windows.Forms.DataGridView
    Friend WithEvents colSupNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSupID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSupRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAddSup As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbCust As System.Windows.Forms.ComboBox
    Friend WithEvents txtCustRate As System.Windows.Forms.TextBox
    Friend WithEvents btnAddCust As System.Windows.Forms.Button
    Friend WithEvents dgvCustRate As System.Windows.Forms.DataGridView
    Friend WithEvents colCustNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCustID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCustRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents picSave As System.Windows.Forms.Button
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShortCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchasePending
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.dgvPend = New System.Windows.Forms.DataGridView()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.colPONo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPODt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSupp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRecd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.lblSearch)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.dgvPend)
        Me.Panel1.Controls.Add(Me.lblMsg)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(800, 460)
        Me.Panel1.Name = "Panel1"
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Size = New System.Drawing.Size(798, 32)
        Me.pnlTop.Name = "pnlTop"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(8, 5)
        Me.lblTitle.Text = "Pending Orders"
        Me.lblTitle.Name = "lblTitle"
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(770, 4)
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabStop = False
        Me.picClose.Name = "picClose"
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSearch.Location = New System.Drawing.Point(12, 45)
        Me.lblSearch.Text = "Search :"
        Me.lblSearch.Name = "lblSearch"
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSearch.Location = New System.Drawing.Point(75, 42)
        Me.txtSearch.Size = New System.Drawing.Size(300, 25)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Name = "txtSearch"
        '
        'dgvPend
        '
        Me.dgvPend.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPONo, Me.colPODt, Me.colSupp, Me.colProd, Me.colSize, Me.colOrd, Me.colRecd, Me.colBal})
        Me.dgvPend.AllowUserToAddRows = False
        Me.dgvPend.AllowUserToDeleteRows = False
        Me.dgvPend.AllowUserToResizeRows = False
        Me.dgvPend.BackgroundColor = System.Drawing.Color.White
        Me.dgvPend.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPend.EnableHeadersVisualStyles = False
        Me.dgvPend.Location = New System.Drawing.Point(12, 75)
        Me.dgvPend.MultiSelect = False
        Me.dgvPend.RowHeadersVisible = False
        Me.dgvPend.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPend.Size = New System.Drawing.Size(774, 330)
        Me.dgvPend.TabIndex = 2
        Me.dgvPend.ReadOnly = True
        Me.dgvPend.Name = "dgvPend"
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.White
        Me.lblMsg.Font = New System.Drawing.Font("Segoe UI", 24!)
        Me.lblMsg.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Location = New System.Drawing.Point(12, 110)
        Me.lblMsg.Size = New System.Drawing.Size(774, 200)
        Me.lblMsg.Text = "No Data Exist"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsg.Visible = False
        Me.lblMsg.Name = "lblMsg"
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(696, 417)
        Me.btnClos.Size = New System.Drawing.Size(90, 30)
        Me.btnClos.TabIndex = 3
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        Me.btnClos.Name = "btnClos"
        '
        'colPONo
        '
        Me.colPONo.HeaderText = "PO No."
        Me.colPONo.Name = "colPONo"
        Me.colPONo.Width = 100
        '
        'colPODt
        '
        Me.colPODt.HeaderText = "Date"
        Me.colPODt.Name = "colPODt"
        Me.colPODt.Width = 90
        '
        'colSupp
        '
        Me.colSupp.HeaderText = "Supplier"
        Me.colSupp.Name = "colSupp"
        Me.colSupp.Width = 170
        '
        'colProd
        '
        Me.colProd.HeaderText = "Product"
        Me.colProd.Name = "colProd"
        Me.colProd.Width = 160
        '
        'colSize
        '
        Me.colSize.HeaderText = "Size"
        Me.colSize.Name = "colSize"
        Me.colSize.Width = 60
        '
        'colOrd
        '
        Me.colOrd.HeaderText = "Ordered"
        Me.colOrd.Name = "colOrd"
        Me.colOrd.Width = 70
        '
        'colRecd
        '
        Me.colRecd.HeaderText = "Received"
        Me.colRecd.Name = "colRecd"
        Me.colRecd.Width = 70
        '
        'colBal
        '
        Me.colBal.HeaderText = "Balance"
        Me.colBal.Name = "colBal"
        Me.colBal.Width = 70
        '
        'frmPurchasePending
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(800, 460)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPurchasePending"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pending Orders"
        Me.Panel1.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgvPend As System.Windows.Forms.DataGridView
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents colPONo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPODt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSupp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRecd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBal As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

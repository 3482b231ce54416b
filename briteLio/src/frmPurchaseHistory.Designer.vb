<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchaseHistory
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
        Me.lblProd = New System.Windows.Forms.Label()
        Me.dgvHist = New System.Windows.Forms.DataGridView()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.colGRNNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGRNDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSupp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPONo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvHist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.lblProd)
        Me.Panel1.Controls.Add(Me.dgvHist)
        Me.Panel1.Controls.Add(Me.lblMsg)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(760, 440)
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
        Me.pnlTop.Size = New System.Drawing.Size(758, 32)
        Me.pnlTop.Name = "pnlTop"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(8, 5)
        Me.lblTitle.Text = "Purchase History"
        Me.lblTitle.Name = "lblTitle"
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(730, 4)
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabStop = False
        Me.picClose.Name = "picClose"
        '
        'lblProd
        '
        Me.lblProd.AutoSize = True
        Me.lblProd.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblProd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblProd.Location = New System.Drawing.Point(12, 42)
        Me.lblProd.Text = ""
        Me.lblProd.Name = "lblProd"
        '
        'dgvHist
        '
        Me.dgvHist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colGRNNo, Me.colGRNDt, Me.colSupp, Me.colPONo, Me.colBillNo, Me.colQty, Me.colRate, Me.colAmt})
        Me.dgvHist.AllowUserToAddRows = False
        Me.dgvHist.AllowUserToDeleteRows = False
        Me.dgvHist.AllowUserToResizeRows = False
        Me.dgvHist.BackgroundColor = System.Drawing.Color.White
        Me.dgvHist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHist.EnableHeadersVisualStyles = False
        Me.dgvHist.Location = New System.Drawing.Point(12, 70)
        Me.dgvHist.MultiSelect = False
        Me.dgvHist.RowHeadersVisible = False
        Me.dgvHist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHist.Size = New System.Drawing.Size(734, 320)
        Me.dgvHist.TabIndex = 2
        Me.dgvHist.ReadOnly = True
        Me.dgvHist.Name = "dgvHist"
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.White
        Me.lblMsg.Font = New System.Drawing.Font("Segoe UI", 24!)
        Me.lblMsg.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Location = New System.Drawing.Point(12, 100)
        Me.lblMsg.Size = New System.Drawing.Size(734, 200)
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
        Me.btnClos.Location = New System.Drawing.Point(656, 398)
        Me.btnClos.Size = New System.Drawing.Size(90, 30)
        Me.btnClos.TabIndex = 3
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        Me.btnClos.Name = "btnClos"
        '
        'colGRNNo
        '
        Me.colGRNNo.HeaderText = "GRN No."
        Me.colGRNNo.Name = "colGRNNo"
        Me.colGRNNo.Width = 100
        '
        'colGRNDt
        '
        Me.colGRNDt.HeaderText = "Date"
        Me.colGRNDt.Name = "colGRNDt"
        Me.colGRNDt.Width = 90
        '
        'colSupp
        '
        Me.colSupp.HeaderText = "Supplier"
        Me.colSupp.Name = "colSupp"
        Me.colSupp.Width = 180
        '
        'colPONo
        '
        Me.colPONo.HeaderText = "PO No."
        Me.colPONo.Name = "colPONo"
        Me.colPONo.Width = 100
        '
        'colBillNo
        '
        Me.colBillNo.HeaderText = "Bill No."
        Me.colBillNo.Name = "colBillNo"
        Me.colBillNo.Width = 90
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.Width = 60
        '
        'colRate
        '
        Me.colRate.HeaderText = "Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.Width = 70
        '
        'colAmt
        '
        Me.colAmt.HeaderText = "Amount"
        Me.colAmt.Name = "colAmt"
        Me.colAmt.Width = 80
        '
        'frmPurchaseHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(760, 440)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPurchaseHistory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purchase History"
        Me.Panel1.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvHist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblProd As System.Windows.Forms.Label
    Friend WithEvents dgvHist As System.Windows.Forms.DataGridView
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents colGRNNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGRNDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSupp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPONo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmt As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

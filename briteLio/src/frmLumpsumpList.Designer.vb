<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLumpsumpList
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.lblHead = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnShow = New System.Windows.Forms.PictureBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.dgvLump = New System.Windows.Forms.DataGridView()
        Me.colLumpID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDocs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPartyID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCr = New System.Windows.Forms.Label()
        Me.dgvRows = New System.Windows.Forms.DataGridView()
        Me.colRcptID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRcptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDocNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRcptAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvLump, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.lblHead)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.dgvLump)
        Me.Panel1.Controls.Add(Me.lblCr)
        Me.Panel1.Controls.Add(Me.dgvRows)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Size = New System.Drawing.Size(700, 600)
        Me.Panel1.TabIndex = 23
        Me.Panel1.Name = "Panel1"
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top613
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Size = New System.Drawing.Size(698, 55)
        Me.pnlTop.TabIndex = 1170
        Me.pnlTop.Name = "pnlTop"
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(672, 1)
        Me.picClose.Size = New System.Drawing.Size(23, 23)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        Me.picClose.Name = "picClose"
        '
        'lblHead
        '
        Me.lblHead.AutoSize = True
        Me.lblHead.BackColor = System.Drawing.Color.Transparent
        Me.lblHead.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.lblHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblHead.Location = New System.Drawing.Point(20, 69)
        Me.lblHead.Size = New System.Drawing.Size(224, 41)
        Me.lblHead.TabIndex = 1178
        Me.lblHead.Text = "Payment List"
        Me.lblHead.Name = "lblHead"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(27, 113)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(559, 55)
        Me.FlowLayoutPanel1.TabIndex = 1173
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnShow)
        Me.Panel3.Controls.Add(Me.txtSearch)
        Me.Panel3.BackgroundImage = My.Resources.Resources.Search_BG
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Size = New System.Drawing.Size(339, 50)
        Me.Panel3.TabIndex = 9
        Me.Panel3.Name = "Panel3"
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.Transparent
        Me.btnShow.BackgroundImage = My.Resources.Resources.Search_Button
        Me.btnShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShow.Location = New System.Drawing.Point(278, 6)
        Me.btnShow.Size = New System.Drawing.Size(40, 40)
        Me.btnShow.TabIndex = 8
        Me.btnShow.TabStop = False
        Me.btnShow.Name = "btnShow"
        Me.ToolTip1.SetToolTip(Me.btnShow, "Search on Enter")
        '
        'txtSearch
        '
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSearch.Location = New System.Drawing.Point(22, 13)
        Me.txtSearch.Size = New System.Drawing.Size(247, 25)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Name = "txtSearch"
        Me.ToolTip1.SetToolTip(Me.txtSearch, "Search On Enter")
        '
        'dgvLump
        '
        Me.dgvLump.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLumpID, Me.colParty, Me.colDate, Me.colDocs, Me.colAmt, Me.colPartyID})
        Me.dgvLump.AllowUserToAddRows = False
        Me.dgvLump.AllowUserToDeleteRows = False
        Me.dgvLump.AllowUserToResizeRows = False
        Me.dgvLump.BackgroundColor = System.Drawing.Color.White
        Me.dgvLump.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvLump.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgvLump.EnableHeadersVisualStyles = False
        Me.dgvLump.Location = New System.Drawing.Point(27, 175)
        Me.dgvLump.MultiSelect = False
        Me.dgvLump.ReadOnly = True
        Me.dgvLump.RowHeadersVisible = False
        Me.dgvLump.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLump.Size = New System.Drawing.Size(646, 200)
        Me.dgvLump.TabIndex = 1
        Me.dgvLump.Name = "dgvLump"
        '
        'colLumpID
        '
        Me.colLumpID.HeaderText = "ID"
        Me.colLumpID.ReadOnly = True
        Me.colLumpID.Width = 80
        Me.colLumpID.Visible = False
        Me.colLumpID.Name = "colLumpID"
        '
        'colParty
        '
        Me.colParty.HeaderText = "Customer Name"
        Me.colParty.ReadOnly = True
        Me.colParty.Width = 250
        Me.colParty.Name = "colParty"
        '
        'colDate
        '
        Me.colDate.HeaderText = "Date"
        Me.colDate.ReadOnly = True
        Me.colDate.Width = 90
        Me.colDate.Name = "colDate"
        '
        'colDocs
        '
        Me.colDocs.HeaderText = "Documents"
        Me.colDocs.ReadOnly = True
        Me.colDocs.Width = 90
        Me.colDocs.Name = "colDocs"
        '
        'colAmt
        '
        Me.colAmt.HeaderText = "Amount"
        Me.colAmt.ReadOnly = True
        Me.colAmt.Width = 110
        Me.colAmt.Name = "colAmt"
        '
        'colPartyID
        '
        Me.colPartyID.HeaderText = "PartyID"
        Me.colPartyID.ReadOnly = True
        Me.colPartyID.Width = 80
        Me.colPartyID.Visible = False
        Me.colPartyID.Name = "colPartyID"
        '
        'lblCr
        '
        Me.lblCr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCr.Location = New System.Drawing.Point(27, 382)
        Me.lblCr.Size = New System.Drawing.Size(400, 21)
        Me.lblCr.TabIndex = 0
        Me.lblCr.Text = ""
        Me.lblCr.Name = "lblCr"
        '
        'dgvRows
        '
        Me.dgvRows.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRcptID, Me.colRcptNo, Me.colDocNo, Me.colRcptAmt, Me.colMode, Me.colStatus})
        Me.dgvRows.AllowUserToAddRows = False
        Me.dgvRows.AllowUserToDeleteRows = False
        Me.dgvRows.AllowUserToResizeRows = False
        Me.dgvRows.BackgroundColor = System.Drawing.Color.White
        Me.dgvRows.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvRows.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRows.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgvRows.EnableHeadersVisualStyles = False
        Me.dgvRows.Location = New System.Drawing.Point(27, 408)
        Me.dgvRows.MultiSelect = False
        Me.dgvRows.ReadOnly = True
        Me.dgvRows.RowHeadersVisible = False
        Me.dgvRows.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRows.Size = New System.Drawing.Size(646, 155)
        Me.dgvRows.TabIndex = 2
        Me.dgvRows.Name = "dgvRows"
        '
        'colRcptID
        '
        Me.colRcptID.HeaderText = "ID"
        Me.colRcptID.ReadOnly = True
        Me.colRcptID.Width = 80
        Me.colRcptID.Visible = False
        Me.colRcptID.Name = "colRcptID"
        '
        'colRcptNo
        '
        Me.colRcptNo.HeaderText = "Voucher No."
        Me.colRcptNo.ReadOnly = True
        Me.colRcptNo.Width = 100
        Me.colRcptNo.Name = "colRcptNo"
        '
        'colDocNo
        '
        Me.colDocNo.HeaderText = "Inv No."
        Me.colDocNo.ReadOnly = True
        Me.colDocNo.Width = 110
        Me.colDocNo.Name = "colDocNo"
        '
        'colRcptAmt
        '
        Me.colRcptAmt.HeaderText = "Amount"
        Me.colRcptAmt.ReadOnly = True
        Me.colRcptAmt.Width = 110
        Me.colRcptAmt.Name = "colRcptAmt"
        '
        'colMode
        '
        Me.colMode.HeaderText = "Mode"
        Me.colMode.ReadOnly = True
        Me.colMode.Width = 110
        Me.colMode.Name = "colMode"
        '
        'colStatus
        '
        Me.colStatus.HeaderText = "Status"
        Me.colStatus.ReadOnly = True
        Me.colStatus.Width = 80
        Me.colStatus.Name = "colStatus"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(642, 636)
        Me.Button1.Size = New System.Drawing.Size(82, 30)
        Me.Button1.TabIndex = 1175
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Name = "Button1"
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom613
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 573)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Size = New System.Drawing.Size(698, 25)
        Me.pnlBottom.TabIndex = 1174
        Me.pnlBottom.Name = "pnlBottom"
        '
        'ToolTip1
        '
        '
        'frmLumpsumpList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(700, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmLumpsumpList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment List"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvLump, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnShow As System.Windows.Forms.PictureBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgvLump As System.Windows.Forms.DataGridView
    Friend WithEvents colLumpID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDocs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPartyID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCr As System.Windows.Forms.Label
    Friend WithEvents dgvRows As System.Windows.Forms.DataGridView
    Friend WithEvents colRcptID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRcptNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRcptAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class

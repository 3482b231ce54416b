<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchase_List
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
        Me.btnShow = New System.Windows.Forms.PictureBox()
        Me.lblShow = New System.Windows.Forms.Label()
        Me.cmbPages = New System.Windows.Forms.ComboBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.picEdit = New System.Windows.Forms.PictureBox()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.picPrint = New System.Windows.Forms.PictureBox()
        Me.dgvInv = New System.Windows.Forms.DataGridView()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.colPOID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPONo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPODt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSupp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colReqNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDelType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.lblSearch)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.btnShow)
        Me.Panel1.Controls.Add(Me.lblShow)
        Me.Panel1.Controls.Add(Me.cmbPages)
        Me.Panel1.Controls.Add(Me.picAdd)
        Me.Panel1.Controls.Add(Me.picEdit)
        Me.Panel1.Controls.Add(Me.picDelete)
        Me.Panel1.Controls.Add(Me.picPrint)
        Me.Panel1.Controls.Add(Me.dgvInv)
        Me.Panel1.Controls.Add(Me.lblMsg)
        Me.Panel1.Controls.Add(Me.picLoading)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(820, 540)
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
        Me.pnlTop.Size = New System.Drawing.Size(818, 32)
        Me.pnlTop.Name = "pnlTop"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(8, 5)
        Me.lblTitle.Text = "Purchase Order List"
        Me.lblTitle.Name = "lblTitle"
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(790, 4)
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabStop = False
        Me.picClose.Name = "picClose"
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSearch.Location = New System.Drawing.Point(12, 48)
        Me.lblSearch.Text = "Search :"
        Me.lblSearch.Name = "lblSearch"
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSearch.Location = New System.Drawing.Point(75, 45)
        Me.txtSearch.Size = New System.Drawing.Size(260, 25)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Name = "txtSearch"
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.Transparent
        Me.btnShow.BackgroundImage = My.Resources.Resources.Search_Button
        Me.btnShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShow.Location = New System.Drawing.Point(340, 42)
        Me.btnShow.Size = New System.Drawing.Size(32, 32)
        Me.btnShow.TabIndex = 1
        Me.btnShow.TabStop = False
        Me.btnShow.Name = "btnShow"
        '
        'lblShow
        '
        Me.lblShow.AutoSize = True
        Me.lblShow.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblShow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblShow.Location = New System.Drawing.Point(390, 48)
        Me.lblShow.Text = "Show :"
        Me.lblShow.Name = "lblShow"
        '
        'cmbPages
        '
        Me.cmbPages.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbPages.Location = New System.Drawing.Point(440, 45)
        Me.cmbPages.Size = New System.Drawing.Size(70, 25)
        Me.cmbPages.TabIndex = 2
        Me.cmbPages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPages.Name = "cmbPages"
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.Color.Transparent
        Me.picAdd.BackgroundImage = My.Resources.Resources.Add_N
        Me.picAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAdd.Location = New System.Drawing.Point(620, 42)
        Me.picAdd.Size = New System.Drawing.Size(32, 32)
        Me.picAdd.TabIndex = 3
        Me.picAdd.TabStop = False
        Me.picAdd.Name = "picAdd"
        '
        'picEdit
        '
        Me.picEdit.BackColor = System.Drawing.Color.Transparent
        Me.picEdit.BackgroundImage = My.Resources.Resources.Edit_New
        Me.picEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picEdit.Location = New System.Drawing.Point(665, 42)
        Me.picEdit.Size = New System.Drawing.Size(32, 32)
        Me.picEdit.TabIndex = 4
        Me.picEdit.TabStop = False
        Me.picEdit.Name = "picEdit"
        '
        'picDelete
        '
        Me.picDelete.BackColor = System.Drawing.Color.Transparent
        Me.picDelete.BackgroundImage = My.Resources.Resources.Delete_N
        Me.picDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDelete.Location = New System.Drawing.Point(710, 42)
        Me.picDelete.Size = New System.Drawing.Size(32, 32)
        Me.picDelete.TabIndex = 5
        Me.picDelete.TabStop = False
        Me.picDelete.Name = "picDelete"
        '
        'picPrint
        '
        Me.picPrint.BackColor = System.Drawing.Color.Transparent
        Me.picPrint.BackgroundImage = My.Resources.Resources.Print_N
        Me.picPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPrint.Location = New System.Drawing.Point(755, 42)
        Me.picPrint.Size = New System.Drawing.Size(32, 32)
        Me.picPrint.TabIndex = 6
        Me.picPrint.TabStop = False
        Me.picPrint.Name = "picPrint"
        '
        'dgvInv
        '
        Me.dgvInv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPOID, Me.colPONo, Me.colPODt, Me.colSupp, Me.colReqNo, Me.colDelType, Me.colAmt})
        Me.dgvInv.AllowUserToAddRows = False
        Me.dgvInv.AllowUserToDeleteRows = False
        Me.dgvInv.AllowUserToResizeRows = False
        Me.dgvInv.BackgroundColor = System.Drawing.Color.White
        Me.dgvInv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInv.EnableHeadersVisualStyles = False
        Me.dgvInv.Location = New System.Drawing.Point(12, 85)
        Me.dgvInv.MultiSelect = False
        Me.dgvInv.RowHeadersVisible = False
        Me.dgvInv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvInv.Size = New System.Drawing.Size(794, 400)
        Me.dgvInv.TabIndex = 2
        Me.dgvInv.ReadOnly = True
        Me.dgvInv.Name = "dgvInv"
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.White
        Me.lblMsg.Font = New System.Drawing.Font("Segoe UI", 24!)
        Me.lblMsg.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Location = New System.Drawing.Point(12, 150)
        Me.lblMsg.Size = New System.Drawing.Size(794, 200)
        Me.lblMsg.Text = "No Data Exist"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsg.Visible = False
        Me.lblMsg.Name = "lblMsg"
        '
        'picLoading
        '
        Me.picLoading.BackColor = System.Drawing.Color.Transparent
        Me.picLoading.Location = New System.Drawing.Point(380, 250)
        Me.picLoading.Size = New System.Drawing.Size(60, 60)
        Me.picLoading.TabStop = False
        Me.picLoading.Visible = False
        Me.picLoading.Name = "picLoading"
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(716, 497)
        Me.btnClos.Size = New System.Drawing.Size(90, 30)
        Me.btnClos.TabIndex = 7
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        Me.btnClos.Name = "btnClos"
        '
        'colPOID
        '
        Me.colPOID.HeaderText = "Id"
        Me.colPOID.Name = "colPOID"
        Me.colPOID.Width = 40
        Me.colPOID.Visible = False
        '
        'colPONo
        '
        Me.colPONo.HeaderText = "PO No."
        Me.colPONo.Name = "colPONo"
        Me.colPONo.Width = 110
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
        Me.colSupp.Width = 220
        '
        'colReqNo
        '
        Me.colReqNo.HeaderText = "Req. No."
        Me.colReqNo.Name = "colReqNo"
        Me.colReqNo.Width = 110
        '
        'colDelType
        '
        Me.colDelType.HeaderText = "Delivery"
        Me.colDelType.Name = "colDelType"
        Me.colDelType.Width = 110
        '
        'colAmt
        '
        Me.colAmt.HeaderText = "Amount"
        Me.colAmt.Name = "colAmt"
        Me.colAmt.Width = 110
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.PrintToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'frmPurchase_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(820, 540)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmPurchase_List"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purchase Order List"
        Me.Panel1.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnShow As System.Windows.Forms.PictureBox
    Friend WithEvents lblShow As System.Windows.Forms.Label
    Friend WithEvents cmbPages As System.Windows.Forms.ComboBox
    Friend WithEvents picAdd As System.Windows.Forms.PictureBox
    Friend WithEvents picEdit As System.Windows.Forms.PictureBox
    Friend WithEvents picDelete As System.Windows.Forms.PictureBox
    Friend WithEvents picPrint As System.Windows.Forms.PictureBox
    Friend WithEvents dgvInv As System.Windows.Forms.DataGridView
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents colPOID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPONo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPODt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSupp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colReqNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDelType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

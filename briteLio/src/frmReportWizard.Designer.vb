Partial Public Class frmReportWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    ' It creates and lays out the controls that frmReportWizard.vb declares. dgvData only holds the
    ' rows that the reports read, so it is not shown; the product list has no handler in the code,
    ' so it is not shown either.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.cmbRptNm = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbPeriod = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblCriteria1 = New System.Windows.Forms.Label()
        Me.cmbCrit1 = New System.Windows.Forms.ComboBox()
        Me.pnlCustGrp = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblGrping = New System.Windows.Forms.Label()
        Me.chkGroup = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkPrd = New System.Windows.Forms.CheckBox()
        Me.chkListProd = New System.Windows.Forms.CheckedListBox()
        Me.picPrint = New System.Windows.Forms.Button()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.dgvData = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisibilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlCustGrp.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.picLoading)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.dgvData)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(613, 400)
        Me.Panel1.TabIndex = 0
        '
        'pnlTop
        '
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top613
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Controls.Add(Me.PictureBox1)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(611, 55)
        Me.pnlTop.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Print_N
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(8, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(46, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Report Wizard"
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(585, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabIndex = 2
        Me.picClose.TabStop = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom613
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBottom.Controls.Add(Me.btnClos)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 373)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(611, 25)
        Me.pnlBottom.TabIndex = 3
        '
        'btnClos
        '
        ' The form's CancelButton: it sits below the panel's visible height and is reached by Esc.
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.Location = New System.Drawing.Point(0, 70)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(75, 23)
        Me.btnClos.TabIndex = 0
        Me.btnClos.TabStop = False
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label101)
        Me.Panel2.Controls.Add(Me.cmbRptNm)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cmbPeriod)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.dtpStart)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.dtpEnd)
        Me.Panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel2.Controls.Add(Me.pnlCustGrp)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.chkPrd)
        Me.Panel2.Controls.Add(Me.chkListProd)
        Me.Panel2.Controls.Add(Me.picPrint)
        Me.Panel2.Location = New System.Drawing.Point(10, 65)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(590, 300)
        Me.Panel2.TabIndex = 1
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(15, 18)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(78, 15)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "Report Name"
        '
        'cmbRptNm
        '
        ' The list is the same as Load builds from the rights, so that a caller can pick a report
        ' by its text or index before the form is shown.
        Me.cmbRptNm.FormattingEnabled = True
        Me.cmbRptNm.Items.AddRange(New Object() {"Customer Ph. Book", "Supplier Ph. Book", "Supplier Payment", "Customer Payment", "Stock Report", "Low Level Stock Report", "Purchase Report", "Purchase Item Wise Report", "GRN Report", "Sales Report", "Sales Item Wise Report", "Material Pending Report", "Product Ranking Report", "Customer Ledger Report", "Supplier Ledger Report", "Liability Report", "OutStanding Report", "GSTR1 Report"})
        Me.cmbRptNm.Location = New System.Drawing.Point(130, 15)
        Me.cmbRptNm.Name = "cmbRptNm"
        Me.cmbRptNm.Size = New System.Drawing.Size(300, 23)
        Me.cmbRptNm.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Period"
        '
        'cmbPeriod
        '
        Me.cmbPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeriod.FormattingEnabled = True
        Me.cmbPeriod.Location = New System.Drawing.Point(130, 50)
        Me.cmbPeriod.Name = "cmbPeriod"
        Me.cmbPeriod.Size = New System.Drawing.Size(300, 23)
        Me.cmbPeriod.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "From"
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "dd/MM/yyyy"
        Me.dtpStart.Enabled = False
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(130, 85)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(120, 23)
        Me.dtpStart.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(270, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "To"
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "dd/MM/yyyy"
        Me.dtpEnd.Enabled = False
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(310, 85)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(120, 23)
        Me.dtpEnd.TabIndex = 7
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCriteria1)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmbCrit1)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 118)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(560, 32)
        Me.FlowLayoutPanel1.TabIndex = 8
        '
        'lblCriteria1
        '
        Me.lblCriteria1.Location = New System.Drawing.Point(3, 3)
        Me.lblCriteria1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblCriteria1.Name = "lblCriteria1"
        Me.lblCriteria1.Size = New System.Drawing.Size(109, 20)
        Me.lblCriteria1.TabIndex = 0
        Me.lblCriteria1.Text = "Customer"
        Me.lblCriteria1.Visible = False
        '
        'cmbCrit1
        '
        Me.cmbCrit1.FormattingEnabled = True
        Me.cmbCrit1.Location = New System.Drawing.Point(118, 3)
        Me.cmbCrit1.Name = "cmbCrit1"
        Me.cmbCrit1.Size = New System.Drawing.Size(300, 23)
        Me.cmbCrit1.TabIndex = 1
        Me.cmbCrit1.Visible = False
        '
        'pnlCustGrp
        '
        Me.pnlCustGrp.Controls.Add(Me.lblGrping)
        Me.pnlCustGrp.Controls.Add(Me.chkGroup)
        Me.pnlCustGrp.Location = New System.Drawing.Point(12, 155)
        Me.pnlCustGrp.Name = "pnlCustGrp"
        Me.pnlCustGrp.Size = New System.Drawing.Size(560, 30)
        Me.pnlCustGrp.TabIndex = 9
        '
        'lblGrping
        '
        Me.lblGrping.Location = New System.Drawing.Point(3, 3)
        Me.lblGrping.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblGrping.Name = "lblGrping"
        Me.lblGrping.Size = New System.Drawing.Size(109, 20)
        Me.lblGrping.TabIndex = 0
        Me.lblGrping.Text = "Group By"
        '
        'chkGroup
        '
        Me.chkGroup.AutoSize = True
        Me.chkGroup.Location = New System.Drawing.Point(118, 3)
        Me.chkGroup.Name = "chkGroup"
        Me.chkGroup.Size = New System.Drawing.Size(108, 19)
        Me.chkGroup.TabIndex = 1
        Me.chkGroup.Text = "Customer Name"
        Me.chkGroup.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Product"
        Me.Label5.Visible = False
        '
        'chkPrd
        '
        Me.chkPrd.AutoSize = True
        Me.chkPrd.Location = New System.Drawing.Point(110, 195)
        Me.chkPrd.Name = "chkPrd"
        Me.chkPrd.Size = New System.Drawing.Size(15, 14)
        Me.chkPrd.TabIndex = 11
        Me.chkPrd.UseVisualStyleBackColor = True
        Me.chkPrd.Visible = False
        '
        'chkListProd
        '
        Me.chkListProd.CheckOnClick = True
        Me.chkListProd.Enabled = False
        Me.chkListProd.FormattingEnabled = True
        Me.chkListProd.Location = New System.Drawing.Point(130, 192)
        Me.chkListProd.Name = "chkListProd"
        Me.chkListProd.Size = New System.Drawing.Size(300, 58)
        Me.chkListProd.TabIndex = 12
        Me.chkListProd.Visible = False
        '
        'picPrint
        '
        Me.picPrint.BackColor = System.Drawing.Color.White
        Me.picPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPrint.Location = New System.Drawing.Point(470, 255)
        Me.picPrint.Name = "picPrint"
        Me.picPrint.Size = New System.Drawing.Size(100, 32)
        Me.picPrint.TabIndex = 13
        Me.picPrint.Text = "Print"
        Me.picPrint.UseVisualStyleBackColor = False
        '
        'picLoading
        '
        Me.picLoading.BackColor = System.Drawing.Color.White
        Me.picLoading.Image = My.Resources.Resources.Processing_GIF
        Me.picLoading.Location = New System.Drawing.Point(282, 300)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(48, 49)
        Me.picLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picLoading.TabIndex = 4
        Me.picLoading.TabStop = False
        Me.picLoading.Visible = False
        '
        'dgvData
        '
        ' The rows of the chosen report; the report classes read them by column index.
        Me.dgvData.AllowUserToAddRows = False
        Me.dgvData.AllowUserToDeleteRows = False
        Me.dgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvData.Location = New System.Drawing.Point(10, 65)
        Me.dgvData.Name = "dgvData"
        Me.dgvData.Size = New System.Drawing.Size(590, 300)
        Me.dgvData.TabIndex = 5
        Me.dgvData.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(613, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.VisibilityToolStripMenuItem})
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(34, 20)
        Me.ListToolStripMenuItem.Text = "list"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'VisibilityToolStripMenuItem
        '
        Me.VisibilityToolStripMenuItem.Name = "VisibilityToolStripMenuItem"
        Me.VisibilityToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.VisibilityToolStripMenuItem.Text = "Visibility"
        '
        'frmReportWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(613, 400)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmReportWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Wizard"
        Me.Panel1.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlCustGrp.ResumeLayout(False)
        Me.pnlCustGrp.PerformLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

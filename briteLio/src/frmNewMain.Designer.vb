Partial Class frmNewMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewMain))
        Me.pnlMenu = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.PartyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewCustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerLilstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContractorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewContrToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContractorListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WorkerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.WorkerListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContractorPhBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewSupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupplierListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RawProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RawProductListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PendingOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.POReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GRNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewGRNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GRNListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateGRNNOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChallanOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewChallanToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ChallanListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ChallanPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InvoiceLisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InvoicePreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CrdNewNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditNoteListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitNtoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DbtNewNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitNoteListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitNotePreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoucherDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoucherListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ApplyPaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PaymentLIstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerPhBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupplierPhBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert1 = New System.Windows.Forms.ToolStripSeparator
        Me.StockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LowLevelStockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert2 = New System.Windows.Forms.ToolStripSeparator
        Me.PurchaseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseItemWiseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GRNReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert3 = New System.Windows.Forms.ToolStripSeparator
        Me.SalesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesItemWiseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert4 = New System.Windows.Forms.ToolStripSeparator
        Me.SupplierPaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerPaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert5 = New System.Windows.Forms.ToolStripSeparator
        Me.MaterialPendingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductRankingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert6 = New System.Windows.Forms.ToolStripSeparator
        Me.CustomerLedgerReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupplierLedgerReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert7 = New System.Windows.Forms.ToolStripSeparator
        Me.LiabilityReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OutStandingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tlSepert8 = New System.Windows.Forms.ToolStripSeparator
        Me.GSTR1ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShortcutKeysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FinaYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.UnitDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnitListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.TaxDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TaxListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmailSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MegeDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApplyFormulaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckForUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.calDt = New System.Windows.Forms.MonthCalendar
        Me.tblInner = New System.Windows.Forms.TableLayoutPanel
        Me.pnlCal = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblLogNm = New System.Windows.Forms.Label
        Me.lblWorkYr = New System.Windows.Forms.Label
        Me.tblDataMain = New System.Windows.Forms.TableLayoutPanel
        Me.pnlStockList = New System.Windows.Forms.Panel
        Me.lblMsg = New System.Windows.Forms.Label
        Me.dgvLiveLst = New System.Windows.Forms.DataGridView
        Me.pnlPage = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbPages = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.pnlModeDetails = New System.Windows.Forms.Panel
        Me.pnlTagTrail = New System.Windows.Forms.Panel
        Me.lblTag = New System.Windows.Forms.Label
        Me.pnlTagLin = New System.Windows.Forms.Panel
        Me.pnlContTrial = New System.Windows.Forms.Panel
        Me.lblTrialDaysLeft = New System.Windows.Forms.Label
        Me.btnRegister = New System.Windows.Forms.Button
        Me.TimerProgMinus = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAutoHide = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProgressive = New System.Windows.Forms.Timer(Me.components)
        Me.timRmder = New System.Windows.Forms.Timer(Me.components)
        Me.timAutoBk = New System.Windows.Forms.Timer(Me.components)
        Me.picPnlClose = New System.Windows.Forms.PictureBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblfullDAte = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSeleDt = New System.Windows.Forms.Label
        Me.lblPreMon = New System.Windows.Forms.Label
        Me.lblNxtMon = New System.Windows.Forms.Label
        Me.lblPreDt = New System.Windows.Forms.Label
        Me.lblNxDt = New System.Windows.Forms.Label
        Me.lblYear = New System.Windows.Forms.Label
        Me.lblDay = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblMonth = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnShow = New System.Windows.Forms.PictureBox
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblCompNm = New System.Windows.Forms.Label
        Me.picMin = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportCustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlMenu.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tblInner.SuspendLayout()
        Me.pnlCal.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tblDataMain.SuspendLayout()
        Me.pnlStockList.SuspendLayout()
        CType(Me.dgvLiveLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPage.SuspendLayout()
        Me.pnlModeDetails.SuspendLayout()
        Me.pnlTagTrail.SuspendLayout()
        Me.pnlContTrial.SuspendLayout()
        CType(Me.picPnlClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.Controls.Add(Me.MenuStrip1)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMenu.Location = New System.Drawing.Point(0, 76)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(1022, 26)
        Me.pnlMenu.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PartyToolStripMenuItem, Me.ProductDetailsToolStripMenuItem, Me.PurchaseOrderToolStripMenuItem, Me.GRNToolStripMenuItem, Me.ChallanOrderToolStripMenuItem, Me.InvoiceToolStripMenuItem, Me.CreditNoteToolStripMenuItem, Me.DebitNtoteToolStripMenuItem, Me.VoucherDetailsToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.SettingToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1022, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PartyToolStripMenuItem
        '
        Me.PartyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerToolStripMenuItem, Me.SupplierToolStripMenuItem, Me.ContractorToolStripMenuItem, Me.WorkerToolStripMenuItem})
        Me.PartyToolStripMenuItem.Name = "PartyToolStripMenuItem"
        Me.PartyToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.PartyToolStripMenuItem.Text = "Paty Master"
        '
        'CustomerToolStripMenuItem
        '
        Me.CustomerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewCustToolStripMenuItem, Me.CustomerLilstToolStripMenuItem})
        Me.CustomerToolStripMenuItem.Name = "CustomerToolStripMenuItem"
        Me.CustomerToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.CustomerToolStripMenuItem.Text = "Customer"
        '
        'AddNewCustToolStripMenuItem
        '
        Me.AddNewCustToolStripMenuItem.Name = "AddNewCustToolStripMenuItem"
        Me.AddNewCustToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.AddNewCustToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AddNewCustToolStripMenuItem.Text = "Add New"
        '
        'CustomerLilstToolStripMenuItem
        '
        Me.CustomerLilstToolStripMenuItem.Name = "CustomerLilstToolStripMenuItem"
        Me.CustomerLilstToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CustomerLilstToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.CustomerLilstToolStripMenuItem.Text = "Customer List"
        '
        'SupplierToolStripMenuItem
        '
        Me.SupplierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewSupToolStripMenuItem, Me.SupplierListToolStripMenuItem})
        Me.SupplierToolStripMenuItem.Name = "SupplierToolStripMenuItem"
        Me.SupplierToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SupplierToolStripMenuItem.Text = "Supplier"
        '
        'AddNewSupToolStripMenuItem
        '
        Me.AddNewSupToolStripMenuItem.Name = "AddNewSupToolStripMenuItem"
        Me.AddNewSupToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.AddNewSupToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AddNewSupToolStripMenuItem.Text = "Add New"
        '
        'SupplierListToolStripMenuItem
        '
        Me.SupplierListToolStripMenuItem.Name = "SupplierListToolStripMenuItem"
        Me.SupplierListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SupplierListToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SupplierListToolStripMenuItem.Text = "Supplier List"
        '
        'ContractorToolStripMenuItem
        '
        Me.ContractorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewContrToolStripMenuItem2, Me.ContractorListToolStripMenuItem})
        Me.ContractorToolStripMenuItem.Name = "ContractorToolStripMenuItem"
        Me.ContractorToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ContractorToolStripMenuItem.Text = "Contractor"
        '
        'AddNewContrToolStripMenuItem2
        '
        Me.AddNewContrToolStripMenuItem2.Name = "AddNewContrToolStripMenuItem2"
        Me.AddNewContrToolStripMenuItem2.Size = New System.Drawing.Size(189, 22)
        Me.AddNewContrToolStripMenuItem2.Text = "Add New"
        '
        'ContractorListToolStripMenuItem
        '
        Me.ContractorListToolStripMenuItem.Name = "ContractorListToolStripMenuItem"
        Me.ContractorListToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ContractorListToolStripMenuItem.Text = "Contractor List"
        '
        'WorkerToolStripMenuItem
        '
        Me.WorkerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewToolStripMenuItem8, Me.WorkerListToolStripMenuItem})
        Me.WorkerToolStripMenuItem.Name = "WorkerToolStripMenuItem"
        Me.WorkerToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.WorkerToolStripMenuItem.Text = "Worker"
        '
        'AddNewToolStripMenuItem8
        '
        Me.AddNewToolStripMenuItem8.Name = "AddNewToolStripMenuItem8"
        Me.AddNewToolStripMenuItem8.Size = New System.Drawing.Size(189, 22)
        Me.AddNewToolStripMenuItem8.Text = "Add New"
        '
        'WorkerListToolStripMenuItem
        '
        Me.WorkerListToolStripMenuItem.Name = "WorkerListToolStripMenuItem"
        Me.WorkerListToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.WorkerListToolStripMenuItem.Text = "Worker List"
        '
        'ProductDetailsToolStripMenuItem
        '
        Me.ProductDetailsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RawProductToolStripMenuItem, Me.RawProductListToolStripMenuItem})
        Me.ProductDetailsToolStripMenuItem.Name = "ProductDetailsToolStripMenuItem"
        Me.ProductDetailsToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.ProductDetailsToolStripMenuItem.Text = "Product Details"
        '
        'RawProductToolStripMenuItem
        '
        Me.RawProductToolStripMenuItem.Name = "RawProductToolStripMenuItem"
        Me.RawProductToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.RawProductToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.RawProductToolStripMenuItem.Text = "Add New "
        '
        'RawProductListToolStripMenuItem
        '
        Me.RawProductListToolStripMenuItem.Name = "RawProductListToolStripMenuItem"
        Me.RawProductListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.RawProductListToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.RawProductListToolStripMenuItem.Text = "Product List"
        '
        'PurchaseOrderToolStripMenuItem
        '
        Me.PurchaseOrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewOrderToolStripMenuItem, Me.OrderListToolStripMenuItem, Me.PendingOrderToolStripMenuItem, Me.POReportToolStripMenuItem})
        Me.PurchaseOrderToolStripMenuItem.Name = "PurchaseOrderToolStripMenuItem"
        Me.PurchaseOrderToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.PurchaseOrderToolStripMenuItem.Text = "Purchase Order"
        '
        'NewOrderToolStripMenuItem
        '
        Me.NewOrderToolStripMenuItem.Name = "NewOrderToolStripMenuItem"
        Me.NewOrderToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.NewOrderToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.NewOrderToolStripMenuItem.Text = "New Order"
        '
        'OrderListToolStripMenuItem
        '
        Me.OrderListToolStripMenuItem.Name = "OrderListToolStripMenuItem"
        Me.OrderListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.OrderListToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.OrderListToolStripMenuItem.Text = "Order List"
        '
        'PendingOrderToolStripMenuItem
        '
        Me.PendingOrderToolStripMenuItem.Name = "PendingOrderToolStripMenuItem"
        Me.PendingOrderToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.PendingOrderToolStripMenuItem.Text = "Pending Order"
        '
        'POReportToolStripMenuItem
        '
        Me.POReportToolStripMenuItem.Name = "POReportToolStripMenuItem"
        Me.POReportToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.POReportToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.POReportToolStripMenuItem.Text = "PO Preview"
        '
        'GRNToolStripMenuItem
        '
        Me.GRNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGRNToolStripMenuItem, Me.GRNListToolStripMenuItem, Me.UpdateGRNNOToolStripMenuItem})
        Me.GRNToolStripMenuItem.Name = "GRNToolStripMenuItem"
        Me.GRNToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.GRNToolStripMenuItem.Text = "GRN"
        '
        'NewGRNToolStripMenuItem
        '
        Me.NewGRNToolStripMenuItem.Name = "NewGRNToolStripMenuItem"
        Me.NewGRNToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.NewGRNToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.NewGRNToolStripMenuItem.Text = "New GRN"
        '
        'GRNListToolStripMenuItem
        '
        Me.GRNListToolStripMenuItem.Name = "GRNListToolStripMenuItem"
        Me.GRNListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.GRNListToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.GRNListToolStripMenuItem.Text = "GRN List"
        '
        'UpdateGRNNOToolStripMenuItem
        '
        Me.UpdateGRNNOToolStripMenuItem.Name = "UpdateGRNNOToolStripMenuItem"
        Me.UpdateGRNNOToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.UpdateGRNNOToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.UpdateGRNNOToolStripMenuItem.Text = "Update GRNNO"
        Me.UpdateGRNNOToolStripMenuItem.Visible = False
        '
        'ChallanOrderToolStripMenuItem
        '
        Me.ChallanOrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewChallanToolStripMenuItem1, Me.ChallanListToolStripMenuItem1, Me.ChallanPreviewToolStripMenuItem})
        Me.ChallanOrderToolStripMenuItem.Name = "ChallanOrderToolStripMenuItem"
        Me.ChallanOrderToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ChallanOrderToolStripMenuItem.Text = "Challan"
        '
        'NewChallanToolStripMenuItem1
        '
        Me.NewChallanToolStripMenuItem1.Name = "NewChallanToolStripMenuItem1"
        Me.NewChallanToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.NewChallanToolStripMenuItem1.Size = New System.Drawing.Size(232, 22)
        Me.NewChallanToolStripMenuItem1.Text = "New Challan"
        '
        'ChallanListToolStripMenuItem1
        '
        Me.ChallanListToolStripMenuItem1.Name = "ChallanListToolStripMenuItem1"
        Me.ChallanListToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.ChallanListToolStripMenuItem1.Size = New System.Drawing.Size(232, 22)
        Me.ChallanListToolStripMenuItem1.Text = "Challan List"
        '
        'ChallanPreviewToolStripMenuItem
        '
        Me.ChallanPreviewToolStripMenuItem.Name = "ChallanPreviewToolStripMenuItem"
        Me.ChallanPreviewToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.ChallanPreviewToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ChallanPreviewToolStripMenuItem.Text = "Challan Preview"
        '
        'InvoiceToolStripMenuItem
        '
        Me.InvoiceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewInvoiceToolStripMenuItem, Me.InvoiceLisToolStripMenuItem, Me.InvoicePreviewToolStripMenuItem})
        Me.InvoiceToolStripMenuItem.Name = "InvoiceToolStripMenuItem"
        Me.InvoiceToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.InvoiceToolStripMenuItem.Text = "Invoice"
        '
        'NewInvoiceToolStripMenuItem
        '
        Me.NewInvoiceToolStripMenuItem.Name = "NewInvoiceToolStripMenuItem"
        Me.NewInvoiceToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.NewInvoiceToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.NewInvoiceToolStripMenuItem.Text = "New Invoice"
        '
        'InvoiceLisToolStripMenuItem
        '
        Me.InvoiceLisToolStripMenuItem.Name = "InvoiceLisToolStripMenuItem"
        Me.InvoiceLisToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.InvoiceLisToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.InvoiceLisToolStripMenuItem.Text = "Invoice List"
        '
        'InvoicePreviewToolStripMenuItem
        '
        Me.InvoicePreviewToolStripMenuItem.Name = "InvoicePreviewToolStripMenuItem"
        Me.InvoicePreviewToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.InvoicePreviewToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.InvoicePreviewToolStripMenuItem.Text = "Invoice Preview"
        '
        'CreditNoteToolStripMenuItem
        '
        Me.CreditNoteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CrdNewNoteToolStripMenuItem, Me.CreditNoteListToolStripMenuItem, Me.CreditPreviewToolStripMenuItem})
        Me.CreditNoteToolStripMenuItem.Name = "CreditNoteToolStripMenuItem"
        Me.CreditNoteToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.CreditNoteToolStripMenuItem.Text = "Credit Note"
        '
        'CrdNewNoteToolStripMenuItem
        '
        Me.CrdNewNoteToolStripMenuItem.Name = "CrdNewNoteToolStripMenuItem"
        Me.CrdNewNoteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.CrdNewNoteToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CrdNewNoteToolStripMenuItem.Text = "New Note"
        '
        'CreditNoteListToolStripMenuItem
        '
        Me.CreditNoteListToolStripMenuItem.Name = "CreditNoteListToolStripMenuItem"
        Me.CreditNoteListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.CreditNoteListToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CreditNoteListToolStripMenuItem.Text = "Credit Note List"
        '
        'CreditPreviewToolStripMenuItem
        '
        Me.CreditPreviewToolStripMenuItem.Name = "CreditPreviewToolStripMenuItem"
        Me.CreditPreviewToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.CreditPreviewToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CreditPreviewToolStripMenuItem.Text = "Credit Preview"
        '
        'DebitNtoteToolStripMenuItem
        '
        Me.DebitNtoteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DbtNewNoteToolStripMenuItem, Me.DebitNoteListToolStripMenuItem, Me.DebitNotePreviewToolStripMenuItem})
        Me.DebitNtoteToolStripMenuItem.Name = "DebitNtoteToolStripMenuItem"
        Me.DebitNtoteToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.DebitNtoteToolStripMenuItem.Text = "Debit Note"
        '
        'DbtNewNoteToolStripMenuItem
        '
        Me.DbtNewNoteToolStripMenuItem.Name = "DbtNewNoteToolStripMenuItem"
        Me.DbtNewNoteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.DbtNewNoteToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DbtNewNoteToolStripMenuItem.Text = "New Note"
        '
        'DebitNoteListToolStripMenuItem
        '
        Me.DebitNoteListToolStripMenuItem.Name = "DebitNoteListToolStripMenuItem"
        Me.DebitNoteListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.DebitNoteListToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DebitNoteListToolStripMenuItem.Text = "Debit Note List"
        '
        'DebitNotePreviewToolStripMenuItem
        '
        Me.DebitNotePreviewToolStripMenuItem.Name = "DebitNotePreviewToolStripMenuItem"
        Me.DebitNotePreviewToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.DebitNotePreviewToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DebitNotePreviewToolStripMenuItem.Text = "Debit Note Preview"
        '
        'VoucherDetailsToolStripMenuItem
        '
        Me.VoucherDetailsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReceiptVoucherToolStripMenuItem, Me.VoucherListToolStripMenuItem, Me.ToolStripSeparator4, Me.ApplyPaymentToolStripMenuItem, Me.PaymentLIstToolStripMenuItem})
        Me.VoucherDetailsToolStripMenuItem.Name = "VoucherDetailsToolStripMenuItem"
        Me.VoucherDetailsToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.VoucherDetailsToolStripMenuItem.Text = "Voucher Details"
        '
        'ReceiptVoucherToolStripMenuItem
        '
        Me.ReceiptVoucherToolStripMenuItem.Name = "ReceiptVoucherToolStripMenuItem"
        Me.ReceiptVoucherToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.ReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ReceiptVoucherToolStripMenuItem.Text = "Receipt Voucher"
        '
        'VoucherListToolStripMenuItem
        '
        Me.VoucherListToolStripMenuItem.Name = "VoucherListToolStripMenuItem"
        Me.VoucherListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.VoucherListToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.VoucherListToolStripMenuItem.Text = "Voucher List"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(196, 6)
        '
        'ApplyPaymentToolStripMenuItem
        '
        Me.ApplyPaymentToolStripMenuItem.Name = "ApplyPaymentToolStripMenuItem"
        Me.ApplyPaymentToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.ApplyPaymentToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ApplyPaymentToolStripMenuItem.Text = "Apply Payment"
        '
        'PaymentLIstToolStripMenuItem
        '
        Me.PaymentLIstToolStripMenuItem.Name = "PaymentLIstToolStripMenuItem"
        Me.PaymentLIstToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.PaymentLIstToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.PaymentLIstToolStripMenuItem.Text = "Payment LIst"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerPhBookToolStripMenuItem, Me.SupplierPhBookToolStripMenuItem, Me.ContractorPhBookToolStripMenuItem, Me.tlSepert1, Me.StockReportToolStripMenuItem, Me.LowLevelStockReportToolStripMenuItem, Me.tlSepert2, Me.PurchaseReportToolStripMenuItem, Me.PurchaseItemWiseReportToolStripMenuItem, Me.GRNReportToolStripMenuItem, Me.tlSepert3, Me.SalesReportToolStripMenuItem, Me.SalesItemWiseReportToolStripMenuItem, Me.tlSepert4, Me.SupplierPaymentToolStripMenuItem, Me.CustomerPaymentToolStripMenuItem, Me.tlSepert5, Me.MaterialPendingReportToolStripMenuItem, Me.ProductRankingReportToolStripMenuItem, Me.tlSepert6, Me.CustomerLedgerReportToolStripMenuItem, Me.SupplierLedgerReportToolStripMenuItem, Me.tlSepert7, Me.LiabilityReportToolStripMenuItem, Me.OutStandingReportToolStripMenuItem, Me.tlSepert8, Me.GSTR1ReportToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'CustomerPhBookToolStripMenuItem
        '
        Me.CustomerPhBookToolStripMenuItem.Name = "CustomerPhBookToolStripMenuItem"
        Me.CustomerPhBookToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.CustomerPhBookToolStripMenuItem.Text = "Customer Ph. Book"
        '
        'ContractorPhBookToolStripMenuItem
        '
        Me.ContractorPhBookToolStripMenuItem.Name = "ContractorPhBookToolStripMenuItem"
        Me.ContractorPhBookToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ContractorPhBookToolStripMenuItem.Text = "Contractor Ph. Book"
        '
        'SupplierPhBookToolStripMenuItem
        '
        Me.SupplierPhBookToolStripMenuItem.Name = "SupplierPhBookToolStripMenuItem"
        Me.SupplierPhBookToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SupplierPhBookToolStripMenuItem.Text = "Supplier Ph. Book"
        '
        'tlSepert1
        '
        Me.tlSepert1.Name = "tlSepert1"
        Me.tlSepert1.Size = New System.Drawing.Size(212, 6)
        '
        'StockReportToolStripMenuItem
        '
        Me.StockReportToolStripMenuItem.Name = "StockReportToolStripMenuItem"
        Me.StockReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.StockReportToolStripMenuItem.Text = "Stock Report"
        '
        'LowLevelStockReportToolStripMenuItem
        '
        Me.LowLevelStockReportToolStripMenuItem.Name = "LowLevelStockReportToolStripMenuItem"
        Me.LowLevelStockReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.LowLevelStockReportToolStripMenuItem.Text = "Low Level Stock Report"
        '
        'tlSepert2
        '
        Me.tlSepert2.Name = "tlSepert2"
        Me.tlSepert2.Size = New System.Drawing.Size(212, 6)
        '
        'PurchaseReportToolStripMenuItem
        '
        Me.PurchaseReportToolStripMenuItem.Name = "PurchaseReportToolStripMenuItem"
        Me.PurchaseReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.PurchaseReportToolStripMenuItem.Text = "Purchase Report"
        '
        'PurchaseItemWiseReportToolStripMenuItem
        '
        Me.PurchaseItemWiseReportToolStripMenuItem.Name = "PurchaseItemWiseReportToolStripMenuItem"
        Me.PurchaseItemWiseReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.PurchaseItemWiseReportToolStripMenuItem.Text = "Purchase Item Wise Report"
        '
        'GRNReportToolStripMenuItem
        '
        Me.GRNReportToolStripMenuItem.Name = "GRNReportToolStripMenuItem"
        Me.GRNReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.GRNReportToolStripMenuItem.Text = "GRN Report"
        '
        'tlSepert3
        '
        Me.tlSepert3.Name = "tlSepert3"
        Me.tlSepert3.Size = New System.Drawing.Size(212, 6)
        '
        'SalesReportToolStripMenuItem
        '
        Me.SalesReportToolStripMenuItem.Name = "SalesReportToolStripMenuItem"
        Me.SalesReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SalesReportToolStripMenuItem.Text = "Sales Report"
        '
        'SalesItemWiseReportToolStripMenuItem
        '
        Me.SalesItemWiseReportToolStripMenuItem.Name = "SalesItemWiseReportToolStripMenuItem"
        Me.SalesItemWiseReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SalesItemWiseReportToolStripMenuItem.Text = "Sales Item Wise Report"
        '
        'tlSepert4
        '
        Me.tlSepert4.Name = "tlSepert4"
        Me.tlSepert4.Size = New System.Drawing.Size(212, 6)
        '
        'SupplierPaymentToolStripMenuItem
        '
        Me.SupplierPaymentToolStripMenuItem.Name = "SupplierPaymentToolStripMenuItem"
        Me.SupplierPaymentToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SupplierPaymentToolStripMenuItem.Text = "Supplier Payment"
        '
        'CustomerPaymentToolStripMenuItem
        '
        Me.CustomerPaymentToolStripMenuItem.Name = "CustomerPaymentToolStripMenuItem"
        Me.CustomerPaymentToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.CustomerPaymentToolStripMenuItem.Text = "Customer Payment"
        '
        'tlSepert5
        '
        Me.tlSepert5.Name = "tlSepert5"
        Me.tlSepert5.Size = New System.Drawing.Size(212, 6)
        '
        'MaterialPendingReportToolStripMenuItem
        '
        Me.MaterialPendingReportToolStripMenuItem.Name = "MaterialPendingReportToolStripMenuItem"
        Me.MaterialPendingReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.MaterialPendingReportToolStripMenuItem.Text = "Material Pending Report"
        '
        'ProductRankingReportToolStripMenuItem
        '
        Me.ProductRankingReportToolStripMenuItem.Name = "ProductRankingReportToolStripMenuItem"
        Me.ProductRankingReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ProductRankingReportToolStripMenuItem.Text = "Product Ranking Report"
        '
        'tlSepert6
        '
        Me.tlSepert6.Name = "tlSepert6"
        Me.tlSepert6.Size = New System.Drawing.Size(212, 6)
        '
        'CustomerLedgerReportToolStripMenuItem
        '
        Me.CustomerLedgerReportToolStripMenuItem.Name = "CustomerLedgerReportToolStripMenuItem"
        Me.CustomerLedgerReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.CustomerLedgerReportToolStripMenuItem.Text = "Customer Ledger Report"
        '
        'SupplierLedgerReportToolStripMenuItem
        '
        Me.SupplierLedgerReportToolStripMenuItem.Name = "SupplierLedgerReportToolStripMenuItem"
        Me.SupplierLedgerReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SupplierLedgerReportToolStripMenuItem.Text = "Supplier Ledger Report"
        '
        'tlSepert7
        '
        Me.tlSepert7.Name = "tlSepert7"
        Me.tlSepert7.Size = New System.Drawing.Size(212, 6)
        '
        'LiabilityReportToolStripMenuItem
        '
        Me.LiabilityReportToolStripMenuItem.Name = "LiabilityReportToolStripMenuItem"
        Me.LiabilityReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.LiabilityReportToolStripMenuItem.Text = "Liability Report"
        '
        'OutStandingReportToolStripMenuItem
        '
        Me.OutStandingReportToolStripMenuItem.Name = "OutStandingReportToolStripMenuItem"
        Me.OutStandingReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.OutStandingReportToolStripMenuItem.Text = "OutStanding Report"
        '
        'tlSepert8
        '
        Me.tlSepert8.Name = "tlSepert8"
        Me.tlSepert8.Size = New System.Drawing.Size(212, 6)
        '
        'GSTR1ReportToolStripMenuItem
        '
        Me.GSTR1ReportToolStripMenuItem.Name = "GSTR1ReportToolStripMenuItem"
        Me.GSTR1ReportToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.GSTR1ReportToolStripMenuItem.Text = "GSTR1 Report"
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortcutKeysToolStripMenuItem, Me.ImportCustomerToolStripMenuItem, Me.FinaYearToolStripMenuItem, Me.ToolStripSeparator5, Me.UnitDetailsToolStripMenuItem, Me.UnitListToolStripMenuItem, Me.ToolStripSeparator12, Me.TaxDetailsToolStripMenuItem, Me.TaxListToolStripMenuItem, Me.NewUserToolStripMenuItem, Me.UserListToolStripMenuItem, Me.ToolStripSeparator1, Me.ChangePasswordToolStripMenuItem, Me.EmailSetupToolStripMenuItem, Me.SettingToolStripMenuItem1, Me.GetDetailsToolStripMenuItem, Me.MegeDataToolStripMenuItem, Me.ApplyFormulaToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckForUpdateToolStripMenuItem, Me.LogOffToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.SettingToolStripMenuItem.Text = "Setting"
        '
        'ShortcutKeysToolStripMenuItem
        '
        Me.ShortcutKeysToolStripMenuItem.Name = "ShortcutKeysToolStripMenuItem"
        Me.ShortcutKeysToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ShortcutKeysToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ShortcutKeysToolStripMenuItem.Text = "Shortcut Keys"
        '
        'FinaYearToolStripMenuItem
        '
        Me.FinaYearToolStripMenuItem.Name = "FinaYearToolStripMenuItem"
        Me.FinaYearToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.FinaYearToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.FinaYearToolStripMenuItem.Text = "Change Working Year"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(230, 6)
        '
        'UnitDetailsToolStripMenuItem
        '
        Me.UnitDetailsToolStripMenuItem.Name = "UnitDetailsToolStripMenuItem"
        Me.UnitDetailsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UnitDetailsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.UnitDetailsToolStripMenuItem.Text = "Unit Details"
        '
        'UnitListToolStripMenuItem
        '
        Me.UnitListToolStripMenuItem.Name = "UnitListToolStripMenuItem"
        Me.UnitListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UnitListToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.UnitListToolStripMenuItem.Text = "Unit List"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(230, 6)
        '
        'TaxDetailsToolStripMenuItem
        '
        Me.TaxDetailsToolStripMenuItem.Name = "TaxDetailsToolStripMenuItem"
        Me.TaxDetailsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TaxDetailsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.TaxDetailsToolStripMenuItem.Text = "Tax Details"
        '
        'TaxListToolStripMenuItem
        '
        Me.TaxListToolStripMenuItem.Name = "TaxListToolStripMenuItem"
        Me.TaxListToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.TaxListToolStripMenuItem.Text = "Tax List"
        '
        'NewUserToolStripMenuItem
        '
        Me.NewUserToolStripMenuItem.Name = "NewUserToolStripMenuItem"
        Me.NewUserToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.NewUserToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.NewUserToolStripMenuItem.Text = "New User"
        '
        'UserListToolStripMenuItem
        '
        Me.UserListToolStripMenuItem.Name = "UserListToolStripMenuItem"
        Me.UserListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UserListToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.UserListToolStripMenuItem.Text = "User List"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(230, 6)
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'EmailSetupToolStripMenuItem
        '
        Me.EmailSetupToolStripMenuItem.Name = "EmailSetupToolStripMenuItem"
        Me.EmailSetupToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.EmailSetupToolStripMenuItem.Text = "Email Setup"
        '
        'SettingToolStripMenuItem1
        '
        Me.SettingToolStripMenuItem1.Name = "SettingToolStripMenuItem1"
        Me.SettingToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.SettingToolStripMenuItem1.Size = New System.Drawing.Size(233, 22)
        Me.SettingToolStripMenuItem1.Text = "Setting"
        '
        'GetDetailsToolStripMenuItem
        '
        Me.GetDetailsToolStripMenuItem.Name = "GetDetailsToolStripMenuItem"
        Me.GetDetailsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.GetDetailsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.GetDetailsToolStripMenuItem.Text = "Get Details"
        Me.GetDetailsToolStripMenuItem.Visible = False
        '
        'MegeDataToolStripMenuItem
        '
        Me.MegeDataToolStripMenuItem.Name = "MegeDataToolStripMenuItem"
        Me.MegeDataToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MegeDataToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.MegeDataToolStripMenuItem.Text = "Mege Data"
        Me.MegeDataToolStripMenuItem.Visible = False
        '
        'ApplyFormulaToolStripMenuItem
        '
        Me.ApplyFormulaToolStripMenuItem.Name = "ApplyFormulaToolStripMenuItem"
        Me.ApplyFormulaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ApplyFormulaToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ApplyFormulaToolStripMenuItem.Text = "Apply Formula"
        Me.ApplyFormulaToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(230, 6)
        '
        'CheckForUpdateToolStripMenuItem
        '
        Me.CheckForUpdateToolStripMenuItem.Name = "CheckForUpdateToolStripMenuItem"
        Me.CheckForUpdateToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.CheckForUpdateToolStripMenuItem.Text = "Check for Update"
        '
        'LogOffToolStripMenuItem
        '
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.LogOffToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.LogOffToolStripMenuItem.Text = "Log Off"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.pnlMenu)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1024, 663)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.calDt)
        Me.Panel2.Controls.Add(Me.tblInner)
        Me.Panel2.Controls.Add(Me.tblDataMain)
        Me.Panel2.Controls.Add(Me.pnlPage)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 102)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1022, 512)
        Me.Panel2.TabIndex = 3
        '
        'calDt
        '
        Me.calDt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calDt.Location = New System.Drawing.Point(760, 257)
        Me.calDt.Name = "calDt"
        Me.calDt.TabIndex = 1291
        '
        'tblInner
        '
        Me.tblInner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblInner.ColumnCount = 1
        Me.tblInner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblInner.Controls.Add(Me.pnlCal, 0, 1)
        Me.tblInner.Controls.Add(Me.Panel4, 0, 0)
        Me.tblInner.Location = New System.Drawing.Point(760, 77)
        Me.tblInner.Name = "tblInner"
        Me.tblInner.RowCount = 2
        Me.tblInner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.85!))
        Me.tblInner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 80.15!))
        Me.tblInner.Size = New System.Drawing.Size(257, 392)
        Me.tblInner.TabIndex = 1289
        '
        'pnlCal
        '
        Me.pnlCal.Controls.Add(Me.Panel5)
        Me.pnlCal.Location = New System.Drawing.Point(3, 80)
        Me.pnlCal.Name = "pnlCal"
        Me.pnlCal.Size = New System.Drawing.Size(251, 308)
        Me.pnlCal.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.lblLogNm)
        Me.Panel4.Controls.Add(Me.lblWorkYr)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(251, 71)
        Me.Panel4.TabIndex = 1
        '
        'lblLogNm
        '
        Me.lblLogNm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLogNm.BackColor = System.Drawing.Color.Transparent
        Me.lblLogNm.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblLogNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblLogNm.Location = New System.Drawing.Point(0, 7)
        Me.lblLogNm.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLogNm.Name = "lblLogNm"
        Me.lblLogNm.Size = New System.Drawing.Size(248, 25)
        Me.lblLogNm.TabIndex = 1238
        Me.lblLogNm.Text = "Admin"
        Me.lblLogNm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWorkYr
        '
        Me.lblWorkYr.AutoSize = True
        Me.lblWorkYr.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkYr.Font = New System.Drawing.Font("Segoe UI Semibold", 10.25!, System.Drawing.FontStyle.Bold)
        Me.lblWorkYr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblWorkYr.Location = New System.Drawing.Point(47, 41)
        Me.lblWorkYr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblWorkYr.Name = "lblWorkYr"
        Me.lblWorkYr.Padding = New System.Windows.Forms.Padding(9, 3, 0, 0)
        Me.lblWorkYr.Size = New System.Drawing.Size(180, 22)
        Me.lblWorkYr.TabIndex = 1239
        Me.lblWorkYr.Text = "Working On : 2015 - 2016"
        Me.lblWorkYr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tblDataMain
        '
        Me.tblDataMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblDataMain.ColumnCount = 2
        Me.tblDataMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 97.10145!))
        Me.tblDataMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.898551!))
        Me.tblDataMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblDataMain.Controls.Add(Me.PictureBox1, 1, 0)
        Me.tblDataMain.Controls.Add(Me.pnlStockList, 0, 0)
        Me.tblDataMain.Location = New System.Drawing.Point(6, 75)
        Me.tblDataMain.Name = "tblDataMain"
        Me.tblDataMain.RowCount = 1
        Me.tblDataMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblDataMain.Size = New System.Drawing.Size(748, 433)
        Me.tblDataMain.TabIndex = 1288
        '
        'pnlStockList
        '
        Me.pnlStockList.AutoScroll = True
        Me.pnlStockList.Controls.Add(Me.lblMsg)
        Me.pnlStockList.Controls.Add(Me.dgvLiveLst)
        Me.pnlStockList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStockList.Location = New System.Drawing.Point(3, 3)
        Me.pnlStockList.Name = "pnlStockList"
        Me.pnlStockList.Size = New System.Drawing.Size(720, 427)
        Me.pnlStockList.TabIndex = 0
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.White
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMsg.Font = New System.Drawing.Font("Segoe UI", 50.0!)
        Me.lblMsg.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Location = New System.Drawing.Point(0, 0)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(720, 427)
        Me.lblMsg.TabIndex = 1290
        Me.lblMsg.Text = "No Data Exist." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "As Per Your Search"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvLiveLst
        '
        Me.dgvLiveLst.AllowUserToAddRows = False
        Me.dgvLiveLst.AllowUserToDeleteRows = False
        Me.dgvLiveLst.AllowUserToResizeRows = False
        Me.dgvLiveLst.BackgroundColor = System.Drawing.Color.White
        Me.dgvLiveLst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvLiveLst.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLiveLst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLiveLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLiveLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column1, Me.Column2, Me.Column7, Me.Column3, Me.Column4, Me.Column8, Me.Column5, Me.Column6})
        Me.dgvLiveLst.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLiveLst.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvLiveLst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLiveLst.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvLiveLst.EnableHeadersVisualStyles = False
        Me.dgvLiveLst.Location = New System.Drawing.Point(0, 0)
        Me.dgvLiveLst.MultiSelect = False
        Me.dgvLiveLst.Name = "dgvLiveLst"
        Me.dgvLiveLst.ReadOnly = True
        Me.dgvLiveLst.RowHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.dgvLiveLst.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvLiveLst.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvLiveLst.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvLiveLst.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvLiveLst.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvLiveLst.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvLiveLst.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLiveLst.Size = New System.Drawing.Size(720, 427)
        Me.dgvLiveLst.TabIndex = 1238
        '
        'pnlPage
        '
        Me.pnlPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPage.Controls.Add(Me.Label1)
        Me.pnlPage.Controls.Add(Me.Label3)
        Me.pnlPage.Controls.Add(Me.cmbPages)
        Me.pnlPage.Location = New System.Drawing.Point(520, 26)
        Me.pnlPage.Name = "pnlPage"
        Me.pnlPage.Size = New System.Drawing.Size(234, 37)
        Me.pnlPage.TabIndex = 1285
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(168, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 1244
        Me.Label1.Text = "Data"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(53, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 1243
        Me.Label3.Text = "Show :"
        '
        'cmbPages
        '
        Me.cmbPages.FormattingEnabled = True
        Me.cmbPages.Location = New System.Drawing.Point(106, 9)
        Me.cmbPages.Name = "cmbPages"
        Me.cmbPages.Size = New System.Drawing.Size(58, 21)
        Me.cmbPages.TabIndex = 1242
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(21, 25)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(84, 28)
        Me.Label22.TabIndex = 1284
        Me.Label22.Text = "Search : "
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlModeDetails
        '
        Me.pnlModeDetails.BackColor = System.Drawing.Color.Transparent
        Me.pnlModeDetails.Controls.Add(Me.pnlTagTrail)
        Me.pnlModeDetails.Controls.Add(Me.pnlTagLin)
        Me.pnlModeDetails.Controls.Add(Me.pnlContTrial)
        Me.pnlModeDetails.Location = New System.Drawing.Point(0, -80)
        Me.pnlModeDetails.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlModeDetails.Name = "pnlModeDetails"
        Me.pnlModeDetails.Size = New System.Drawing.Size(996, 70)
        Me.pnlModeDetails.TabIndex = 1292
        '
        'pnlTagTrail
        '
        Me.pnlTagTrail.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.pnlTagTrail.Controls.Add(Me.lblTag)
        Me.pnlTagTrail.Location = New System.Drawing.Point(61, 0)
        Me.pnlTagTrail.Name = "pnlTagTrail"
        Me.pnlTagTrail.Size = New System.Drawing.Size(103, 70)
        Me.pnlTagTrail.TabIndex = 3
        '
        'lblTag
        '
        Me.lblTag.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.lblTag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTag.Font = New System.Drawing.Font("Gill Sans MT Condensed", 30.75!, System.Drawing.FontStyle.Bold)
        Me.lblTag.ForeColor = System.Drawing.Color.White
        Me.lblTag.Location = New System.Drawing.Point(0, 0)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(103, 70)
        Me.lblTag.TabIndex = 0
        Me.lblTag.Text = "TRIAL"
        Me.lblTag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTagLin
        '
        Me.pnlTagLin.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.pnlTagLin.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTagLin.Location = New System.Drawing.Point(0, 58)
        Me.pnlTagLin.Name = "pnlTagLin"
        Me.pnlTagLin.Size = New System.Drawing.Size(996, 4)
        Me.pnlTagLin.TabIndex = 7
        '
        'pnlContTrial
        '
        Me.pnlContTrial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlContTrial.Controls.Add(Me.picPnlClose)
        Me.pnlContTrial.Controls.Add(Me.lblTrialDaysLeft)
        Me.pnlContTrial.Controls.Add(Me.btnRegister)
        Me.pnlContTrial.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlContTrial.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlContTrial.Location = New System.Drawing.Point(0, 0)
        Me.pnlContTrial.Name = "pnlContTrial"
        Me.pnlContTrial.Size = New System.Drawing.Size(996, 58)
        Me.pnlContTrial.TabIndex = 3
        '
        'lblTrialDaysLeft
        '
        Me.lblTrialDaysLeft.AutoSize = True
        Me.lblTrialDaysLeft.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.lblTrialDaysLeft.Font = New System.Drawing.Font("Gill Sans MT", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrialDaysLeft.ForeColor = System.Drawing.Color.White
        Me.lblTrialDaysLeft.Location = New System.Drawing.Point(176, 8)
        Me.lblTrialDaysLeft.Name = "lblTrialDaysLeft"
        Me.lblTrialDaysLeft.Size = New System.Drawing.Size(205, 40)
        Me.lblTrialDaysLeft.TabIndex = 0
        Me.lblTrialDaysLeft.Text = "13 Times Left"
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnRegister.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegister.FlatAppearance.BorderSize = 0
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegister.Font = New System.Drawing.Font("Gill Sans MT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.Color.White
        Me.btnRegister.Location = New System.Drawing.Point(806, 14)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(104, 33)
        Me.btnRegister.TabIndex = 1
        Me.btnRegister.Text = "Buy Now"
        Me.btnRegister.UseVisualStyleBackColor = False
        '
        'TimerProgMinus
        '
        Me.TimerProgMinus.Interval = 10
        '
        'TimerAutoHide
        '
        Me.TimerAutoHide.Interval = 5000
        '
        'TimerProgressive
        '
        Me.TimerProgressive.Interval = 10
        '
        'timAutoBk
        '
        Me.timAutoBk.Interval = 5000
        '
        'picPnlClose
        '
        Me.picPnlClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPnlClose.BackgroundImage = My.Resources.Resources.Close
        Me.picPnlClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPnlClose.Location = New System.Drawing.Point(952, 14)
        Me.picPnlClose.Name = "picPnlClose"
        Me.picPnlClose.Size = New System.Drawing.Size(25, 25)
        Me.picPnlClose.TabIndex = 2
        Me.picPnlClose.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.Controls.Add(Me.lblfullDAte)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.lblSeleDt)
        Me.Panel5.Controls.Add(Me.lblPreMon)
        Me.Panel5.Controls.Add(Me.lblNxtMon)
        Me.Panel5.Controls.Add(Me.lblPreDt)
        Me.Panel5.Controls.Add(Me.lblNxDt)
        Me.Panel5.Controls.Add(Me.lblYear)
        Me.Panel5.Controls.Add(Me.lblDay)
        Me.Panel5.Controls.Add(Me.lblDate)
        Me.Panel5.Controls.Add(Me.lblMonth)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(251, 308)
        Me.Panel5.TabIndex = 41
        '
        'lblfullDAte
        '
        Me.lblfullDAte.AutoSize = True
        Me.lblfullDAte.Location = New System.Drawing.Point(192, 11)
        Me.lblfullDAte.Name = "lblfullDAte"
        Me.lblfullDAte.Size = New System.Drawing.Size(40, 13)
        Me.lblfullDAte.TabIndex = 1289
        Me.lblfullDAte.Text = "Label6"
        Me.lblfullDAte.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(20, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 30)
        Me.Label2.TabIndex = 8
        '
        'lblSeleDt
        '
        Me.lblSeleDt.BackColor = System.Drawing.Color.Transparent
        Me.lblSeleDt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSeleDt.Location = New System.Drawing.Point(198, 74)
        Me.lblSeleDt.Name = "lblSeleDt"
        Me.lblSeleDt.Size = New System.Drawing.Size(28, 30)
        Me.lblSeleDt.TabIndex = 7
        '
        'lblPreMon
        '
        Me.lblPreMon.BackColor = System.Drawing.Color.Transparent
        Me.lblPreMon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPreMon.Location = New System.Drawing.Point(49, 62)
        Me.lblPreMon.Name = "lblPreMon"
        Me.lblPreMon.Size = New System.Drawing.Size(26, 32)
        Me.lblPreMon.TabIndex = 6
        '
        'lblNxtMon
        '
        Me.lblNxtMon.BackColor = System.Drawing.Color.Transparent
        Me.lblNxtMon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNxtMon.Location = New System.Drawing.Point(170, 62)
        Me.lblNxtMon.Name = "lblNxtMon"
        Me.lblNxtMon.Size = New System.Drawing.Size(26, 32)
        Me.lblNxtMon.TabIndex = 6
        '
        'lblPreDt
        '
        Me.lblPreDt.BackColor = System.Drawing.Color.Transparent
        Me.lblPreDt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPreDt.Location = New System.Drawing.Point(22, 175)
        Me.lblPreDt.Name = "lblPreDt"
        Me.lblPreDt.Size = New System.Drawing.Size(19, 47)
        Me.lblPreDt.TabIndex = 5
        '
        'lblNxDt
        '
        Me.lblNxDt.BackColor = System.Drawing.Color.Transparent
        Me.lblNxDt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNxDt.Location = New System.Drawing.Point(210, 175)
        Me.lblNxDt.Name = "lblNxDt"
        Me.lblNxDt.Size = New System.Drawing.Size(19, 47)
        Me.lblNxDt.TabIndex = 5
        '
        'lblYear
        '
        Me.lblYear.BackColor = System.Drawing.Color.Transparent
        Me.lblYear.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.Color.White
        Me.lblYear.Location = New System.Drawing.Point(42, 0)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(166, 48)
        Me.lblYear.TabIndex = 3
        Me.lblYear.Text = "2013"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay
        '
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.lblDay.Location = New System.Drawing.Point(24, 104)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(203, 45)
        Me.lblDay.TabIndex = 1
        Me.lblDay.Text = "Tuesday"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(44, 143)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(165, 114)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "30"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMonth
        '
        Me.lblMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblMonth.Font = New System.Drawing.Font("Segoe UI", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.White
        Me.lblMonth.Location = New System.Drawing.Point(73, 51)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(104, 49)
        Me.lblMonth.TabIndex = 0
        Me.lblMonth.Text = "Apr"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.PartitionBig
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 66)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(251, 5)
        Me.Panel7.TabIndex = 1240
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Partition
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(729, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 427)
        Me.PictureBox1.TabIndex = 39
        Me.PictureBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.Search_BG
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.btnShow)
        Me.Panel3.Controls.Add(Me.txtSearch)
        Me.Panel3.Location = New System.Drawing.Point(108, 13)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(339, 50)
        Me.Panel3.TabIndex = 1283
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.Transparent
        Me.btnShow.BackgroundImage = My.Resources.Resources.Search_Button
        Me.btnShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShow.Location = New System.Drawing.Point(278, 6)
        Me.btnShow.Margin = New System.Windows.Forms.Padding(4)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(40, 40)
        Me.btnShow.TabIndex = 8
        Me.btnShow.TabStop = False
        '
        'txtSearch
        '
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.txtSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSearch.Location = New System.Drawing.Point(22, 13)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(247, 25)
        Me.txtSearch.TabIndex = 0
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Mainbottom
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 614)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1022, 47)
        Me.pnlBottom.TabIndex = 2
        '
        'pnlTop
        '
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Maintop
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Controls.Add(Me.lblVersion)
        Me.pnlTop.Controls.Add(Me.lblCompNm)
        Me.pnlTop.Controls.Add(Me.picMin)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1022, 76)
        Me.pnlTop.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        Me.lblVersion.Location = New System.Drawing.Point(833, 55)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(178, 18)
        Me.lblVersion.TabIndex = 41
        Me.lblVersion.Text = "Version : 1.0.1.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblCompNm
        '
        Me.lblCompNm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompNm.BackColor = System.Drawing.Color.Transparent
        Me.lblCompNm.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompNm.ForeColor = System.Drawing.Color.White
        Me.lblCompNm.Location = New System.Drawing.Point(494, 23)
        Me.lblCompNm.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCompNm.Name = "lblCompNm"
        Me.lblCompNm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCompNm.Size = New System.Drawing.Size(522, 32)
        Me.lblCompNm.TabIndex = 39
        Me.lblCompNm.Text = "Your Company Name"
        Me.lblCompNm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picMin
        '
        Me.picMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picMin.BackColor = System.Drawing.Color.Transparent
        Me.picMin.BackgroundImage = My.Resources.Resources.Minimize
        Me.picMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picMin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMin.Location = New System.Drawing.Point(972, 0)
        Me.picMin.Name = "picMin"
        Me.picMin.Size = New System.Drawing.Size(23, 23)
        Me.picMin.TabIndex = 25
        Me.picMin.TabStop = False
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = CType(resources.GetObject("picClose.BackgroundImage"), System.Drawing.Image)
        Me.picClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(997, 0)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 23)
        Me.picClose.TabIndex = 24
        Me.picClose.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Product Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 140
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Location"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "W. Qty"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 75
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "W. Qty"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 75
        '
        'Column1
        '
        Me.Column1.HeaderText = "Product Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 140
        '
        'Column2
        '
        Me.Column2.HeaderText = "Size"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "HSN Code"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Type"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Location"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "Sale Price"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Stock"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 60
        '
        'Column6
        '
        Me.Column6.HeaderText = "W. Qty"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 75
        '
        'ImportCustomerToolStripMenuItem
        '
        Me.ImportCustomerToolStripMenuItem.Name = "ImportCustomerToolStripMenuItem"
        Me.ImportCustomerToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ImportCustomerToolStripMenuItem.Text = "Import Customer"
        '
        'frmNewMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1024, 663)
        Me.Controls.Add(Me.pnlModeDetails)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmNewMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = resources.GetString("$this.Text")
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tblInner.ResumeLayout(False)
        Me.pnlCal.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tblDataMain.ResumeLayout(False)
        Me.pnlStockList.ResumeLayout(False)
        CType(Me.dgvLiveLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPage.ResumeLayout(False)
        Me.pnlPage.PerformLayout()
        Me.pnlModeDetails.ResumeLayout(False)
        Me.pnlTagTrail.ResumeLayout(False)
        Me.pnlContTrial.ResumeLayout(False)
        Me.pnlContTrial.PerformLayout()
        CType(Me.picPnlClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContractorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewContrToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContractorListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkerListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContractorPhBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

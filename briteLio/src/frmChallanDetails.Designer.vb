Partial Class frmChallanDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChallanDetails))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.txtProdID = New System.Windows.Forms.TextBox()
        Me.dgvOrdOth = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblLastChlNo = New System.Windows.Forms.Label()
        Me.basicCost = New System.Windows.Forms.Label()
        Me.lblPoNo = New System.Windows.Forms.Label()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnSavePri = New System.Windows.Forms.Button()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.flwAllDefContr = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblCHNo = New System.Windows.Forms.Label()
        Me.lblOrdrDt = New System.Windows.Forms.Label()
        Me.lblOrdr = New System.Windows.Forms.Label()
        Me.lblChlDate = New System.Windows.Forms.Label()
        Me.dtpOrdrDt = New System.Windows.Forms.DateTimePicker()
        Me.txtOrdr = New System.Windows.Forms.TextBox()
        Me.dtpChlDate = New System.Windows.Forms.DateTimePicker()
        Me.txtCHNo = New System.Windows.Forms.TextBox()
        Me.lblCustm = New System.Windows.Forms.Label()
        Me.lblCustm3 = New System.Windows.Forms.Label()
        Me.lblCustm2 = New System.Windows.Forms.Label()
        Me.lblCustm4 = New System.Windows.Forms.Label()
        Me.txtCustm4 = New System.Windows.Forms.TextBox()
        Me.txtCustm3 = New System.Windows.Forms.TextBox()
        Me.txtCustm = New System.Windows.Forms.TextBox()
        Me.txtCustm2 = New System.Windows.Forms.TextBox()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.txtParti = New System.Windows.Forms.ComboBox()
        Me.cmbSize = New System.Windows.Forms.ComboBox()
        Me.txtUnitId = New System.Windows.Forms.TextBox()
        Me.txtCol5 = New System.Windows.Forms.TextBox()
        Me.txtCol4 = New System.Windows.Forms.TextBox()
        Me.txtCol3 = New System.Windows.Forms.TextBox()
        Me.txtCol2 = New System.Windows.Forms.TextBox()
        Me.txtCol1 = New System.Windows.Forms.TextBox()
        Me.txtLen = New System.Windows.Forms.TextBox()
        Me.txtDpth = New System.Windows.Forms.TextBox()
        Me.txtHgt = New System.Windows.Forms.TextBox()
        Me.txtSubHead = New System.Windows.Forms.TextBox()
        Me.txtPer = New System.Windows.Forms.TextBox()
        Me.txtWdth = New System.Windows.Forms.TextBox()
        Me.txtAssVal = New System.Windows.Forms.TextBox()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtProdCode = New System.Windows.Forms.TextBox()
        Me.pnlCust = New System.Windows.Forms.Panel()
        Me.pnlCustComp = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDelAdd = New System.Windows.Forms.TextBox()
        Me.cmbCustNM = New System.Windows.Forms.ComboBox()
        Me.txtAddr = New System.Windows.Forms.TextBox()
        Me.lblcustID = New System.Windows.Forms.Label()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.lblUnitPosi = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.flwChNo = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnl2Cust = New System.Windows.Forms.Panel()
        Me.picCustUPDWN2 = New System.Windows.Forms.PictureBox()
        Me.picCustUPDWN1 = New System.Windows.Forms.PictureBox()
        Me.pnlCustLine = New System.Windows.Forms.Panel()
        Me.lblCustTitle = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlParti = New System.Windows.Forms.Panel()
        Me.pnlPartComp = New System.Windows.Forms.Panel()
        Me.txtChlTotAmt = New System.Windows.Forms.TextBox()
        Me.VScrollBar = New System.Windows.Forms.VScrollBar()
        Me.btnRemv = New System.Windows.Forms.Button()
        Me.lblChlTotAmt = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.lblOthSubAmt = New System.Windows.Forms.Label()
        Me.lblAssPos = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.flwCotrl = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtFoc = New System.Windows.Forms.TextBox()
        Me.dgvHeader = New System.Windows.Forms.DataGridView()
        Me.H1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvChallan = New System.Windows.Forms.DataGridView()
        Me.P1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlPart2 = New System.Windows.Forms.Panel()
        Me.picPartUPDWN2 = New System.Windows.Forms.PictureBox()
        Me.picPartUPDWN1 = New System.Windows.Forms.PictureBox()
        Me.pnlPartLine = New System.Windows.Forms.Panel()
        Me.lblPart = New System.Windows.Forms.Label()
        Me.lblFluc = New System.Windows.Forms.Label()
        Me.lblPOHead = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvOrdOth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.flwAllDefContr.SuspendLayout()
        Me.pnlCust.SuspendLayout()
        Me.pnlCustComp.SuspendLayout()
        Me.pnl2Cust.SuspendLayout()
        CType(Me.picCustUPDWN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCustUPDWN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlParti.SuspendLayout()
        Me.pnlPartComp.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.flwCotrl.SuspendLayout()
        CType(Me.dgvHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvChallan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPart2.SuspendLayout()
        CType(Me.picPartUPDWN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPartUPDWN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.picLoading)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.txtProdID)
        Me.Panel1.Controls.Add(Me.dgvOrdOth)
        Me.Panel1.Controls.Add(Me.lblLastChlNo)
        Me.Panel1.Controls.Add(Me.basicCost)
        Me.Panel1.Controls.Add(Me.lblPoNo)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnSavePri)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.lblFluc)
        Me.Panel1.Controls.Add(Me.lblPOHead)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(908, 622)
        Me.Panel1.TabIndex = 0
        '
        'picLoading
        '
        Me.picLoading.Image = My.Resources.Resources.Processing_GIF
        Me.picLoading.Location = New System.Drawing.Point(429, 286)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(48, 49)
        Me.picLoading.TabIndex = 1241
        Me.picLoading.TabStop = False
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.White
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top905
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(906, 55)
        Me.pnlTop.TabIndex = 1171
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = CType(resources.GetObject("picClose.BackgroundImage"), System.Drawing.Image)
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(880, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'txtProdID
        '
        Me.txtProdID.Location = New System.Drawing.Point(473, 87)
        Me.txtProdID.Name = "txtProdID"
        Me.txtProdID.Size = New System.Drawing.Size(100, 22)
        Me.txtProdID.TabIndex = 1240
        Me.txtProdID.Visible = False
        '
        'dgvOrdOth
        '
        Me.dgvOrdOth.AllowUserToAddRows = False
        Me.dgvOrdOth.BackgroundColor = System.Drawing.Color.White
        Me.dgvOrdOth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvOrdOth.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOrdOth.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3})
        Me.dgvOrdOth.Location = New System.Drawing.Point(-1, 30)
        Me.dgvOrdOth.Name = "dgvOrdOth"
        Me.dgvOrdOth.RowHeadersVisible = False
        Me.dgvOrdOth.Size = New System.Drawing.Size(26, 138)
        Me.dgvOrdOth.TabIndex = 1239
        Me.dgvOrdOth.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "  Other Details"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 300
        '
        'Column3
        '
        Me.Column3.HeaderText = "OtherJobCode"
        Me.Column3.Name = "Column3"
        '
        'lblLastChlNo
        '
        Me.lblLastChlNo.BackColor = System.Drawing.Color.Transparent
        Me.lblLastChlNo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblLastChlNo.ForeColor = System.Drawing.Color.DimGray
        Me.lblLastChlNo.Location = New System.Drawing.Point(621, 93)
        Me.lblLastChlNo.Name = "lblLastChlNo"
        Me.lblLastChlNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblLastChlNo.Size = New System.Drawing.Size(262, 23)
        Me.lblLastChlNo.TabIndex = 1232
        Me.lblLastChlNo.Text = "2012-1"
        Me.lblLastChlNo.Visible = False
        '
        'basicCost
        '
        Me.basicCost.AutoSize = True
        Me.basicCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.basicCost.Location = New System.Drawing.Point(707, 81)
        Me.basicCost.Name = "basicCost"
        Me.basicCost.Size = New System.Drawing.Size(28, 13)
        Me.basicCost.TabIndex = 1231
        Me.basicCost.Text = "cost"
        Me.basicCost.Visible = False
        '
        'lblPoNo
        '
        Me.lblPoNo.AutoSize = True
        Me.lblPoNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblPoNo.Location = New System.Drawing.Point(741, 81)
        Me.lblPoNo.Name = "lblPoNo"
        Me.lblPoNo.Size = New System.Drawing.Size(0, 13)
        Me.lblPoNo.TabIndex = 1231
        Me.lblPoNo.Visible = False
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(802, 556)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(80, 30)
        Me.btnClos.TabIndex = 1230
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(713, 556)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 30)
        Me.btnSave.TabIndex = 1228
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnSavePri
        '
        Me.btnSavePri.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnSavePri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSavePri.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnSavePri.ForeColor = System.Drawing.Color.White
        Me.btnSavePri.Location = New System.Drawing.Point(568, 556)
        Me.btnSavePri.Name = "btnSavePri"
        Me.btnSavePri.Size = New System.Drawing.Size(136, 30)
        Me.btnSavePri.TabIndex = 1229
        Me.btnSavePri.Text = "Save && &Print"
        Me.btnSavePri.UseVisualStyleBackColor = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.White
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom905
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 595)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(906, 25)
        Me.pnlBottom.TabIndex = 1226
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.flwAllDefContr)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlCust)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlParti)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(31, 126)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(852, 419)
        Me.FlowLayoutPanel1.TabIndex = 1225
        '
        'flwAllDefContr
        '
        Me.flwAllDefContr.BackColor = System.Drawing.Color.FloralWhite
        Me.flwAllDefContr.Controls.Add(Me.lblCHNo)
        Me.flwAllDefContr.Controls.Add(Me.lblOrdrDt)
        Me.flwAllDefContr.Controls.Add(Me.lblOrdr)
        Me.flwAllDefContr.Controls.Add(Me.lblChlDate)
        Me.flwAllDefContr.Controls.Add(Me.dtpOrdrDt)
        Me.flwAllDefContr.Controls.Add(Me.txtOrdr)
        Me.flwAllDefContr.Controls.Add(Me.dtpChlDate)
        Me.flwAllDefContr.Controls.Add(Me.txtCHNo)
        Me.flwAllDefContr.Controls.Add(Me.lblCustm)
        Me.flwAllDefContr.Controls.Add(Me.lblCustm3)
        Me.flwAllDefContr.Controls.Add(Me.lblCustm2)
        Me.flwAllDefContr.Controls.Add(Me.lblCustm4)
        Me.flwAllDefContr.Controls.Add(Me.txtCustm4)
        Me.flwAllDefContr.Controls.Add(Me.txtCustm3)
        Me.flwAllDefContr.Controls.Add(Me.txtCustm)
        Me.flwAllDefContr.Controls.Add(Me.txtCustm2)
        Me.flwAllDefContr.Controls.Add(Me.cmbUnit)
        Me.flwAllDefContr.Controls.Add(Me.txtParti)
        Me.flwAllDefContr.Controls.Add(Me.cmbSize)
        Me.flwAllDefContr.Controls.Add(Me.txtUnitId)
        Me.flwAllDefContr.Controls.Add(Me.txtCol5)
        Me.flwAllDefContr.Controls.Add(Me.txtCol4)
        Me.flwAllDefContr.Controls.Add(Me.txtCol3)
        Me.flwAllDefContr.Controls.Add(Me.txtCol2)
        Me.flwAllDefContr.Controls.Add(Me.txtCol1)
        Me.flwAllDefContr.Controls.Add(Me.txtLen)
        Me.flwAllDefContr.Controls.Add(Me.txtDpth)
        Me.flwAllDefContr.Controls.Add(Me.txtHgt)
        Me.flwAllDefContr.Controls.Add(Me.txtSubHead)
        Me.flwAllDefContr.Controls.Add(Me.txtPer)
        Me.flwAllDefContr.Controls.Add(Me.txtWdth)
        Me.flwAllDefContr.Controls.Add(Me.txtAssVal)
        Me.flwAllDefContr.Controls.Add(Me.txtRate)
        Me.flwAllDefContr.Controls.Add(Me.txtQty)
        Me.flwAllDefContr.Controls.Add(Me.txtProdCode)
        Me.flwAllDefContr.Location = New System.Drawing.Point(3, 3)
        Me.flwAllDefContr.Name = "flwAllDefContr"
        Me.flwAllDefContr.Size = New System.Drawing.Size(803, 31)
        Me.flwAllDefContr.TabIndex = 1273
        '
        'lblCHNo
        '
        Me.lblCHNo.AutoSize = True
        Me.lblCHNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCHNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCHNo.Location = New System.Drawing.Point(3, 3)
        Me.lblCHNo.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCHNo.Name = "lblCHNo"
        Me.lblCHNo.Size = New System.Drawing.Size(88, 19)
        Me.lblCHNo.TabIndex = 20
        Me.lblCHNo.Text = "Invoice No. : "
        '
        'lblOrdrDt
        '
        Me.lblOrdrDt.AutoSize = True
        Me.lblOrdrDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblOrdrDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblOrdrDt.Location = New System.Drawing.Point(97, 3)
        Me.lblOrdrDt.Margin = New System.Windows.Forms.Padding(3)
        Me.lblOrdrDt.Name = "lblOrdrDt"
        Me.lblOrdrDt.Size = New System.Drawing.Size(34, 19)
        Me.lblOrdrDt.TabIndex = 25
        Me.lblOrdrDt.Text = "Dt. :"
        '
        'lblOrdr
        '
        Me.lblOrdr.AutoSize = True
        Me.lblOrdr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblOrdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblOrdr.Location = New System.Drawing.Point(137, 3)
        Me.lblOrdr.Margin = New System.Windows.Forms.Padding(3)
        Me.lblOrdr.Name = "lblOrdr"
        Me.lblOrdr.Size = New System.Drawing.Size(77, 19)
        Me.lblOrdr.TabIndex = 22
        Me.lblOrdr.Text = "Order No. :"
        '
        'lblChlDate
        '
        Me.lblChlDate.AutoSize = True
        Me.lblChlDate.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblChlDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChlDate.Location = New System.Drawing.Point(220, 3)
        Me.lblChlDate.Margin = New System.Windows.Forms.Padding(3)
        Me.lblChlDate.Name = "lblChlDate"
        Me.lblChlDate.Size = New System.Drawing.Size(34, 19)
        Me.lblChlDate.TabIndex = 10
        Me.lblChlDate.Text = "Dt. :"
        '
        'dtpOrdrDt
        '
        Me.dtpOrdrDt.CalendarForeColor = System.Drawing.Color.DeepSkyBlue
        Me.dtpOrdrDt.CalendarTitleBackColor = System.Drawing.Color.Gray
        Me.dtpOrdrDt.CalendarTitleForeColor = System.Drawing.Color.DodgerBlue
        Me.dtpOrdrDt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dtpOrdrDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpOrdrDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpOrdrDt.Location = New System.Drawing.Point(260, 3)
        Me.dtpOrdrDt.Name = "dtpOrdrDt"
        Me.dtpOrdrDt.Size = New System.Drawing.Size(96, 25)
        Me.dtpOrdrDt.TabIndex = 6
        Me.dtpOrdrDt.Value = New Date(2012, 4, 18, 0, 0, 0, 0)
        '
        'txtOrdr
        '
        Me.txtOrdr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtOrdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtOrdr.Location = New System.Drawing.Point(362, 3)
        Me.txtOrdr.MaxLength = 40
        Me.txtOrdr.Name = "txtOrdr"
        Me.txtOrdr.Size = New System.Drawing.Size(93, 25)
        Me.txtOrdr.TabIndex = 5
        '
        'dtpChlDate
        '
        Me.dtpChlDate.CalendarForeColor = System.Drawing.Color.DeepSkyBlue
        Me.dtpChlDate.CalendarTitleBackColor = System.Drawing.Color.Gray
        Me.dtpChlDate.CalendarTitleForeColor = System.Drawing.Color.DodgerBlue
        Me.dtpChlDate.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dtpChlDate.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpChlDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpChlDate.Location = New System.Drawing.Point(461, 3)
        Me.dtpChlDate.Name = "dtpChlDate"
        Me.dtpChlDate.Size = New System.Drawing.Size(95, 25)
        Me.dtpChlDate.TabIndex = 2
        Me.dtpChlDate.Value = New Date(2012, 4, 18, 0, 0, 0, 0)
        '
        'txtCHNo
        '
        Me.txtCHNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCHNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCHNo.Location = New System.Drawing.Point(562, 3)
        Me.txtCHNo.MaxLength = 30
        Me.txtCHNo.Name = "txtCHNo"
        Me.txtCHNo.Size = New System.Drawing.Size(93, 25)
        Me.txtCHNo.TabIndex = 1
        '
        'lblCustm
        '
        Me.lblCustm.AutoSize = True
        Me.lblCustm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm.Location = New System.Drawing.Point(661, 3)
        Me.lblCustm.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm.Name = "lblCustm"
        Me.lblCustm.Size = New System.Drawing.Size(63, 19)
        Me.lblCustm.TabIndex = 1300
        Me.lblCustm.Text = "lblCustm"
        '
        'lblCustm3
        '
        Me.lblCustm3.AutoSize = True
        Me.lblCustm3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm3.Location = New System.Drawing.Point(3, 34)
        Me.lblCustm3.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm3.Name = "lblCustm3"
        Me.lblCustm3.Size = New System.Drawing.Size(71, 19)
        Me.lblCustm3.TabIndex = 1302
        Me.lblCustm3.Text = "lblCustm3"
        '
        'lblCustm2
        '
        Me.lblCustm2.AutoSize = True
        Me.lblCustm2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm2.Location = New System.Drawing.Point(80, 34)
        Me.lblCustm2.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm2.Name = "lblCustm2"
        Me.lblCustm2.Size = New System.Drawing.Size(71, 19)
        Me.lblCustm2.TabIndex = 1301
        Me.lblCustm2.Text = "lblCustm2"
        '
        'lblCustm4
        '
        Me.lblCustm4.AutoSize = True
        Me.lblCustm4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm4.Location = New System.Drawing.Point(157, 34)
        Me.lblCustm4.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm4.Name = "lblCustm4"
        Me.lblCustm4.Size = New System.Drawing.Size(71, 19)
        Me.lblCustm4.TabIndex = 1303
        Me.lblCustm4.Text = "lblCustm4"
        '
        'txtCustm4
        '
        Me.txtCustm4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm4.Location = New System.Drawing.Point(234, 34)
        Me.txtCustm4.MaxLength = 30
        Me.txtCustm4.Name = "txtCustm4"
        Me.txtCustm4.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm4.TabIndex = 1299
        '
        'txtCustm3
        '
        Me.txtCustm3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm3.Location = New System.Drawing.Point(333, 34)
        Me.txtCustm3.MaxLength = 40
        Me.txtCustm3.Name = "txtCustm3"
        Me.txtCustm3.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm3.TabIndex = 1298
        '
        'txtCustm
        '
        Me.txtCustm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm.Location = New System.Drawing.Point(432, 34)
        Me.txtCustm.MaxLength = 30
        Me.txtCustm.Name = "txtCustm"
        Me.txtCustm.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm.TabIndex = 1297
        '
        'txtCustm2
        '
        Me.txtCustm2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm2.Location = New System.Drawing.Point(531, 34)
        Me.txtCustm2.MaxLength = 30
        Me.txtCustm2.Name = "txtCustm2"
        Me.txtCustm2.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm2.TabIndex = 1304
        '
        'cmbUnit
        '
        Me.cmbUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUnit.BackColor = System.Drawing.Color.White
        Me.cmbUnit.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbUnit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(627, 31)
        Me.cmbUnit.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(89, 25)
        Me.cmbUnit.TabIndex = 1256
        '
        'txtParti
        '
        Me.txtParti.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtParti.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtParti.BackColor = System.Drawing.Color.White
        Me.txtParti.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtParti.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtParti.FormattingEnabled = True
        Me.txtParti.Location = New System.Drawing.Point(0, 62)
        Me.txtParti.Margin = New System.Windows.Forms.Padding(0)
        Me.txtParti.Name = "txtParti"
        Me.txtParti.Size = New System.Drawing.Size(89, 25)
        Me.txtParti.TabIndex = 1296
        '
        'cmbSize
        '
        Me.cmbSize.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSize.BackColor = System.Drawing.Color.White
        Me.cmbSize.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbSize.FormattingEnabled = True
        Me.cmbSize.Location = New System.Drawing.Point(89, 62)
        Me.cmbSize.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbSize.Name = "cmbSize"
        Me.cmbSize.Size = New System.Drawing.Size(89, 25)
        Me.cmbSize.TabIndex = 1296
        '
        'txtUnitId
        '
        Me.txtUnitId.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtUnitId.Location = New System.Drawing.Point(178, 62)
        Me.txtUnitId.Margin = New System.Windows.Forms.Padding(0)
        Me.txtUnitId.Name = "txtUnitId"
        Me.txtUnitId.Size = New System.Drawing.Size(36, 25)
        Me.txtUnitId.TabIndex = 1273
        '
        'txtCol5
        '
        Me.txtCol5.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol5.Location = New System.Drawing.Point(214, 62)
        Me.txtCol5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol5.Name = "txtCol5"
        Me.txtCol5.Size = New System.Drawing.Size(100, 25)
        Me.txtCol5.TabIndex = 1272
        '
        'txtCol4
        '
        Me.txtCol4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol4.Location = New System.Drawing.Point(314, 62)
        Me.txtCol4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol4.Name = "txtCol4"
        Me.txtCol4.Size = New System.Drawing.Size(100, 25)
        Me.txtCol4.TabIndex = 1271
        '
        'txtCol3
        '
        Me.txtCol3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol3.Location = New System.Drawing.Point(414, 62)
        Me.txtCol3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol3.Name = "txtCol3"
        Me.txtCol3.Size = New System.Drawing.Size(100, 25)
        Me.txtCol3.TabIndex = 1270
        '
        'txtCol2
        '
        Me.txtCol2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol2.Location = New System.Drawing.Point(514, 62)
        Me.txtCol2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol2.Name = "txtCol2"
        Me.txtCol2.Size = New System.Drawing.Size(100, 25)
        Me.txtCol2.TabIndex = 1269
        '
        'txtCol1
        '
        Me.txtCol1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol1.Location = New System.Drawing.Point(614, 62)
        Me.txtCol1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol1.Name = "txtCol1"
        Me.txtCol1.Size = New System.Drawing.Size(100, 25)
        Me.txtCol1.TabIndex = 1268
        '
        'txtLen
        '
        Me.txtLen.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtLen.Location = New System.Drawing.Point(714, 62)
        Me.txtLen.Margin = New System.Windows.Forms.Padding(0)
        Me.txtLen.Name = "txtLen"
        Me.txtLen.Size = New System.Drawing.Size(41, 25)
        Me.txtLen.TabIndex = 1267
        '
        'txtDpth
        '
        Me.txtDpth.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDpth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDpth.Location = New System.Drawing.Point(755, 62)
        Me.txtDpth.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDpth.Name = "txtDpth"
        Me.txtDpth.Size = New System.Drawing.Size(39, 25)
        Me.txtDpth.TabIndex = 1266
        '
        'txtHgt
        '
        Me.txtHgt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtHgt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtHgt.Location = New System.Drawing.Point(0, 87)
        Me.txtHgt.Margin = New System.Windows.Forms.Padding(0)
        Me.txtHgt.Name = "txtHgt"
        Me.txtHgt.Size = New System.Drawing.Size(37, 25)
        Me.txtHgt.TabIndex = 1266
        '
        'txtSubHead
        '
        Me.txtSubHead.Enabled = False
        Me.txtSubHead.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtSubHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSubHead.Location = New System.Drawing.Point(37, 87)
        Me.txtSubHead.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSubHead.Name = "txtSubHead"
        Me.txtSubHead.Size = New System.Drawing.Size(179, 25)
        Me.txtSubHead.TabIndex = 1256
        '
        'txtPer
        '
        Me.txtPer.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPer.Location = New System.Drawing.Point(216, 87)
        Me.txtPer.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPer.Name = "txtPer"
        Me.txtPer.Size = New System.Drawing.Size(30, 25)
        Me.txtPer.TabIndex = 1265
        '
        'txtWdth
        '
        Me.txtWdth.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtWdth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtWdth.Location = New System.Drawing.Point(246, 87)
        Me.txtWdth.Margin = New System.Windows.Forms.Padding(0)
        Me.txtWdth.Name = "txtWdth"
        Me.txtWdth.Size = New System.Drawing.Size(68, 25)
        Me.txtWdth.TabIndex = 1262
        '
        'txtAssVal
        '
        Me.txtAssVal.Enabled = False
        Me.txtAssVal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtAssVal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAssVal.Location = New System.Drawing.Point(314, 87)
        Me.txtAssVal.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAssVal.Name = "txtAssVal"
        Me.txtAssVal.Size = New System.Drawing.Size(69, 25)
        Me.txtAssVal.TabIndex = 1261
        '
        'txtRate
        '
        Me.txtRate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRate.Location = New System.Drawing.Point(383, 87)
        Me.txtRate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(60, 25)
        Me.txtRate.TabIndex = 1260
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.Color.White
        Me.txtQty.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtQty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtQty.Location = New System.Drawing.Point(443, 87)
        Me.txtQty.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(61, 25)
        Me.txtQty.TabIndex = 1257
        '
        'txtProdCode
        '
        Me.txtProdCode.BackColor = System.Drawing.Color.White
        Me.txtProdCode.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtProdCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtProdCode.Location = New System.Drawing.Point(504, 87)
        Me.txtProdCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtProdCode.Name = "txtProdCode"
        Me.txtProdCode.Size = New System.Drawing.Size(61, 25)
        Me.txtProdCode.TabIndex = 1257
        '
        'pnlCust
        '
        Me.pnlCust.Controls.Add(Me.pnlCustComp)
        Me.pnlCust.Controls.Add(Me.pnl2Cust)
        Me.pnlCust.Location = New System.Drawing.Point(0, 37)
        Me.pnlCust.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCust.Name = "pnlCust"
        Me.pnlCust.Size = New System.Drawing.Size(848, 35)
        Me.pnlCust.TabIndex = 0
        '
        'pnlCustComp
        '
        Me.pnlCustComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCustComp.Controls.Add(Me.Label2)
        Me.pnlCustComp.Controls.Add(Me.txtDelAdd)
        Me.pnlCustComp.Controls.Add(Me.cmbCustNM)
        Me.pnlCustComp.Controls.Add(Me.txtAddr)
        Me.pnlCustComp.Controls.Add(Me.lblcustID)
        Me.pnlCustComp.Controls.Add(Me.btnEdit)
        Me.pnlCustComp.Controls.Add(Me.btnAdd)
        Me.pnlCustComp.Controls.Add(Me.Label5)
        Me.pnlCustComp.Controls.Add(Me.lblRate)
        Me.pnlCustComp.Controls.Add(Me.lblUnitPosi)
        Me.pnlCustComp.Controls.Add(Me.Label3)
        Me.pnlCustComp.Controls.Add(Me.flwChNo)
        Me.pnlCustComp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCustComp.Location = New System.Drawing.Point(0, 27)
        Me.pnlCustComp.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCustComp.Name = "pnlCustComp"
        Me.pnlCustComp.Size = New System.Drawing.Size(848, 8)
        Me.pnlCustComp.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 19)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Del. Add. : "
        Me.Label2.Visible = False
        '
        'txtDelAdd
        '
        Me.txtDelAdd.BackColor = System.Drawing.Color.White
        Me.txtDelAdd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelAdd.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtDelAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDelAdd.Location = New System.Drawing.Point(132, 77)
        Me.txtDelAdd.Multiline = True
        Me.txtDelAdd.Name = "txtDelAdd"
        Me.txtDelAdd.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDelAdd.Size = New System.Drawing.Size(196, 35)
        Me.txtDelAdd.TabIndex = 19
        Me.txtDelAdd.Visible = False
        '
        'cmbCustNM
        '
        Me.cmbCustNM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCustNM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCustNM.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbCustNM.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCustNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCustNM.FormattingEnabled = True
        Me.cmbCustNM.Location = New System.Drawing.Point(135, 7)
        Me.cmbCustNM.MaxLength = 200
        Me.cmbCustNM.Name = "cmbCustNM"
        Me.cmbCustNM.Size = New System.Drawing.Size(193, 25)
        Me.cmbCustNM.TabIndex = 0
        '
        'txtAddr
        '
        Me.txtAddr.BackColor = System.Drawing.Color.White
        Me.txtAddr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAddr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAddr.Location = New System.Drawing.Point(134, 38)
        Me.txtAddr.Multiline = True
        Me.txtAddr.Name = "txtAddr"
        Me.txtAddr.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddr.Size = New System.Drawing.Size(193, 35)
        Me.txtAddr.TabIndex = 16
        '
        'lblcustID
        '
        Me.lblcustID.AutoSize = True
        Me.lblcustID.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblcustID.Location = New System.Drawing.Point(357, 45)
        Me.lblcustID.Name = "lblcustID"
        Me.lblcustID.Size = New System.Drawing.Size(0, 19)
        Me.lblcustID.TabIndex = 13
        Me.lblcustID.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEdit.ForeColor = System.Drawing.Color.White
        Me.btnEdit.Location = New System.Drawing.Point(401, 7)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(65, 30)
        Me.btnEdit.TabIndex = 12
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(333, 7)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(65, 30)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 19)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Customer Name :"
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRate.Location = New System.Drawing.Point(418, 95)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(50, 19)
        Me.lblRate.TabIndex = 15
        Me.lblRate.Text = "lblRate"
        Me.lblRate.Visible = False
        '
        'lblUnitPosi
        '
        Me.lblUnitPosi.AutoSize = True
        Me.lblUnitPosi.BackColor = System.Drawing.Color.Transparent
        Me.lblUnitPosi.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblUnitPosi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblUnitPosi.Location = New System.Drawing.Point(348, 94)
        Me.lblUnitPosi.Name = "lblUnitPosi"
        Me.lblUnitPosi.Size = New System.Drawing.Size(73, 19)
        Me.lblUnitPosi.TabIndex = 14
        Me.lblUnitPosi.Text = "lblUnitPosi"
        Me.lblUnitPosi.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 19)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Address : "
        '
        'flwChNo
        '
        Me.flwChNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flwChNo.Location = New System.Drawing.Point(471, 7)
        Me.flwChNo.Name = "flwChNo"
        Me.flwChNo.Size = New System.Drawing.Size(369, 125)
        Me.flwChNo.TabIndex = 1
        '
        'pnl2Cust
        '
        Me.pnl2Cust.Controls.Add(Me.picCustUPDWN2)
        Me.pnl2Cust.Controls.Add(Me.picCustUPDWN1)
        Me.pnl2Cust.Controls.Add(Me.pnlCustLine)
        Me.pnl2Cust.Controls.Add(Me.lblCustTitle)
        Me.pnl2Cust.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnl2Cust.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl2Cust.Location = New System.Drawing.Point(0, 0)
        Me.pnl2Cust.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl2Cust.Name = "pnl2Cust"
        Me.pnl2Cust.Size = New System.Drawing.Size(848, 27)
        Me.pnl2Cust.TabIndex = 0
        '
        'picCustUPDWN2
        '
        Me.picCustUPDWN2.BackColor = System.Drawing.Color.Transparent
        Me.picCustUPDWN2.Location = New System.Drawing.Point(495, 4)
        Me.picCustUPDWN2.Name = "picCustUPDWN2"
        Me.picCustUPDWN2.Size = New System.Drawing.Size(19, 19)
        Me.picCustUPDWN2.TabIndex = 4
        Me.picCustUPDWN2.TabStop = False
        '
        'picCustUPDWN1
        '
        Me.picCustUPDWN1.BackColor = System.Drawing.Color.Transparent
        Me.picCustUPDWN1.Location = New System.Drawing.Point(310, 4)
        Me.picCustUPDWN1.Name = "picCustUPDWN1"
        Me.picCustUPDWN1.Size = New System.Drawing.Size(19, 19)
        Me.picCustUPDWN1.TabIndex = 3
        Me.picCustUPDWN1.TabStop = False
        '
        'pnlCustLine
        '
        Me.pnlCustLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlCustLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCustLine.Location = New System.Drawing.Point(0, 25)
        Me.pnlCustLine.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCustLine.Name = "pnlCustLine"
        Me.pnlCustLine.Size = New System.Drawing.Size(848, 2)
        Me.pnlCustLine.TabIndex = 2
        '
        'lblCustTitle
        '
        Me.lblCustTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustTitle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCustTitle.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lblCustTitle.ForeColor = System.Drawing.Color.White
        Me.lblCustTitle.Location = New System.Drawing.Point(304, 0)
        Me.lblCustTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCustTitle.Name = "lblCustTitle"
        Me.lblCustTitle.Size = New System.Drawing.Size(216, 27)
        Me.lblCustTitle.TabIndex = 0
        Me.lblCustTitle.Text = "Customer Details"
        Me.lblCustTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(0, 72)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 5)
        Me.Panel2.TabIndex = 1
        '
        'pnlParti
        '
        Me.pnlParti.Controls.Add(Me.pnlPartComp)
        Me.pnlParti.Controls.Add(Me.pnlPart2)
        Me.pnlParti.Location = New System.Drawing.Point(0, 77)
        Me.pnlParti.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlParti.Name = "pnlParti"
        Me.pnlParti.Size = New System.Drawing.Size(848, 354)
        Me.pnlParti.TabIndex = 2
        '
        'pnlPartComp
        '
        Me.pnlPartComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPartComp.Controls.Add(Me.txtChlTotAmt)
        Me.pnlPartComp.Controls.Add(Me.VScrollBar)
        Me.pnlPartComp.Controls.Add(Me.btnRemv)
        Me.pnlPartComp.Controls.Add(Me.lblChlTotAmt)
        Me.pnlPartComp.Controls.Add(Me.txtNote)
        Me.pnlPartComp.Controls.Add(Me.lblNotes)
        Me.pnlPartComp.Controls.Add(Me.lblOthSubAmt)
        Me.pnlPartComp.Controls.Add(Me.lblAssPos)
        Me.pnlPartComp.Controls.Add(Me.Panel5)
        Me.pnlPartComp.Location = New System.Drawing.Point(0, 27)
        Me.pnlPartComp.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlPartComp.Name = "pnlPartComp"
        Me.pnlPartComp.Size = New System.Drawing.Size(848, 336)
        Me.pnlPartComp.TabIndex = 1
        '
        'txtChlTotAmt
        '
        Me.txtChlTotAmt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtChlTotAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtChlTotAmt.Location = New System.Drawing.Point(711, 308)
        Me.txtChlTotAmt.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtChlTotAmt.Name = "txtChlTotAmt"
        Me.txtChlTotAmt.Size = New System.Drawing.Size(99, 23)
        Me.txtChlTotAmt.TabIndex = 1262
        '
        'VScrollBar
        '
        Me.VScrollBar.Location = New System.Drawing.Point(830, 49)
        Me.VScrollBar.Name = "VScrollBar"
        Me.VScrollBar.Size = New System.Drawing.Size(17, 147)
        Me.VScrollBar.TabIndex = 1272
        Me.VScrollBar.Visible = False
        '
        'btnRemv
        '
        Me.btnRemv.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnRemv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemv.ForeColor = System.Drawing.Color.White
        Me.btnRemv.Location = New System.Drawing.Point(16, 308)
        Me.btnRemv.Name = "btnRemv"
        Me.btnRemv.Size = New System.Drawing.Size(65, 30)
        Me.btnRemv.TabIndex = 1270
        Me.btnRemv.Text = "Remove"
        Me.btnRemv.UseVisualStyleBackColor = False
        '
        'lblChlTotAmt
        '
        Me.lblChlTotAmt.AutoSize = True
        Me.lblChlTotAmt.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblChlTotAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChlTotAmt.Location = New System.Drawing.Point(608, 310)
        Me.lblChlTotAmt.Name = "lblChlTotAmt"
        Me.lblChlTotAmt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblChlTotAmt.Size = New System.Drawing.Size(92, 19)
        Me.lblChlTotAmt.TabIndex = 1285
        Me.lblChlTotAmt.Text = "Total Amount :"
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtNote.Location = New System.Drawing.Point(200, 308)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNote.Size = New System.Drawing.Size(379, 39)
        Me.txtNote.TabIndex = 1275
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblNotes.Location = New System.Drawing.Point(150, 308)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(44, 13)
        Me.lblNotes.TabIndex = 1235
        Me.lblNotes.Text = "NOTE : "
        '
        'lblOthSubAmt
        '
        Me.lblOthSubAmt.AutoSize = True
        Me.lblOthSubAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblOthSubAmt.Location = New System.Drawing.Point(50, 307)
        Me.lblOthSubAmt.Name = "lblOthSubAmt"
        Me.lblOthSubAmt.Size = New System.Drawing.Size(40, 13)
        Me.lblOthSubAmt.TabIndex = 1267
        Me.lblOthSubAmt.Text = "Label2"
        Me.lblOthSubAmt.Visible = False
        '
        'lblAssPos
        '
        Me.lblAssPos.AutoSize = True
        Me.lblAssPos.BackColor = System.Drawing.Color.Transparent
        Me.lblAssPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblAssPos.Location = New System.Drawing.Point(3, 307)
        Me.lblAssPos.Name = "lblAssPos"
        Me.lblAssPos.Size = New System.Drawing.Size(40, 13)
        Me.lblAssPos.TabIndex = 1266
        Me.lblAssPos.Text = "Label4"
        Me.lblAssPos.Visible = False
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.Controls.Add(Me.Label225)
        Me.Panel5.Controls.Add(Me.flwCotrl)
        Me.Panel5.Controls.Add(Me.dgvHeader)
        Me.Panel5.Controls.Add(Me.dgvChallan)
        Me.Panel5.Location = New System.Drawing.Point(6, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(816, 297)
        Me.Panel5.TabIndex = 1276
        '
        'flwCotrl
        '
        Me.flwCotrl.AutoScroll = True
        Me.flwCotrl.AutoSize = True
        Me.flwCotrl.Controls.Add(Me.txtFoc)
        Me.flwCotrl.Location = New System.Drawing.Point(8, 61)
        Me.flwCotrl.Name = "flwCotrl"
        Me.flwCotrl.Size = New System.Drawing.Size(290, 33)
        Me.flwCotrl.TabIndex = 1269
        Me.flwCotrl.WrapContents = False
        '
        'txtFoc
        '
        Me.txtFoc.Location = New System.Drawing.Point(0, 0)
        Me.txtFoc.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFoc.Name = "txtFoc"
        Me.txtFoc.Size = New System.Drawing.Size(0, 22)
        Me.txtFoc.TabIndex = 0
        '
        'dgvHeader
        '
        Me.dgvHeader.AllowUserToAddRows = False
        Me.dgvHeader.AllowUserToResizeColumns = False
        Me.dgvHeader.AllowUserToResizeRows = False
        Me.dgvHeader.BackgroundColor = System.Drawing.Color.White
        Me.dgvHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvHeader.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle18.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.H1, Me.H2, Me.H3, Me.H4, Me.H5, Me.H6, Me.H7, Me.H8, Me.H9, Me.H10, Me.H11, Me.H12, Me.H13, Me.H14, Me.H15, Me.H16, Me.H17, Me.H18, Me.H19, Me.H20, Me.H21, Me.H22, Me.H23, Me.H24, Me.H25})
        Me.dgvHeader.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dgvHeader.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvHeader.EnableHeadersVisualStyles = False
        Me.dgvHeader.GridColor = System.Drawing.Color.LightGray
        Me.dgvHeader.Location = New System.Drawing.Point(8, 14)
        Me.dgvHeader.MultiSelect = False
        Me.dgvHeader.Name = "dgvHeader"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvHeader.RowHeadersVisible = False
        Me.dgvHeader.RowHeadersWidth = 50
        Me.dgvHeader.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle27.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.White
        Me.dgvHeader.RowsDefaultCellStyle = DataGridViewCellStyle27
        Me.dgvHeader.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvHeader.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHeader.Size = New System.Drawing.Size(1300, 51)
        Me.dgvHeader.TabIndex = 1274
        '
        'H1
        '
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H1.DefaultCellStyle = DataGridViewCellStyle28
        Me.H1.FillWeight = 618.0904!
        Me.H1.HeaderText = "Column1"
        Me.H1.Name = "H1"
        Me.H1.ReadOnly = True
        '
        'H2
        '
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H2.DefaultCellStyle = DataGridViewCellStyle45
        Me.H2.FillWeight = 490.7624!
        Me.H2.HeaderText = "Column2"
        Me.H2.Name = "H2"
        Me.H2.ReadOnly = True
        '
        'H3
        '
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H3.DefaultCellStyle = DataGridViewCellStyle54
        Me.H3.FillWeight = 389.6679!
        Me.H3.HeaderText = "Column3"
        Me.H3.Name = "H3"
        Me.H3.ReadOnly = True
        '
        'H4
        '
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H4.DefaultCellStyle = DataGridViewCellStyle61
        Me.H4.FillWeight = 309.4019!
        Me.H4.HeaderText = "Column4"
        Me.H4.Name = "H4"
        Me.H4.ReadOnly = True
        '
        'H5
        '
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H5.DefaultCellStyle = DataGridViewCellStyle64
        Me.H5.FillWeight = 245.673!
        Me.H5.HeaderText = "Column5"
        Me.H5.Name = "H5"
        Me.H5.ReadOnly = True
        '
        'H6
        '
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H6.DefaultCellStyle = DataGridViewCellStyle65
        Me.H6.FillWeight = 195.0743!
        Me.H6.HeaderText = "Column6"
        Me.H6.Name = "H6"
        Me.H6.ReadOnly = True
        '
        'H7
        '
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H7.DefaultCellStyle = DataGridViewCellStyle66
        Me.H7.FillWeight = 154.9005!
        Me.H7.HeaderText = "Column7"
        Me.H7.Name = "H7"
        Me.H7.ReadOnly = True
        '
        'H8
        '
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H8.DefaultCellStyle = DataGridViewCellStyle29
        Me.H8.FillWeight = 123.0036!
        Me.H8.HeaderText = "Column8"
        Me.H8.Name = "H8"
        Me.H8.ReadOnly = True
        '
        'H9
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H9.DefaultCellStyle = DataGridViewCellStyle1
        Me.H9.FillWeight = 97.67845!
        Me.H9.HeaderText = "Column9"
        Me.H9.Name = "H9"
        Me.H9.ReadOnly = True
        '
        'H10
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H10.DefaultCellStyle = DataGridViewCellStyle2
        Me.H10.FillWeight = 83.24699!
        Me.H10.HeaderText = "Column10"
        Me.H10.Name = "H10"
        Me.H10.ReadOnly = True
        '
        'H11
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H11.DefaultCellStyle = DataGridViewCellStyle3
        Me.H11.FillWeight = 64.85917!
        Me.H11.HeaderText = "Column11"
        Me.H11.Name = "H11"
        Me.H11.ReadOnly = True
        '
        'H12
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H12.DefaultCellStyle = DataGridViewCellStyle4
        Me.H12.FillWeight = 50.53703!
        Me.H12.HeaderText = "Column12"
        Me.H12.Name = "H12"
        Me.H12.ReadOnly = True
        '
        'H13
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H13.DefaultCellStyle = DataGridViewCellStyle5
        Me.H13.FillWeight = 39.38158!
        Me.H13.HeaderText = "Column13"
        Me.H13.Name = "H13"
        Me.H13.ReadOnly = True
        '
        'H14
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H14.DefaultCellStyle = DataGridViewCellStyle6
        Me.H14.FillWeight = 30.69267!
        Me.H14.HeaderText = "Column14"
        Me.H14.Name = "H14"
        Me.H14.ReadOnly = True
        '
        'H15
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H15.DefaultCellStyle = DataGridViewCellStyle7
        Me.H15.FillWeight = 23.92492!
        Me.H15.HeaderText = "Column15"
        Me.H15.Name = "H15"
        Me.H15.ReadOnly = True
        '
        'H16
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H16.DefaultCellStyle = DataGridViewCellStyle8
        Me.H16.FillWeight = 18.65357!
        Me.H16.HeaderText = "Column16"
        Me.H16.Name = "H16"
        Me.H16.ReadOnly = True
        '
        'H17
        '
        Me.H17.FillWeight = 0.4842742!
        Me.H17.HeaderText = "unit_ID"
        Me.H17.Name = "H17"
        '
        'H18
        '
        Me.H18.HeaderText = "Oth_ID"
        Me.H18.Name = "H18"
        Me.H18.ReadOnly = True
        '
        'H19
        '
        Me.H19.HeaderText = "basicRate"
        Me.H19.Name = "H19"
        Me.H19.ReadOnly = True
        '
        'H20
        '
        Me.H20.HeaderText = "Sr No"
        Me.H20.Name = "H20"
        '
        'H21
        '
        Me.H21.HeaderText = "Prod Id"
        Me.H21.Name = "H21"
        '
        'H22
        '
        Me.H22.HeaderText = "Size"
        Me.H22.Name = "H22"
        '
        'H23
        '
        Me.H23.HeaderText = "Other No."
        Me.H23.Name = "H23"
        Me.H23.ReadOnly = True
        '
        'H24
        '
        Me.H24.HeaderText = "H24"
        Me.H24.Name = "H24"
        '
        'H25
        '
        Me.H25.HeaderText = "H25"
        Me.H25.Name = "H25"
        '
        'dgvChallan
        '
        Me.dgvChallan.AllowUserToAddRows = False
        Me.dgvChallan.AllowUserToDeleteRows = False
        Me.dgvChallan.AllowUserToResizeColumns = False
        Me.dgvChallan.AllowUserToResizeRows = False
        Me.dgvChallan.BackgroundColor = System.Drawing.Color.White
        Me.dgvChallan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvChallan.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle30.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvChallan.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgvChallan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChallan.ColumnHeadersVisible = False
        Me.dgvChallan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.P1, Me.P2, Me.P3, Me.P4, Me.P5, Me.P6, Me.P7, Me.P8, Me.P9, Me.P10, Me.P11, Me.P12, Me.P13, Me.P14, Me.P15, Me.P16, Me.P17, Me.P18, Me.P19, Me.P20, Me.P21, Me.P22, Me.P23, Me.P24, Me.P25})
        Me.dgvChallan.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dgvChallan.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvChallan.EnableHeadersVisualStyles = False
        Me.dgvChallan.GridColor = System.Drawing.Color.LightGray
        Me.dgvChallan.Location = New System.Drawing.Point(8, 100)
        Me.dgvChallan.MultiSelect = False
        Me.dgvChallan.Name = "dgvChallan"
        Me.dgvChallan.ReadOnly = True
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvChallan.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.dgvChallan.RowHeadersVisible = False
        Me.dgvChallan.RowHeadersWidth = 50
        Me.dgvChallan.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle32.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.White
        Me.dgvChallan.RowsDefaultCellStyle = DataGridViewCellStyle32
        Me.dgvChallan.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvChallan.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvChallan.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvChallan.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvChallan.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvChallan.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvChallan.Size = New System.Drawing.Size(1300, 167)
        Me.dgvChallan.TabIndex = 1271
        '
        'P1
        '
        Me.P1.FillWeight = 618.0904!
        Me.P1.HeaderText = "Column1"
        Me.P1.Name = "P1"
        Me.P1.ReadOnly = True
        '
        'P2
        '
        Me.P2.FillWeight = 490.7624!
        Me.P2.HeaderText = "Column2"
        Me.P2.Name = "P2"
        Me.P2.ReadOnly = True
        '
        'P3
        '
        Me.P3.FillWeight = 389.6679!
        Me.P3.HeaderText = "Column3"
        Me.P3.Name = "P3"
        Me.P3.ReadOnly = True
        '
        'P4
        '
        Me.P4.FillWeight = 309.4019!
        Me.P4.HeaderText = "Column4"
        Me.P4.Name = "P4"
        Me.P4.ReadOnly = True
        '
        'P5
        '
        Me.P5.FillWeight = 245.673!
        Me.P5.HeaderText = "Column5"
        Me.P5.Name = "P5"
        Me.P5.ReadOnly = True
        '
        'P6
        '
        Me.P6.FillWeight = 195.0743!
        Me.P6.HeaderText = "Column6"
        Me.P6.Name = "P6"
        Me.P6.ReadOnly = True
        '
        'P7
        '
        Me.P7.FillWeight = 154.9005!
        Me.P7.HeaderText = "Column7"
        Me.P7.Name = "P7"
        Me.P7.ReadOnly = True
        '
        'P8
        '
        Me.P8.FillWeight = 123.0036!
        Me.P8.HeaderText = "Column8"
        Me.P8.Name = "P8"
        Me.P8.ReadOnly = True
        '
        'P9
        '
        Me.P9.FillWeight = 97.67845!
        Me.P9.HeaderText = "Column9"
        Me.P9.Name = "P9"
        Me.P9.ReadOnly = True
        '
        'P10
        '
        Me.P10.FillWeight = 83.24699!
        Me.P10.HeaderText = "Column10"
        Me.P10.Name = "P10"
        Me.P10.ReadOnly = True
        '
        'P11
        '
        Me.P11.FillWeight = 64.85917!
        Me.P11.HeaderText = "Column11"
        Me.P11.Name = "P11"
        Me.P11.ReadOnly = True
        '
        'P12
        '
        Me.P12.FillWeight = 50.53703!
        Me.P12.HeaderText = "Column12"
        Me.P12.Name = "P12"
        Me.P12.ReadOnly = True
        '
        'P13
        '
        Me.P13.FillWeight = 39.38158!
        Me.P13.HeaderText = "Column13"
        Me.P13.Name = "P13"
        Me.P13.ReadOnly = True
        '
        'P14
        '
        Me.P14.FillWeight = 30.69267!
        Me.P14.HeaderText = "Column14"
        Me.P14.Name = "P14"
        Me.P14.ReadOnly = True
        '
        'P15
        '
        Me.P15.FillWeight = 23.92492!
        Me.P15.HeaderText = "Column15"
        Me.P15.Name = "P15"
        Me.P15.ReadOnly = True
        '
        'P16
        '
        Me.P16.FillWeight = 18.65357!
        Me.P16.HeaderText = "Column16"
        Me.P16.Name = "P16"
        Me.P16.ReadOnly = True
        '
        'P17
        '
        Me.P17.FillWeight = 0.4842742!
        Me.P17.HeaderText = "Unit_id"
        Me.P17.Name = "P17"
        Me.P17.ReadOnly = True
        '
        'P18
        '
        Me.P18.HeaderText = "Oth Id"
        Me.P18.Name = "P18"
        Me.P18.ReadOnly = True
        '
        'P19
        '
        Me.P19.HeaderText = "basicRate"
        Me.P19.Name = "P19"
        Me.P19.ReadOnly = True
        '
        'P20
        '
        Me.P20.HeaderText = "Sr no"
        Me.P20.Name = "P20"
        Me.P20.ReadOnly = True
        '
        'P21
        '
        Me.P21.HeaderText = "Prod Id"
        Me.P21.Name = "P21"
        Me.P21.ReadOnly = True
        '
        'P22
        '
        Me.P22.HeaderText = "Size"
        Me.P22.Name = "P22"
        Me.P22.ReadOnly = True
        '
        'P23
        '
        Me.P23.HeaderText = "Other No"
        Me.P23.Name = "P23"
        Me.P23.ReadOnly = True
        '
        'P24
        '
        Me.P24.HeaderText = "P24"
        Me.P24.Name = "P24"
        Me.P24.ReadOnly = True
        '
        'P25
        '
        Me.P25.HeaderText = "P25"
        Me.P25.Name = "P25"
        Me.P25.ReadOnly = True
        '
        'pnlPart2
        '
        Me.pnlPart2.Controls.Add(Me.picPartUPDWN2)
        Me.pnlPart2.Controls.Add(Me.picPartUPDWN1)
        Me.pnlPart2.Controls.Add(Me.pnlPartLine)
        Me.pnlPart2.Controls.Add(Me.lblPart)
        Me.pnlPart2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlPart2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPart2.Location = New System.Drawing.Point(0, 0)
        Me.pnlPart2.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlPart2.Name = "pnlPart2"
        Me.pnlPart2.Size = New System.Drawing.Size(848, 27)
        Me.pnlPart2.TabIndex = 0
        '
        'picPartUPDWN2
        '
        Me.picPartUPDWN2.BackColor = System.Drawing.Color.Transparent
        Me.picPartUPDWN2.Location = New System.Drawing.Point(495, 4)
        Me.picPartUPDWN2.Name = "picPartUPDWN2"
        Me.picPartUPDWN2.Size = New System.Drawing.Size(19, 19)
        Me.picPartUPDWN2.TabIndex = 6
        Me.picPartUPDWN2.TabStop = False
        '
        'picPartUPDWN1
        '
        Me.picPartUPDWN1.BackColor = System.Drawing.Color.Transparent
        Me.picPartUPDWN1.Location = New System.Drawing.Point(310, 4)
        Me.picPartUPDWN1.Name = "picPartUPDWN1"
        Me.picPartUPDWN1.Size = New System.Drawing.Size(19, 19)
        Me.picPartUPDWN1.TabIndex = 5
        Me.picPartUPDWN1.TabStop = False
        '
        'pnlPartLine
        '
        Me.pnlPartLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlPartLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPartLine.Location = New System.Drawing.Point(0, 25)
        Me.pnlPartLine.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlPartLine.Name = "pnlPartLine"
        Me.pnlPartLine.Size = New System.Drawing.Size(848, 2)
        Me.pnlPartLine.TabIndex = 2
        '
        'lblPart
        '
        Me.lblPart.BackColor = System.Drawing.Color.Silver
        Me.lblPart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPart.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lblPart.ForeColor = System.Drawing.Color.White
        Me.lblPart.Location = New System.Drawing.Point(304, 0)
        Me.lblPart.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPart.Name = "lblPart"
        Me.lblPart.Size = New System.Drawing.Size(216, 27)
        Me.lblPart.TabIndex = 0
        Me.lblPart.Text = "Particulars"
        Me.lblPart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblFluc
        '
        Me.lblFluc.AutoSize = True
        Me.lblFluc.BackColor = System.Drawing.Color.Transparent
        Me.lblFluc.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lblFluc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblFluc.Location = New System.Drawing.Point(375, 78)
        Me.lblFluc.Name = "lblFluc"
        Me.lblFluc.Size = New System.Drawing.Size(0, 25)
        Me.lblFluc.TabIndex = 1177
        '
        'lblPOHead
        '
        Me.lblPOHead.AutoSize = True
        Me.lblPOHead.BackColor = System.Drawing.Color.Transparent
        Me.lblPOHead.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.lblPOHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPOHead.Location = New System.Drawing.Point(20, 78)
        Me.lblPOHead.Name = "lblPOHead"
        Me.lblPOHead.Size = New System.Drawing.Size(212, 41)
        Me.lblPOHead.TabIndex = 1177
        Me.lblPOHead.Text = "Challan Details"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(906, 24)
        Me.MenuStrip1.TabIndex = 1234
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        '
        'ShortCutToolStripMenuItem
        '
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.OpenNewToolStripMenuItem, Me.SavePrintToolStripMenuItem, Me.SearchDataToolStripMenuItem, Me.AddNewDataToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'OpenNewToolStripMenuItem
        '
        Me.OpenNewToolStripMenuItem.Name = "OpenNewToolStripMenuItem"
        Me.OpenNewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.OpenNewToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OpenNewToolStripMenuItem.Text = "OpenNew"
        '
        'SavePrintToolStripMenuItem
        '
        Me.SavePrintToolStripMenuItem.Name = "SavePrintToolStripMenuItem"
        Me.SavePrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.SavePrintToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SavePrintToolStripMenuItem.Text = "SavePrint"
        '
        'SearchDataToolStripMenuItem
        '
        Me.SearchDataToolStripMenuItem.Name = "SearchDataToolStripMenuItem"
        Me.SearchDataToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SearchDataToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SearchDataToolStripMenuItem.Text = "Search Data"
        '
        'AddNewDataToolStripMenuItem
        '
        Me.AddNewDataToolStripMenuItem.Name = "AddNewDataToolStripMenuItem"
        Me.AddNewDataToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.AddNewDataToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AddNewDataToolStripMenuItem.Text = "Add New Data"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "  Other Details"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 300
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "OtherJobCode"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn3.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn4.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn5.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn6.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn7.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn8.FillWeight = 195.0743!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn9.FillWeight = 154.9005!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn10.FillWeight = 123.0036!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn11.FillWeight = 97.67845!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn12.FillWeight = 83.24699!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn13.FillWeight = 64.85917!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn14.FillWeight = 50.53703!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn15.FillWeight = 39.38158!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn16.FillWeight = 30.69267!
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn17.FillWeight = 23.92492!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn18.FillWeight = 18.65357!
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn19.FillWeight = 14.54773!
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn20.FillWeight = 11.34972!
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn21.FillWeight = 8.858808!
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn22.FillWeight = 6.918648!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn23.FillWeight = 5.407472!
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn24.FillWeight = 4.230422!
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn25.FillWeight = 3.313626!
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn26.FillWeight = 2.599538!
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column24"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn27.FillWeight = 2.043339!
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column25"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn28.FillWeight = 1.610119!
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column26"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn29.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column27"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column28"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn31.FillWeight = 1.009861!
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column29"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn32.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column30"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.FillWeight = 154.9005!
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column31"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn34.HeaderText = "unit_ID"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.FillWeight = 97.67845!
        Me.DataGridViewTextBoxColumn35.HeaderText = "Oth_ID"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.FillWeight = 83.24699!
        Me.DataGridViewTextBoxColumn36.HeaderText = "basicRate"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.FillWeight = 64.85917!
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column35"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.FillWeight = 50.53703!
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column36"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.FillWeight = 39.38158!
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column37"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.FillWeight = 30.69267!
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column38"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column39"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column40"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn43.HeaderText = "Ord_JobNo"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn44.HeaderText = "Prod_Id"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn45.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn46.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn47.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn48.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn49.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.FillWeight = 195.0743!
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.FillWeight = 154.9005!
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.FillWeight = 123.0036!
        Me.DataGridViewTextBoxColumn53.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.FillWeight = 97.67845!
        Me.DataGridViewTextBoxColumn54.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.FillWeight = 83.24699!
        Me.DataGridViewTextBoxColumn55.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.FillWeight = 64.85917!
        Me.DataGridViewTextBoxColumn56.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.FillWeight = 50.53703!
        Me.DataGridViewTextBoxColumn57.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.FillWeight = 39.38158!
        Me.DataGridViewTextBoxColumn58.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.FillWeight = 30.69267!
        Me.DataGridViewTextBoxColumn59.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.FillWeight = 23.92492!
        Me.DataGridViewTextBoxColumn60.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.FillWeight = 18.65357!
        Me.DataGridViewTextBoxColumn61.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.FillWeight = 14.54773!
        Me.DataGridViewTextBoxColumn62.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.FillWeight = 11.34972!
        Me.DataGridViewTextBoxColumn63.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.FillWeight = 8.858808!
        Me.DataGridViewTextBoxColumn64.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.FillWeight = 6.918648!
        Me.DataGridViewTextBoxColumn65.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.FillWeight = 5.407472!
        Me.DataGridViewTextBoxColumn66.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.FillWeight = 4.230422!
        Me.DataGridViewTextBoxColumn67.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.FillWeight = 3.313626!
        Me.DataGridViewTextBoxColumn68.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.FillWeight = 2.599538!
        Me.DataGridViewTextBoxColumn69.HeaderText = "Column24"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.FillWeight = 2.043339!
        Me.DataGridViewTextBoxColumn70.HeaderText = "Column25"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.FillWeight = 1.610119!
        Me.DataGridViewTextBoxColumn71.HeaderText = "Column26"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn72.HeaderText = "Column27"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn73.HeaderText = "Column28"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.FillWeight = 1.009861!
        Me.DataGridViewTextBoxColumn74.HeaderText = "Column29"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn75.HeaderText = "Column30"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn76.HeaderText = "Column31"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn77.HeaderText = "Unit_id"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn78.HeaderText = "Oth Id"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "basicRate"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.HeaderText = "Column35"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.HeaderText = "Column36"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.HeaderText = "Column37"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.HeaderText = "Column38"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.HeaderText = "Column39"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.HeaderText = "Column40"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.HeaderText = "Ord_JobNo"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Visible = False
        Me.DataGridViewTextBoxColumn86.Width = 300
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.HeaderText = "Prod_Id"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Visible = False
        Me.DataGridViewTextBoxColumn87.Width = 300
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.HeaderText = "RmvNT"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        '
        'Label225
        '
        Me.Label225.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label225.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Red
        Me.Label225.Location = New System.Drawing.Point(8, -2)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(504, 13)
        Me.Label225.TabIndex = 1276
        Me.Label225.Text = "To Search Product Please Press Alt +S."
        '
        'frmChallanDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(908, 622)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmChallanDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Order Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvOrdOth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.flwAllDefContr.ResumeLayout(False)
        Me.flwAllDefContr.PerformLayout()
        Me.pnlCust.ResumeLayout(False)
        Me.pnlCustComp.ResumeLayout(False)
        Me.pnlCustComp.PerformLayout()
        Me.pnl2Cust.ResumeLayout(False)
        CType(Me.picCustUPDWN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCustUPDWN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlParti.ResumeLayout(False)
        Me.pnlPartComp.ResumeLayout(False)
        Me.pnlPartComp.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.flwCotrl.ResumeLayout(False)
        Me.flwCotrl.PerformLayout()
        CType(Me.dgvHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvChallan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPart2.ResumeLayout(False)
        CType(Me.picPartUPDWN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPartUPDWN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlCustComp As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents lblUnitPosi As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents H1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblFluc As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShortCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn75 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn76 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn77 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn78 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn79 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn81 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn82 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn83 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn84 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn85 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn86 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn87 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn88 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn89 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn90 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

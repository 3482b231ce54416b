Partial Class frmInvoiceDtls
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoiceDtls))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblPoNo = New System.Windows.Forms.Label()
        Me.lblDb = New System.Windows.Forms.Label()
        Me.lblCr = New System.Windows.Forms.Label()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.txtProdID = New System.Windows.Forms.TextBox()
        Me.dgvOrdOth = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblLastInvNo = New System.Windows.Forms.Label()
        Me.basicCost = New System.Windows.Forms.Label()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnSavePri = New System.Windows.Forms.Button()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.flwDefaultGridCntrl = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.txtAssVal = New System.Windows.Forms.TextBox()
        Me.txtWdth = New System.Windows.Forms.TextBox()
        Me.txtPer = New System.Windows.Forms.TextBox()
        Me.txtSubHead = New System.Windows.Forms.TextBox()
        Me.txtHgt = New System.Windows.Forms.TextBox()
        Me.txtDpth = New System.Windows.Forms.TextBox()
        Me.txtLen = New System.Windows.Forms.TextBox()
        Me.txtCol1 = New System.Windows.Forms.TextBox()
        Me.txtCol2 = New System.Windows.Forms.TextBox()
        Me.txtCol3 = New System.Windows.Forms.TextBox()
        Me.txtCol4 = New System.Windows.Forms.TextBox()
        Me.txtCol5 = New System.Windows.Forms.TextBox()
        Me.txtUnitId = New System.Windows.Forms.TextBox()
        Me.txtDisPer = New System.Windows.Forms.TextBox()
        Me.txtDisAmt = New System.Windows.Forms.TextBox()
        Me.txtPkg = New System.Windows.Forms.TextBox()
        Me.txtOth = New System.Windows.Forms.ComboBox()
        Me.txtOthAmt = New System.Windows.Forms.TextBox()
        Me.txtGrdTot = New System.Windows.Forms.TextBox()
        Me.txtTaxAmt1 = New System.Windows.Forms.TextBox()
        Me.txtTaxPer1 = New System.Windows.Forms.ComboBox()
        Me.txtTaxNM1 = New System.Windows.Forms.ComboBox()
        Me.txtTaxAmt2 = New System.Windows.Forms.TextBox()
        Me.txtTaxPer2 = New System.Windows.Forms.ComboBox()
        Me.txtTaxNM2 = New System.Windows.Forms.ComboBox()
        Me.txtTaxAmt3 = New System.Windows.Forms.TextBox()
        Me.txtTaxPer3 = New System.Windows.Forms.ComboBox()
        Me.txtTaxNM3 = New System.Windows.Forms.ComboBox()
        Me.cmbSize = New System.Windows.Forms.ComboBox()
        Me.txtParti = New System.Windows.Forms.ComboBox()
        Me.txtProdCode = New System.Windows.Forms.TextBox()
        Me.flwDefOthrCont = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtInvTotAmt = New System.Windows.Forms.TextBox()
        Me.txtInvDisPer = New System.Windows.Forms.TextBox()
        Me.txtIInvDisAmt = New System.Windows.Forms.TextBox()
        Me.txtInvPkg = New System.Windows.Forms.TextBox()
        Me.txtSub = New System.Windows.Forms.TextBox()
        Me.txtInvOth = New System.Windows.Forms.TextBox()
        Me.txtInvOthAmt = New System.Windows.Forms.TextBox()
        Me.txtInvGrdTot = New System.Windows.Forms.TextBox()
        Me.lblInvTotAmt = New System.Windows.Forms.Label()
        Me.lblInvDisPer = New System.Windows.Forms.Label()
        Me.lblIInvDisAmt = New System.Windows.Forms.Label()
        Me.lblInvPkg = New System.Windows.Forms.Label()
        Me.lblSub = New System.Windows.Forms.Label()
        Me.lblInvOth = New System.Windows.Forms.Label()
        Me.lblInvOthAmt = New System.Windows.Forms.Label()
        Me.lblInvGrdTot = New System.Windows.Forms.Label()
        Me.lblInv = New System.Windows.Forms.Label()
        Me.lblOrdr = New System.Windows.Forms.Label()
        Me.lblDelType = New System.Windows.Forms.Label()
        Me.lblDateDt = New System.Windows.Forms.Label()
        Me.cmbDelType = New System.Windows.Forms.ComboBox()
        Me.dtpOrdrDt = New System.Windows.Forms.DateTimePicker()
        Me.txtOrdr = New System.Windows.Forms.TextBox()
        Me.txtInv = New System.Windows.Forms.TextBox()
        Me.lblCustm = New System.Windows.Forms.Label()
        Me.lblCustm3 = New System.Windows.Forms.Label()
        Me.lblCustm2 = New System.Windows.Forms.Label()
        Me.lblCustm4 = New System.Windows.Forms.Label()
        Me.txtCustm4 = New System.Windows.Forms.TextBox()
        Me.txtCustm3 = New System.Windows.Forms.TextBox()
        Me.txtCustm = New System.Windows.Forms.TextBox()
        Me.txtCustm2 = New System.Windows.Forms.TextBox()
        Me.txtInvTaxNm1 = New System.Windows.Forms.ComboBox()
        Me.txtInvTaxPer1 = New System.Windows.Forms.ComboBox()
        Me.txtInvTaxAmt1 = New System.Windows.Forms.TextBox()
        Me.lblInvTaxNm1 = New System.Windows.Forms.Label()
        Me.lblInvTaxPer1 = New System.Windows.Forms.Label()
        Me.lblInvTaxAmt1 = New System.Windows.Forms.Label()
        Me.txtRndof = New System.Windows.Forms.TextBox()
        Me.lblRndof = New System.Windows.Forms.Label()
        Me.txtInvTaxNM2 = New System.Windows.Forms.ComboBox()
        Me.txtInvTaxPer2 = New System.Windows.Forms.ComboBox()
        Me.txtInvTaxAmt2 = New System.Windows.Forms.TextBox()
        Me.lblInvTaxNM2 = New System.Windows.Forms.Label()
        Me.lblInvTaxPer2 = New System.Windows.Forms.Label()
        Me.lblInvTaxAmt2 = New System.Windows.Forms.Label()
        Me.txtInvTaxNM3 = New System.Windows.Forms.ComboBox()
        Me.txtInvTaxPer3 = New System.Windows.Forms.ComboBox()
        Me.txtInvTaxAmt3 = New System.Windows.Forms.TextBox()
        Me.lblInvTaxNM3 = New System.Windows.Forms.Label()
        Me.lblInvTaxPer3 = New System.Windows.Forms.Label()
        Me.lblInvTaxAmt3 = New System.Windows.Forms.Label()
        Me.txtRevPO = New System.Windows.Forms.ComboBox()
        Me.lblRevPo = New System.Windows.Forms.Label()
        Me.cmbChallanNo = New System.Windows.Forms.ComboBox()
        Me.lblChallanNo = New System.Windows.Forms.Label()
        Me.dtpDateDt = New System.Windows.Forms.DateTimePicker()
        Me.lblOrdrDt = New System.Windows.Forms.Label()
        Me.dtpChalnDt = New System.Windows.Forms.DateTimePicker()
        Me.lblChalnDt = New System.Windows.Forms.Label()
        Me.txtAdvance = New System.Windows.Forms.TextBox()
        Me.lblAdvance = New System.Windows.Forms.Label()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.lblLRDt = New System.Windows.Forms.Label()
        Me.lblLRNo = New System.Windows.Forms.Label()
        Me.dtpLRDt = New System.Windows.Forms.DateTimePicker()
        Me.txtLRNo = New System.Windows.Forms.TextBox()
        Me.pnlCust = New System.Windows.Forms.Panel()
        Me.pnlCustComp = New System.Windows.Forms.Panel()
        Me.rdShipping = New System.Windows.Forms.RadioButton()
        Me.rdBilling = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbSalesPerson = New System.Windows.Forms.ComboBox()
        Me.cmbCustNM = New System.Windows.Forms.ComboBox()
        Me.txtAddr = New System.Windows.Forms.TextBox()
        Me.lblcustID = New System.Windows.Forms.Label()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.lblUnitPosi = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.flwInvNo = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnl2Cust = New System.Windows.Forms.Panel()
        Me.picCustUPDWN2 = New System.Windows.Forms.PictureBox()
        Me.picCustUPDWN1 = New System.Windows.Forms.PictureBox()
        Me.pnlCustLine = New System.Windows.Forms.Panel()
        Me.lblCustTitle = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlParti = New System.Windows.Forms.Panel()
        Me.pnlPartComp = New System.Windows.Forms.Panel()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.pnlOthCotrol = New System.Windows.Forms.Panel()
        Me.pnlOthrOver = New System.Windows.Forms.Panel()
        Me.pnlRightImg = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.flwOthCtrl = New System.Windows.Forms.FlowLayoutPanel()
        Me.VScrollBar = New System.Windows.Forms.VScrollBar()
        Me.btnRemv = New System.Windows.Forms.Button()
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
        Me.H26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvPurOrd = New System.Windows.Forms.DataGridView()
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
        Me.P26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Panel1.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvOrdOth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.flwDefaultGridCntrl.SuspendLayout()
        Me.flwDefOthrCont.SuspendLayout()
        Me.pnlCust.SuspendLayout()
        Me.pnlCustComp.SuspendLayout()
        Me.pnl2Cust.SuspendLayout()
        CType(Me.picCustUPDWN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCustUPDWN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlParti.SuspendLayout()
        Me.pnlPartComp.SuspendLayout()
        Me.pnlOthCotrol.SuspendLayout()
        Me.pnlOthrOver.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.flwCotrl.SuspendLayout()
        CType(Me.dgvHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPurOrd, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.txtProdID)
        Me.Panel1.Controls.Add(Me.dgvOrdOth)
        Me.Panel1.Controls.Add(Me.lblLastInvNo)
        Me.Panel1.Controls.Add(Me.basicCost)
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
        Me.picLoading.TabIndex = 1248
        Me.picLoading.TabStop = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.lblPoNo)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblDb)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblCr)
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(384, 87)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(495, 32)
        Me.FlowLayoutPanel2.TabIndex = 1247
        '
        'lblPoNo
        '
        Me.lblPoNo.AutoSize = True
        Me.lblPoNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblPoNo.Location = New System.Drawing.Point(492, 0)
        Me.lblPoNo.Name = "lblPoNo"
        Me.lblPoNo.Size = New System.Drawing.Size(0, 13)
        Me.lblPoNo.TabIndex = 1231
        Me.lblPoNo.Visible = False
        '
        'lblDb
        '
        Me.lblDb.AutoSize = True
        Me.lblDb.BackColor = System.Drawing.Color.Transparent
        Me.lblDb.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDb.ForeColor = System.Drawing.Color.Red
        Me.lblDb.Location = New System.Drawing.Point(290, 5)
        Me.lblDb.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblDb.Name = "lblDb"
        Me.lblDb.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDb.Size = New System.Drawing.Size(196, 19)
        Me.lblDb.TabIndex = 1246
        Me.lblDb.Text = "Total Amount Db. :  Rs. 50000"
        Me.lblDb.Visible = False
        '
        'lblCr
        '
        Me.lblCr.AutoSize = True
        Me.lblCr.BackColor = System.Drawing.Color.Transparent
        Me.lblCr.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCr.ForeColor = System.Drawing.Color.Black
        Me.lblCr.Location = New System.Drawing.Point(93, 5)
        Me.lblCr.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblCr.Name = "lblCr"
        Me.lblCr.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCr.Size = New System.Drawing.Size(191, 19)
        Me.lblCr.TabIndex = 1246
        Me.lblCr.Text = "Total Amount Cr. :  Rs. 50000"
        Me.lblCr.Visible = False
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
        Me.txtProdID.Location = New System.Drawing.Point(122, 58)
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
        'lblLastInvNo
        '
        Me.lblLastInvNo.BackColor = System.Drawing.Color.Transparent
        Me.lblLastInvNo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblLastInvNo.ForeColor = System.Drawing.Color.DimGray
        Me.lblLastInvNo.Location = New System.Drawing.Point(568, 61)
        Me.lblLastInvNo.Name = "lblLastInvNo"
        Me.lblLastInvNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblLastInvNo.Size = New System.Drawing.Size(297, 23)
        Me.lblLastInvNo.TabIndex = 1232
        Me.lblLastInvNo.Text = "2012-1"
        Me.lblLastInvNo.Visible = False
        '
        'basicCost
        '
        Me.basicCost.AutoSize = True
        Me.basicCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.basicCost.Location = New System.Drawing.Point(261, 61)
        Me.basicCost.Name = "basicCost"
        Me.basicCost.Size = New System.Drawing.Size(28, 13)
        Me.basicCost.TabIndex = 1231
        Me.basicCost.Text = "cost"
        Me.basicCost.Visible = False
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
        Me.FlowLayoutPanel1.Controls.Add(Me.flwDefaultGridCntrl)
        Me.FlowLayoutPanel1.Controls.Add(Me.flwDefOthrCont)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlCust)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlParti)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(31, 126)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(852, 419)
        Me.FlowLayoutPanel1.TabIndex = 1225
        '
        'flwDefaultGridCntrl
        '
        Me.flwDefaultGridCntrl.BackColor = System.Drawing.Color.FloralWhite
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtQty)
        Me.flwDefaultGridCntrl.Controls.Add(Me.cmbUnit)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtRate)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtAssVal)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtWdth)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtPer)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtSubHead)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtHgt)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtDpth)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtLen)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtCol1)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtCol2)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtCol3)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtCol4)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtCol5)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtUnitId)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtDisPer)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtDisAmt)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtPkg)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtOth)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtOthAmt)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtGrdTot)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxAmt1)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxPer1)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxNM1)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxAmt2)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxPer2)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxNM2)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxAmt3)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxPer3)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtTaxNM3)
        Me.flwDefaultGridCntrl.Controls.Add(Me.cmbSize)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtParti)
        Me.flwDefaultGridCntrl.Controls.Add(Me.txtProdCode)
        Me.flwDefaultGridCntrl.Location = New System.Drawing.Point(3, 3)
        Me.flwDefaultGridCntrl.Name = "flwDefaultGridCntrl"
        Me.flwDefaultGridCntrl.Size = New System.Drawing.Size(803, 22)
        Me.flwDefaultGridCntrl.TabIndex = 1285
        Me.flwDefaultGridCntrl.Visible = False
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.Color.White
        Me.txtQty.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtQty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtQty.Location = New System.Drawing.Point(0, 0)
        Me.txtQty.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(61, 25)
        Me.txtQty.TabIndex = 1257
        '
        'cmbUnit
        '
        Me.cmbUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUnit.BackColor = System.Drawing.Color.White
        Me.cmbUnit.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbUnit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(61, 0)
        Me.cmbUnit.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(89, 25)
        Me.cmbUnit.TabIndex = 1256
        '
        'txtRate
        '
        Me.txtRate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRate.Location = New System.Drawing.Point(150, 0)
        Me.txtRate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(60, 25)
        Me.txtRate.TabIndex = 1260
        '
        'txtAssVal
        '
        Me.txtAssVal.Enabled = False
        Me.txtAssVal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtAssVal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAssVal.Location = New System.Drawing.Point(210, 0)
        Me.txtAssVal.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAssVal.Name = "txtAssVal"
        Me.txtAssVal.Size = New System.Drawing.Size(69, 25)
        Me.txtAssVal.TabIndex = 1261
        '
        'txtWdth
        '
        Me.txtWdth.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtWdth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtWdth.Location = New System.Drawing.Point(279, 0)
        Me.txtWdth.Margin = New System.Windows.Forms.Padding(0)
        Me.txtWdth.Name = "txtWdth"
        Me.txtWdth.Size = New System.Drawing.Size(68, 25)
        Me.txtWdth.TabIndex = 1262
        '
        'txtPer
        '
        Me.txtPer.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPer.Location = New System.Drawing.Point(347, 0)
        Me.txtPer.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPer.Name = "txtPer"
        Me.txtPer.Size = New System.Drawing.Size(30, 25)
        Me.txtPer.TabIndex = 1265
        '
        'txtSubHead
        '
        Me.txtSubHead.Enabled = False
        Me.txtSubHead.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtSubHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSubHead.Location = New System.Drawing.Point(377, 0)
        Me.txtSubHead.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSubHead.Name = "txtSubHead"
        Me.txtSubHead.Size = New System.Drawing.Size(179, 25)
        Me.txtSubHead.TabIndex = 1256
        '
        'txtHgt
        '
        Me.txtHgt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtHgt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtHgt.Location = New System.Drawing.Point(556, 0)
        Me.txtHgt.Margin = New System.Windows.Forms.Padding(0)
        Me.txtHgt.Name = "txtHgt"
        Me.txtHgt.Size = New System.Drawing.Size(37, 25)
        Me.txtHgt.TabIndex = 1266
        '
        'txtDpth
        '
        Me.txtDpth.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDpth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDpth.Location = New System.Drawing.Point(593, 0)
        Me.txtDpth.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDpth.Name = "txtDpth"
        Me.txtDpth.Size = New System.Drawing.Size(39, 25)
        Me.txtDpth.TabIndex = 1266
        '
        'txtLen
        '
        Me.txtLen.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtLen.Location = New System.Drawing.Point(632, 0)
        Me.txtLen.Margin = New System.Windows.Forms.Padding(0)
        Me.txtLen.Name = "txtLen"
        Me.txtLen.Size = New System.Drawing.Size(41, 25)
        Me.txtLen.TabIndex = 1267
        '
        'txtCol1
        '
        Me.txtCol1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol1.Location = New System.Drawing.Point(673, 0)
        Me.txtCol1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol1.Name = "txtCol1"
        Me.txtCol1.Size = New System.Drawing.Size(100, 25)
        Me.txtCol1.TabIndex = 1268
        '
        'txtCol2
        '
        Me.txtCol2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol2.Location = New System.Drawing.Point(0, 25)
        Me.txtCol2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol2.Name = "txtCol2"
        Me.txtCol2.Size = New System.Drawing.Size(100, 25)
        Me.txtCol2.TabIndex = 1269
        '
        'txtCol3
        '
        Me.txtCol3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol3.Location = New System.Drawing.Point(100, 25)
        Me.txtCol3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol3.Name = "txtCol3"
        Me.txtCol3.Size = New System.Drawing.Size(100, 25)
        Me.txtCol3.TabIndex = 1270
        '
        'txtCol4
        '
        Me.txtCol4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol4.Location = New System.Drawing.Point(200, 25)
        Me.txtCol4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol4.Name = "txtCol4"
        Me.txtCol4.Size = New System.Drawing.Size(100, 25)
        Me.txtCol4.TabIndex = 1271
        '
        'txtCol5
        '
        Me.txtCol5.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol5.Location = New System.Drawing.Point(300, 25)
        Me.txtCol5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol5.Name = "txtCol5"
        Me.txtCol5.Size = New System.Drawing.Size(100, 25)
        Me.txtCol5.TabIndex = 1272
        '
        'txtUnitId
        '
        Me.txtUnitId.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtUnitId.Location = New System.Drawing.Point(400, 25)
        Me.txtUnitId.Margin = New System.Windows.Forms.Padding(0)
        Me.txtUnitId.Name = "txtUnitId"
        Me.txtUnitId.Size = New System.Drawing.Size(36, 25)
        Me.txtUnitId.TabIndex = 1273
        '
        'txtDisPer
        '
        Me.txtDisPer.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDisPer.Location = New System.Drawing.Point(436, 25)
        Me.txtDisPer.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDisPer.Name = "txtDisPer"
        Me.txtDisPer.Size = New System.Drawing.Size(30, 25)
        Me.txtDisPer.TabIndex = 1275
        '
        'txtDisAmt
        '
        Me.txtDisAmt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDisAmt.Location = New System.Drawing.Point(466, 25)
        Me.txtDisAmt.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDisAmt.Name = "txtDisAmt"
        Me.txtDisAmt.Size = New System.Drawing.Size(40, 25)
        Me.txtDisAmt.TabIndex = 1276
        '
        'txtPkg
        '
        Me.txtPkg.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtPkg.Location = New System.Drawing.Point(506, 25)
        Me.txtPkg.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPkg.MaxLength = 6
        Me.txtPkg.Name = "txtPkg"
        Me.txtPkg.Size = New System.Drawing.Size(62, 25)
        Me.txtPkg.TabIndex = 1277
        '
        'txtOth
        '
        Me.txtOth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.txtOth.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtOth.FormattingEnabled = True
        Me.txtOth.Items.AddRange(New Object() {"+", "-"})
        Me.txtOth.Location = New System.Drawing.Point(568, 25)
        Me.txtOth.Margin = New System.Windows.Forms.Padding(0)
        Me.txtOth.MaxLength = 100
        Me.txtOth.Name = "txtOth"
        Me.txtOth.Size = New System.Drawing.Size(83, 23)
        Me.txtOth.TabIndex = 1283
        '
        'txtOthAmt
        '
        Me.txtOthAmt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtOthAmt.Location = New System.Drawing.Point(651, 25)
        Me.txtOthAmt.Margin = New System.Windows.Forms.Padding(0)
        Me.txtOthAmt.MaxLength = 6
        Me.txtOthAmt.Name = "txtOthAmt"
        Me.txtOthAmt.Size = New System.Drawing.Size(64, 25)
        Me.txtOthAmt.TabIndex = 1278
        '
        'txtGrdTot
        '
        Me.txtGrdTot.Enabled = False
        Me.txtGrdTot.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtGrdTot.Location = New System.Drawing.Point(0, 50)
        Me.txtGrdTot.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGrdTot.Name = "txtGrdTot"
        Me.txtGrdTot.Size = New System.Drawing.Size(100, 25)
        Me.txtGrdTot.TabIndex = 1284
        '
        'txtTaxAmt1
        '
        Me.txtTaxAmt1.Enabled = False
        Me.txtTaxAmt1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxAmt1.Location = New System.Drawing.Point(100, 50)
        Me.txtTaxAmt1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxAmt1.Name = "txtTaxAmt1"
        Me.txtTaxAmt1.Size = New System.Drawing.Size(100, 25)
        Me.txtTaxAmt1.TabIndex = 1287
        '
        'txtTaxPer1
        '
        Me.txtTaxPer1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxPer1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxPer1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxPer1.FormattingEnabled = True
        Me.txtTaxPer1.Location = New System.Drawing.Point(200, 50)
        Me.txtTaxPer1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxPer1.Name = "txtTaxPer1"
        Me.txtTaxPer1.Size = New System.Drawing.Size(40, 25)
        Me.txtTaxPer1.TabIndex = 1289
        '
        'txtTaxNM1
        '
        Me.txtTaxNM1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxNM1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxNM1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxNM1.FormattingEnabled = True
        Me.txtTaxNM1.Location = New System.Drawing.Point(240, 50)
        Me.txtTaxNM1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxNM1.Name = "txtTaxNM1"
        Me.txtTaxNM1.Size = New System.Drawing.Size(99, 25)
        Me.txtTaxNM1.TabIndex = 1288
        '
        'txtTaxAmt2
        '
        Me.txtTaxAmt2.Enabled = False
        Me.txtTaxAmt2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxAmt2.Location = New System.Drawing.Point(339, 50)
        Me.txtTaxAmt2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxAmt2.Name = "txtTaxAmt2"
        Me.txtTaxAmt2.Size = New System.Drawing.Size(100, 25)
        Me.txtTaxAmt2.TabIndex = 1290
        '
        'txtTaxPer2
        '
        Me.txtTaxPer2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

    Friend WithEvents cmbChallanNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblChallanNo As System.Windows.Forms.Label
    Friend WithEvents dtpChalnDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblChalnDt As System.Windows.Forms.Label
    Friend WithEvents rdShipping As System.Windows.Forms.RadioButton
    Friend WithEvents rdBilling As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSalesPerson As System.Windows.Forms.ComboBox
    Friend WithEvents H1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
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

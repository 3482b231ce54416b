Partial Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPurchase_Dtls))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picLoading = New System.Windows.Forms.PictureBox
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.txtProdID = New System.Windows.Forms.TextBox
        Me.dgvOrdOth = New System.Windows.Forms.DataGridView
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblLastPurNo = New System.Windows.Forms.Label
        Me.basicCost = New System.Windows.Forms.Label
        Me.lblPoNo = New System.Windows.Forms.Label
        Me.btnClos = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnSavePri = New System.Windows.Forms.Button
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.flwDefaultGridCntrl = New System.Windows.Forms.FlowLayoutPanel
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.cmbUnit = New System.Windows.Forms.ComboBox
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.txtAssVal = New System.Windows.Forms.TextBox
        Me.txtWdth = New System.Windows.Forms.TextBox
        Me.txtPer = New System.Windows.Forms.TextBox
        Me.txtSubHead = New System.Windows.Forms.TextBox
        Me.txtHgt = New System.Windows.Forms.TextBox
        Me.txtDpth = New System.Windows.Forms.TextBox
        Me.txtLen = New System.Windows.Forms.TextBox
        Me.txtCol1 = New System.Windows.Forms.TextBox
        Me.txtCol2 = New System.Windows.Forms.TextBox
        Me.txtCol3 = New System.Windows.Forms.TextBox
        Me.txtCol4 = New System.Windows.Forms.TextBox
        Me.txtCol5 = New System.Windows.Forms.TextBox
        Me.txtUnitId = New System.Windows.Forms.TextBox
        Me.txtDisPer = New System.Windows.Forms.TextBox
        Me.txtDisAmt = New System.Windows.Forms.TextBox
        Me.txtPkg = New System.Windows.Forms.TextBox
        Me.txtOth = New System.Windows.Forms.ComboBox
        Me.txtOthAmt = New System.Windows.Forms.TextBox
        Me.txtGrdTot = New System.Windows.Forms.TextBox
        Me.txtTaxAmt1 = New System.Windows.Forms.TextBox
        Me.txtTaxPer1 = New System.Windows.Forms.ComboBox
        Me.txtTaxNM1 = New System.Windows.Forms.ComboBox
        Me.txtTaxAmt2 = New System.Windows.Forms.TextBox
        Me.txtTaxPer2 = New System.Windows.Forms.ComboBox
        Me.txtTaxNM2 = New System.Windows.Forms.ComboBox
        Me.txtTaxAmt3 = New System.Windows.Forms.TextBox
        Me.txtTaxPer3 = New System.Windows.Forms.ComboBox
        Me.txtTaxNM3 = New System.Windows.Forms.ComboBox
        Me.cmbSize = New System.Windows.Forms.ComboBox
        Me.txtParti = New System.Windows.Forms.ComboBox
        Me.flwDefOthrCont = New System.Windows.Forms.FlowLayoutPanel
        Me.txtPurTotAmt = New System.Windows.Forms.TextBox
        Me.txtPurDisPer = New System.Windows.Forms.TextBox
        Me.txtIPurDisAmt = New System.Windows.Forms.TextBox
        Me.txtPurPkg = New System.Windows.Forms.TextBox
        Me.txtSub = New System.Windows.Forms.TextBox
        Me.txtPurOth = New System.Windows.Forms.TextBox
        Me.txtPurOthAmt = New System.Windows.Forms.TextBox
        Me.txtPurGrdTot = New System.Windows.Forms.TextBox
        Me.lblPurTotAmt = New System.Windows.Forms.Label
        Me.lblPurDisPer = New System.Windows.Forms.Label
        Me.lblIPurDisAmt = New System.Windows.Forms.Label
        Me.lblPurPkg = New System.Windows.Forms.Label
        Me.lblSub = New System.Windows.Forms.Label
        Me.lblPurOth = New System.Windows.Forms.Label
        Me.lblPurOthAmt = New System.Windows.Forms.Label
        Me.lblPurGrdTot = New System.Windows.Forms.Label
        Me.lblPO = New System.Windows.Forms.Label
        Me.lblOrdrDt = New System.Windows.Forms.Label
        Me.lblOrdr = New System.Windows.Forms.Label
        Me.lblDelType = New System.Windows.Forms.Label
        Me.lblDateDt = New System.Windows.Forms.Label
        Me.cmbDelType = New System.Windows.Forms.ComboBox
        Me.dtpOrdrDt = New System.Windows.Forms.DateTimePicker
        Me.txtOrdr = New System.Windows.Forms.TextBox
        Me.dtpDateDt = New System.Windows.Forms.DateTimePicker
        Me.txtPO = New System.Windows.Forms.TextBox
        Me.lblCustm = New System.Windows.Forms.Label
        Me.lblCustm3 = New System.Windows.Forms.Label
        Me.lblCustm2 = New System.Windows.Forms.Label
        Me.lblCustm4 = New System.Windows.Forms.Label
        Me.txtCustm4 = New System.Windows.Forms.TextBox
        Me.txtCustm3 = New System.Windows.Forms.TextBox
        Me.txtCustm = New System.Windows.Forms.TextBox
        Me.txtCustm2 = New System.Windows.Forms.TextBox
        Me.txtPurTaxNm1 = New System.Windows.Forms.ComboBox
        Me.txtPurTaxPer1 = New System.Windows.Forms.ComboBox
        Me.txtPurTaxAmt1 = New System.Windows.Forms.TextBox
        Me.lblPurTaxNm1 = New System.Windows.Forms.Label
        Me.lblPurTaxPer1 = New System.Windows.Forms.Label
        Me.lblPurTaxAmt1 = New System.Windows.Forms.Label
        Me.txtRndof = New System.Windows.Forms.TextBox
        Me.lblRndof = New System.Windows.Forms.Label
        Me.txtPurTaxNM2 = New System.Windows.Forms.ComboBox
        Me.txtPurTaxPer2 = New System.Windows.Forms.ComboBox
        Me.txtPurTaxAmt2 = New System.Windows.Forms.TextBox
        Me.lblPurTaxNM2 = New System.Windows.Forms.Label
        Me.lblPurTaxPer2 = New System.Windows.Forms.Label
        Me.lblPurTaxAmt2 = New System.Windows.Forms.Label
        Me.txtPurTaxNM3 = New System.Windows.Forms.ComboBox
        Me.txtPurTaxPer3 = New System.Windows.Forms.ComboBox
        Me.txtPurTaxAmt3 = New System.Windows.Forms.TextBox
        Me.lblPurTaxNM3 = New System.Windows.Forms.Label
        Me.lblPurTaxPer3 = New System.Windows.Forms.Label
        Me.lblPurTaxAmt3 = New System.Windows.Forms.Label
        Me.txtRevPO = New System.Windows.Forms.ComboBox
        Me.lblRevPo = New System.Windows.Forms.Label
        Me.pnlCust = New System.Windows.Forms.Panel
        Me.pnlCustComp = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDelAdd = New System.Windows.Forms.TextBox
        Me.cmbCustNM = New System.Windows.Forms.ComboBox
        Me.txtAddr = New System.Windows.Forms.TextBox
        Me.lblcustID = New System.Windows.Forms.Label
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblRate = New System.Windows.Forms.Label
        Me.lblUnitPosi = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.flwInvNo = New System.Windows.Forms.FlowLayoutPanel
        Me.pnl2Cust = New System.Windows.Forms.Panel
        Me.picCustUPDWN2 = New System.Windows.Forms.PictureBox
        Me.picCustUPDWN1 = New System.Windows.Forms.PictureBox
        Me.pnlCustLine = New System.Windows.Forms.Panel
        Me.lblCustTitle = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnlParti = New System.Windows.Forms.Panel
        Me.pnlPartComp = New System.Windows.Forms.Panel
        Me.Label225 = New System.Windows.Forms.Label
        Me.pnlOthCotrol = New System.Windows.Forms.Panel
        Me.pnlOthrOver = New System.Windows.Forms.Panel
        Me.pnlRightImg = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.flwOthCtrl = New System.Windows.Forms.FlowLayoutPanel
        Me.VScrollBar = New System.Windows.Forms.VScrollBar
        Me.btnRemv = New System.Windows.Forms.Button
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.lblNotes = New System.Windows.Forms.Label
        Me.lblOthSubAmt = New System.Windows.Forms.Label
        Me.lblAssPos = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.flwCotrl = New System.Windows.Forms.FlowLayoutPanel
        Me.txtFoc = New System.Windows.Forms.TextBox
        Me.dgvHeader = New System.Windows.Forms.DataGridView
        Me.H1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.H39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvPurOrd = New System.Windows.Forms.DataGridView
        Me.P1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.P39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnlPart2 = New System.Windows.Forms.Panel
        Me.picPartUPDWN2 = New System.Windows.Forms.PictureBox
        Me.picPartUPDWN1 = New System.Windows.Forms.PictureBox
        Me.pnlPartLine = New System.Windows.Forms.Panel
        Me.lblPart = New System.Windows.Forms.Label
        Me.lblFluc = New System.Windows.Forms.Label
        Me.lblPOHead = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SavePrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Panel1
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.picLoading)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.txtProdID)
        Me.Panel1.Controls.Add(Me.dgvOrdOth)
        Me.Panel1.Controls.Add(Me.lblLastPurNo)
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
        'picLoading
        Me.picLoading.Image = My.Resources.Resources.Processing_GIF
        Me.picLoading.Location = New System.Drawing.Point(429, 286)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(48, 49)
        Me.picLoading.TabIndex = 1241
        Me.picLoading.TabStop = False
        'pnlTop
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
        'picClose
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = CType(resources.GetObject("picClose.BackgroundImage"), System.Drawing.Image)
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(880, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        'txtProdID
        Me.txtProdID.Location = New System.Drawing.Point(747, 58)
        Me.txtProdID.Name = "txtProdID"
        Me.txtProdID.Size = New System.Drawing.Size(100, 22)
        Me.txtProdID.TabIndex = 1240
        Me.txtProdID.Visible = False
        'dgvOrdOth
        Me.dgvOrdOth.AllowUserToAddRows = False
        Me.dgvOrdOth.BackgroundColor = System.Drawing.Color.White
        Me.dgvOrdOth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvOrdOth.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOrdOth.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3})
        Me.dgvOrdOth.Location = New System.Drawing.Point(-1, 30)
        Me.dgvOrdOth.Name = "dgvOrdOth"
        Me.dgvOrdOth.RowHeadersVisible = False
        Me.dgvOrdOth.Size = New System.Drawing.Size(10, 138)
        Me.dgvOrdOth.TabIndex = 1239
        Me.dgvOrdOth.Visible = False
        'Column2
        Me.Column2.HeaderText = "  Other Details"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 300
        'Column3
        Me.Column3.HeaderText = "OtherJobCode"
        Me.Column3.Name = "Column3"
        'lblLastPurNo
        Me.lblLastPurNo.BackColor = System.Drawing.Color.Transparent
        Me.lblLastPurNo.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblLastPurNo.ForeColor = System.Drawing.Color.DimGray
        Me.lblLastPurNo.Location = New System.Drawing.Point(642, 93)
        Me.lblLastPurNo.Name = "lblLastPurNo"
        Me.lblLastPurNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblLastPurNo.Size = New System.Drawing.Size(241, 23)
        Me.lblLastPurNo.TabIndex = 1232
        Me.lblLastPurNo.Text = "2012-1"
        Me.lblLastPurNo.Visible = False
        'basicCost
        Me.basicCost.AutoSize = True
        Me.basicCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.basicCost.Location = New System.Drawing.Point(707, 81)
        Me.basicCost.Name = "basicCost"
        Me.basicCost.Size = New System.Drawing.Size(28, 13)
        Me.basicCost.TabIndex = 1231
        Me.basicCost.Text = "cost"
        Me.basicCost.Visible = False
        'lblPoNo
        Me.lblPoNo.AutoSize = True
        Me.lblPoNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblPoNo.Location = New System.Drawing.Point(741, 81)
        Me.lblPoNo.Name = "lblPoNo"
        Me.lblPoNo.Size = New System.Drawing.Size(0, 13)
        Me.lblPoNo.TabIndex = 1231
        Me.lblPoNo.Visible = False
        'btnClos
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
        'btnSave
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
        'btnSavePri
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
        'pnlBottom
        Me.pnlBottom.BackColor = System.Drawing.Color.White
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom905
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 595)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(906, 25)
        Me.pnlBottom.TabIndex = 1226
        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.Controls.Add(Me.flwDefaultGridCntrl)
        Me.FlowLayoutPanel1.Controls.Add(Me.flwDefOthrCont)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlCust)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlParti)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(31, 126)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(852, 419)
        Me.FlowLayoutPanel1.TabIndex = 1225
        'flwDefaultGridCntrl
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
        Me.flwDefaultGridCntrl.Location = New System.Drawing.Point(3, 3)
        Me.flwDefaultGridCntrl.Name = "flwDefaultGridCntrl"
        Me.flwDefaultGridCntrl.Size = New System.Drawing.Size(803, 27)
        Me.flwDefaultGridCntrl.TabIndex = 1285
        Me.flwDefaultGridCntrl.Visible = False
        'txtQty
        Me.txtQty.BackColor = System.Drawing.Color.White
        Me.txtQty.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtQty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtQty.Location = New System.Drawing.Point(0, 0)
        Me.txtQty.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(61, 25)
        Me.txtQty.TabIndex = 1257
        'cmbUnit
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
        'txtRate
        Me.txtRate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRate.Location = New System.Drawing.Point(150, 0)
        Me.txtRate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(60, 25)
        Me.txtRate.TabIndex = 1260
        'txtAssVal
        Me.txtAssVal.Enabled = False
        Me.txtAssVal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtAssVal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAssVal.Location = New System.Drawing.Point(210, 0)
        Me.txtAssVal.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAssVal.Name = "txtAssVal"
        Me.txtAssVal.Size = New System.Drawing.Size(69, 25)
        Me.txtAssVal.TabIndex = 1261
        'txtWdth
        Me.txtWdth.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtWdth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtWdth.Location = New System.Drawing.Point(279, 0)
        Me.txtWdth.Margin = New System.Windows.Forms.Padding(0)
        Me.txtWdth.Name = "txtWdth"
        Me.txtWdth.Size = New System.Drawing.Size(68, 25)
        Me.txtWdth.TabIndex = 1262
        'txtPer
        Me.txtPer.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPer.Location = New System.Drawing.Point(347, 0)
        Me.txtPer.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPer.Name = "txtPer"
        Me.txtPer.Size = New System.Drawing.Size(30, 25)
        Me.txtPer.TabIndex = 1265
        'txtSubHead
        Me.txtSubHead.Enabled = False
        Me.txtSubHead.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtSubHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSubHead.Location = New System.Drawing.Point(377, 0)
        Me.txtSubHead.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSubHead.Name = "txtSubHead"
        Me.txtSubHead.Size = New System.Drawing.Size(179, 25)
        Me.txtSubHead.TabIndex = 1256
        'txtHgt
        Me.txtHgt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtHgt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtHgt.Location = New System.Drawing.Point(556, 0)
        Me.txtHgt.Margin = New System.Windows.Forms.Padding(0)
        Me.txtHgt.Name = "txtHgt"
        Me.txtHgt.Size = New System.Drawing.Size(37, 25)
        Me.txtHgt.TabIndex = 1266
        'txtDpth
        Me.txtDpth.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDpth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtDpth.Location = New System.Drawing.Point(593, 0)
        Me.txtDpth.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDpth.Name = "txtDpth"
        Me.txtDpth.Size = New System.Drawing.Size(39, 25)
        Me.txtDpth.TabIndex = 1266
        'txtLen
        Me.txtLen.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtLen.Location = New System.Drawing.Point(632, 0)
        Me.txtLen.Margin = New System.Windows.Forms.Padding(0)
        Me.txtLen.Name = "txtLen"
        Me.txtLen.Size = New System.Drawing.Size(41, 25)
        Me.txtLen.TabIndex = 1267
        'txtCol1
        Me.txtCol1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol1.Location = New System.Drawing.Point(673, 0)
        Me.txtCol1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol1.Name = "txtCol1"
        Me.txtCol1.Size = New System.Drawing.Size(100, 25)
        Me.txtCol1.TabIndex = 1268
        'txtCol2
        Me.txtCol2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol2.Location = New System.Drawing.Point(0, 25)
        Me.txtCol2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol2.Name = "txtCol2"
        Me.txtCol2.Size = New System.Drawing.Size(100, 25)
        Me.txtCol2.TabIndex = 1269
        'txtCol3
        Me.txtCol3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol3.Location = New System.Drawing.Point(100, 25)
        Me.txtCol3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol3.Name = "txtCol3"
        Me.txtCol3.Size = New System.Drawing.Size(100, 25)
        Me.txtCol3.TabIndex = 1270
        'txtCol4
        Me.txtCol4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol4.Location = New System.Drawing.Point(200, 25)
        Me.txtCol4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol4.Name = "txtCol4"
        Me.txtCol4.Size = New System.Drawing.Size(100, 25)
        Me.txtCol4.TabIndex = 1271
        'txtCol5
        Me.txtCol5.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCol5.Location = New System.Drawing.Point(300, 25)
        Me.txtCol5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCol5.Name = "txtCol5"
        Me.txtCol5.Size = New System.Drawing.Size(100, 25)
        Me.txtCol5.TabIndex = 1272
        'txtUnitId
        Me.txtUnitId.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtUnitId.Location = New System.Drawing.Point(400, 25)
        Me.txtUnitId.Margin = New System.Windows.Forms.Padding(0)
        Me.txtUnitId.Name = "txtUnitId"
        Me.txtUnitId.Size = New System.Drawing.Size(36, 25)
        Me.txtUnitId.TabIndex = 1273
        'txtDisPer
        Me.txtDisPer.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDisPer.Location = New System.Drawing.Point(436, 25)
        Me.txtDisPer.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDisPer.Name = "txtDisPer"
        Me.txtDisPer.Size = New System.Drawing.Size(30, 25)
        Me.txtDisPer.TabIndex = 1275
        'txtDisAmt
        Me.txtDisAmt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtDisAmt.Location = New System.Drawing.Point(466, 25)
        Me.txtDisAmt.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDisAmt.Name = "txtDisAmt"
        Me.txtDisAmt.Size = New System.Drawing.Size(40, 25)
        Me.txtDisAmt.TabIndex = 1276
        'txtPkg
        Me.txtPkg.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtPkg.Location = New System.Drawing.Point(506, 25)
        Me.txtPkg.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPkg.MaxLength = 6
        Me.txtPkg.Name = "txtPkg"
        Me.txtPkg.Size = New System.Drawing.Size(62, 25)
        Me.txtPkg.TabIndex = 1277
        'txtOth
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
        'txtOthAmt
        Me.txtOthAmt.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtOthAmt.Location = New System.Drawing.Point(651, 25)
        Me.txtOthAmt.Margin = New System.Windows.Forms.Padding(0)
        Me.txtOthAmt.MaxLength = 6
        Me.txtOthAmt.Name = "txtOthAmt"
        Me.txtOthAmt.Size = New System.Drawing.Size(64, 25)
        Me.txtOthAmt.TabIndex = 1278
        'txtGrdTot
        Me.txtGrdTot.Enabled = False
        Me.txtGrdTot.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtGrdTot.Location = New System.Drawing.Point(0, 50)
        Me.txtGrdTot.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGrdTot.Name = "txtGrdTot"
        Me.txtGrdTot.Size = New System.Drawing.Size(100, 25)
        Me.txtGrdTot.TabIndex = 1284
        'txtTaxAmt1
        Me.txtTaxAmt1.Enabled = False
        Me.txtTaxAmt1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxAmt1.Location = New System.Drawing.Point(100, 50)
        Me.txtTaxAmt1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxAmt1.Name = "txtTaxAmt1"
        Me.txtTaxAmt1.Size = New System.Drawing.Size(100, 25)
        Me.txtTaxAmt1.TabIndex = 1287
        'txtTaxPer1
        Me.txtTaxPer1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxPer1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxPer1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxPer1.FormattingEnabled = True
        Me.txtTaxPer1.Location = New System.Drawing.Point(200, 50)
        Me.txtTaxPer1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxPer1.Name = "txtTaxPer1"
        Me.txtTaxPer1.Size = New System.Drawing.Size(40, 25)
        Me.txtTaxPer1.TabIndex = 1289
        'txtTaxNM1
        Me.txtTaxNM1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxNM1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxNM1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxNM1.FormattingEnabled = True
        Me.txtTaxNM1.Location = New System.Drawing.Point(240, 50)
        Me.txtTaxNM1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxNM1.Name = "txtTaxNM1"
        Me.txtTaxNM1.Size = New System.Drawing.Size(99, 25)
        Me.txtTaxNM1.TabIndex = 1288
        'txtTaxAmt2
        Me.txtTaxAmt2.Enabled = False
        Me.txtTaxAmt2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxAmt2.Location = New System.Drawing.Point(339, 50)
        Me.txtTaxAmt2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxAmt2.Name = "txtTaxAmt2"
        Me.txtTaxAmt2.Size = New System.Drawing.Size(100, 25)
        Me.txtTaxAmt2.TabIndex = 1290
        'txtTaxPer2
        Me.txtTaxPer2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxPer2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxPer2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxPer2.FormattingEnabled = True
        Me.txtTaxPer2.Location = New System.Drawing.Point(439, 50)
        Me.txtTaxPer2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxPer2.Name = "txtTaxPer2"
        Me.txtTaxPer2.Size = New System.Drawing.Size(40, 25)
        Me.txtTaxPer2.TabIndex = 1292
        'txtTaxNM2
        Me.txtTaxNM2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxNM2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxNM2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxNM2.FormattingEnabled = True
        Me.txtTaxNM2.Location = New System.Drawing.Point(479, 50)
        Me.txtTaxNM2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxNM2.Name = "txtTaxNM2"
        Me.txtTaxNM2.Size = New System.Drawing.Size(99, 25)
        Me.txtTaxNM2.TabIndex = 1291
        'txtTaxAmt3
        Me.txtTaxAmt3.Enabled = False
        Me.txtTaxAmt3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxAmt3.Location = New System.Drawing.Point(578, 50)
        Me.txtTaxAmt3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxAmt3.Name = "txtTaxAmt3"
        Me.txtTaxAmt3.Size = New System.Drawing.Size(100, 25)
        Me.txtTaxAmt3.TabIndex = 1293
        'txtTaxPer3
        Me.txtTaxPer3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxPer3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxPer3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxPer3.FormattingEnabled = True
        Me.txtTaxPer3.Location = New System.Drawing.Point(678, 50)
        Me.txtTaxPer3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxPer3.Name = "txtTaxPer3"
        Me.txtTaxPer3.Size = New System.Drawing.Size(40, 25)
        Me.txtTaxPer3.TabIndex = 1295
        'txtTaxNM3
        Me.txtTaxNM3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxNM3.FormattingEnabled = True
        Me.txtTaxNM3.Location = New System.Drawing.Point(0, 75)
        Me.txtTaxNM3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxNM3.Name = "txtTaxNM3"
        Me.txtTaxNM3.Size = New System.Drawing.Size(99, 25)
        Me.txtTaxNM3.TabIndex = 1294
        'cmbSize
        Me.cmbSize.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSize.BackColor = System.Drawing.Color.White
        Me.cmbSize.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbSize.FormattingEnabled = True
        Me.cmbSize.Location = New System.Drawing.Point(99, 75)
        Me.cmbSize.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbSize.Name = "cmbSize"
        Me.cmbSize.Size = New System.Drawing.Size(89, 25)
        Me.cmbSize.TabIndex = 1296
        'txtParti
        Me.txtParti.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtParti.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtParti.BackColor = System.Drawing.Color.White
        Me.txtParti.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtParti.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtParti.FormattingEnabled = True
        Me.txtParti.Location = New System.Drawing.Point(188, 75)
        Me.txtParti.Margin = New System.Windows.Forms.Padding(0)
        Me.txtParti.Name = "txtParti"
        Me.txtParti.Size = New System.Drawing.Size(89, 25)
        Me.txtParti.TabIndex = 1296
        'flwDefOthrCont
        Me.flwDefOthrCont.BackColor = System.Drawing.Color.FloralWhite
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTotAmt)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurDisPer)
        Me.flwDefOthrCont.Controls.Add(Me.txtIPurDisAmt)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurPkg)
        Me.flwDefOthrCont.Controls.Add(Me.txtSub)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurOth)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurOthAmt)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurGrdTot)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTotAmt)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurDisPer)
        Me.flwDefOthrCont.Controls.Add(Me.lblIPurDisAmt)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurPkg)
        Me.flwDefOthrCont.Controls.Add(Me.lblSub)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurOth)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurOthAmt)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurGrdTot)
        Me.flwDefOthrCont.Controls.Add(Me.lblPO)
        Me.flwDefOthrCont.Controls.Add(Me.lblOrdrDt)
        Me.flwDefOthrCont.Controls.Add(Me.lblOrdr)
        Me.flwDefOthrCont.Controls.Add(Me.lblDelType)
        Me.flwDefOthrCont.Controls.Add(Me.lblDateDt)
        Me.flwDefOthrCont.Controls.Add(Me.cmbDelType)
        Me.flwDefOthrCont.Controls.Add(Me.dtpOrdrDt)
        Me.flwDefOthrCont.Controls.Add(Me.txtOrdr)
        Me.flwDefOthrCont.Controls.Add(Me.dtpDateDt)
        Me.flwDefOthrCont.Controls.Add(Me.txtPO)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm3)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm2)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm4)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm4)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm3)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm2)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxNm1)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxPer1)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxAmt1)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxNm1)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxPer1)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxAmt1)
        Me.flwDefOthrCont.Controls.Add(Me.txtRndof)
        Me.flwDefOthrCont.Controls.Add(Me.lblRndof)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxNM2)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxPer2)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxAmt2)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxNM2)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxPer2)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxAmt2)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxNM3)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxPer3)
        Me.flwDefOthrCont.Controls.Add(Me.txtPurTaxAmt3)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxNM3)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxPer3)
        Me.flwDefOthrCont.Controls.Add(Me.lblPurTaxAmt3)
        Me.flwDefOthrCont.Controls.Add(Me.txtRevPO)
        Me.flwDefOthrCont.Controls.Add(Me.lblRevPo)
        Me.flwDefOthrCont.Location = New System.Drawing.Point(3, 36)
        Me.flwDefOthrCont.Name = "flwDefOthrCont"
        Me.flwDefOthrCont.Size = New System.Drawing.Size(803, 10)
        Me.flwDefOthrCont.TabIndex = 1273
        'txtPurTotAmt
        Me.txtPurTotAmt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTotAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTotAmt.Location = New System.Drawing.Point(0, 1)
        Me.txtPurTotAmt.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTotAmt.Name = "txtPurTotAmt"
        Me.txtPurTotAmt.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTotAmt.TabIndex = 1262
        'txtPurDisPer
        Me.txtPurDisPer.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurDisPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurDisPer.Location = New System.Drawing.Point(65, 1)
        Me.txtPurDisPer.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurDisPer.Name = "txtPurDisPer"
        Me.txtPurDisPer.Size = New System.Drawing.Size(60, 23)
        Me.txtPurDisPer.TabIndex = 1265
        'txtIPurDisAmt
        Me.txtIPurDisAmt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIPurDisAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIPurDisAmt.Location = New System.Drawing.Point(130, 1)
        Me.txtIPurDisAmt.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtIPurDisAmt.Name = "txtIPurDisAmt"
        Me.txtIPurDisAmt.Size = New System.Drawing.Size(60, 23)
        Me.txtIPurDisAmt.TabIndex = 1266
        'txtPurPkg
        Me.txtPurPkg.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurPkg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurPkg.Location = New System.Drawing.Point(195, 1)
        Me.txtPurPkg.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurPkg.Name = "txtPurPkg"
        Me.txtPurPkg.Size = New System.Drawing.Size(60, 23)
        Me.txtPurPkg.TabIndex = 1266
        'txtSub
        Me.txtSub.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSub.Location = New System.Drawing.Point(260, 1)
        Me.txtSub.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtSub.Name = "txtSub"
        Me.txtSub.Size = New System.Drawing.Size(60, 23)
        Me.txtSub.TabIndex = 1267
        'txtPurOth
        Me.txtPurOth.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurOth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurOth.Location = New System.Drawing.Point(325, 1)
        Me.txtPurOth.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurOth.Name = "txtPurOth"
        Me.txtPurOth.Size = New System.Drawing.Size(60, 23)
        Me.txtPurOth.TabIndex = 1270
        'txtPurOthAmt
        Me.txtPurOthAmt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurOthAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurOthAmt.Location = New System.Drawing.Point(390, 1)
        Me.txtPurOthAmt.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurOthAmt.Name = "txtPurOthAmt"
        Me.txtPurOthAmt.Size = New System.Drawing.Size(60, 23)
        Me.txtPurOthAmt.TabIndex = 1271
        'txtPurGrdTot
        Me.txtPurGrdTot.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurGrdTot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurGrdTot.Location = New System.Drawing.Point(455, 1)
        Me.txtPurGrdTot.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurGrdTot.MaxLength = 6
        Me.txtPurGrdTot.Name = "txtPurGrdTot"
        Me.txtPurGrdTot.Size = New System.Drawing.Size(60, 23)
        Me.txtPurGrdTot.TabIndex = 1278
        'lblPurTotAmt
        Me.lblPurTotAmt.AutoSize = True
        Me.lblPurTotAmt.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTotAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTotAmt.Location = New System.Drawing.Point(523, 0)
        Me.lblPurTotAmt.Name = "lblPurTotAmt"
        Me.lblPurTotAmt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTotAmt.Size = New System.Drawing.Size(63, 19)
        Me.lblPurTotAmt.TabIndex = 1285
        Me.lblPurTotAmt.Text = "Total Amt"
        'lblPurDisPer
        Me.lblPurDisPer.AutoSize = True
        Me.lblPurDisPer.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurDisPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurDisPer.Location = New System.Drawing.Point(592, 0)
        Me.lblPurDisPer.Name = "lblPurDisPer"
        Me.lblPurDisPer.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurDisPer.Size = New System.Drawing.Size(47, 19)
        Me.lblPurDisPer.TabIndex = 1286
        Me.lblPurDisPer.Text = "Disc %"
        'lblIPurDisAmt
        Me.lblIPurDisAmt.AutoSize = True
        Me.lblIPurDisAmt.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblIPurDisAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblIPurDisAmt.Location = New System.Drawing.Point(645, 0)
        Me.lblIPurDisAmt.Name = "lblIPurDisAmt"
        Me.lblIPurDisAmt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblIPurDisAmt.Size = New System.Drawing.Size(59, 19)
        Me.lblIPurDisAmt.TabIndex = 1287
        Me.lblIPurDisAmt.Text = "Disc Amt"
        'lblPurPkg
        Me.lblPurPkg.AutoSize = True
        Me.lblPurPkg.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurPkg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurPkg.Location = New System.Drawing.Point(710, 0)
        Me.lblPurPkg.Name = "lblPurPkg"
        Me.lblPurPkg.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurPkg.Size = New System.Drawing.Size(29, 19)
        Me.lblPurPkg.TabIndex = 1288
        Me.lblPurPkg.Text = "Pkg"
        'lblSub
        Me.lblSub.AutoSize = True
        Me.lblSub.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSub.Location = New System.Drawing.Point(3, 24)
        Me.lblSub.Name = "lblSub"
        Me.lblSub.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblSub.Size = New System.Drawing.Size(60, 19)
        Me.lblSub.TabIndex = 1289
        Me.lblSub.Text = "Sub total"
        'lblPurOth
        Me.lblPurOth.AutoSize = True
        Me.lblPurOth.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurOth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurOth.Location = New System.Drawing.Point(69, 24)
        Me.lblPurOth.Name = "lblPurOth"
        Me.lblPurOth.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurOth.Size = New System.Drawing.Size(87, 19)
        Me.lblPurOth.TabIndex = 1290
        Me.lblPurOth.Text = "Other Charge"
        'lblPurOthAmt
        Me.lblPurOthAmt.AutoSize = True
        Me.lblPurOthAmt.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurOthAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurOthAmt.Location = New System.Drawing.Point(162, 24)
        Me.lblPurOthAmt.Name = "lblPurOthAmt"
        Me.lblPurOthAmt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurOthAmt.Size = New System.Drawing.Size(61, 19)
        Me.lblPurOthAmt.TabIndex = 1291
        Me.lblPurOthAmt.Text = "Othr Amt"
        'lblPurGrdTot
        Me.lblPurGrdTot.AutoSize = True
        Me.lblPurGrdTot.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurGrdTot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurGrdTot.Location = New System.Drawing.Point(229, 24)
        Me.lblPurGrdTot.Name = "lblPurGrdTot"
        Me.lblPurGrdTot.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurGrdTot.Size = New System.Drawing.Size(62, 19)
        Me.lblPurGrdTot.TabIndex = 1292
        Me.lblPurGrdTot.Text = "Grd Total"
        'lblPO
        Me.lblPO.AutoSize = True
        Me.lblPO.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblPO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPO.Location = New System.Drawing.Point(297, 27)
        Me.lblPO.Margin = New System.Windows.Forms.Padding(3)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.Size = New System.Drawing.Size(88, 19)
        Me.lblPO.TabIndex = 20
        Me.lblPO.Text = "Invoice No. : "
        'lblOrdrDt
        Me.lblOrdrDt.AutoSize = True
        Me.lblOrdrDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblOrdrDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblOrdrDt.Location = New System.Drawing.Point(391, 27)
        Me.lblOrdrDt.Margin = New System.Windows.Forms.Padding(3)
        Me.lblOrdrDt.Name = "lblOrdrDt"
        Me.lblOrdrDt.Size = New System.Drawing.Size(34, 19)
        Me.lblOrdrDt.TabIndex = 25
        Me.lblOrdrDt.Text = "Dt. :"
        'lblOrdr
        Me.lblOrdr.AutoSize = True
        Me.lblOrdr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblOrdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblOrdr.Location = New System.Drawing.Point(431, 27)
        Me.lblOrdr.Margin = New System.Windows.Forms.Padding(3)
        Me.lblOrdr.Name = "lblOrdr"
        Me.lblOrdr.Size = New System.Drawing.Size(77, 19)
        Me.lblOrdr.TabIndex = 22
        Me.lblOrdr.Text = "Order No. :"
        'lblDelType
        Me.lblDelType.AutoSize = True
        Me.lblDelType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblDelType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDelType.Location = New System.Drawing.Point(514, 27)
        Me.lblDelType.Margin = New System.Windows.Forms.Padding(3)
        Me.lblDelType.Name = "lblDelType"
        Me.lblDelType.Size = New System.Drawing.Size(129, 19)
        Me.lblDelType.TabIndex = 19
        Me.lblDelType.Text = "Dispatch Through : "
        'lblDateDt
        Me.lblDateDt.AutoSize = True
        Me.lblDateDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblDateDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDateDt.Location = New System.Drawing.Point(649, 27)
        Me.lblDateDt.Margin = New System.Windows.Forms.Padding(3)
        Me.lblDateDt.Name = "lblDateDt"
        Me.lblDateDt.Size = New System.Drawing.Size(34, 19)
        Me.lblDateDt.TabIndex = 10
        Me.lblDateDt.Text = "Dt. :"
        'cmbDelType
        Me.cmbDelType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbDelType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDelType.BackColor = System.Drawing.Color.White
        Me.cmbDelType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbDelType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbDelType.FormattingEnabled = True
        Me.cmbDelType.Location = New System.Drawing.Point(3, 52)
        Me.cmbDelType.MaxLength = 255
        Me.cmbDelType.Name = "cmbDelType"
        Me.cmbDelType.Size = New System.Drawing.Size(193, 25)
        Me.cmbDelType.TabIndex = 7
        'dtpOrdrDt
        Me.dtpOrdrDt.CalendarForeColor = System.Drawing.Color.DeepSkyBlue
        Me.dtpOrdrDt.CalendarTitleBackColor = System.Drawing.Color.Gray
        Me.dtpOrdrDt.CalendarTitleForeColor = System.Drawing.Color.DodgerBlue
        Me.dtpOrdrDt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dtpOrdrDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpOrdrDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpOrdrDt.Location = New System.Drawing.Point(202, 52)
        Me.dtpOrdrDt.Name = "dtpOrdrDt"
        Me.dtpOrdrDt.Size = New System.Drawing.Size(96, 25)
        Me.dtpOrdrDt.TabIndex = 6
        Me.dtpOrdrDt.Value = New Date(2012, 4, 18, 0, 0, 0, 0)
        'txtOrdr
        Me.txtOrdr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtOrdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtOrdr.Location = New System.Drawing.Point(304, 52)
        Me.txtOrdr.MaxLength = 40
        Me.txtOrdr.Name = "txtOrdr"
        Me.txtOrdr.Size = New System.Drawing.Size(93, 25)
        Me.txtOrdr.TabIndex = 5
        'dtpDateDt
        Me.dtpDateDt.CalendarForeColor = System.Drawing.Color.DeepSkyBlue
        Me.dtpDateDt.CalendarTitleBackColor = System.Drawing.Color.Gray
        Me.dtpDateDt.CalendarTitleForeColor = System.Drawing.Color.DodgerBlue
        Me.dtpDateDt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dtpDateDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpDateDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateDt.Location = New System.Drawing.Point(403, 52)
        Me.dtpDateDt.Name = "dtpDateDt"
        Me.dtpDateDt.Size = New System.Drawing.Size(95, 25)
        Me.dtpDateDt.TabIndex = 2
        Me.dtpDateDt.Value = New Date(2012, 4, 18, 0, 0, 0, 0)
        'txtPO
        Me.txtPO.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPO.Location = New System.Drawing.Point(504, 52)
        Me.txtPO.MaxLength = 30
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(93, 25)
        Me.txtPO.TabIndex = 1
        'lblCustm
        Me.lblCustm.AutoSize = True
        Me.lblCustm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm.Location = New System.Drawing.Point(603, 52)
        Me.lblCustm.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm.Name = "lblCustm"
        Me.lblCustm.Size = New System.Drawing.Size(63, 19)
        Me.lblCustm.TabIndex = 1300
        Me.lblCustm.Text = "lblCustm"
        'lblCustm3
        Me.lblCustm3.AutoSize = True
        Me.lblCustm3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm3.Location = New System.Drawing.Point(672, 52)
        Me.lblCustm3.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm3.Name = "lblCustm3"
        Me.lblCustm3.Size = New System.Drawing.Size(71, 19)
        Me.lblCustm3.TabIndex = 1302
        Me.lblCustm3.Text = "lblCustm3"
        'lblCustm2
        Me.lblCustm2.AutoSize = True
        Me.lblCustm2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm2.Location = New System.Drawing.Point(3, 83)
        Me.lblCustm2.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm2.Name = "lblCustm2"
        Me.lblCustm2.Size = New System.Drawing.Size(71, 19)
        Me.lblCustm2.TabIndex = 1301
        Me.lblCustm2.Text = "lblCustm2"
        'lblCustm4
        Me.lblCustm4.AutoSize = True
        Me.lblCustm4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm4.Location = New System.Drawing.Point(80, 83)
        Me.lblCustm4.Margin = New System.Windows.Forms.Padding(3)
        Me.lblCustm4.Name = "lblCustm4"
        Me.lblCustm4.Size = New System.Drawing.Size(71, 19)
        Me.lblCustm4.TabIndex = 1303
        Me.lblCustm4.Text = "lblCustm4"
        'txtCustm4
        Me.txtCustm4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm4.Location = New System.Drawing.Point(157, 83)
        Me.txtCustm4.MaxLength = 30
        Me.txtCustm4.Name = "txtCustm4"
        Me.txtCustm4.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm4.TabIndex = 1299
        'txtCustm3
        Me.txtCustm3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm3.Location = New System.Drawing.Point(256, 83)
        Me.txtCustm3.MaxLength = 40
        Me.txtCustm3.Name = "txtCustm3"
        Me.txtCustm3.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm3.TabIndex = 1298
        'txtCustm
        Me.txtCustm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm.Location = New System.Drawing.Point(355, 83)
        Me.txtCustm.MaxLength = 30
        Me.txtCustm.Name = "txtCustm"
        Me.txtCustm.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm.TabIndex = 1297
        'txtCustm2
        Me.txtCustm2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm2.Location = New System.Drawing.Point(454, 83)
        Me.txtCustm2.MaxLength = 30
        Me.txtCustm2.Name = "txtCustm2"
        Me.txtCustm2.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm2.TabIndex = 1304
        'txtPurTaxNm1
        Me.txtPurTaxNm1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPurTaxNm1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPurTaxNm1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxNm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxNm1.FormattingEnabled = True
        Me.txtPurTaxNm1.Location = New System.Drawing.Point(550, 81)
        Me.txtPurTaxNm1.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxNm1.Name = "txtPurTaxNm1"
        Me.txtPurTaxNm1.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxNm1.TabIndex = 1308
        'txtPurTaxPer1
        Me.txtPurTaxPer1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPurTaxPer1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPurTaxPer1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxPer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxPer1.FormattingEnabled = True
        Me.txtPurTaxPer1.Location = New System.Drawing.Point(615, 81)
        Me.txtPurTaxPer1.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxPer1.Name = "txtPurTaxPer1"
        Me.txtPurTaxPer1.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxPer1.TabIndex = 1309
        'txtPurTaxAmt1
        Me.txtPurTaxAmt1.Enabled = False
        Me.txtPurTaxAmt1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxAmt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxAmt1.Location = New System.Drawing.Point(680, 81)
        Me.txtPurTaxAmt1.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxAmt1.Name = "txtPurTaxAmt1"
        Me.txtPurTaxAmt1.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxAmt1.TabIndex = 1307
        'lblPurTaxNm1
        Me.lblPurTaxNm1.AutoSize = True
        Me.lblPurTaxNm1.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxNm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxNm1.Location = New System.Drawing.Point(3, 111)
        Me.lblPurTaxNm1.Name = "lblPurTaxNm1"
        Me.lblPurTaxNm1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxNm1.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxNm1.TabIndex = 1310
        Me.lblPurTaxNm1.Text = "Label14"
        'lblPurTaxPer1
        Me.lblPurTaxPer1.AutoSize = True
        Me.lblPurTaxPer1.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxPer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxPer1.Location = New System.Drawing.Point(62, 111)
        Me.lblPurTaxPer1.Name = "lblPurTaxPer1"
        Me.lblPurTaxPer1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxPer1.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxPer1.TabIndex = 1311
        Me.lblPurTaxPer1.Text = "Label15"
        'lblPurTaxAmt1
        Me.lblPurTaxAmt1.AutoSize = True
        Me.lblPurTaxAmt1.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxAmt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxAmt1.Location = New System.Drawing.Point(121, 111)
        Me.lblPurTaxAmt1.Name = "lblPurTaxAmt1"
        Me.lblPurTaxAmt1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxAmt1.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxAmt1.TabIndex = 1312
        Me.lblPurTaxAmt1.Text = "Label17"
        'txtRndof
        Me.txtRndof.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRndof.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRndof.Location = New System.Drawing.Point(177, 112)
        Me.txtRndof.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtRndof.Name = "txtRndof"
        Me.txtRndof.Size = New System.Drawing.Size(60, 23)
        Me.txtRndof.TabIndex = 1313
        'lblRndof
        Me.lblRndof.AutoSize = True
        Me.lblRndof.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblRndof.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRndof.Location = New System.Drawing.Point(245, 114)
        Me.lblRndof.Margin = New System.Windows.Forms.Padding(3)
        Me.lblRndof.Name = "lblRndof"
        Me.lblRndof.Size = New System.Drawing.Size(79, 19)
        Me.lblRndof.TabIndex = 1314
        Me.lblRndof.Text = "Round Off :"
        'txtPurTaxNM2
        Me.txtPurTaxNM2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPurTaxNM2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPurTaxNM2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxNM2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxNM2.FormattingEnabled = True
        Me.txtPurTaxNM2.Location = New System.Drawing.Point(327, 112)
        Me.txtPurTaxNM2.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxNM2.Name = "txtPurTaxNM2"
        Me.txtPurTaxNM2.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxNM2.TabIndex = 1316
        'txtPurTaxPer2
        Me.txtPurTaxPer2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPurTaxPer2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPurTaxPer2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxPer2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxPer2.FormattingEnabled = True
        Me.txtPurTaxPer2.Location = New System.Drawing.Point(392, 112)
        Me.txtPurTaxPer2.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxPer2.Name = "txtPurTaxPer2"
        Me.txtPurTaxPer2.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxPer2.TabIndex = 1317
        'txtPurTaxAmt2
        Me.txtPurTaxAmt2.Enabled = False
        Me.txtPurTaxAmt2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxAmt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxAmt2.Location = New System.Drawing.Point(457, 112)
        Me.txtPurTaxAmt2.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxAmt2.Name = "txtPurTaxAmt2"
        Me.txtPurTaxAmt2.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxAmt2.TabIndex = 1315
        'lblPurTaxNM2
        Me.lblPurTaxNM2.AutoSize = True
        Me.lblPurTaxNM2.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxNM2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxNM2.Location = New System.Drawing.Point(525, 111)
        Me.lblPurTaxNM2.Name = "lblPurTaxNM2"
        Me.lblPurTaxNM2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxNM2.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxNM2.TabIndex = 1318
        Me.lblPurTaxNM2.Text = "Label14"
        'lblPurTaxPer2
        Me.lblPurTaxPer2.AutoSize = True
        Me.lblPurTaxPer2.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxPer2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxPer2.Location = New System.Drawing.Point(584, 111)
        Me.lblPurTaxPer2.Name = "lblPurTaxPer2"
        Me.lblPurTaxPer2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxPer2.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxPer2.TabIndex = 1319
        Me.lblPurTaxPer2.Text = "Label15"
        'lblPurTaxAmt2
        Me.lblPurTaxAmt2.AutoSize = True
        Me.lblPurTaxAmt2.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxAmt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxAmt2.Location = New System.Drawing.Point(643, 111)
        Me.lblPurTaxAmt2.Name = "lblPurTaxAmt2"
        Me.lblPurTaxAmt2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxAmt2.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxAmt2.TabIndex = 1320
        Me.lblPurTaxAmt2.Text = "Label17"
        'txtPurTaxNM3
        Me.txtPurTaxNM3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPurTaxNM3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPurTaxNM3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxNM3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxNM3.FormattingEnabled = True
        Me.txtPurTaxNM3.Location = New System.Drawing.Point(699, 112)
        Me.txtPurTaxNM3.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxNM3.Name = "txtPurTaxNM3"
        Me.txtPurTaxNM3.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxNM3.TabIndex = 1322
        'txtPurTaxPer3
        Me.txtPurTaxPer3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPurTaxPer3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtPurTaxPer3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxPer3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxPer3.FormattingEnabled = True
        Me.txtPurTaxPer3.Location = New System.Drawing.Point(0, 137)
        Me.txtPurTaxPer3.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxPer3.Name = "txtPurTaxPer3"
        Me.txtPurTaxPer3.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxPer3.TabIndex = 1323
        'txtPurTaxAmt3
        Me.txtPurTaxAmt3.Enabled = False
        Me.txtPurTaxAmt3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPurTaxAmt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPurTaxAmt3.Location = New System.Drawing.Point(65, 137)
        Me.txtPurTaxAmt3.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtPurTaxAmt3.Name = "txtPurTaxAmt3"
        Me.txtPurTaxAmt3.Size = New System.Drawing.Size(60, 23)
        Me.txtPurTaxAmt3.TabIndex = 1321
        'lblPurTaxNM3
        Me.lblPurTaxNM3.AutoSize = True
        Me.lblPurTaxNM3.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxNM3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxNM3.Location = New System.Drawing.Point(133, 136)
        Me.lblPurTaxNM3.Name = "lblPurTaxNM3"
        Me.lblPurTaxNM3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxNM3.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxNM3.TabIndex = 1324
        Me.lblPurTaxNM3.Text = "Label14"
        'lblPurTaxPer3
        Me.lblPurTaxPer3.AutoSize = True
        Me.lblPurTaxPer3.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxPer3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxPer3.Location = New System.Drawing.Point(192, 136)
        Me.lblPurTaxPer3.Name = "lblPurTaxPer3"
        Me.lblPurTaxPer3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxPer3.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxPer3.TabIndex = 1325
        Me.lblPurTaxPer3.Text = "Label15"
        'lblPurTaxAmt3
        Me.lblPurTaxAmt3.AutoSize = True
        Me.lblPurTaxAmt3.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblPurTaxAmt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPurTaxAmt3.Location = New System.Drawing.Point(251, 136)
        Me.lblPurTaxAmt3.Name = "lblPurTaxAmt3"
        Me.lblPurTaxAmt3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPurTaxAmt3.Size = New System.Drawing.Size(53, 19)
        Me.lblPurTaxAmt3.TabIndex = 1326
        Me.lblPurTaxAmt3.Text = "Label17"
        'txtRevPO
        Me.txtRevPO.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtRevPO.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtRevPO.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRevPO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRevPO.FormattingEnabled = True
        Me.txtRevPO.Location = New System.Drawing.Point(307, 137)
        Me.txtRevPO.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtRevPO.Name = "txtRevPO"
        Me.txtRevPO.Size = New System.Drawing.Size(105, 23)
        Me.txtRevPO.TabIndex = 1327
        Me.txtRevPO.Visible = False
        'lblRevPo
        Me.lblRevPo.AutoSize = True
        Me.lblRevPo.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblRevPo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRevPo.Location = New System.Drawing.Point(420, 136)
        Me.lblRevPo.Name = "lblRevPo"
        Me.lblRevPo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblRevPo.Size = New System.Drawing.Size(53, 19)
        Me.lblRevPo.TabIndex = 1328
        Me.lblRevPo.Text = "Label17"
        Me.lblRevPo.Visible = False
        'pnlCust
        Me.pnlCust.Controls.Add(Me.pnlCustComp)
        Me.pnlCust.Controls.Add(Me.pnl2Cust)
        Me.pnlCust.Location = New System.Drawing.Point(0, 49)
        Me.pnlCust.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCust.Name = "pnlCust"
        Me.pnlCust.Size = New System.Drawing.Size(848, 63)
        Me.pnlCust.TabIndex = 0
        'pnlCustComp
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
        Me.pnlCustComp.Controls.Add(Me.flwInvNo)
        Me.pnlCustComp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCustComp.Location = New System.Drawing.Point(0, 27)
        Me.pnlCustComp.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCustComp.Name = "pnlCustComp"
        Me.pnlCustComp.Size = New System.Drawing.Size(848, 36)
        Me.pnlCustComp.TabIndex = 1
        'Label2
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
        'txtDelAdd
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
        'cmbCustNM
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
        'txtAddr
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
        'lblcustID
        Me.lblcustID.AutoSize = True
        Me.lblcustID.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblcustID.Location = New System.Drawing.Point(357, 45)
        Me.lblcustID.Name = "lblcustID"
        Me.lblcustID.Size = New System.Drawing.Size(0, 19)
        Me.lblcustID.TabIndex = 13
        Me.lblcustID.Visible = False
        'btnEdit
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
        'btnAdd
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
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 19)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Supplier Name :"
        'lblRate
        Me.lblRate.AutoSize = True
        Me.lblRate.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRate.Location = New System.Drawing.Point(418, 95)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(50, 19)
        Me.lblRate.TabIndex = 15
        Me.lblRate.Text = "lblRate"
        Me.lblRate.Visible = False
        'lblUnitPosi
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
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 19)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Address : "
        'flwInvNo
        Me.flwInvNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flwInvNo.Location = New System.Drawing.Point(471, 7)
        Me.flwInvNo.Name = "flwInvNo"
        Me.flwInvNo.Size = New System.Drawing.Size(369, 125)
        Me.flwInvNo.TabIndex = 1
        'pnl2Cust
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
        'picCustUPDWN2
        Me.picCustUPDWN2.BackColor = System.Drawing.Color.Transparent
        Me.picCustUPDWN2.Location = New System.Drawing.Point(495, 4)
        Me.picCustUPDWN2.Name = "picCustUPDWN2"
        Me.picCustUPDWN2.Size = New System.Drawing.Size(19, 19)
        Me.picCustUPDWN2.TabIndex = 4
        Me.picCustUPDWN2.TabStop = False
        'picCustUPDWN1
        Me.picCustUPDWN1.BackColor = System.Drawing.Color.Transparent
        Me.picCustUPDWN1.Location = New System.Drawing.Point(310, 4)
        Me.picCustUPDWN1.Name = "picCustUPDWN1"
        Me.picCustUPDWN1.Size = New System.Drawing.Size(19, 19)
        Me.picCustUPDWN1.TabIndex = 3
        Me.picCustUPDWN1.TabStop = False
        'pnlCustLine
        Me.pnlCustLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlCustLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCustLine.Location = New System.Drawing.Point(0, 25)
        Me.pnlCustLine.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCustLine.Name = "pnlCustLine"
        Me.pnlCustLine.Size = New System.Drawing.Size(848, 2)
        Me.pnlCustLine.TabIndex = 2
        'lblCustTitle
        Me.lblCustTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustTitle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCustTitle.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lblCustTitle.ForeColor = System.Drawing.Color.White
        Me.lblCustTitle.Location = New System.Drawing.Point(304, 0)
        Me.lblCustTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCustTitle.Name = "lblCustTitle"
        Me.lblCustTitle.Size = New System.Drawing.Size(216, 27)
        Me.lblCustTitle.TabIndex = 0
        Me.lblCustTitle.Text = "Supplier Details"
        Me.lblCustTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Panel2
        Me.Panel2.Location = New System.Drawing.Point(0, 112)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 5)
        Me.Panel2.TabIndex = 1
        'pnlParti
        Me.pnlParti.Controls.Add(Me.pnlPartComp)
        Me.pnlParti.Controls.Add(Me.pnlPart2)
        Me.pnlParti.Location = New System.Drawing.Point(0, 117)
        Me.pnlParti.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlParti.Name = "pnlParti"
        Me.pnlParti.Size = New System.Drawing.Size(848, 303)
        Me.pnlParti.TabIndex = 2
        'pnlPartComp
        Me.pnlPartComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPartComp.Controls.Add(Me.Label225)
        Me.pnlPartComp.Controls.Add(Me.pnlOthCotrol)
        Me.pnlPartComp.Controls.Add(Me.VScrollBar)
        Me.pnlPartComp.Controls.Add(Me.btnRemv)
        Me.pnlPartComp.Controls.Add(Me.txtNote)
        Me.pnlPartComp.Controls.Add(Me.lblNotes)
        Me.pnlPartComp.Controls.Add(Me.lblOthSubAmt)
        Me.pnlPartComp.Controls.Add(Me.lblAssPos)
        Me.pnlPartComp.Controls.Add(Me.Panel5)
        Me.pnlPartComp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPartComp.Location = New System.Drawing.Point(0, 27)
        Me.pnlPartComp.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlPartComp.Name = "pnlPartComp"
        Me.pnlPartComp.Size = New System.Drawing.Size(848, 276)
        Me.pnlPartComp.TabIndex = 1
        'Label225
        Me.Label225.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label225.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Red
        Me.Label225.Location = New System.Drawing.Point(14, 1)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(504, 13)
        Me.Label225.TabIndex = 1251
        Me.Label225.Text = "To Search Product Please Press Alt +S."
        'pnlOthCotrol
        Me.pnlOthCotrol.BackColor = System.Drawing.Color.White
        Me.pnlOthCotrol.Controls.Add(Me.pnlOthrOver)
        Me.pnlOthCotrol.Controls.Add(Me.Panel3)
        Me.pnlOthCotrol.Controls.Add(Me.Panel4)
        Me.pnlOthCotrol.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlOthCotrol.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOthCotrol.Location = New System.Drawing.Point(609, 0)
        Me.pnlOthCotrol.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlOthCotrol.Name = "pnlOthCotrol"
        Me.pnlOthCotrol.Size = New System.Drawing.Size(237, 274)
        Me.pnlOthCotrol.TabIndex = 1275
        'pnlOthrOver
        Me.pnlOthrOver.Controls.Add(Me.pnlRightImg)
        Me.pnlOthrOver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlOthrOver.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlOthrOver.Location = New System.Drawing.Point(0, 0)
        Me.pnlOthrOver.Name = "pnlOthrOver"
        Me.pnlOthrOver.Size = New System.Drawing.Size(24, 274)
        Me.pnlOthrOver.TabIndex = 1270
        'pnlRightImg
        Me.pnlRightImg.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlRightImg.BackgroundImage = My.Resources.Resources.ArrowRight
        Me.pnlRightImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRightImg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlRightImg.Location = New System.Drawing.Point(1, 143)
        Me.pnlRightImg.Name = "pnlRightImg"
        Me.pnlRightImg.Size = New System.Drawing.Size(24, 70)
        Me.pnlRightImg.TabIndex = 0
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(24, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(3, 274)
        Me.Panel3.TabIndex = 1271
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(27, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 274)
        Me.Panel4.TabIndex = 1269
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.flwOthCtrl, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(47, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(190, 274)
        Me.TableLayoutPanel1.TabIndex = 1272
        'flwOthCtrl
        Me.flwOthCtrl.AutoScroll = True
        Me.flwOthCtrl.BackColor = System.Drawing.Color.White
        Me.flwOthCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwOthCtrl.Location = New System.Drawing.Point(2, 15)
        Me.flwOthCtrl.Margin = New System.Windows.Forms.Padding(2)
        Me.flwOthCtrl.Name = "flwOthCtrl"
        Me.flwOthCtrl.Size = New System.Drawing.Size(186, 257)
        Me.flwOthCtrl.TabIndex = 1268
        'VScrollBar
        Me.VScrollBar.Location = New System.Drawing.Point(805, 70)
        Me.VScrollBar.Name = "VScrollBar"
        Me.VScrollBar.Size = New System.Drawing.Size(17, 147)
        Me.VScrollBar.TabIndex = 1272
        Me.VScrollBar.Visible = False
        'btnRemv
        Me.btnRemv.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnRemv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemv.ForeColor = System.Drawing.Color.White
        Me.btnRemv.Location = New System.Drawing.Point(16, 308)
        Me.btnRemv.Name = "btnRemv"
        Me.btnRemv.Size = New System.Drawing.Size(65, 30)
        Me.btnRemv.TabIndex = 1270
        Me.btnRemv.Text = "Remove"
        Me.btnRemv.UseVisualStyleBackColor = False
        'txtNote
        Me.txtNote.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtNote.Location = New System.Drawing.Point(200, 308)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNote.Size = New System.Drawing.Size(379, 39)
        Me.txtNote.TabIndex = 1275
        'lblNotes
        Me.lblNotes.AutoSize = True
        Me.lblNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblNotes.Location = New System.Drawing.Point(150, 308)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(44, 13)
        Me.lblNotes.TabIndex = 1235
        Me.lblNotes.Text = "NOTE : "
        'lblOthSubAmt
        Me.lblOthSubAmt.AutoSize = True
        Me.lblOthSubAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblOthSubAmt.Location = New System.Drawing.Point(50, 307)
        Me.lblOthSubAmt.Name = "lblOthSubAmt"
        Me.lblOthSubAmt.Size = New System.Drawing.Size(40, 13)
        Me.lblOthSubAmt.TabIndex = 1267
        Me.lblOthSubAmt.Text = "Label2"
        Me.lblOthSubAmt.Visible = False
        'lblAssPos
        Me.lblAssPos.AutoSize = True
        Me.lblAssPos.BackColor = System.Drawing.Color.Transparent
        Me.lblAssPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblAssPos.Location = New System.Drawing.Point(3, 307)
        Me.lblAssPos.Name = "lblAssPos"
        Me.lblAssPos.Size = New System.Drawing.Size(40, 13)
        Me.lblAssPos.TabIndex = 1266
        Me.lblAssPos.Text = "Label4"
        Me.lblAssPos.Visible = False
        'Panel5
        Me.Panel5.AutoScroll = True
        Me.Panel5.Controls.Add(Me.flwCotrl)
        Me.Panel5.Controls.Add(Me.dgvHeader)
        Me.Panel5.Controls.Add(Me.dgvPurOrd)
        Me.Panel5.Location = New System.Drawing.Point(6, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(816, 287)
        Me.Panel5.TabIndex = 1276
        'flwCotrl
        Me.flwCotrl.AutoScroll = True
        Me.flwCotrl.AutoSize = True
        Me.flwCotrl.Controls.Add(Me.txtFoc)
        Me.flwCotrl.Location = New System.Drawing.Point(10, 61)
        Me.flwCotrl.Name = "flwCotrl"
        Me.flwCotrl.Size = New System.Drawing.Size(563, 33)
        Me.flwCotrl.TabIndex = 1269
        Me.flwCotrl.WrapContents = False
        'txtFoc
        Me.txtFoc.Location = New System.Drawing.Point(0, 0)
        Me.txtFoc.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFoc.Name = "txtFoc"
        Me.txtFoc.Size = New System.Drawing.Size(0, 22)
        Me.txtFoc.TabIndex = 0
        'dgvHeader
        Me.dgvHeader.AllowUserToAddRows = False
        Me.dgvHeader.AllowUserToResizeColumns = False
        Me.dgvHeader.BackgroundColor = System.Drawing.Color.White
        Me.dgvHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvHeader.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle21.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.H1, Me.H2, Me.H3, Me.H4, Me.H5, Me.H6, Me.H7, Me.H8, Me.H9, Me.H10, Me.H11, Me.H12, Me.H13, Me.H14, Me.H15, Me.H16, Me.H17, Me.H18, Me.H19, Me.H20, Me.H21, Me.H22, Me.H23, Me.H24, Me.H25, Me.H26, Me.H27, Me.H28, Me.H29, Me.H30, Me.H31, Me.H32, Me.H33, Me.H34, Me.H35, Me.H36, Me.H37, Me.H38, Me.H39})
        Me.dgvHeader.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dgvHeader.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvHeader.EnableHeadersVisualStyles = False
        Me.dgvHeader.GridColor = System.Drawing.Color.LightGray
        Me.dgvHeader.Location = New System.Drawing.Point(10, 14)
        Me.dgvHeader.MultiSelect = False
        Me.dgvHeader.Name = "dgvHeader"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvHeader.RowHeadersVisible = False
        Me.dgvHeader.RowHeadersWidth = 50
        Me.dgvHeader.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle23.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        Me.dgvHeader.RowsDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvHeader.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvHeader.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHeader.Size = New System.Drawing.Size(1300, 51)
        Me.dgvHeader.TabIndex = 1274
        'H1
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H1.DefaultCellStyle = DataGridViewCellStyle27
        Me.H1.FillWeight = 618.0904!
        Me.H1.HeaderText = "Column1"
        Me.H1.Name = "H1"
        Me.H1.ReadOnly = True
        'H2
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H2.DefaultCellStyle = DataGridViewCellStyle28
        Me.H2.FillWeight = 490.7624!
        Me.H2.HeaderText = "Column2"
        Me.H2.Name = "H2"
        Me.H2.ReadOnly = True
        'H3
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H3.DefaultCellStyle = DataGridViewCellStyle19
        Me.H3.FillWeight = 389.6679!
        Me.H3.HeaderText = "Column3"
        Me.H3.Name = "H3"
        Me.H3.ReadOnly = True
        'H4
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H4.DefaultCellStyle = DataGridViewCellStyle20
        Me.H4.FillWeight = 309.4019!
        Me.H4.HeaderText = "Column4"
        Me.H4.Name = "H4"
        Me.H4.ReadOnly = True
        'H5
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H5.DefaultCellStyle = DataGridViewCellStyle25
        Me.H5.FillWeight = 245.673!
        Me.H5.HeaderText = "Column5"
        Me.H5.Name = "H5"
        Me.H5.ReadOnly = True
        'H6
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H6.DefaultCellStyle = DataGridViewCellStyle29
        Me.H6.FillWeight = 195.0743!
        Me.H6.HeaderText = "Column6"
        Me.H6.Name = "H6"
        Me.H6.ReadOnly = True
        'H7
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H7.DefaultCellStyle = DataGridViewCellStyle22
        Me.H7.FillWeight = 154.9005!
        Me.H7.HeaderText = "Column7"
        Me.H7.Name = "H7"
        Me.H7.ReadOnly = True
        'H8
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H8.DefaultCellStyle = DataGridViewCellStyle26
        Me.H8.FillWeight = 123.0036!
        Me.H8.HeaderText = "Column8"
        Me.H8.Name = "H8"
        Me.H8.ReadOnly = True
        'H9
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H9.DefaultCellStyle = DataGridViewCellStyle1
        Me.H9.FillWeight = 97.67845!
        Me.H9.HeaderText = "Column9"
        Me.H9.Name = "H9"
        Me.H9.ReadOnly = True
        'H10
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H10.DefaultCellStyle = DataGridViewCellStyle2
        Me.H10.FillWeight = 83.24699!
        Me.H10.HeaderText = "Column10"
        Me.H10.Name = "H10"
        Me.H10.ReadOnly = True
        'H11
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H11.DefaultCellStyle = DataGridViewCellStyle3
        Me.H11.FillWeight = 64.85917!
        Me.H11.HeaderText = "Column11"
        Me.H11.Name = "H11"
        Me.H11.ReadOnly = True
        'H12
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H12.DefaultCellStyle = DataGridViewCellStyle4
        Me.H12.FillWeight = 50.53703!
        Me.H12.HeaderText = "Column12"
        Me.H12.Name = "H12"
        Me.H12.ReadOnly = True
        'H13
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H13.DefaultCellStyle = DataGridViewCellStyle5
        Me.H13.FillWeight = 39.38158!
        Me.H13.HeaderText = "Column13"
        Me.H13.Name = "H13"
        Me.H13.ReadOnly = True
        'H14
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H14.DefaultCellStyle = DataGridViewCellStyle6
        Me.H14.FillWeight = 30.69267!
        Me.H14.HeaderText = "Column14"
        Me.H14.Name = "H14"
        Me.H14.ReadOnly = True
        'H15
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H15.DefaultCellStyle = DataGridViewCellStyle7
        Me.H15.FillWeight = 23.92492!
        Me.H15.HeaderText = "Column15"
        Me.H15.Name = "H15"
        Me.H15.ReadOnly = True
        'H16
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H16.DefaultCellStyle = DataGridViewCellStyle8
        Me.H16.FillWeight = 18.65357!
        Me.H16.HeaderText = "Column16"
        Me.H16.Name = "H16"
        Me.H16.ReadOnly = True
        'H17
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H17.DefaultCellStyle = DataGridViewCellStyle9
        Me.H17.FillWeight = 14.54773!
        Me.H17.HeaderText = "Column17"
        Me.H17.Name = "H17"
        Me.H17.ReadOnly = True
        'H18
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H18.DefaultCellStyle = DataGridViewCellStyle10
        Me.H18.FillWeight = 11.34972!
        Me.H18.HeaderText = "Column18"
        Me.H18.Name = "H18"
        Me.H18.ReadOnly = True
        'H19
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H19.DefaultCellStyle = DataGridViewCellStyle11
        Me.H19.FillWeight = 8.858808!
        Me.H19.HeaderText = "Column19"
        Me.H19.Name = "H19"
        Me.H19.ReadOnly = True
        'H20
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H20.DefaultCellStyle = DataGridViewCellStyle12
        Me.H20.FillWeight = 6.918648!
        Me.H20.HeaderText = "Column20"
        Me.H20.Name = "H20"
        Me.H20.ReadOnly = True
        'H21
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H21.DefaultCellStyle = DataGridViewCellStyle13
        Me.H21.FillWeight = 5.407472!
        Me.H21.HeaderText = "Column21"
        Me.H21.Name = "H21"
        Me.H21.ReadOnly = True
        'H22
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H22.DefaultCellStyle = DataGridViewCellStyle16
        Me.H22.FillWeight = 4.230422!
        Me.H22.HeaderText = "Column22"
        Me.H22.Name = "H22"
        Me.H22.ReadOnly = True
        'H23
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H23.DefaultCellStyle = DataGridViewCellStyle30
        Me.H23.FillWeight = 3.313626!
        Me.H23.HeaderText = "Column23"
        Me.H23.Name = "H23"
        Me.H23.ReadOnly = True
        'H24
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H24.DefaultCellStyle = DataGridViewCellStyle17
        Me.H24.FillWeight = 2.599538!
        Me.H24.HeaderText = "Column24"
        Me.H24.Name = "H24"
        Me.H24.ReadOnly = True
        'H25
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H25.DefaultCellStyle = DataGridViewCellStyle18
        Me.H25.FillWeight = 2.043339!
        Me.H25.HeaderText = "Column25"
        Me.H25.Name = "H25"
        Me.H25.ReadOnly = True
        'H26
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H26.DefaultCellStyle = DataGridViewCellStyle31
        Me.H26.FillWeight = 1.610119!
        Me.H26.HeaderText = "Column26"
        Me.H26.Name = "H26"
        Me.H26.ReadOnly = True
        'H27
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H27.DefaultCellStyle = DataGridViewCellStyle32
        Me.H27.FillWeight = 1.272686!
        Me.H27.HeaderText = "Column27"
        Me.H27.Name = "H27"
        Me.H27.ReadOnly = True
        'H28
        Me.H28.HeaderText = "Column28"
        Me.H28.Name = "H28"
        Me.H28.ReadOnly = True
        'H29
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H29.DefaultCellStyle = DataGridViewCellStyle33
        Me.H29.FillWeight = 1.009861!
        Me.H29.HeaderText = "Column29"
        Me.H29.Name = "H29"
        Me.H29.ReadOnly = True
        'H30
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H30.DefaultCellStyle = DataGridViewCellStyle34
        Me.H30.FillWeight = 0.8051483!
        Me.H30.HeaderText = "Column30"
        Me.H30.Name = "H30"
        Me.H30.ReadOnly = True
        'H31
        Me.H31.HeaderText = "Column31"
        Me.H31.Name = "H31"
        Me.H31.ReadOnly = True
        'H32
        Me.H32.FillWeight = 0.4842742!
        Me.H32.HeaderText = "unit_ID"
        Me.H32.Name = "H32"
        'H33
        Me.H33.HeaderText = "Oth_ID"
        Me.H33.Name = "H33"
        Me.H33.ReadOnly = True
        'H34
        Me.H34.HeaderText = "basicRate"
        Me.H34.Name = "H34"
        Me.H34.ReadOnly = True
        'H35
        Me.H35.HeaderText = "Column35"
        Me.H35.Name = "H35"
        'H36
        Me.H36.HeaderText = "Column36"
        Me.H36.Name = "H36"
        'H37
        Me.H37.HeaderText = "Column37"
        Me.H37.Name = "H37"
        'H38
        Me.H38.HeaderText = "Other No."
        Me.H38.Name = "H38"
        Me.H38.ReadOnly = True
        'H39
        Me.H39.HeaderText = "H39"
        Me.H39.Name = "H39"
        'dgvPurOrd
        Me.dgvPurOrd.AllowUserToAddRows = False
        Me.dgvPurOrd.AllowUserToDeleteRows = False
        Me.dgvPurOrd.BackgroundColor = System.Drawing.Color.White
        Me.dgvPurOrd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvPurOrd.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle35.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPurOrd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.dgvPurOrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPurOrd.ColumnHeadersVisible = False
        Me.dgvPurOrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.P1, Me.P2, Me.P3, Me.P4, Me.P5, Me.P6, Me.P7, Me.P8, Me.P9, Me.P10, Me.P11, Me.P12, Me.P13, Me.P14, Me.P15, Me.P16, Me.P17, Me.P18, Me.P19, Me.P20, Me.P21, Me.P22, Me.P23, Me.P24, Me.P25, Me.P26, Me.P27, Me.P28, Me.P29, Me.P30, Me.P31, Me.P32, Me.P33, Me.P34, Me.P35, Me.P36, Me.P37, Me.P38, Me.P39})
        Me.dgvPurOrd.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dgvPurOrd.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPurOrd.EnableHeadersVisualStyles = False
        Me.dgvPurOrd.GridColor = System.Drawing.Color.LightGray
        Me.dgvPurOrd.Location = New System.Drawing.Point(10, 100)
        Me.dgvPurOrd.MultiSelect = False
        Me.dgvPurOrd.Name = "dgvPurOrd"
        Me.dgvPurOrd.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPurOrd.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvPurOrd.RowHeadersVisible = False
        Me.dgvPurOrd.RowHeadersWidth = 50
        Me.dgvPurOrd.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle36.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.White
        Me.dgvPurOrd.RowsDefaultCellStyle = DataGridViewCellStyle36
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvPurOrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPurOrd.Size = New System.Drawing.Size(1300, 167)
        Me.dgvPurOrd.TabIndex = 1271
        'P1
        Me.P1.FillWeight = 618.0904!
        Me.P1.HeaderText = "Column1"
        Me.P1.Name = "P1"
        Me.P1.ReadOnly = True
        'P2
        Me.P2.FillWeight = 490.7624!
        Me.P2.HeaderText = "Column2"
        Me.P2.Name = "P2"
        Me.P2.ReadOnly = True
        'P3
        Me.P3.FillWeight = 389.6679!
        Me.P3.HeaderText = "Column3"
        Me.P3.Name = "P3"
        Me.P3.ReadOnly = True
        'P4
        Me.P4.FillWeight = 309.4019!
        Me.P4.HeaderText = "Column4"
        Me.P4.Name = "P4"
        Me.P4.ReadOnly = True
        'P5
        Me.P5.FillWeight = 245.673!
        Me.P5.HeaderText = "Column5"
        Me.P5.Name = "P5"
        Me.P5.ReadOnly = True
        'P6
        Me.P6.FillWeight = 195.0743!
        Me.P6.HeaderText = "Column6"
        Me.P6.Name = "P6"
        Me.P6.ReadOnly = True
        'P7
        Me.P7.FillWeight = 154.9005!
        Me.P7.HeaderText = "Column7"
        Me.P7.Name = "P7"
        Me.P7.ReadOnly = True
        'P8
        Me.P8.FillWeight = 123.0036!
        Me.P8.HeaderText = "Column8"
        Me.P8.Name = "P8"
        Me.P8.ReadOnly = True
        'P9
        Me.P9.FillWeight = 97.67845!
        Me.P9.HeaderText = "Column9"
        Me.P9.Name = "P9"
        Me.P9.ReadOnly = True
        'P10
        Me.P10.FillWeight = 83.24699!
        Me.P10.HeaderText = "Column10"
        Me.P10.Name = "P10"
        Me.P10.ReadOnly = True
        'P11
        Me.P11.FillWeight = 64.85917!
        Me.P11.HeaderText = "Column11"
        Me.P11.Name = "P11"
        Me.P11.ReadOnly = True
        'P12
        Me.P12.FillWeight = 50.53703!
        Me.P12.HeaderText = "Column12"
        Me.P12.Name = "P12"
        Me.P12.ReadOnly = True
        'P13
        Me.P13.FillWeight = 39.38158!
        Me.P13.HeaderText = "Column13"
        Me.P13.Name = "P13"
        Me.P13.ReadOnly = True
        'P14
        Me.P14.FillWeight = 30.69267!
        Me.P14.HeaderText = "Column14"
        Me.P14.Name = "P14"
        Me.P14.ReadOnly = True
        'P15
        Me.P15.FillWeight = 23.92492!
        Me.P15.HeaderText = "Column15"
        Me.P15.Name = "P15"
        Me.P15.ReadOnly = True
        'P16
        Me.P16.FillWeight = 18.65357!
        Me.P16.HeaderText = "Column16"
        Me.P16.Name = "P16"
        Me.P16.ReadOnly = True
        'P17
        Me.P17.FillWeight = 14.54773!
        Me.P17.HeaderText = "Column17"
        Me.P17.Name = "P17"
        Me.P17.ReadOnly = True
        'P18
        Me.P18.FillWeight = 11.34972!
        Me.P18.HeaderText = "Column18"
        Me.P18.Name = "P18"
        Me.P18.ReadOnly = True
        'P19
        Me.P19.FillWeight = 8.858808!
        Me.P19.HeaderText = "Column19"
        Me.P19.Name = "P19"
        Me.P19.ReadOnly = True
        'P20
        Me.P20.FillWeight = 6.918648!
        Me.P20.HeaderText = "Column20"
        Me.P20.Name = "P20"
        Me.P20.ReadOnly = True
        'P21
        Me.P21.FillWeight = 5.407472!
        Me.P21.HeaderText = "Column21"
        Me.P21.Name = "P21"
        Me.P21.ReadOnly = True
        'P22
        Me.P22.FillWeight = 4.230422!
        Me.P22.HeaderText = "Column22"
        Me.P22.Name = "P22"
        Me.P22.ReadOnly = True
        'P23
        Me.P23.FillWeight = 3.313626!
        Me.P23.HeaderText = "Column23"
        Me.P23.Name = "P23"
        Me.P23.ReadOnly = True
        'P24
        Me.P24.FillWeight = 2.599538!
        Me.P24.HeaderText = "Column24"
        Me.P24.Name = "P24"
        Me.P24.ReadOnly = True
        'P25
        Me.P25.FillWeight = 2.043339!
        Me.P25.HeaderText = "Column25"
        Me.P25.Name = "P25"
        Me.P25.ReadOnly = True
        'P26
        Me.P26.FillWeight = 1.610119!
        Me.P26.HeaderText = "Column26"
        Me.P26.Name = "P26"
        Me.P26.ReadOnly = True
        'P27
        Me.P27.FillWeight = 1.272686!
        Me.P27.HeaderText = "Column27"
        Me.P27.Name = "P27"
        Me.P27.ReadOnly = True
        'P28
        Me.P28.HeaderText = "Column28"
        Me.P28.Name = "P28"
        Me.P28.ReadOnly = True
        'P29
        Me.P29.FillWeight = 1.009861!
        Me.P29.HeaderText = "Column29"
        Me.P29.Name = "P29"
        Me.P29.ReadOnly = True
        'P30
        Me.P30.FillWeight = 0.8051483!
        Me.P30.HeaderText = "Column30"
        Me.P30.Name = "P30"
        Me.P30.ReadOnly = True
        'P31
        Me.P31.HeaderText = "Column31"
        Me.P31.Name = "P31"
        Me.P31.ReadOnly = True
        'P32
        Me.P32.FillWeight = 0.4842742!
        Me.P32.HeaderText = "Unit_id"
        Me.P32.Name = "P32"
        Me.P32.ReadOnly = True
        'P33
        Me.P33.HeaderText = "Oth Id"
        Me.P33.Name = "P33"
        Me.P33.ReadOnly = True
        'P34
        Me.P34.HeaderText = "basicRate"
        Me.P34.Name = "P34"
        Me.P34.ReadOnly = True
        'P35
        Me.P35.HeaderText = "Column35"
        Me.P35.Name = "P35"
        Me.P35.ReadOnly = True
        'P36
        Me.P36.HeaderText = "Column36"
        Me.P36.Name = "P36"
        Me.P36.ReadOnly = True
        'P37
        Me.P37.HeaderText = "Column37"
        Me.P37.Name = "P37"
        Me.P37.ReadOnly = True
        'P38
        Me.P38.HeaderText = "Column38"
        Me.P38.Name = "P38"
        Me.P38.ReadOnly = True
        'P39
        Me.P39.HeaderText = "P39"
        Me.P39.Name = "P39"
        Me.P39.ReadOnly = True
        'pnlPart2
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
        'picPartUPDWN2
        Me.picPartUPDWN2.BackColor = System.Drawing.Color.Transparent
        Me.picPartUPDWN2.Location = New System.Drawing.Point(495, 4)
        Me.picPartUPDWN2.Name = "picPartUPDWN2"
        Me.picPartUPDWN2.Size = New System.Drawing.Size(19, 19)
        Me.picPartUPDWN2.TabIndex = 6
        Me.picPartUPDWN2.TabStop = False
        'picPartUPDWN1
        Me.picPartUPDWN1.BackColor = System.Drawing.Color.Transparent
        Me.picPartUPDWN1.Location = New System.Drawing.Point(310, 4)
        Me.picPartUPDWN1.Name = "picPartUPDWN1"
        Me.picPartUPDWN1.Size = New System.Drawing.Size(19, 19)
        Me.picPartUPDWN1.TabIndex = 5
        Me.picPartUPDWN1.TabStop = False
        'pnlPartLine
        Me.pnlPartLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlPartLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPartLine.Location = New System.Drawing.Point(0, 25)
        Me.pnlPartLine.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlPartLine.Name = "pnlPartLine"
        Me.pnlPartLine.Size = New System.Drawing.Size(848, 2)
        Me.pnlPartLine.TabIndex = 2
        'lblPart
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
        'lblFluc
        Me.lblFluc.AutoSize = True
        Me.lblFluc.BackColor = System.Drawing.Color.Transparent
        Me.lblFluc.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.lblFluc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblFluc.Location = New System.Drawing.Point(375, 78)
        Me.lblFluc.Name = "lblFluc"
        Me.lblFluc.Size = New System.Drawing.Size(0, 25)
        Me.lblFluc.TabIndex = 1177
        'lblPOHead
        Me.lblPOHead.AutoSize = True
        Me.lblPOHead.BackColor = System.Drawing.Color.Transparent
        Me.lblPOHead.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.lblPOHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPOHead.Location = New System.Drawing.Point(27, 75)
        Me.lblPOHead.Name = "lblPOHead"
        Me.lblPOHead.Size = New System.Drawing.Size(319, 41)
        Me.lblPOHead.TabIndex = 1177
        Me.lblPOHead.Text = "Purchase Order Details"
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(906, 24)
        Me.MenuStrip1.TabIndex = 1234
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        'ShortCutToolStripMenuItem
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.OpenNewToolStripMenuItem, Me.SavePrintToolStripMenuItem, Me.SearchDataToolStripMenuItem, Me.AddNewDataToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        'SaveToolStripMenuItem
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        'OpenNewToolStripMenuItem
        Me.OpenNewToolStripMenuItem.Name = "OpenNewToolStripMenuItem"
        Me.OpenNewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.OpenNewToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OpenNewToolStripMenuItem.Text = "OpenNew"
        'SavePrintToolStripMenuItem
        Me.SavePrintToolStripMenuItem.Name = "SavePrintToolStripMenuItem"
        Me.SavePrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.SavePrintToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SavePrintToolStripMenuItem.Text = "SavePrint"
        'SearchDataToolStripMenuItem
        Me.SearchDataToolStripMenuItem.Name = "SearchDataToolStripMenuItem"
        Me.SearchDataToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SearchDataToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SearchDataToolStripMenuItem.Text = "Search Data"
        'AddNewDataToolStripMenuItem
        Me.AddNewDataToolStripMenuItem.Name = "AddNewDataToolStripMenuItem"
        Me.AddNewDataToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.AddNewDataToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AddNewDataToolStripMenuItem.Text = "Add New Data"
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.HeaderText = "  Other Details"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 300
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.HeaderText = "OtherJobCode"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        'DataGridViewTextBoxColumn3
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn3.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        'DataGridViewTextBoxColumn4
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn4.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        'DataGridViewTextBoxColumn5
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn5.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        'DataGridViewTextBoxColumn6
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn6.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        'DataGridViewTextBoxColumn7
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn7.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        'DataGridViewTextBoxColumn8
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn8.FillWeight = 195.0743!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        'DataGridViewTextBoxColumn9
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn9.FillWeight = 154.9005!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        'DataGridViewTextBoxColumn10
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn10.FillWeight = 123.0036!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        'DataGridViewTextBoxColumn11
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn11.FillWeight = 97.67845!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        'DataGridViewTextBoxColumn12
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn12.FillWeight = 83.24699!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        'DataGridViewTextBoxColumn13
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn13.FillWeight = 64.85917!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        'DataGridViewTextBoxColumn14
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn14.FillWeight = 50.53703!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        'DataGridViewTextBoxColumn15
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn15.FillWeight = 39.38158!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        'DataGridViewTextBoxColumn16
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn16.FillWeight = 30.69267!
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        'DataGridViewTextBoxColumn17
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn17.FillWeight = 23.92492!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        'DataGridViewTextBoxColumn18
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn18.FillWeight = 18.65357!
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        'DataGridViewTextBoxColumn19
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn19.FillWeight = 14.54773!
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        'DataGridViewTextBoxColumn20
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn20.FillWeight = 11.34972!
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        'DataGridViewTextBoxColumn21
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn21.FillWeight = 8.858808!
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        'DataGridViewTextBoxColumn22
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn22.FillWeight = 6.918648!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        'DataGridViewTextBoxColumn23
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn23.FillWeight = 5.407472!
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        'DataGridViewTextBoxColumn24
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn24.FillWeight = 4.230422!
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        'DataGridViewTextBoxColumn25
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn25.FillWeight = 3.313626!
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        'DataGridViewTextBoxColumn26
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn26.FillWeight = 2.599538!
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column24"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        'DataGridViewTextBoxColumn27
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn27.FillWeight = 2.043339!
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column25"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        'DataGridViewTextBoxColumn28
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn28.FillWeight = 1.610119!
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column26"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        'DataGridViewTextBoxColumn29
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn29.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column27"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        'DataGridViewTextBoxColumn30
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column28"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        'DataGridViewTextBoxColumn31
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn31.FillWeight = 1.009861!
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column29"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        'DataGridViewTextBoxColumn32
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn32.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column30"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        'DataGridViewTextBoxColumn33
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column31"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        'DataGridViewTextBoxColumn34
        Me.DataGridViewTextBoxColumn34.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn34.HeaderText = "unit_ID"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        'DataGridViewTextBoxColumn35
        Me.DataGridViewTextBoxColumn35.HeaderText = "Oth_ID"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        'DataGridViewTextBoxColumn36
        Me.DataGridViewTextBoxColumn36.HeaderText = "basicRate"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        'DataGridViewTextBoxColumn37
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column35"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        'DataGridViewTextBoxColumn38
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column36"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        'DataGridViewTextBoxColumn39
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column37"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        'DataGridViewTextBoxColumn40
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column38"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        'DataGridViewTextBoxColumn41
        Me.DataGridViewTextBoxColumn41.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column39"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        'DataGridViewTextBoxColumn42
        Me.DataGridViewTextBoxColumn42.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column40"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        'DataGridViewTextBoxColumn43
        Me.DataGridViewTextBoxColumn43.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn43.HeaderText = "Ord_JobNo"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        'DataGridViewTextBoxColumn44
        Me.DataGridViewTextBoxColumn44.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn44.HeaderText = "Prod_Id"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        'DataGridViewTextBoxColumn45
        Me.DataGridViewTextBoxColumn45.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn45.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        'DataGridViewTextBoxColumn46
        Me.DataGridViewTextBoxColumn46.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn46.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        'DataGridViewTextBoxColumn47
        Me.DataGridViewTextBoxColumn47.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn47.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        'DataGridViewTextBoxColumn48
        Me.DataGridViewTextBoxColumn48.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn48.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        'DataGridViewTextBoxColumn49
        Me.DataGridViewTextBoxColumn49.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn49.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        'DataGridViewTextBoxColumn50
        Me.DataGridViewTextBoxColumn50.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        'DataGridViewTextBoxColumn51
        Me.DataGridViewTextBoxColumn51.FillWeight = 195.0743!
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        'DataGridViewTextBoxColumn52
        Me.DataGridViewTextBoxColumn52.FillWeight = 154.9005!
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        'DataGridViewTextBoxColumn53
        Me.DataGridViewTextBoxColumn53.FillWeight = 123.0036!
        Me.DataGridViewTextBoxColumn53.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        'DataGridViewTextBoxColumn54
        Me.DataGridViewTextBoxColumn54.FillWeight = 97.67845!
        Me.DataGridViewTextBoxColumn54.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        'DataGridViewTextBoxColumn55
        Me.DataGridViewTextBoxColumn55.FillWeight = 83.24699!
        Me.DataGridViewTextBoxColumn55.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        'DataGridViewTextBoxColumn56
        Me.DataGridViewTextBoxColumn56.FillWeight = 64.85917!
        Me.DataGridViewTextBoxColumn56.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        'DataGridViewTextBoxColumn57
        Me.DataGridViewTextBoxColumn57.FillWeight = 50.53703!
        Me.DataGridViewTextBoxColumn57.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        'DataGridViewTextBoxColumn58
        Me.DataGridViewTextBoxColumn58.FillWeight = 39.38158!
        Me.DataGridViewTextBoxColumn58.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        'DataGridViewTextBoxColumn59
        Me.DataGridViewTextBoxColumn59.FillWeight = 30.69267!
        Me.DataGridViewTextBoxColumn59.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        'DataGridViewTextBoxColumn60
        Me.DataGridViewTextBoxColumn60.FillWeight = 23.92492!
        Me.DataGridViewTextBoxColumn60.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        'DataGridViewTextBoxColumn61
        Me.DataGridViewTextBoxColumn61.FillWeight = 18.65357!
        Me.DataGridViewTextBoxColumn61.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        'DataGridViewTextBoxColumn62
        Me.DataGridViewTextBoxColumn62.FillWeight = 14.54773!
        Me.DataGridViewTextBoxColumn62.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        'DataGridViewTextBoxColumn63
        Me.DataGridViewTextBoxColumn63.FillWeight = 11.34972!
        Me.DataGridViewTextBoxColumn63.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        'DataGridViewTextBoxColumn64
        Me.DataGridViewTextBoxColumn64.FillWeight = 8.858808!
        Me.DataGridViewTextBoxColumn64.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        'DataGridViewTextBoxColumn65
        Me.DataGridViewTextBoxColumn65.FillWeight = 6.918648!
        Me.DataGridViewTextBoxColumn65.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        'DataGridViewTextBoxColumn66
        Me.DataGridViewTextBoxColumn66.FillWeight = 5.407472!
        Me.DataGridViewTextBoxColumn66.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        'DataGridViewTextBoxColumn67
        Me.DataGridViewTextBoxColumn67.FillWeight = 4.230422!
        Me.DataGridViewTextBoxColumn67.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        'DataGridViewTextBoxColumn68
        Me.DataGridViewTextBoxColumn68.FillWeight = 3.313626!
        Me.DataGridViewTextBoxColumn68.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        'DataGridViewTextBoxColumn69
        Me.DataGridViewTextBoxColumn69.FillWeight = 2.599538!
        Me.DataGridViewTextBoxColumn69.HeaderText = "Column24"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        'DataGridViewTextBoxColumn70
        Me.DataGridViewTextBoxColumn70.FillWeight = 2.043339!
        Me.DataGridViewTextBoxColumn70.HeaderText = "Column25"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        'DataGridViewTextBoxColumn71
        Me.DataGridViewTextBoxColumn71.FillWeight = 1.610119!
        Me.DataGridViewTextBoxColumn71.HeaderText = "Column26"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        'DataGridViewTextBoxColumn72
        Me.DataGridViewTextBoxColumn72.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn72.HeaderText = "Column27"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        'DataGridViewTextBoxColumn73
        Me.DataGridViewTextBoxColumn73.FillWeight = 1.272686!
        Me.DataGridViewTextBoxColumn73.HeaderText = "Column28"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        'DataGridViewTextBoxColumn74
        Me.DataGridViewTextBoxColumn74.FillWeight = 1.009861!
        Me.DataGridViewTextBoxColumn74.HeaderText = "Column29"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        'DataGridViewTextBoxColumn75
        Me.DataGridViewTextBoxColumn75.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn75.HeaderText = "Column30"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        'DataGridViewTextBoxColumn76
        Me.DataGridViewTextBoxColumn76.FillWeight = 0.8051483!
        Me.DataGridViewTextBoxColumn76.HeaderText = "Column31"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        'DataGridViewTextBoxColumn77
        Me.DataGridViewTextBoxColumn77.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn77.HeaderText = "Unit_id"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        'DataGridViewTextBoxColumn78
        Me.DataGridViewTextBoxColumn78.FillWeight = 0.4842742!
        Me.DataGridViewTextBoxColumn78.HeaderText = "Oth Id"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        'DataGridViewTextBoxColumn79
        Me.DataGridViewTextBoxColumn79.HeaderText = "basicRate"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        'DataGridViewTextBoxColumn80
        Me.DataGridViewTextBoxColumn80.HeaderText = "Column35"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        'DataGridViewTextBoxColumn81
        Me.DataGridViewTextBoxColumn81.HeaderText = "Column36"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        'DataGridViewTextBoxColumn82
        Me.DataGridViewTextBoxColumn82.HeaderText = "Column37"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        'DataGridViewTextBoxColumn83
        Me.DataGridViewTextBoxColumn83.HeaderText = "Column38"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        'DataGridViewTextBoxColumn84
        Me.DataGridViewTextBoxColumn84.HeaderText = "Column39"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        'DataGridViewTextBoxColumn85
        Me.DataGridViewTextBoxColumn85.HeaderText = "Column40"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        'DataGridViewTextBoxColumn86
        Me.DataGridViewTextBoxColumn86.HeaderText = "Ord_JobNo"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Visible = False
        Me.DataGridViewTextBoxColumn86.Width = 300
        'DataGridViewTextBoxColumn87
        Me.DataGridViewTextBoxColumn87.HeaderText = "Prod_Id"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Visible = False
        Me.DataGridViewTextBoxColumn87.Width = 300
        'DataGridViewTextBoxColumn88
        Me.DataGridViewTextBoxColumn88.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        'DataGridViewTextBoxColumn89
        Me.DataGridViewTextBoxColumn89.HeaderText = "Column43"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        'DataGridViewTextBoxColumn90
        Me.DataGridViewTextBoxColumn90.HeaderText = "RmvNT"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        'frmPurchase_Dtls
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(908, 622)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPurchase_Dtls"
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
        Me.flwDefaultGridCntrl.ResumeLayout(False)
        Me.flwDefaultGridCntrl.PerformLayout()
        Me.flwDefOthrCont.ResumeLayout(False)
        Me.flwDefOthrCont.PerformLayout()
        Me.pnlCust.ResumeLayout(False)
        Me.pnlCustComp.ResumeLayout(False)
        Me.pnlCustComp.PerformLayout()
        Me.pnl2Cust.ResumeLayout(False)
        CType(Me.picCustUPDWN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCustUPDWN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlParti.ResumeLayout(False)
        Me.pnlPartComp.ResumeLayout(False)
        Me.pnlPartComp.PerformLayout()
        Me.pnlOthCotrol.ResumeLayout(False)
        Me.pnlOthrOver.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.flwCotrl.ResumeLayout(False)
        Me.flwCotrl.PerformLayout()
        CType(Me.dgvHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPurOrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPart2.ResumeLayout(False)
        CType(Me.picPartUPDWN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPartUPDWN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents H11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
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

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoucherDetails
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.lblHead = New System.Windows.Forms.Label()
        Me.lblNo = New System.Windows.Forms.Label()
        Me.lblRcptNo = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.dtpRcptDt = New System.Windows.Forms.DateTimePicker()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.cmbParty = New System.Windows.Forms.ComboBox()
        Me.lblPartyID = New System.Windows.Forms.Label()
        Me.lblDoc = New System.Windows.Forms.Label()
        Me.cmbDocNo = New System.Windows.Forms.ComboBox()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.txtBal = New System.Windows.Forms.TextBox()
        Me.lblAmt = New System.Windows.Forms.Label()
        Me.txtAmt = New System.Windows.Forms.TextBox()
        Me.lblTDS = New System.Windows.Forms.Label()
        Me.txtTDS = New System.Windows.Forms.TextBox()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.cmbPayType = New System.Windows.Forms.ComboBox()
        Me.lblChq = New System.Windows.Forms.Label()
        Me.txtChqNo = New System.Windows.Forms.TextBox()
        Me.lblChqDt = New System.Windows.Forms.Label()
        Me.dtpChqDt = New System.Windows.Forms.DateTimePicker()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.cmbBankNm = New System.Windows.Forms.ComboBox()
        Me.lblBranch = New System.Windows.Forms.Label()
        Me.txtBranch = New System.Windows.Forms.TextBox()
        Me.lblUTR = New System.Windows.Forms.Label()
        Me.txtUTR = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnSavePri = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(613, 24)
        Me.MenuStrip1.TabIndex = 24
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SavePrintToolStripMenuItem})
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(34, 20)
        Me.ListToolStripMenuItem.Text = "list"
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SavePrintToolStripMenuItem
        '
        Me.SavePrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.SavePrintToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SavePrintToolStripMenuItem.Text = "Save && Print"
        Me.SavePrintToolStripMenuItem.Name = "SavePrintToolStripMenuItem"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.lblHead)
        Me.Panel1.Controls.Add(Me.lblNo)
        Me.Panel1.Controls.Add(Me.lblRcptNo)
        Me.Panel1.Controls.Add(Me.lblDate)
        Me.Panel1.Controls.Add(Me.dtpRcptDt)
        Me.Panel1.Controls.Add(Me.lblParty)
        Me.Panel1.Controls.Add(Me.cmbParty)
        Me.Panel1.Controls.Add(Me.lblPartyID)
        Me.Panel1.Controls.Add(Me.lblDoc)
        Me.Panel1.Controls.Add(Me.cmbDocNo)
        Me.Panel1.Controls.Add(Me.lblBalance)
        Me.Panel1.Controls.Add(Me.txtBal)
        Me.Panel1.Controls.Add(Me.lblAmt)
        Me.Panel1.Controls.Add(Me.txtAmt)
        Me.Panel1.Controls.Add(Me.lblTDS)
        Me.Panel1.Controls.Add(Me.txtTDS)
        Me.Panel1.Controls.Add(Me.lblMode)
        Me.Panel1.Controls.Add(Me.cmbPayType)
        Me.Panel1.Controls.Add(Me.lblChq)
        Me.Panel1.Controls.Add(Me.txtChqNo)
        Me.Panel1.Controls.Add(Me.lblChqDt)
        Me.Panel1.Controls.Add(Me.dtpChqDt)
        Me.Panel1.Controls.Add(Me.lblBank)
        Me.Panel1.Controls.Add(Me.cmbBankNm)
        Me.Panel1.Controls.Add(Me.lblBranch)
        Me.Panel1.Controls.Add(Me.txtBranch)
        Me.Panel1.Controls.Add(Me.lblUTR)
        Me.Panel1.Controls.Add(Me.txtUTR)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnSavePri)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Size = New System.Drawing.Size(613, 470)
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
        Me.pnlTop.Size = New System.Drawing.Size(611, 55)
        Me.pnlTop.TabIndex = 1170
        Me.pnlTop.Name = "pnlTop"
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(585, 1)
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
        Me.lblHead.Location = New System.Drawing.Point(20, 62)
        Me.lblHead.Size = New System.Drawing.Size(224, 41)
        Me.lblHead.TabIndex = 1178
        Me.lblHead.Text = "Receipt Voucher"
        Me.lblHead.Name = "lblHead"
        '
        'lblNo
        '
        Me.lblNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblNo.Location = New System.Drawing.Point(20, 120)
        Me.lblNo.Size = New System.Drawing.Size(140, 21)
        Me.lblNo.TabIndex = 0
        Me.lblNo.Text = "Voucher No. :"
        Me.lblNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNo.Name = "lblNo"
        '
        'lblRcptNo
        '
        Me.lblRcptNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblRcptNo.Location = New System.Drawing.Point(165, 120)
        Me.lblRcptNo.Size = New System.Drawing.Size(160, 21)
        Me.lblRcptNo.TabIndex = 0
        Me.lblRcptNo.Text = ""
        Me.lblRcptNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRcptNo.Name = "lblRcptNo"
        '
        'lblDate
        '
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(330, 120)
        Me.lblDate.Size = New System.Drawing.Size(100, 21)
        Me.lblDate.TabIndex = 0
        Me.lblDate.Text = "Date :"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDate.Name = "lblDate"
        '
        'dtpRcptDt
        '
        Me.dtpRcptDt.CustomFormat = "dd/MM/yyyy"
        Me.dtpRcptDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRcptDt.Location = New System.Drawing.Point(435, 118)
        Me.dtpRcptDt.Size = New System.Drawing.Size(110, 25)
        Me.dtpRcptDt.TabIndex = 1
        Me.dtpRcptDt.Name = "dtpRcptDt"
        '
        'lblParty
        '
        Me.lblParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblParty.Location = New System.Drawing.Point(20, 155)
        Me.lblParty.Size = New System.Drawing.Size(140, 21)
        Me.lblParty.TabIndex = 0
        Me.lblParty.Text = "Customer Name :"
        Me.lblParty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblParty.Name = "lblParty"
        '
        'cmbParty
        '
        Me.cmbParty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.cmbParty.FormattingEnabled = True
        Me.cmbParty.Location = New System.Drawing.Point(165, 153)
        Me.cmbParty.Size = New System.Drawing.Size(380, 25)
        Me.cmbParty.TabIndex = 2
        Me.cmbParty.Name = "cmbParty"
        '
        'lblPartyID
        '
        Me.lblPartyID.Location = New System.Drawing.Point(560, 155)
        Me.lblPartyID.Size = New System.Drawing.Size(30, 21)
        Me.lblPartyID.TabIndex = 0
        Me.lblPartyID.Text = ""
        Me.lblPartyID.Visible = False
        Me.lblPartyID.Name = "lblPartyID"
        '
        'lblDoc
        '
        Me.lblDoc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDoc.Location = New System.Drawing.Point(20, 190)
        Me.lblDoc.Size = New System.Drawing.Size(140, 21)
        Me.lblDoc.TabIndex = 0
        Me.lblDoc.Text = "Invoice No. :"
        Me.lblDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDoc.Name = "lblDoc"
        '
        'cmbDocNo
        '
        Me.cmbDocNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDocNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.cmbDocNo.FormattingEnabled = True
        Me.cmbDocNo.Location = New System.Drawing.Point(165, 188)
        Me.cmbDocNo.Size = New System.Drawing.Size(160, 25)
        Me.cmbDocNo.TabIndex = 3
        Me.cmbDocNo.Name = "cmbDocNo"
        '
        'lblBalance
        '
        Me.lblBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblBalance.Location = New System.Drawing.Point(330, 190)
        Me.lblBalance.Size = New System.Drawing.Size(100, 21)
        Me.lblBalance.TabIndex = 0
        Me.lblBalance.Text = "Balance :"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBalance.Name = "lblBalance"
        '
        'txtBal
        '
        Me.txtBal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtBal.Location = New System.Drawing.Point(435, 188)
        Me.txtBal.Size = New System.Drawing.Size(110, 25)
        Me.txtBal.TabIndex = 4
        Me.txtBal.ReadOnly = True
        Me.txtBal.TabStop = False
        Me.txtBal.Name = "txtBal"
        '
        'lblAmt
        '
        Me.lblAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblAmt.Location = New System.Drawing.Point(20, 225)
        Me.lblAmt.Size = New System.Drawing.Size(140, 21)
        Me.lblAmt.TabIndex = 0
        Me.lblAmt.Text = "Amount :"
        Me.lblAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmt.Name = "lblAmt"
        '
        'txtAmt
        '
        Me.txtAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtAmt.Location = New System.Drawing.Point(165, 223)
        Me.txtAmt.Size = New System.Drawing.Size(160, 25)
        Me.txtAmt.TabIndex = 5
        Me.txtAmt.Name = "txtAmt"
        '
        'lblTDS
        '
        Me.lblTDS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblTDS.Location = New System.Drawing.Point(330, 225)
        Me.lblTDS.Size = New System.Drawing.Size(100, 21)
        Me.lblTDS.TabIndex = 0
        Me.lblTDS.Text = "TDS :"
        Me.lblTDS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTDS.Name = "lblTDS"
        '
        'txtTDS
        '
        Me.txtTDS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtTDS.Location = New System.Drawing.Point(435, 223)
        Me.txtTDS.Size = New System.Drawing.Size(110, 25)
        Me.txtTDS.TabIndex = 6
        Me.txtTDS.Name = "txtTDS"
        '
        'lblMode
        '
        Me.lblMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblMode.Location = New System.Drawing.Point(20, 260)
        Me.lblMode.Size = New System.Drawing.Size(140, 21)
        Me.lblMode.TabIndex = 0
        Me.lblMode.Text = "Payment Mode :"
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMode.Name = "lblMode"
        '
        'cmbPayType
        '
        Me.cmbPayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.cmbPayType.FormattingEnabled = True
        Me.cmbPayType.Location = New System.Drawing.Point(165, 258)
        Me.cmbPayType.Size = New System.Drawing.Size(160, 25)
        Me.cmbPayType.TabIndex = 7
        Me.cmbPayType.Name = "cmbPayType"
        '
        'lblChq
        '
        Me.lblChq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChq.Location = New System.Drawing.Point(20, 295)
        Me.lblChq.Size = New System.Drawing.Size(140, 21)
        Me.lblChq.TabIndex = 0
        Me.lblChq.Text = "Cheque No. :"
        Me.lblChq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblChq.Name = "lblChq"
        '
        'txtChqNo
        '
        Me.txtChqNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtChqNo.Location = New System.Drawing.Point(165, 293)
        Me.txtChqNo.Size = New System.Drawing.Size(160, 25)
        Me.txtChqNo.TabIndex = 8
        Me.txtChqNo.Name = "txtChqNo"
        '
        'lblChqDt
        '
        Me.lblChqDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChqDt.Location = New System.Drawing.Point(330, 295)
        Me.lblChqDt.Size = New System.Drawing.Size(100, 21)
        Me.lblChqDt.TabIndex = 0
        Me.lblChqDt.Text = "Cheque Dt. :"
        Me.lblChqDt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblChqDt.Name = "lblChqDt"
        '
        'dtpChqDt
        '
        Me.dtpChqDt.CustomFormat = "dd/MM/yyyy"
        Me.dtpChqDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpChqDt.Location = New System.Drawing.Point(435, 293)
        Me.dtpChqDt.Size = New System.Drawing.Size(110, 25)
        Me.dtpChqDt.TabIndex = 9
        Me.dtpChqDt.Name = "dtpChqDt"
        '
        'lblBank
        '
        Me.lblBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblBank.Location = New System.Drawing.Point(20, 330)
        Me.lblBank.Size = New System.Drawing.Size(140, 21)
        Me.lblBank.TabIndex = 0
        Me.lblBank.Text = "Bank Name :"
        Me.lblBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBank.Name = "lblBank"
        '
        'cmbBankNm
        '
        Me.cmbBankNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.cmbBankNm.FormattingEnabled = True
        Me.cmbBankNm.Location = New System.Drawing.Point(165, 328)
        Me.cmbBankNm.Size = New System.Drawing.Size(160, 25)
        Me.cmbBankNm.TabIndex = 10
        Me.cmbBankNm.Name = "cmbBankNm"
        '
        'lblBranch
        '
        Me.lblBranch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblBranch.Location = New System.Drawing.Point(330, 330)
        Me.lblBranch.Size = New System.Drawing.Size(100, 21)
        Me.lblBranch.TabIndex = 0
        Me.lblBranch.Text = "Branch :"
        Me.lblBranch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBranch.Name = "lblBranch"
        '
        'txtBranch
        '
        Me.txtBranch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtBranch.Location = New System.Drawing.Point(435, 328)
        Me.txtBranch.Size = New System.Drawing.Size(110, 25)
        Me.txtBranch.TabIndex = 11
        Me.txtBranch.Name = "txtBranch"
        '
        'lblUTR
        '
        Me.lblUTR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblUTR.Location = New System.Drawing.Point(20, 365)
        Me.lblUTR.Size = New System.Drawing.Size(140, 21)
        Me.lblUTR.TabIndex = 0
        Me.lblUTR.Text = "UTR No. :"
        Me.lblUTR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUTR.Name = "lblUTR"
        '
        'txtUTR
        '
        Me.txtUTR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtUTR.Location = New System.Drawing.Point(165, 363)
        Me.txtUTR.Size = New System.Drawing.Size(160, 25)
        Me.txtUTR.TabIndex = 12
        Me.txtUTR.Name = "txtUTR"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(329, 405)
        Me.btnSave.Size = New System.Drawing.Size(80, 30)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Name = "btnSave"
        '
        'btnSavePri
        '
        Me.btnSavePri.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btnSavePri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSavePri.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnSavePri.ForeColor = System.Drawing.Color.White
        Me.btnSavePri.Location = New System.Drawing.Point(415, 405)
        Me.btnSavePri.Size = New System.Drawing.Size(136, 30)
        Me.btnSavePri.TabIndex = 14
        Me.btnSavePri.Text = "Save && &Print"
        Me.btnSavePri.UseVisualStyleBackColor = False
        Me.btnSavePri.Name = "btnSavePri"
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
        Me.pnlBottom.Location = New System.Drawing.Point(0, 443)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Size = New System.Drawing.Size(611, 25)
        Me.pnlBottom.TabIndex = 1174
        Me.pnlBottom.Name = "pnlBottom"
        '
        'frmVoucherDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(613, 470)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmVoucherDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Voucher Details"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents lblRcptNo As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents dtpRcptDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents cmbParty As System.Windows.Forms.ComboBox
    Friend WithEvents lblPartyID As System.Windows.Forms.Label
    Friend WithEvents lblDoc As System.Windows.Forms.Label
    Friend WithEvents cmbDocNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents txtBal As System.Windows.Forms.TextBox
    Friend WithEvents lblAmt As System.Windows.Forms.Label
    Friend WithEvents txtAmt As System.Windows.Forms.TextBox
    Friend WithEvents lblTDS As System.Windows.Forms.Label
    Friend WithEvents txtTDS As System.Windows.Forms.TextBox
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents cmbPayType As System.Windows.Forms.ComboBox
    Friend WithEvents lblChq As System.Windows.Forms.Label
    Friend WithEvents txtChqNo As System.Windows.Forms.TextBox
    Friend WithEvents lblChqDt As System.Windows.Forms.Label
    Friend WithEvents dtpChqDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents cmbBankNm As System.Windows.Forms.ComboBox
    Friend WithEvents lblBranch As System.Windows.Forms.Label
    Friend WithEvents txtBranch As System.Windows.Forms.TextBox
    Friend WithEvents lblUTR As System.Windows.Forms.Label
    Friend WithEvents txtUTR As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSavePri As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
End Class

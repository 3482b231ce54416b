Partial Class frmCreditNote
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlCustComp.Location = New System.Drawing.Point(0, 27)
        Me.pnlCustComp.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCustComp.Name = "pnlCustComp"
        Me.pnlCustComp.Size = New System.Drawing.Size(848, 18)
        Me.pnlCustComp.TabIndex = 1
        '
        'rdShipping
        '
        Me.rdShipping.AutoSize = True
        Me.rdShipping.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdShipping.Location = New System.Drawing.Point(246, 80)
        Me.rdShipping.Name = "rdShipping"
        Me.rdShipping.Size = New System.Drawing.Size(81, 17)
        Me.rdShipping.TabIndex = 22
        Me.rdShipping.TabStop = True
        Me.rdShipping.Text = "Address 2 :"
        Me.rdShipping.UseVisualStyleBackColor = True
        Me.rdShipping.Visible = False
        '
        'rdBilling
        '
        Me.rdBilling.AutoSize = True
        Me.rdBilling.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdBilling.Location = New System.Drawing.Point(134, 79)
        Me.rdBilling.Name = "rdBilling"
        Me.rdBilling.Size = New System.Drawing.Size(81, 17)
        Me.rdBilling.TabIndex = 21
        Me.rdBilling.TabStop = True
        Me.rdBilling.Text = "Address 1 :"
        Me.rdBilling.UseVisualStyleBackColor = True
        Me.rdBilling.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 19)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Sales Person : "
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 19)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Add. Of. : "
        Me.Label2.Visible = False
        '
        'cmbSalesPerson
        '
        Me.cmbSalesPerson.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSalesPerson.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSalesPerson.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbSalesPerson.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbSalesPerson.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbSalesPerson.FormattingEnabled = True
        Me.cmbSalesPerson.Location = New System.Drawing.Point(134, 102)
        Me.cmbSalesPerson.MaxLength = 200
        Me.cmbSalesPerson.Name = "cmbSalesPerson"
        Me.cmbSalesPerson.Size = New System.Drawing.Size(193, 25)
        Me.cmbSalesPerson.TabIndex = 0
        Me.cmbSalesPerson.Visible = False
        '
        'cmbCustNM
        '
        Me.cmbCustNM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCustNM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCustNM.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbCustNM.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCustNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCustNM.FormattingEnabled = True
        Me.cmbCustNM.Location = New System.Drawing.Point(134, 7)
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
        'flwInvNo
        '
        Me.flwInvNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flwInvNo.Location = New System.Drawing.Point(471, 7)
        Me.flwInvNo.Name = "flwInvNo"
        Me.flwInvNo.Size = New System.Drawing.Size(369, 125)
        Me.flwInvNo.TabIndex = 1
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
        Me.Panel2.Location = New System.Drawing.Point(0, 98)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 5)
        Me.Panel2.TabIndex = 1
        '
        'pnlParti
        '
        Me.pnlParti.Controls.Add(Me.pnlPartComp)
        Me.pnlParti.Controls.Add(Me.pnlPart2)
        Me.pnlParti.Location = New System.Drawing.Point(0, 103)
        Me.pnlParti.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlParti.Name = "pnlParti"
        Me.pnlParti.Size = New System.Drawing.Size(848, 303)
        Me.pnlParti.TabIndex = 2
        '
        'pnlPartComp
        '
        Me.pnlPartComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        '
        'pnlOthCotrol
        '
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
        '
        'pnlOthrOver
        '
        Me.pnlOthrOver.Controls.Add(Me.pnlRightImg)
        Me.pnlOthrOver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlOthrOver.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlOthrOver.Location = New System.Drawing.Point(0, 0)
        Me.pnlOthrOver.Name = "pnlOthrOver"
        Me.pnlOthrOver.Size = New System.Drawing.Size(24, 274)
        Me.pnlOthrOver.TabIndex = 1270
        '
        'pnlRightImg
        '
        Me.pnlRightImg.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlRightImg.BackgroundImage = My.Resources.Resources.ArrowRight
        Me.pnlRightImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRightImg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlRightImg.Location = New System.Drawing.Point(1, 143)
        Me.pnlRightImg.Name = "pnlRightImg"
        Me.pnlRightImg.Size = New System.Drawing.Size(24, 70)
        Me.pnlRightImg.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(24, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(3, 274)
        Me.Panel3.TabIndex = 1271
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(27, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 274)
        Me.Panel4.TabIndex = 1269
        '
        'TableLayoutPanel1
        '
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
        '
        'flwOthCtrl
        '
        Me.flwOthCtrl.AutoScroll = True
        Me.flwOthCtrl.BackColor = System.Drawing.Color.White
        Me.flwOthCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwOthCtrl.Location = New System.Drawing.Point(2, 15)
        Me.flwOthCtrl.Margin = New System.Windows.Forms.Padding(2)
        Me.flwOthCtrl.Name = "flwOthCtrl"
        Me.flwOthCtrl.Size = New System.Drawing.Size(186, 257)
        Me.flwOthCtrl.TabIndex = 1268
        '
        'VScrollBar
        '
        Me.VScrollBar.Location = New System.Drawing.Point(805, 70)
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
        Me.Panel5.Controls.Add(Me.flwCotrl)
        Me.Panel5.Controls.Add(Me.dgvHeader)
        Me.Panel5.Controls.Add(Me.dgvPurOrd)
        Me.Panel5.Location = New System.Drawing.Point(6, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(816, 287)
        Me.Panel5.TabIndex = 1276
        '
        'flwCotrl
        '
        Me.flwCotrl.AutoScroll = True
        Me.flwCotrl.AutoSize = True
        Me.flwCotrl.Controls.Add(Me.txtFoc)
        Me.flwCotrl.Location = New System.Drawing.Point(10, 61)
        Me.flwCotrl.Name = "flwCotrl"
        Me.flwCotrl.Size = New System.Drawing.Size(563, 33)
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
        Me.dgvHeader.BackgroundColor = System.Drawing.Color.White
        Me.dgvHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvHeader.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.H1, Me.H2, Me.H3, Me.H4, Me.H5, Me.H6, Me.H7, Me.H8, Me.H9, Me.H10, Me.H11, Me.H12, Me.H13, Me.H14, Me.H15, Me.H16, Me.H17, Me.H18, Me.H19, Me.H20, Me.H21, Me.H22, Me.H23, Me.H24, Me.H25, Me.H26, Me.H27, Me.H28, Me.H29, Me.H30, Me.H31, Me.H32, Me.H33, Me.H34, Me.H35, Me.H36, Me.H37, Me.H38, Me.H39, Me.H40})
        Me.dgvHeader.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dgvHeader.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvHeader.EnableHeadersVisualStyles = False
        Me.dgvHeader.GridColor = System.Drawing.Color.LightGray
        Me.dgvHeader.Location = New System.Drawing.Point(10, 12)
        Me.dgvHeader.MultiSelect = False
        Me.dgvHeader.Name = "dgvHeader"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvHeader.RowHeadersVisible = False
        Me.dgvHeader.RowHeadersWidth = 50
        Me.dgvHeader.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.dgvHeader.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHeader.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvHeader.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.dgvHeader.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHeader.Size = New System.Drawing.Size(1300, 53)
        Me.dgvHeader.TabIndex = 1274
        '
        'dgvPurOrd
        '
        Me.dgvPurOrd.AllowUserToAddRows = False
        Me.dgvPurOrd.AllowUserToDeleteRows = False
        Me.dgvPurOrd.BackgroundColor = System.Drawing.Color.White
        Me.dgvPurOrd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvPurOrd.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle44.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPurOrd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.dgvPurOrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPurOrd.ColumnHeadersVisible = False
        Me.dgvPurOrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.P1, Me.P2, Me.P3, Me.P4, Me.P5, Me.P6, Me.P7, Me.P8, Me.P9, Me.P10, Me.P11, Me.P12, Me.P13, Me.P14, Me.P15, Me.P16, Me.P17, Me.P18, Me.P19, Me.P20, Me.P21, Me.P22, Me.P23, Me.P24, Me.P25, Me.P26, Me.P27, Me.P28, Me.P29, Me.P30, Me.P31, Me.P32, Me.P33, Me.P34, Me.P35, Me.P36, Me.P37, Me.P38, Me.P39, Me.P40})
        Me.dgvPurOrd.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dgvPurOrd.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPurOrd.EnableHeadersVisualStyles = False
        Me.dgvPurOrd.GridColor = System.Drawing.Color.LightGray
        Me.dgvPurOrd.Location = New System.Drawing.Point(10, 100)
        Me.dgvPurOrd.MultiSelect = False
        Me.dgvPurOrd.Name = "dgvPurOrd"
        Me.dgvPurOrd.ReadOnly = True
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPurOrd.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.dgvPurOrd.RowHeadersVisible = False
        Me.dgvPurOrd.RowHeadersWidth = 50
        Me.dgvPurOrd.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle42.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.White
        Me.dgvPurOrd.RowsDefaultCellStyle = DataGridViewCellStyle42
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvPurOrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPurOrd.Size = New System.Drawing.Size(1300, 167)
        Me.dgvPurOrd.TabIndex = 1271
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
        Me.lblPOHead.Size = New System.Drawing.Size(269, 41)
        Me.lblPOHead.TabIndex = 1177
        Me.lblPOHead.Text = "Credit Note Details"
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
        'picLoading
        '
        Me.picLoading.Image = My.Resources.Resources.Processing_GIF
        Me.picLoading.Location = New System.Drawing.Point(430, 287)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(48, 49)
        Me.picLoading.TabIndex = 1249
        Me.picLoading.TabStop = False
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
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn3.FillWeight = 618.0904!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn4.FillWeight = 490.7624!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn5.FillWeight = 389.6679!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.FillWeight = 309.4019!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn7.FillWeight = 245.673!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn8.FillWeight = 195.0743!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn9.FillWeight = 154.9005!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn10.FillWeight = 123.0036!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn11.FillWeight = 97.67845!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn12.FillWeight = 83.24699!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn13.FillWeight = 64.85917!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn14.FillWeight = 50.53703!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn15.FillWeight = 39.38158!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn16.FillWeight = 30.69267!
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn17.FillWeight = 23.92492!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn18.FillWeight = 18.65357!
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn19.FillWeight = 14.54773!
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn20.FillWeight = 11.34972!
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn21.FillWeight = 8.858808!
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn22.FillWeight = 6.918648!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn23.FillWeight = 5.407472!
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn24.FillWeight = 4.230422!
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn25.FillWeight = 3.313626!
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn26.FillWeight = 2.599538!
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column24"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn27.FillWeight = 2.043339!
    End Sub
End Class

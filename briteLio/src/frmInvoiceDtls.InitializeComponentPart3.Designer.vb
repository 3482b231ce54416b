Partial Public Class frmInvoiceDtls
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        '
        'dtpLRDt
        '
        Me.dtpLRDt.CalendarForeColor = System.Drawing.Color.DeepSkyBlue
        Me.dtpLRDt.CalendarTitleBackColor = System.Drawing.Color.Gray
        Me.dtpLRDt.CalendarTitleForeColor = System.Drawing.Color.DodgerBlue
        Me.dtpLRDt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dtpLRDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpLRDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLRDt.Location = New System.Drawing.Point(412, 170)
        Me.dtpLRDt.Name = "dtpLRDt"
        Me.dtpLRDt.Size = New System.Drawing.Size(96, 25)
        Me.dtpLRDt.TabIndex = 1336
        Me.dtpLRDt.Value = New Date(2012, 4, 18, 0, 0, 0, 0)
        '
        'txtLRNo
        '
        Me.txtLRNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtLRNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtLRNo.Location = New System.Drawing.Point(514, 170)
        Me.txtLRNo.MaxLength = 30
        Me.txtLRNo.Name = "txtLRNo"
        Me.txtLRNo.Size = New System.Drawing.Size(93, 25)
        Me.txtLRNo.TabIndex = 1335
        '
        'pnlCust
        '
        Me.pnlCust.Controls.Add(Me.pnlCustComp)
        Me.pnlCust.Controls.Add(Me.pnl2Cust)
        Me.pnlCust.Location = New System.Drawing.Point(0, 78)
        Me.pnlCust.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCust.Name = "pnlCust"
        Me.pnlCust.Size = New System.Drawing.Size(848, 33)
        Me.pnlCust.TabIndex = 0
        '
        'pnlCustComp
        '
        Me.pnlCustComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCustComp.Controls.Add(Me.rdShipping)
        Me.pnlCustComp.Controls.Add(Me.rdBilling)
        Me.pnlCustComp.Controls.Add(Me.Label1)
        Me.pnlCustComp.Controls.Add(Me.Label2)
        Me.pnlCustComp.Controls.Add(Me.cmbSalesPerson)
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
        Me.pnlCustComp.Size = New System.Drawing.Size(848, 6)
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
        Me.Panel2.Location = New System.Drawing.Point(0, 111)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 5)
        Me.Panel2.TabIndex = 1
        '
        'pnlParti
        '
        Me.pnlParti.Controls.Add(Me.pnlPartComp)
        Me.pnlParti.Controls.Add(Me.pnlPart2)
        Me.pnlParti.Location = New System.Drawing.Point(0, 116)
        Me.pnlParti.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlParti.Name = "pnlParti"
        Me.pnlParti.Size = New System.Drawing.Size(848, 303)
        Me.pnlParti.TabIndex = 2
        '
        'pnlPartComp
        '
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
        '
        'Label225
        '
        Me.Label225.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label225.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Red
        Me.Label225.Location = New System.Drawing.Point(13, 1)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(504, 13)
        Me.Label225.TabIndex = 1277
        Me.Label225.Text = "To Search Product Please Press Alt +S."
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
        Me.dgvHeader.Location = New System.Drawing.Point(10, 14)
        Me.dgvHeader.MultiSelect = False
        Me.dgvHeader.Name = "dgvHeader"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHeader.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvHeader.RowHeadersVisible = False
        Me.dgvHeader.RowHeadersWidth = 50
        Me.dgvHeader.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.dgvHeader.RowsDefaultCellStyle = DataGridViewCellStyle3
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
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H1.DefaultCellStyle = DataGridViewCellStyle4
        Me.H1.FillWeight = 618.0904!
        Me.H1.HeaderText = "Column1"
        Me.H1.Name = "H1"
        Me.H1.ReadOnly = True
        '
        'H2
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H2.DefaultCellStyle = DataGridViewCellStyle5
        Me.H2.FillWeight = 490.7624!
        Me.H2.HeaderText = "Column2"
        Me.H2.Name = "H2"
        Me.H2.ReadOnly = True
        '
        'H3
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H3.DefaultCellStyle = DataGridViewCellStyle6
        Me.H3.FillWeight = 389.6679!
        Me.H3.HeaderText = "Column3"
        Me.H3.Name = "H3"
        Me.H3.ReadOnly = True
        '
        'H4
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H4.DefaultCellStyle = DataGridViewCellStyle7
        Me.H4.FillWeight = 309.4019!
        Me.H4.HeaderText = "Column4"
        Me.H4.Name = "H4"
        Me.H4.ReadOnly = True
        '
        'H5
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H5.DefaultCellStyle = DataGridViewCellStyle8
        Me.H5.FillWeight = 245.673!
        Me.H5.HeaderText = "Column5"
        Me.H5.Name = "H5"
        Me.H5.ReadOnly = True
        '
        'H6
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H6.DefaultCellStyle = DataGridViewCellStyle9
        Me.H6.FillWeight = 195.0743!
        Me.H6.HeaderText = "Column6"
        Me.H6.Name = "H6"
        Me.H6.ReadOnly = True
        '
        'H7
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H7.DefaultCellStyle = DataGridViewCellStyle10
        Me.H7.FillWeight = 154.9005!
        Me.H7.HeaderText = "Column7"
        Me.H7.Name = "H7"
        Me.H7.ReadOnly = True
        '
        'H8
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H8.DefaultCellStyle = DataGridViewCellStyle11
        Me.H8.FillWeight = 123.0036!
        Me.H8.HeaderText = "Column8"
        Me.H8.Name = "H8"
        Me.H8.ReadOnly = True
        '
        'H9
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H9.DefaultCellStyle = DataGridViewCellStyle12
        Me.H9.FillWeight = 97.67845!
        Me.H9.HeaderText = "Column9"
        Me.H9.Name = "H9"
        Me.H9.ReadOnly = True
        '
        'H10
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H10.DefaultCellStyle = DataGridViewCellStyle13
        Me.H10.FillWeight = 83.24699!
        Me.H10.HeaderText = "Column10"
        Me.H10.Name = "H10"
        Me.H10.ReadOnly = True
        '
        'H11
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H11.DefaultCellStyle = DataGridViewCellStyle14
        Me.H11.FillWeight = 64.85917!
        Me.H11.HeaderText = "Column11"
        Me.H11.Name = "H11"
        Me.H11.ReadOnly = True
        '
        'H12
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H12.DefaultCellStyle = DataGridViewCellStyle15
        Me.H12.FillWeight = 50.53703!
        Me.H12.HeaderText = "Column12"
        Me.H12.Name = "H12"
        Me.H12.ReadOnly = True
        '
        'H13
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H13.DefaultCellStyle = DataGridViewCellStyle16
        Me.H13.FillWeight = 39.38158!
        Me.H13.HeaderText = "Column13"
        Me.H13.Name = "H13"
        Me.H13.ReadOnly = True
        '
        'H14
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H14.DefaultCellStyle = DataGridViewCellStyle17
        Me.H14.FillWeight = 30.69267!
        Me.H14.HeaderText = "Column14"
        Me.H14.Name = "H14"
        Me.H14.ReadOnly = True
        '
        'H15
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H15.DefaultCellStyle = DataGridViewCellStyle18
        Me.H15.FillWeight = 23.92492!
        Me.H15.HeaderText = "Column15"
        Me.H15.Name = "H15"
        Me.H15.ReadOnly = True
        '
        'H16
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H16.DefaultCellStyle = DataGridViewCellStyle19
        Me.H16.FillWeight = 18.65357!
        Me.H16.HeaderText = "Column16"
        Me.H16.Name = "H16"
        Me.H16.ReadOnly = True
        '
        'H17
        '
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H17.DefaultCellStyle = DataGridViewCellStyle20
        Me.H17.FillWeight = 14.54773!
        Me.H17.HeaderText = "Column17"
        Me.H17.Name = "H17"
        Me.H17.ReadOnly = True
        '
        'H18
        '
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H18.DefaultCellStyle = DataGridViewCellStyle21
        Me.H18.FillWeight = 11.34972!
        Me.H18.HeaderText = "Column18"
        Me.H18.Name = "H18"
        Me.H18.ReadOnly = True
        '
        'H19
        '
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H19.DefaultCellStyle = DataGridViewCellStyle22
        Me.H19.FillWeight = 8.858808!
        Me.H19.HeaderText = "Column19"
        Me.H19.Name = "H19"
        Me.H19.ReadOnly = True
        '
        'H20
        '
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H20.DefaultCellStyle = DataGridViewCellStyle23
        Me.H20.FillWeight = 6.918648!
        Me.H20.HeaderText = "Column20"
        Me.H20.Name = "H20"
        Me.H20.ReadOnly = True
        '
        'H21
        '
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H21.DefaultCellStyle = DataGridViewCellStyle24
        Me.H21.FillWeight = 5.407472!
        Me.H21.HeaderText = "Column21"
        Me.H21.Name = "H21"
        Me.H21.ReadOnly = True
        '
        'H22
        '
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H22.DefaultCellStyle = DataGridViewCellStyle25
        Me.H22.FillWeight = 4.230422!
        Me.H22.HeaderText = "Column22"
        Me.H22.Name = "H22"
        Me.H22.ReadOnly = True
        '
        'H23
        '
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H23.DefaultCellStyle = DataGridViewCellStyle26
        Me.H23.FillWeight = 3.313626!
        Me.H23.HeaderText = "Column23"
        Me.H23.Name = "H23"
        Me.H23.ReadOnly = True
        '
        'H24
        '
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H24.DefaultCellStyle = DataGridViewCellStyle27
        Me.H24.FillWeight = 2.599538!
        Me.H24.HeaderText = "Column24"
        Me.H24.Name = "H24"
        Me.H24.ReadOnly = True
        '
        'H25
        '
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H25.DefaultCellStyle = DataGridViewCellStyle28
        Me.H25.FillWeight = 2.043339!
        Me.H25.HeaderText = "Column25"
        Me.H25.Name = "H25"
        Me.H25.ReadOnly = True
        '
        'H26
        '
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H26.DefaultCellStyle = DataGridViewCellStyle29
        Me.H26.FillWeight = 1.610119!
        Me.H26.HeaderText = "Column26"
        Me.H26.Name = "H26"
        Me.H26.ReadOnly = True
        '
        'H27
        '
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H27.DefaultCellStyle = DataGridViewCellStyle30
        Me.H27.FillWeight = 1.272686!
        Me.H27.HeaderText = "Column27"
        Me.H27.Name = "H27"
        Me.H27.ReadOnly = True
        '
        'H28
        '
        Me.H28.HeaderText = "Column28"
        Me.H28.Name = "H28"
        Me.H28.ReadOnly = True
        '
        'H29
        '
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H29.DefaultCellStyle = DataGridViewCellStyle31
        Me.H29.FillWeight = 1.009861!
        Me.H29.HeaderText = "Column29"
        Me.H29.Name = "H29"
        Me.H29.ReadOnly = True
        '
        'H30
        '
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H30.DefaultCellStyle = DataGridViewCellStyle32
        Me.H30.FillWeight = 0.8051483!
        Me.H30.HeaderText = "Column30"
        Me.H30.Name = "H30"
        Me.H30.ReadOnly = True
        '
        'H31
        '
        Me.H31.HeaderText = "Column31"
        Me.H31.Name = "H31"
        Me.H31.ReadOnly = True
        '
        'H32
        '
        Me.H32.FillWeight = 0.4842742!
        Me.H32.HeaderText = "unit_ID"
        Me.H32.Name = "H32"
        '
        'H33
        '
        Me.H33.HeaderText = "Oth_ID"
        Me.H33.Name = "H33"
        Me.H33.ReadOnly = True
        '
        'H34
        '
        Me.H34.HeaderText = "basicRate"
        Me.H34.Name = "H34"
        Me.H34.ReadOnly = True
        '
        'H35
        '
        Me.H35.HeaderText = "Column35"
        Me.H35.Name = "H35"
        '
        'H36
        '
        Me.H36.HeaderText = "Column36"
        Me.H36.Name = "H36"
        '
        'H37
        '
        Me.H37.HeaderText = "Column37"
        Me.H37.Name = "H37"
        '
        'H38
        '
        Me.H38.HeaderText = "Other No."
        Me.H38.Name = "H38"
        Me.H38.ReadOnly = True
        '
        'H39
        '
        Me.H39.HeaderText = "H39"
        Me.H39.Name = "H39"
        '
        'H40
        '
        Me.H40.HeaderText = "H40"
        Me.H40.Name = "H40"
        Me.H40.ReadOnly = True
        '
        'dgvPurOrd
        '
        Me.dgvPurOrd.AllowUserToAddRows = False
        Me.dgvPurOrd.AllowUserToDeleteRows = False
        Me.dgvPurOrd.BackgroundColor = System.Drawing.Color.White
        Me.dgvPurOrd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvPurOrd.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle33.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPurOrd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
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
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPurOrd.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgvPurOrd.RowHeadersVisible = False
        Me.dgvPurOrd.RowHeadersWidth = 50
        Me.dgvPurOrd.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle35.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.White
        Me.dgvPurOrd.RowsDefaultCellStyle = DataGridViewCellStyle35
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.dgvPurOrd.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvPurOrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPurOrd.Size = New System.Drawing.Size(1300, 167)
        Me.dgvPurOrd.TabIndex = 1271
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
        Me.P17.FillWeight = 14.54773!
        Me.P17.HeaderText = "Column17"
        Me.P17.Name = "P17"
        Me.P17.ReadOnly = True
        '
        'P18
        '
        Me.P18.FillWeight = 11.34972!
        Me.P18.HeaderText = "Column18"
        Me.P18.Name = "P18"
        Me.P18.ReadOnly = True
        '
        'P19
        '
        Me.P19.FillWeight = 8.858808!
        Me.P19.HeaderText = "Column19"
        Me.P19.Name = "P19"
        Me.P19.ReadOnly = True
        '
        'P20
        '
        Me.P20.FillWeight = 6.918648!
        Me.P20.HeaderText = "Column20"
        Me.P20.Name = "P20"
        Me.P20.ReadOnly = True
        '
        'P21
        '
        Me.P21.FillWeight = 5.407472!
        Me.P21.HeaderText = "Column21"
        Me.P21.Name = "P21"
        Me.P21.ReadOnly = True
        '
        'P22
        '
        Me.P22.FillWeight = 4.230422!
        Me.P22.HeaderText = "Column22"
        Me.P22.Name = "P22"
        Me.P22.ReadOnly = True
        '
        'P23
        '
        Me.P23.FillWeight = 3.313626!
        Me.P23.HeaderText = "Column23"
        Me.P23.Name = "P23"
        Me.P23.ReadOnly = True
        '
        'P24
        '
        Me.P24.FillWeight = 2.599538!
        Me.P24.HeaderText = "Column24"
        Me.P24.Name = "P24"
        Me.P24.ReadOnly = True
        '
        'P25
        '
        Me.P25.FillWeight = 2.043339!
        Me.P25.HeaderText = "Column25"
        Me.P25.Name = "P25"
        Me.P25.ReadOnly = True
        '
        'P26
        '
        Me.P26.FillWeight = 1.610119!
        Me.P26.HeaderText = "Column26"
        Me.P26.Name = "P26"
        Me.P26.ReadOnly = True
        '
        'P27
        '
        Me.P27.FillWeight = 1.272686!
        Me.P27.HeaderText = "Column27"
        Me.P27.Name = "P27"
        Me.P27.ReadOnly = True
        '
        'P28
        '
        Me.P28.HeaderText = "Column28"
        Me.P28.Name = "P28"
        Me.P28.ReadOnly = True
        '
        'P29
        '
        Me.P29.FillWeight = 1.009861!
        Me.P29.HeaderText = "Column29"
        Me.P29.Name = "P29"
        Me.P29.ReadOnly = True
        '
        'P30
        '
        Me.P30.FillWeight = 0.8051483!
        Me.P30.HeaderText = "Column30"
        Me.P30.Name = "P30"
        Me.P30.ReadOnly = True
        '
        'P31
        '
        Me.P31.HeaderText = "Column31"
        Me.P31.Name = "P31"
        Me.P31.ReadOnly = True
        '
        'P32
        '
        Me.P32.FillWeight = 0.4842742!
        Me.P32.HeaderText = "Unit_id"
        Me.P32.Name = "P32"
        Me.P32.ReadOnly = True
        '
        'P33
        '
        Me.P33.HeaderText = "Oth Id"
        Me.P33.Name = "P33"
        Me.P33.ReadOnly = True
        '
        'P34
        '
        Me.P34.HeaderText = "basicRate"
        Me.P34.Name = "P34"
        Me.P34.ReadOnly = True
        '
        'P35
        '
        Me.P35.HeaderText = "Column35"
        Me.P35.Name = "P35"
        Me.P35.ReadOnly = True
        '
        'P36
        '
        Me.P36.HeaderText = "Column36"
        Me.P36.Name = "P36"
        Me.P36.ReadOnly = True
        '
        'P37
        '
        Me.P37.HeaderText = "Column37"
        Me.P37.Name = "P37"
        Me.P37.ReadOnly = True
        '
        'P38
        '
        Me.P38.HeaderText = "Column38"
        Me.P38.Name = "P38"
        Me.P38.ReadOnly = True
        '
        'P39
        '
        Me.P39.HeaderText = "P39"
        Me.P39.Name = "P39"
        Me.P39.ReadOnly = True
        '
        'P40
        '
        Me.P40.HeaderText = "P40"
        Me.P40.Name = "P40"
        Me.P40.ReadOnly = True
        '
        'pnlPart2
        '
        Me.pnlPart2.Controls.Add(Me.picPartUPDWN2)
        Me.pnlPart2.Controls.Add(Me.picPartUPDWN1)
        Me.pnlPart2.Controls.Add(Me.pnlPartLine)
        Me.pnlPart2.Controls.Add(Me.lblPart)
        Me.pnlPart2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlPart2.Dock = System.Windows.Forms.DockStyle.Top
    End Sub

End Class

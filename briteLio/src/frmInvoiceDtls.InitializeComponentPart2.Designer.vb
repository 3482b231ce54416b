Partial Class frmInvoiceDtls
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtTaxPer2
        '
        Me.txtTaxPer2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxPer2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxPer2.FormattingEnabled = True
        Me.txtTaxPer2.Location = New System.Drawing.Point(439, 50)
        Me.txtTaxPer2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxPer2.Name = "txtTaxPer2"
        Me.txtTaxPer2.Size = New System.Drawing.Size(40, 25)
        Me.txtTaxPer2.TabIndex = 1292
        '
        'txtTaxNM2
        '
        Me.txtTaxNM2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxNM2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxNM2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxNM2.FormattingEnabled = True
        Me.txtTaxNM2.Location = New System.Drawing.Point(479, 50)
        Me.txtTaxNM2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxNM2.Name = "txtTaxNM2"
        Me.txtTaxNM2.Size = New System.Drawing.Size(99, 25)
        Me.txtTaxNM2.TabIndex = 1291
        '
        'txtTaxAmt3
        '
        Me.txtTaxAmt3.Enabled = False
        Me.txtTaxAmt3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxAmt3.Location = New System.Drawing.Point(578, 50)
        Me.txtTaxAmt3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxAmt3.Name = "txtTaxAmt3"
        Me.txtTaxAmt3.Size = New System.Drawing.Size(100, 25)
        Me.txtTaxAmt3.TabIndex = 1293
        '
        'txtTaxPer3
        '
        Me.txtTaxPer3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTaxPer3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtTaxPer3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxPer3.FormattingEnabled = True
        Me.txtTaxPer3.Location = New System.Drawing.Point(678, 50)
        Me.txtTaxPer3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxPer3.Name = "txtTaxPer3"
        Me.txtTaxPer3.Size = New System.Drawing.Size(40, 25)
        Me.txtTaxPer3.TabIndex = 1295
        '
        'txtTaxNM3
        '
        Me.txtTaxNM3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTaxNM3.FormattingEnabled = True
        Me.txtTaxNM3.Location = New System.Drawing.Point(0, 75)
        Me.txtTaxNM3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaxNM3.Name = "txtTaxNM3"
        Me.txtTaxNM3.Size = New System.Drawing.Size(99, 25)
        Me.txtTaxNM3.TabIndex = 1294
        '
        'cmbSize
        '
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
        '
        'txtParti
        '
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
        '
        'txtProdCode
        '
        Me.txtProdCode.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtProdCode.Location = New System.Drawing.Point(277, 75)
        Me.txtProdCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtProdCode.Name = "txtProdCode"
        Me.txtProdCode.Size = New System.Drawing.Size(100, 25)
        Me.txtProdCode.TabIndex = 1297
        '
        'flwDefOthrCont
        '
        Me.flwDefOthrCont.BackColor = System.Drawing.Color.FloralWhite
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTotAmt)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvDisPer)
        Me.flwDefOthrCont.Controls.Add(Me.txtIInvDisAmt)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvPkg)
        Me.flwDefOthrCont.Controls.Add(Me.txtSub)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvOth)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvOthAmt)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvGrdTot)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTotAmt)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvDisPer)
        Me.flwDefOthrCont.Controls.Add(Me.lblIInvDisAmt)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvPkg)
        Me.flwDefOthrCont.Controls.Add(Me.lblSub)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvOth)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvOthAmt)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvGrdTot)
        Me.flwDefOthrCont.Controls.Add(Me.lblInv)
        Me.flwDefOthrCont.Controls.Add(Me.lblOrdr)
        Me.flwDefOthrCont.Controls.Add(Me.lblDelType)
        Me.flwDefOthrCont.Controls.Add(Me.lblDateDt)
        Me.flwDefOthrCont.Controls.Add(Me.cmbDelType)
        Me.flwDefOthrCont.Controls.Add(Me.dtpOrdrDt)
        Me.flwDefOthrCont.Controls.Add(Me.txtOrdr)
        Me.flwDefOthrCont.Controls.Add(Me.txtInv)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm3)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm2)
        Me.flwDefOthrCont.Controls.Add(Me.lblCustm4)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm4)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm3)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm)
        Me.flwDefOthrCont.Controls.Add(Me.txtCustm2)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxNm1)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxPer1)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxAmt1)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxNm1)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxPer1)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxAmt1)
        Me.flwDefOthrCont.Controls.Add(Me.txtRndof)
        Me.flwDefOthrCont.Controls.Add(Me.lblRndof)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxNM2)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxPer2)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxAmt2)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxNM2)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxPer2)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxAmt2)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxNM3)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxPer3)
        Me.flwDefOthrCont.Controls.Add(Me.txtInvTaxAmt3)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxNM3)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxPer3)
        Me.flwDefOthrCont.Controls.Add(Me.lblInvTaxAmt3)
        Me.flwDefOthrCont.Controls.Add(Me.txtRevPO)
        Me.flwDefOthrCont.Controls.Add(Me.lblRevPo)
        Me.flwDefOthrCont.Controls.Add(Me.cmbChallanNo)
        Me.flwDefOthrCont.Controls.Add(Me.lblChallanNo)
        Me.flwDefOthrCont.Controls.Add(Me.dtpDateDt)
        Me.flwDefOthrCont.Controls.Add(Me.lblOrdrDt)
        Me.flwDefOthrCont.Controls.Add(Me.dtpChalnDt)
        Me.flwDefOthrCont.Controls.Add(Me.lblChalnDt)
        Me.flwDefOthrCont.Controls.Add(Me.txtAdvance)
        Me.flwDefOthrCont.Controls.Add(Me.lblAdvance)
        Me.flwDefOthrCont.Controls.Add(Me.txtBalance)
        Me.flwDefOthrCont.Controls.Add(Me.lblBalance)
        Me.flwDefOthrCont.Controls.Add(Me.lblLRDt)
        Me.flwDefOthrCont.Controls.Add(Me.lblLRNo)
        Me.flwDefOthrCont.Controls.Add(Me.dtpLRDt)
        Me.flwDefOthrCont.Controls.Add(Me.txtLRNo)
        Me.flwDefOthrCont.Location = New System.Drawing.Point(3, 31)
        Me.flwDefOthrCont.Name = "flwDefOthrCont"
        Me.flwDefOthrCont.Size = New System.Drawing.Size(803, 44)
        Me.flwDefOthrCont.TabIndex = 1273
        '
        'txtInvTotAmt
        '
        Me.txtInvTotAmt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTotAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTotAmt.Location = New System.Drawing.Point(0, 1)
        Me.txtInvTotAmt.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTotAmt.Name = "txtInvTotAmt"
        Me.txtInvTotAmt.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTotAmt.TabIndex = 1262
        '
        'txtInvDisPer
        '
        Me.txtInvDisPer.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvDisPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvDisPer.Location = New System.Drawing.Point(65, 1)
        Me.txtInvDisPer.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvDisPer.Name = "txtInvDisPer"
        Me.txtInvDisPer.Size = New System.Drawing.Size(60, 23)
        Me.txtInvDisPer.TabIndex = 1265
        '
        'txtIInvDisAmt
        '
        Me.txtIInvDisAmt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIInvDisAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIInvDisAmt.Location = New System.Drawing.Point(130, 1)
        Me.txtIInvDisAmt.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtIInvDisAmt.Name = "txtIInvDisAmt"
        Me.txtIInvDisAmt.Size = New System.Drawing.Size(60, 23)
        Me.txtIInvDisAmt.TabIndex = 1266
        '
        'txtInvPkg
        '
        Me.txtInvPkg.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvPkg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvPkg.Location = New System.Drawing.Point(195, 1)
        Me.txtInvPkg.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvPkg.Name = "txtInvPkg"
        Me.txtInvPkg.Size = New System.Drawing.Size(60, 23)
        Me.txtInvPkg.TabIndex = 1266
        '
        'txtSub
        '
        Me.txtSub.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtSub.Location = New System.Drawing.Point(260, 1)
        Me.txtSub.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtSub.Name = "txtSub"
        Me.txtSub.Size = New System.Drawing.Size(60, 23)
        Me.txtSub.TabIndex = 1267
        '
        'txtInvOth
        '
        Me.txtInvOth.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvOth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvOth.Location = New System.Drawing.Point(325, 1)
        Me.txtInvOth.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvOth.Name = "txtInvOth"
        Me.txtInvOth.Size = New System.Drawing.Size(60, 23)
        Me.txtInvOth.TabIndex = 1270
        '
        'txtInvOthAmt
        '
        Me.txtInvOthAmt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvOthAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvOthAmt.Location = New System.Drawing.Point(390, 1)
        Me.txtInvOthAmt.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvOthAmt.Name = "txtInvOthAmt"
        Me.txtInvOthAmt.Size = New System.Drawing.Size(60, 23)
        Me.txtInvOthAmt.TabIndex = 1271
        '
        'txtInvGrdTot
        '
        Me.txtInvGrdTot.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvGrdTot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvGrdTot.Location = New System.Drawing.Point(455, 1)
        Me.txtInvGrdTot.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvGrdTot.MaxLength = 6
        Me.txtInvGrdTot.Name = "txtInvGrdTot"
        Me.txtInvGrdTot.Size = New System.Drawing.Size(60, 23)
        Me.txtInvGrdTot.TabIndex = 1278
        '
        'lblInvTotAmt
        '
        Me.lblInvTotAmt.AutoSize = True
        Me.lblInvTotAmt.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTotAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTotAmt.Location = New System.Drawing.Point(523, 0)
        Me.lblInvTotAmt.Name = "lblInvTotAmt"
        Me.lblInvTotAmt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTotAmt.Size = New System.Drawing.Size(63, 19)
        Me.lblInvTotAmt.TabIndex = 1285
        Me.lblInvTotAmt.Text = "Total Amt"
        '
        'lblInvDisPer
        '
        Me.lblInvDisPer.AutoSize = True
        Me.lblInvDisPer.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvDisPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvDisPer.Location = New System.Drawing.Point(592, 0)
        Me.lblInvDisPer.Name = "lblInvDisPer"
        Me.lblInvDisPer.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvDisPer.Size = New System.Drawing.Size(47, 19)
        Me.lblInvDisPer.TabIndex = 1286
        Me.lblInvDisPer.Text = "Disc %"
        '
        'lblIInvDisAmt
        '
        Me.lblIInvDisAmt.AutoSize = True
        Me.lblIInvDisAmt.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblIInvDisAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblIInvDisAmt.Location = New System.Drawing.Point(645, 0)
        Me.lblIInvDisAmt.Name = "lblIInvDisAmt"
        Me.lblIInvDisAmt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblIInvDisAmt.Size = New System.Drawing.Size(59, 19)
        Me.lblIInvDisAmt.TabIndex = 1287
        Me.lblIInvDisAmt.Text = "Disc Amt"
        '
        'lblInvPkg
        '
        Me.lblInvPkg.AutoSize = True
        Me.lblInvPkg.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvPkg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvPkg.Location = New System.Drawing.Point(710, 0)
        Me.lblInvPkg.Name = "lblInvPkg"
        Me.lblInvPkg.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvPkg.Size = New System.Drawing.Size(29, 19)
        Me.lblInvPkg.TabIndex = 1288
        Me.lblInvPkg.Text = "Pkg"
        '
        'lblSub
        '
        Me.lblSub.AutoSize = True
        Me.lblSub.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSub.Location = New System.Drawing.Point(3, 24)
        Me.lblSub.Name = "lblSub"
        Me.lblSub.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblSub.Size = New System.Drawing.Size(60, 19)
        Me.lblSub.TabIndex = 1289
        Me.lblSub.Text = "Sub total"
        '
        'lblInvOth
        '
        Me.lblInvOth.AutoSize = True
        Me.lblInvOth.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvOth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvOth.Location = New System.Drawing.Point(69, 24)
        Me.lblInvOth.Name = "lblInvOth"
        Me.lblInvOth.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvOth.Size = New System.Drawing.Size(87, 19)
        Me.lblInvOth.TabIndex = 1290
        Me.lblInvOth.Text = "Other Charge"
        '
        'lblInvOthAmt
        '
        Me.lblInvOthAmt.AutoSize = True
        Me.lblInvOthAmt.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvOthAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvOthAmt.Location = New System.Drawing.Point(162, 24)
        Me.lblInvOthAmt.Name = "lblInvOthAmt"
        Me.lblInvOthAmt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvOthAmt.Size = New System.Drawing.Size(61, 19)
        Me.lblInvOthAmt.TabIndex = 1291
        Me.lblInvOthAmt.Text = "Othr Amt"
        '
        'lblInvGrdTot
        '
        Me.lblInvGrdTot.AutoSize = True
        Me.lblInvGrdTot.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvGrdTot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvGrdTot.Location = New System.Drawing.Point(229, 24)
        Me.lblInvGrdTot.Name = "lblInvGrdTot"
        Me.lblInvGrdTot.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvGrdTot.Size = New System.Drawing.Size(62, 19)
        Me.lblInvGrdTot.TabIndex = 1292
        Me.lblInvGrdTot.Text = "Grd Total"
        '
        'lblInv
        '
        Me.lblInv.AutoSize = True
        Me.lblInv.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblInv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInv.Location = New System.Drawing.Point(297, 27)
        Me.lblInv.Margin = New System.Windows.Forms.Padding(3)
        Me.lblInv.Name = "lblInv"
        Me.lblInv.Size = New System.Drawing.Size(88, 19)
        Me.lblInv.TabIndex = 20
        Me.lblInv.Text = "Invoice No. : "
        '
        'lblOrdr
        '
        Me.lblOrdr.AutoSize = True
        Me.lblOrdr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblOrdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblOrdr.Location = New System.Drawing.Point(391, 27)
        Me.lblOrdr.Margin = New System.Windows.Forms.Padding(3)
        Me.lblOrdr.Name = "lblOrdr"
        Me.lblOrdr.Size = New System.Drawing.Size(77, 19)
        Me.lblOrdr.TabIndex = 22
        Me.lblOrdr.Text = "Order No. :"
        '
        'lblDelType
        '
        Me.lblDelType.AutoSize = True
        Me.lblDelType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblDelType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDelType.Location = New System.Drawing.Point(474, 27)
        Me.lblDelType.Margin = New System.Windows.Forms.Padding(3)
        Me.lblDelType.Name = "lblDelType"
        Me.lblDelType.Size = New System.Drawing.Size(129, 19)
        Me.lblDelType.TabIndex = 19
        Me.lblDelType.Text = "Dispatch Through : "
        '
        'lblDateDt
        '
        Me.lblDateDt.AutoSize = True
        Me.lblDateDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblDateDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblDateDt.Location = New System.Drawing.Point(609, 27)
        Me.lblDateDt.Margin = New System.Windows.Forms.Padding(3)
        Me.lblDateDt.Name = "lblDateDt"
        Me.lblDateDt.Size = New System.Drawing.Size(34, 19)
        Me.lblDateDt.TabIndex = 10
        Me.lblDateDt.Text = "Dt. :"
        '
        'cmbDelType
        '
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
        '
        'dtpOrdrDt
        '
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
        '
        'txtOrdr
        '
        Me.txtOrdr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtOrdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtOrdr.Location = New System.Drawing.Point(304, 52)
        Me.txtOrdr.MaxLength = 40
        Me.txtOrdr.Name = "txtOrdr"
        Me.txtOrdr.Size = New System.Drawing.Size(93, 25)
        Me.txtOrdr.TabIndex = 5
        '
        'txtInv
        '
        Me.txtInv.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtInv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInv.Location = New System.Drawing.Point(403, 52)
        Me.txtInv.MaxLength = 30
        Me.txtInv.Name = "txtInv"
        Me.txtInv.Size = New System.Drawing.Size(93, 25)
        Me.txtInv.TabIndex = 1
        '
        'lblCustm
        '
        Me.lblCustm.AutoSize = True
        Me.lblCustm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblCustm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustm.Location = New System.Drawing.Point(502, 52)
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
        Me.lblCustm3.Location = New System.Drawing.Point(571, 52)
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
        Me.lblCustm2.Location = New System.Drawing.Point(648, 52)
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
        Me.lblCustm4.Location = New System.Drawing.Point(725, 52)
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
        Me.txtCustm4.Location = New System.Drawing.Point(3, 83)
        Me.txtCustm4.MaxLength = 30
        Me.txtCustm4.Name = "txtCustm4"
        Me.txtCustm4.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm4.TabIndex = 1299
        '
        'txtCustm3
        '
        Me.txtCustm3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm3.Location = New System.Drawing.Point(102, 83)
        Me.txtCustm3.MaxLength = 40
        Me.txtCustm3.Name = "txtCustm3"
        Me.txtCustm3.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm3.TabIndex = 1298
        '
        'txtCustm
        '
        Me.txtCustm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm.Location = New System.Drawing.Point(201, 83)
        Me.txtCustm.MaxLength = 30
        Me.txtCustm.Name = "txtCustm"
        Me.txtCustm.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm.TabIndex = 1297
        '
        'txtCustm2
        '
        Me.txtCustm2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustm2.Location = New System.Drawing.Point(300, 83)
        Me.txtCustm2.MaxLength = 30
        Me.txtCustm2.Name = "txtCustm2"
        Me.txtCustm2.Size = New System.Drawing.Size(93, 25)
        Me.txtCustm2.TabIndex = 1304
        '
        'txtInvTaxNm1
        '
        Me.txtInvTaxNm1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtInvTaxNm1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtInvTaxNm1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxNm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxNm1.FormattingEnabled = True
        Me.txtInvTaxNm1.Location = New System.Drawing.Point(396, 81)
        Me.txtInvTaxNm1.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxNm1.Name = "txtInvTaxNm1"
        Me.txtInvTaxNm1.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxNm1.TabIndex = 1308
        '
        'txtInvTaxPer1
        '
        Me.txtInvTaxPer1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtInvTaxPer1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtInvTaxPer1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxPer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxPer1.FormattingEnabled = True
        Me.txtInvTaxPer1.Location = New System.Drawing.Point(461, 81)
        Me.txtInvTaxPer1.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxPer1.Name = "txtInvTaxPer1"
        Me.txtInvTaxPer1.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxPer1.TabIndex = 1309
        '
        'txtInvTaxAmt1
        '
        Me.txtInvTaxAmt1.Enabled = False
        Me.txtInvTaxAmt1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxAmt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxAmt1.Location = New System.Drawing.Point(526, 81)
        Me.txtInvTaxAmt1.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxAmt1.Name = "txtInvTaxAmt1"
        Me.txtInvTaxAmt1.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxAmt1.TabIndex = 1307
        '
        'lblInvTaxNm1
        '
        Me.lblInvTaxNm1.AutoSize = True
        Me.lblInvTaxNm1.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxNm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxNm1.Location = New System.Drawing.Point(594, 80)
        Me.lblInvTaxNm1.Name = "lblInvTaxNm1"
        Me.lblInvTaxNm1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxNm1.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxNm1.TabIndex = 1310
        Me.lblInvTaxNm1.Text = "Label14"
        '
        'lblInvTaxPer1
        '
        Me.lblInvTaxPer1.AutoSize = True
        Me.lblInvTaxPer1.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxPer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxPer1.Location = New System.Drawing.Point(653, 80)
        Me.lblInvTaxPer1.Name = "lblInvTaxPer1"
        Me.lblInvTaxPer1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxPer1.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxPer1.TabIndex = 1311
        Me.lblInvTaxPer1.Text = "Label15"
        '
        'lblInvTaxAmt1
        '
        Me.lblInvTaxAmt1.AutoSize = True
        Me.lblInvTaxAmt1.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxAmt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxAmt1.Location = New System.Drawing.Point(712, 80)
        Me.lblInvTaxAmt1.Name = "lblInvTaxAmt1"
        Me.lblInvTaxAmt1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxAmt1.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxAmt1.TabIndex = 1312
        Me.lblInvTaxAmt1.Text = "Label17"
        '
        'txtRndof
        '
        Me.txtRndof.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRndof.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRndof.Location = New System.Drawing.Point(0, 112)
        Me.txtRndof.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtRndof.Name = "txtRndof"
        Me.txtRndof.Size = New System.Drawing.Size(60, 23)
        Me.txtRndof.TabIndex = 1313
        '
        'lblRndof
        '
        Me.lblRndof.AutoSize = True
        Me.lblRndof.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblRndof.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRndof.Location = New System.Drawing.Point(68, 114)
        Me.lblRndof.Margin = New System.Windows.Forms.Padding(3)
        Me.lblRndof.Name = "lblRndof"
        Me.lblRndof.Size = New System.Drawing.Size(79, 19)
        Me.lblRndof.TabIndex = 1314
        Me.lblRndof.Text = "Round Off :"
        '
        'txtInvTaxNM2
        '
        Me.txtInvTaxNM2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtInvTaxNM2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtInvTaxNM2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxNM2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxNM2.FormattingEnabled = True
        Me.txtInvTaxNM2.Location = New System.Drawing.Point(150, 112)
        Me.txtInvTaxNM2.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxNM2.Name = "txtInvTaxNM2"
        Me.txtInvTaxNM2.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxNM2.TabIndex = 1316
        '
        'txtInvTaxPer2
        '
        Me.txtInvTaxPer2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtInvTaxPer2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtInvTaxPer2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxPer2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxPer2.FormattingEnabled = True
        Me.txtInvTaxPer2.Location = New System.Drawing.Point(215, 112)
        Me.txtInvTaxPer2.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxPer2.Name = "txtInvTaxPer2"
        Me.txtInvTaxPer2.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxPer2.TabIndex = 1317
        '
        'txtInvTaxAmt2
        '
        Me.txtInvTaxAmt2.Enabled = False
        Me.txtInvTaxAmt2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxAmt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxAmt2.Location = New System.Drawing.Point(280, 112)
        Me.txtInvTaxAmt2.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxAmt2.Name = "txtInvTaxAmt2"
        Me.txtInvTaxAmt2.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxAmt2.TabIndex = 1315
        '
        'lblInvTaxNM2
        '
        Me.lblInvTaxNM2.AutoSize = True
        Me.lblInvTaxNM2.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxNM2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxNM2.Location = New System.Drawing.Point(348, 111)
        Me.lblInvTaxNM2.Name = "lblInvTaxNM2"
        Me.lblInvTaxNM2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxNM2.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxNM2.TabIndex = 1318
        Me.lblInvTaxNM2.Text = "Label14"
        '
        'lblInvTaxPer2
        '
        Me.lblInvTaxPer2.AutoSize = True
        Me.lblInvTaxPer2.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxPer2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxPer2.Location = New System.Drawing.Point(407, 111)
        Me.lblInvTaxPer2.Name = "lblInvTaxPer2"
        Me.lblInvTaxPer2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxPer2.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxPer2.TabIndex = 1319
        Me.lblInvTaxPer2.Text = "Label15"
        '
        'lblInvTaxAmt2
        '
        Me.lblInvTaxAmt2.AutoSize = True
        Me.lblInvTaxAmt2.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxAmt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxAmt2.Location = New System.Drawing.Point(466, 111)
        Me.lblInvTaxAmt2.Name = "lblInvTaxAmt2"
        Me.lblInvTaxAmt2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxAmt2.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxAmt2.TabIndex = 1320
        Me.lblInvTaxAmt2.Text = "Label17"
        '
        'txtInvTaxNM3
        '
        Me.txtInvTaxNM3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtInvTaxNM3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtInvTaxNM3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxNM3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxNM3.FormattingEnabled = True
        Me.txtInvTaxNM3.Location = New System.Drawing.Point(522, 112)
        Me.txtInvTaxNM3.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxNM3.Name = "txtInvTaxNM3"
        Me.txtInvTaxNM3.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxNM3.TabIndex = 1322
        '
        'txtInvTaxPer3
        '
        Me.txtInvTaxPer3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtInvTaxPer3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtInvTaxPer3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxPer3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxPer3.FormattingEnabled = True
        Me.txtInvTaxPer3.Location = New System.Drawing.Point(587, 112)
        Me.txtInvTaxPer3.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxPer3.Name = "txtInvTaxPer3"
        Me.txtInvTaxPer3.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxPer3.TabIndex = 1323
        '
        'txtInvTaxAmt3
        '
        Me.txtInvTaxAmt3.Enabled = False
        Me.txtInvTaxAmt3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInvTaxAmt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtInvTaxAmt3.Location = New System.Drawing.Point(652, 112)
        Me.txtInvTaxAmt3.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtInvTaxAmt3.Name = "txtInvTaxAmt3"
        Me.txtInvTaxAmt3.Size = New System.Drawing.Size(60, 23)
        Me.txtInvTaxAmt3.TabIndex = 1321
        '
        'lblInvTaxNM3
        '
        Me.lblInvTaxNM3.AutoSize = True
        Me.lblInvTaxNM3.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxNM3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxNM3.Location = New System.Drawing.Point(720, 111)
        Me.lblInvTaxNM3.Name = "lblInvTaxNM3"
        Me.lblInvTaxNM3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxNM3.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxNM3.TabIndex = 1324
        Me.lblInvTaxNM3.Text = "Label14"
        '
        'lblInvTaxPer3
        '
        Me.lblInvTaxPer3.AutoSize = True
        Me.lblInvTaxPer3.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxPer3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxPer3.Location = New System.Drawing.Point(3, 136)
        Me.lblInvTaxPer3.Name = "lblInvTaxPer3"
        Me.lblInvTaxPer3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxPer3.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxPer3.TabIndex = 1325
        Me.lblInvTaxPer3.Text = "Label15"
        '
        'lblInvTaxAmt3
        '
        Me.lblInvTaxAmt3.AutoSize = True
        Me.lblInvTaxAmt3.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblInvTaxAmt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblInvTaxAmt3.Location = New System.Drawing.Point(62, 136)
        Me.lblInvTaxAmt3.Name = "lblInvTaxAmt3"
        Me.lblInvTaxAmt3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblInvTaxAmt3.Size = New System.Drawing.Size(53, 19)
        Me.lblInvTaxAmt3.TabIndex = 1326
        Me.lblInvTaxAmt3.Text = "Label17"
        '
        'txtRevPO
        '
        Me.txtRevPO.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtRevPO.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtRevPO.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRevPO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRevPO.FormattingEnabled = True
        Me.txtRevPO.Location = New System.Drawing.Point(118, 137)
        Me.txtRevPO.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtRevPO.Name = "txtRevPO"
        Me.txtRevPO.Size = New System.Drawing.Size(105, 23)
        Me.txtRevPO.TabIndex = 1327
        Me.txtRevPO.Visible = False
        '
        'lblRevPo
        '
        Me.lblRevPo.AutoSize = True
        Me.lblRevPo.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblRevPo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRevPo.Location = New System.Drawing.Point(231, 136)
        Me.lblRevPo.Name = "lblRevPo"
        Me.lblRevPo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblRevPo.Size = New System.Drawing.Size(53, 19)
        Me.lblRevPo.TabIndex = 1328
        Me.lblRevPo.Text = "Label17"
        Me.lblRevPo.Visible = False
        '
        'cmbChallanNo
        '
        Me.cmbChallanNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbChallanNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbChallanNo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmbChallanNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChallanNo.FormattingEnabled = True
        Me.cmbChallanNo.Location = New System.Drawing.Point(290, 139)
        Me.cmbChallanNo.Name = "cmbChallanNo"
        Me.cmbChallanNo.Size = New System.Drawing.Size(105, 23)
        Me.cmbChallanNo.TabIndex = 1327
        Me.cmbChallanNo.Visible = False
        '
        'lblChallanNo
        '
        Me.lblChallanNo.AutoSize = True
        Me.lblChallanNo.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblChallanNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChallanNo.Location = New System.Drawing.Point(401, 139)
        Me.lblChallanNo.Margin = New System.Windows.Forms.Padding(3)
        Me.lblChallanNo.Name = "lblChallanNo"
        Me.lblChallanNo.Size = New System.Drawing.Size(53, 17)
        Me.lblChallanNo.TabIndex = 1328
        Me.lblChallanNo.Text = "Label17"
        Me.lblChallanNo.Visible = False
        '
        'dtpDateDt
        '
        Me.dtpDateDt.CalendarForeColor = System.Drawing.Color.DeepSkyBlue
        Me.dtpDateDt.CalendarTitleBackColor = System.Drawing.Color.Gray
        Me.dtpDateDt.CalendarTitleForeColor = System.Drawing.Color.DodgerBlue
        Me.dtpDateDt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dtpDateDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpDateDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateDt.Location = New System.Drawing.Point(460, 139)
        Me.dtpDateDt.Name = "dtpDateDt"
        Me.dtpDateDt.Size = New System.Drawing.Size(95, 25)
        Me.dtpDateDt.TabIndex = 2
        Me.dtpDateDt.Value = New Date(2012, 4, 18, 0, 0, 0, 0)
        '
        'lblOrdrDt
        '
        Me.lblOrdrDt.AutoSize = True
        Me.lblOrdrDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblOrdrDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblOrdrDt.Location = New System.Drawing.Point(561, 139)
        Me.lblOrdrDt.Margin = New System.Windows.Forms.Padding(3)
        Me.lblOrdrDt.Name = "lblOrdrDt"
        Me.lblOrdrDt.Size = New System.Drawing.Size(34, 19)
        Me.lblOrdrDt.TabIndex = 25
        Me.lblOrdrDt.Text = "Dt. :"
        '
        'dtpChalnDt
        '
        Me.dtpChalnDt.CalendarForeColor = System.Drawing.Color.DeepSkyBlue
        Me.dtpChalnDt.CalendarTitleBackColor = System.Drawing.Color.Gray
        Me.dtpChalnDt.CalendarTitleForeColor = System.Drawing.Color.DodgerBlue
        Me.dtpChalnDt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.dtpChalnDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dtpChalnDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpChalnDt.Location = New System.Drawing.Point(601, 139)
        Me.dtpChalnDt.Name = "dtpChalnDt"
        Me.dtpChalnDt.Size = New System.Drawing.Size(95, 25)
        Me.dtpChalnDt.TabIndex = 2
        Me.dtpChalnDt.Value = New Date(2012, 4, 18, 0, 0, 0, 0)
        '
        'lblChalnDt
        '
        Me.lblChalnDt.AutoSize = True
        Me.lblChalnDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblChalnDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChalnDt.Location = New System.Drawing.Point(702, 139)
        Me.lblChalnDt.Margin = New System.Windows.Forms.Padding(3)
        Me.lblChalnDt.Name = "lblChalnDt"
        Me.lblChalnDt.Size = New System.Drawing.Size(34, 19)
        Me.lblChalnDt.TabIndex = 25
        Me.lblChalnDt.Text = "Dt. :"
        '
        'txtAdvance
        '
        Me.txtAdvance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAdvance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAdvance.Location = New System.Drawing.Point(0, 168)
        Me.txtAdvance.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtAdvance.MaxLength = 6
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Size = New System.Drawing.Size(60, 23)
        Me.txtAdvance.TabIndex = 1329
        '
        'lblAdvance
        '
        Me.lblAdvance.AutoSize = True
        Me.lblAdvance.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblAdvance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblAdvance.Location = New System.Drawing.Point(68, 167)
        Me.lblAdvance.Name = "lblAdvance"
        Me.lblAdvance.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblAdvance.Size = New System.Drawing.Size(62, 19)
        Me.lblAdvance.TabIndex = 1330
        Me.lblAdvance.Text = "Grd Total"
        '
        'txtBalance
        '
        Me.txtBalance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtBalance.Location = New System.Drawing.Point(133, 168)
        Me.txtBalance.Margin = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.txtBalance.MaxLength = 6
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Size = New System.Drawing.Size(60, 23)
        Me.txtBalance.TabIndex = 1331
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.lblBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblBalance.Location = New System.Drawing.Point(201, 167)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblBalance.Size = New System.Drawing.Size(62, 19)
        Me.lblBalance.TabIndex = 1332
        Me.lblBalance.Text = "Grd Total"
        '
        'lblLRDt
        '
        Me.lblLRDt.AutoSize = True
        Me.lblLRDt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblLRDt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblLRDt.Location = New System.Drawing.Point(269, 170)
        Me.lblLRDt.Margin = New System.Windows.Forms.Padding(3)
        Me.lblLRDt.Name = "lblLRDt"
        Me.lblLRDt.Size = New System.Drawing.Size(34, 19)
        Me.lblLRDt.TabIndex = 1334
        Me.lblLRDt.Text = "Dt. :"
        '
        'lblLRNo
        '
        Me.lblLRNo.AutoSize = True
        Me.lblLRNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblLRNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblLRNo.Location = New System.Drawing.Point(309, 170)
        Me.lblLRNo.Margin = New System.Windows.Forms.Padding(3)
        Me.lblLRNo.Name = "lblLRNo"
        Me.lblLRNo.Size = New System.Drawing.Size(97, 19)
        Me.lblLRNo.TabIndex = 1333
        Me.lblLRNo.Text = "L.R. / R.R. No. :"
        '
    End Sub
End Class

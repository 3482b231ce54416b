Imports System.Data.OleDb

Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    ' Working text of the formula routines STRChngVale and STROthFormula.
    Dim strTemp As String = ""

#Region "Loading Controls"
    ''' <summary>
    ''' Builds the item-line fields and the matching grid columns from the rows of
    ''' POGrd_AlignCumFormulaSetting_tb for the order's report id, in PurGrd_Set_Id order. A formula
    ''' is kept as the text of a hidden label placed before its field.
    ''' </summary>
    Private Sub loadControls()
        ' Any exception in the layout loop lands in the Catch, which only clears the shared
        ' command's parameters, so the rows already placed stay and the rest are skipped without a
        ' message.
        Try
            ' Each configured field is moved here from flwDefaultGridCntrl, because adding a
            ' control to another container takes it out of its old parent; emptying flwCotrl first
            ' drops whatever the last layout put there.
            flwCotrl.Controls.Clear()
            Dim sqLAdp As New OleDbDataAdapter
            Dim sqLDset As New DataSet
            ' Every column of both grids starts hidden, and only the columns named by a settings
            ' row are shown again below. The count comes from dgvPurOrd alone, so dgvHeader needs
            ' at least as many columns.
            For k As Integer = 0 To dgvPurOrd.ColumnCount - 1
                dgvPurOrd.Columns(k).Visible = False
                dgvHeader.Columns(k).Visible = False
            Next k
            ' The connection is closed before Open because opening an already open OleDbConnection
            ' throws.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            ' strRevPo is put in front of the table name, so a non-empty value reads the settings
            ' from a differently named table. The "?" placeholder is bound by position, not by
            ' name.
            sqlselect.CommandText = "select * from " & strRevPo & "POGrd_AlignCumFormulaSetting_tb where RepId=? order by PurGrd_Set_Id"
            ' Val turns a non-numeric report id into 0 instead of throwing.
            sqlselect.Parameters.AddWithValue("?", Val(strPORepID))
            sqLAdp.SelectCommand = sqlselect
            sqLAdp.Fill(sqLDset, "POGrdformula")
            sqlselect.Parameters.Clear()
            con.Close()
            ' k does three jobs: it orders the rows, it is the column DisplayIndex, and it
            ' suffixes the formula label's name.
            For k As Integer = 0 To sqLDset.Tables(0).Rows.Count - 1
                Dim r As DataRow = sqLDset.Tables(0).Rows(k)
                Dim strCtl As String = r("PurGrd_TextNm").ToString.Trim
                Dim strHiddenFormula As String = r("PurGrd_HiddenFormula").ToString
                ' CBool on a null PurGrd_Visible throws, which ends the layout at this row through
                ' the Catch.
                Dim bVisible As Boolean = CBool(r("PurGrd_Visible"))
                ' Val reads the leading number, so "120px" gives 120 and an empty cell gives 0.
                Dim iWidth As Integer = CInt(Val(r("PurGrd_TextWidth").ToString))
                Dim strCaptn As String = r("PurGrd_CustomizedText").ToString
                If strCaptn = "" Then strCaptn = r("PurGrd_ColumnNm").ToString

                ' The label is added before its field, so each formula sits just ahead of the
                ' field it belongs to in flwCotrl's order.
                If Not (strHiddenFormula = "No Formula" Or strHiddenFormula = "") Then
                    Dim lbltest As New Label
                    lbltest.Name = "lbl" & k
                    lbltest.Text = strHiddenFormula
                    lbltest.Visible = False
                    flwCotrl.Controls.Add(lbltest)
                End If
                ' The control is looked up by name. If no control has that name, ctl is Nothing
                ' and the first use of it throws into the Catch.
                Dim ctl As Control = flwDefaultGridCntrl.Controls(strCtl)
                If TypeOf ctl Is TextBox Then
                    ' For a TextBox or ComboBox, a MaxLength of 0 (an empty PurGrd_CharWidth)
                    ' leaves the length unlimited.
                    DirectCast(ctl, TextBox).MaxLength = CInt(Val(r("PurGrd_CharWidth").ToString))
                ElseIf TypeOf ctl Is ComboBox Then
                    DirectCast(ctl, ComboBox).MaxLength = CInt(Val(r("PurGrd_CharWidth").ToString))
                End If
                ctl.Width = iWidth
                ctl.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                flwCotrl.Controls.Add(ctl)
                ctl.Visible = bVisible

                ' "P" and "H" plus PurGrd_ColNm name the line-grid column and its header twin.
                Dim ColName As String = "P" & r("PurGrd_ColNm").ToString
                Dim HColName As String = "H" & r("PurGrd_ColNm").ToString
                ' Both grids get the same index, caption, visibility and width, so the header grid
                ' stays aligned over the line grid. For example, a row at k=2 with PurGrd_ColNm
                ' "Qty" places "PQty" and "HQty" both at position 2.
                dgvPurOrd.Columns(ColName).DisplayIndex = k
                dgvHeader.Columns(HColName).DisplayIndex = k
                dgvPurOrd.Columns(ColName).HeaderText = strCaptn
                dgvHeader.Columns(HColName).HeaderText = strCaptn
                dgvPurOrd.Columns(ColName).Visible = bVisible
                dgvHeader.Columns(HColName).Visible = bVisible
                dgvPurOrd.Columns(ColName).Width = iWidth
                dgvHeader.Columns(HColName).Width = iWidth

                ' Only these two data types get a key filter, and each call to loadControls adds
                ' one more subscription to the same control.
                If r("PurGrd_DataType").ToString = "Alpha Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                ElseIf r("PurGrd_DataType").ToString = "Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                End If
            Next
            sqLDset.Tables(0).Rows.Clear()
            ' The product and unit id boxes are appended hidden after all configured fields, so
            ' they are the last controls in flwCotrl.
            txtProdID.Visible = False
            txtUnitId.Visible = False
            flwCotrl.Controls.Add(txtProdID)
            flwCotrl.Controls.Add(txtUnitId)
            ' TabIndex is set to the position in the panel, hidden labels included, so tab order
            ' follows the flow order.
            For I As Integer = 0 To flwCotrl.Controls.Count - 1
                flwCotrl.Controls(I).TabIndex = I
            Next I
            ' Both grids are made 45 px wider than pnlParti, and their heights are kept.
            dgvHeader.Size = New Point(pnlParti.Width + 45, dgvHeader.Height)
            dgvPurOrd.Size = New Point(pnlParti.Width + 45, dgvPurOrd.Height)
        Catch ex As Exception
            ' The parameters are cleared because sqlselect is shared, and its next user could
            ' otherwise inherit this query's value.
            sqlselect.Parameters.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the total fields and the header fields from PO_AlignCumFormulaSetting_tb. The rows
    ''' up to and including txtRndof go to the totals panel flwOthCtrl, later rows to the header
    ''' panel flwInvNo. A formula is kept as the text of a hidden check box in flwOthCtrl.
    ''' </summary>
    Private Sub loadOthControls()
        ' blnOth stays False until the txtRndof row has been placed, and that switch is what sends
        ' the later rows to the header panel.
        Dim blnOth As Boolean = False
        ' These two track the visible header caption with the most characters, whose label width
        ' is later copied to the other header labels.
        Dim intMaxLen As Integer = 0
        Dim strMaxLbl As String = ""
        ' The header panel starts at height 0 and grows 23 px per visible header field, with its
        ' width fixed at 369.
        flwInvNo.Size = New Size(369, 0)
        Try
            Dim sqlGetInfo As New OleDbDataAdapter
            Dim dstGetInfo As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "select * from " & strRevPo & "PO_AlignCumFormulaSetting_tb where RepId=? order by Pur_Set_Id"
            sqlselect.Parameters.AddWithValue("?", Val(strPORepID))
            sqlGetInfo.SelectCommand = sqlselect
            sqlGetInfo.Fill(dstGetInfo, "POFormula")
            sqlselect.Parameters.Clear()
            con.Close()
            For intCnt As Integer = 0 To dstGetInfo.Tables(0).Rows.Count - 1
                Dim r As DataRow = dstGetInfo.Tables(0).Rows(intCnt)
                Dim strX As String = r("Pur_TextNm").ToString.Trim
                ' The label name is the field name with its first three characters replaced by
                ' "lbl": "txtRndof" gives "lblRndof". A name shorter than three characters throws.
                Dim strLblNm As String = strX.Substring(3).Insert(0, "lbl")
                Dim strForm As String = r("Pur_HiddenFormula").ToString
                Dim strLbl As String = r("Pur_CustomizedText").ToString
                If strLbl = "" Then strLbl = r("Pur_ColumnNm").ToString
                Dim bVisible As Boolean = CBool(r("Pur_Visible"))
                Dim blblVisible As Boolean = CBool(r("Pur_lblVisible"))
                ' Formula check boxes always go to flwOthCtrl, even for rows placed in the header
                ' panel.
                If Not (strForm = "No Formula" Or strForm = "") Then
                    Dim chkBox As New CheckBox
                    chkBox.Name = "chk" & intCnt
                    chkBox.Text = strForm
                    chkBox.Visible = False
                    flwOthCtrl.Controls.Add(chkBox)
                End If
                ' Field and label come from the same holding panel. A missing name gives Nothing
                ' and throws on its first use.
                Dim ctl As Control = flwDefOthrCont.Controls(strX)
                Dim lbl As Control = flwDefOthrCont.Controls(strLblNm)
                If TypeOf ctl Is TextBox Then
                    DirectCast(ctl, TextBox).MaxLength = CInt(Val(r("Pur_CharWidth").ToString))
                ElseIf TypeOf ctl Is ComboBox Then
                    DirectCast(ctl, ComboBox).MaxLength = CInt(Val(r("Pur_CharWidth").ToString))
                End If
                ' For the other-charge name field, the caption is also used as the field's
                ' starting text.
                If strX = "txtPurOth" Then ctl.Text = strLbl
                lbl.AutoSize = False
                lbl.Width = CInt(Val(r("Pur_lblWidth").ToString))
                lbl.Text = strLbl
                ctl.Width = CInt(Val(r("Pur_TextWidth").ToString))
                ctl.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                ' With rows txtA, txtRndof, txtB in order, txtA and txtRndof go to flwOthCtrl and
                ' txtB goes to flwInvNo.
                If blnOth Then
                    flwInvNo.Controls.Add(lbl)
                    flwInvNo.Controls.Add(ctl)
                    If bVisible Then
                        ' Only visible header fields add height: three visible ones give 69 px.
                        flwInvNo.Size = New Size(369, 23 + flwInvNo.Height)
                        ' The comparison is strictly greater, so on a tie the first longest
                        ' caption is kept.
                        If strLbl.Length > intMaxLen Then
                            intMaxLen = strLbl.Length
                            strMaxLbl = strLblNm
                        End If
                    End If
                Else
                    flwOthCtrl.Controls.Add(lbl)
                    flwOthCtrl.Controls.Add(ctl)
                End If
                ' The field and its label take their visibility from separate columns, so a field
                ' can show without its caption.
                ctl.Visible = bVisible
                lbl.Visible = blblVisible
                ' The flag is set after txtRndof is placed, which keeps txtRndof itself in the
                ' totals panel.
                If strX = "txtRndof" Then blnOth = True
                If r("Pur_DataType").ToString = "Alpha Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                ElseIf r("Pur_DataType").ToString = "Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                End If
            Next
            dstGetInfo.Tables(0).Rows.Clear()
            ' The revised-order picker shows only when a revision is made.
            If strRevPo = "" Then
                txtRevPO.Visible = False
                lblRevPo.Visible = False
            End If
            ' txtCustTab_KeyDown treats TabIndex as the index into flwInvNo, so TabIndex must
            ' match the position.
            For i As Integer = 0 To flwInvNo.Controls.Count - 1
                flwInvNo.Controls(i).TabIndex = i
            Next
            For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
                flwOthCtrl.Controls(i).TabIndex = i
            Next
            ' Every header label except those whose text contains "Dt. :" gets the width of the
            ' longest-captioned label, so their fields start in one column. That width is the
            ' label's configured Pur_lblWidth, since AutoSize is off.
            If strMaxLbl <> "" Then
                For i As Integer = 0 To flwInvNo.Controls.Count - 1
                    If flwInvNo.Controls(i).GetType.ToString.Contains("Label") And Not flwInvNo.Controls(i).Text.Contains("Dt. :") Then
                        flwInvNo.Controls(i).Size = New Point(flwInvNo.Controls(strMaxLbl).Width, flwInvNo.Controls(i).Height)
                    End If
                Next
            End If
        Catch ex As Exception
            sqlselect.Parameters.Clear()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Loads a saved order (strPurNo) into the form for editing. Nothing happens for a new one.
    ''' Column 32 keeps the line's PO_Oth_ID, so save updates it; column 38 is "N" for a line already
    ''' received in a GRN, which btnRemv refuses to remove.
    ''' </summary>
    Private Sub refreshData()
        ' The supplier combo is enabled before the new-order exit, so both new and saved orders
        ' can change supplier.
        cmbCustNM.Enabled = True
        If strPurNo = "" Then Exit Sub
        Try
            Dim sqlAdp As New OleDbDataAdapter
            Dim sqlDst As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            ' The order header is joined to its supplier and matched on both order number and
            ' year.
            sqlselect.CommandText = "Select * from PO_Details_tb i, Supplier_Details_tb c Where i.Supplier_Id=c.Supplier_Id and PO_No=? and InvYear=?"
            sqlselect.Parameters.AddWithValue("?", strPurNo)
            sqlselect.Parameters.AddWithValue("?", strInvYear)
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "PO_Tb")
            ' If no header row matches, Rows(0) throws, and the Catch shows the message.
            Dim r As DataRow = sqlDst.Tables("PO_Tb").Rows(0)
            cmbCustNM.Text = r("Supplier_Name").ToString
            ' Both tables carry Supplier_Id, so the joined copy from the supplier table is read by
            ' its alias-qualified name.
            lblcustID.Text = r("c.Supplier_ID").ToString
            txtPO.Text = strPurNo
            lblPoNo.Text = strPurNo
            ' The order number is locked while a saved order is being edited.
            txtPO.Enabled = False
            dtpDateDt.Value = CDate(r("PO_Date"))
            txtOrdr.Text = r("Req_No").ToString
            ' Only Req_Date is checked for null. The picker keeps its current value when it has
            ' none.
            If Not IsDBNull(r("Req_Date")) Then dtpOrdrDt.Value = CDate(r("Req_Date"))
            cmbDelType.Text = r("DeliveryType").ToString
            txtPurTotAmt.Text = r("PO_Tot_Amt").ToString
            txtPurDisPer.Text = r("Dis_Per").ToString
            txtIPurDisAmt.Text = r("Dis_Amt").ToString
            txtPurPkg.Text = r("P_F_Charg").ToString
            txtSub.Text = r("Sub_Total").ToString
            txtPurOth.Text = r("Other_ChrNm").ToString
            txtPurOthAmt.Text = r("Other_Amt").ToString
            txtPurGrdTot.Text = r("Grd_Amt").ToString
            txtRndof.Text = r("Round_Off").ToString
            txtNote.Text = r("PO_Note").ToString
            txtDelAdd.Text = r("comp_DelAdd").ToString
            txtCustm.Text = r("PO_Cust1").ToString
            txtCustm2.Text = r("PO_Cust2").ToString
            txtCustm3.Text = r("PO_Cust3").ToString
            txtCustm4.Text = r("PO_Cust4").ToString
            ' The tables are cleared so the next Fill starts empty. The two parameters are kept on
            ' purpose, because the next query takes the same order number and year.
            sqlDst.Tables.Clear()

            sqlselect.CommandText = "Select * from PO_Oth_Details Where PO_No=? and InvYear=? order by PO_Oth_ID"
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "PO_Oth")
            For Each o As DataRow In sqlDst.Tables("PO_Oth").Rows
                ' Val makes a non-numeric product id into 0. Each detail below is a separate
                ' lookup with this same filter.
                Dim strId As String = "Prod_Id=" & Val(o("Prod_Id").ToString)
                Dim strProdNm As String = GetValuefromID("Product_Name", "Product_Details_tb", strId)
                Dim strDes As String = strProdNm & ", " & GetValuefromID("Product_Description", "Product_Details_tb", strId) & ", " & GetValuefromID("Prod_Type", "Product_Details_tb", strId) & ", " & GetValuefromID("Prod_Location", "Product_Details_tb", strId)
                Dim strSize As String = GetValuefromID("Product_size1", "Product_Details_tb", strId)
                Dim strBase As String = GetValuefromID("Product_Price", "Product_Details_tb", strId)
                Dim strUnit As String = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & Val(o("Unit_Id").ToString))
                ' A PO_Flag of "True" becomes "N"; any other value, null included, becomes "Y".
                Dim strRecd As String = IIf(o("PO_Flag").ToString = "True", "N", "Y")
                ' The values follow the grid's column order, as txt_KeyPress and save use it.
                dgvPurOrd.Rows.Add(strProdNm, strDes, o("Qty").ToString, strUnit, o("Per").ToString, o("Rate").ToString, o("Dis_Per").ToString, o("Dis_Amt").ToString, o("P_F_Charg").ToString, o("Ass_Value").ToString,
                                   o("Tax_Name1").ToString, o("Tax_Per1").ToString, o("Tax_Amt1").ToString, o("Tax_Name2").ToString, o("Tax_Per2").ToString, o("Tax_Amt2").ToString, o("Tax_Name3").ToString, o("Tax_Per3").ToString, o("Tax_Amt3").ToString,
                                   o("Other_ChrNm").ToString, o("Other_Amt").ToString, o("PO_Amt").ToString, o("PO_Wdth").ToString, o("PO_Height").ToString, o("PO_Depth").ToString, o("PO_Length").ToString,
                                   o("PO_Cust1").ToString, o("PO_Cust2").ToString, o("PO_Cust3").ToString, o("PO_Cust4").ToString, o("PO_Cust5").ToString, o("Unit_Id").ToString, o("PO_Oth_ID").ToString, strBase, "",
                                   o("Prod_Id").ToString, strSize, o("Ord_OtherNo").ToString, strRecd)
            Next
            sqlDst.Tables.Clear()

            ' This query takes only the order number, so the year parameter has to be dropped
            ' first.
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "Select * from PO_OthJobDtls_tb Where PO_No=?"
            sqlselect.Parameters.AddWithValue("?", strPurNo)
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "PO_Job")
            For Each o As DataRow In sqlDst.Tables("PO_Job").Rows
                ' Each job row fills the other-order grid with its details and its number.
                dgvOrdOth.Rows.Add(o("Ord_Details").ToString, o("Ord_OtherNo").ToString)
            Next
            sqlselect.Parameters.Clear()
            con.Close()
            custDetails()
            ' custDetails puts the supplier's current tax rates in; the saved ones stay.
            txtPurTaxNm1.Text = r("Tax_Name1").ToString
            txtPurTaxPer1.Text = r("Tax_Per1").ToString
            txtPurTaxAmt1.Text = r("Tax_Amt1").ToString
            txtPurTaxNM2.Text = r("Tax_Name2").ToString
            txtPurTaxPer2.Text = r("Tax_Per2").ToString
            txtPurTaxAmt2.Text = r("Tax_Amt2").ToString
            txtPurTaxNM3.Text = r("Tax_Name3").ToString
            txtPurTaxPer3.Text = r("Tax_Per3").ToString
            txtPurTaxAmt3.Text = r("Tax_Amt3").ToString
        Catch ex As Exception
            ' Fields filled before the failure keep their values.
            sqlselect.Parameters.Clear()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Attaches the Enter/Tab navigation, the line handler and the section toggles. Run once per
    ''' form, as each AddHandler adds another subscription.
    ''' </summary>
    Private Sub EventHandler()
        ' Enter in the supplier combo moves focus into the header fields.
        AddHandler cmbCustNM.KeyUp, AddressOf txtCustTab_KeyDown
        AddHandler cmbCustNM.GotFocus, AddressOf Validation.txt_GotFocus
        AddHandler cmbCustNM.LostFocus, AddressOf Validation.txt_LostFocus
        ' In the header fields, Enter moves to the next usable field, and Tab on the last one
        ' opens the item section.
        For i As Integer = 0 To flwInvNo.Controls.Count - 1
            AddHandler flwInvNo.Controls(i).KeyUp, AddressOf txtCustTab_KeyDown
            AddHandler flwInvNo.Controls(i).PreviewKeyDown, AddressOf txt_PreviewKeyDown
            AddHandler flwInvNo.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwInvNo.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' Every control in flwCotrl reports KeyUp to the line handler, including the hidden
        ' formula labels and the two hidden id boxes.
        For i As Integer = 0 To flwCotrl.Controls.Count - 1
            AddHandler flwCotrl.Controls(i).KeyUp, AddressOf txt_KeyPress
            AddHandler flwCotrl.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwCotrl.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' Each key released in a totals control reruns STROthFormula, so the totals follow every
        ' keystroke.
        For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
            AddHandler flwOthCtrl.Controls(i).KeyUp, AddressOf txtOth_KeyUp
        Next
        ' The total amount is not editable here.
        txtPurTotAmt.Enabled = False

        ' The form starts with the supplier section open and the item section folded to 28, which
        ' is the first state lblCustTitle_MouseClick tests for.
        lblPart.BackColor = Color.Silver
        pnlPartLine.BackColor = Color.Silver
        pnlParti.Height = 28
        lblCustTitle.BackColor = ColorTranslator.FromHtml("114, 115, 118")
        pnlCustLine.BackColor = ColorTranslator.FromHtml("114, 115, 118")
        pnlCustComp.Visible = True
        picCustUPDWN1.BackgroundImage = My.Resources.ArrowUp
        picCustUPDWN2.BackgroundImage = My.Resources.ArrowUp
        picPartUPDWN1.BackgroundImage = My.Resources.ArrowDown
        picPartUPDWN2.BackgroundImage = My.Resources.ArrowDown
        picCustUPDWN1.BackColor = ColorTranslator.FromHtml("114, 115, 118")
        picCustUPDWN2.BackColor = ColorTranslator.FromHtml("114, 115, 118")
        picPartUPDWN1.BackColor = Color.Silver
        picPartUPDWN2.BackColor = Color.Silver

        ' All eight strips share one handler, which picks the direction from the current section
        ' heights rather than from the sender.
        AddHandler lblCustTitle.MouseClick, AddressOf lblCustTitle_MouseClick
        AddHandler pnl2Cust.MouseClick, AddressOf lblCustTitle_MouseClick
        AddHandler lblPart.MouseClick, AddressOf lblCustTitle_MouseClick
        AddHandler pnlPart2.MouseClick, AddressOf lblCustTitle_MouseClick
        AddHandler picCustUPDWN1.MouseClick, AddressOf lblCustTitle_MouseClick
        AddHandler picCustUPDWN2.MouseClick, AddressOf lblCustTitle_MouseClick
        AddHandler picPartUPDWN1.MouseClick, AddressOf lblCustTitle_MouseClick
        AddHandler picPartUPDWN2.MouseClick, AddressOf lblCustTitle_MouseClick
        cmbCustNM.Select()
    End Sub

    ''' <summary>
    ''' Enter moves to the next visible, enabled, non-label control in flwInvNo, found by index. For
    ''' example, from TabIndex 3, if index 4 is a label, the loop raises i to 2 and selects index 5.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            ' Enter on the last header field opens the item section instead of moving on.
            If sender.Name.ToString = strLastInvFlowControl Then
                lblCustTitle_MouseClick(Me, Nothing)
                Exit Sub
            End If
            Dim i As Integer = 1
            Do
                Dim TabIndIn As Integer = CType(Val(sender.TabIndex) + i, Integer)
                ' The combo is outside flwInvNo, so its own TabIndex cannot be used; the search
                ' starts at index 0 instead.
                If sender.Name.ToString = "cmbCustNM" Then TabIndIn = i - 1
                ' Once the index runs past the last control, Controls throws and the empty Catch
                ' ends the loop, so Enter on the last usable field does nothing.
                If flwInvNo.Controls(TabIndIn).GetType().ToString.Contains("Label") Or Not flwInvNo.Controls(TabIndIn).Visible Or Not flwInvNo.Controls(TabIndIn).Enabled Then
                    i = i + 1
                Else
                    flwInvNo.Controls(TabIndIn).Select()
                    Exit Do
                End If
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        ' The string "TabKey" as sender tells the toggle to focus txtFoc rather than the first
        ' item control.
        If e.KeyCode = Keys.Tab AndAlso sender.Name.ToString = strLastInvFlowControl Then
            lblCustTitle_MouseClick("TabKey", Nothing)
        End If
    End Sub

    Private Sub txtOth_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        STROthFormula()
    End Sub

#Region " Panel Display/hide coding..."
    ''' <summary>
    ''' Folds the supplier section and opens the item section, or the other way round. The section
    ''' heights are the state: 28 is folded, 386 the open item section.
    ''' </summary>
    Private Sub lblCustTitle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' iCustHeight is the open height of the supplier section. If the section has any other
        ' height and the item section is not 386, neither branch runs.
        If pnlCust.Height = iCustHeight Then
            lblCustTitle.BackColor = Color.Silver
            pnlCustLine.BackColor = Color.Silver
            pnlCust.Height = 28
            picCustUPDWN1.BackgroundImage = My.Resources.ArrowDown
            picCustUPDWN2.BackgroundImage = My.Resources.ArrowDown
            picPartUPDWN1.BackgroundImage = My.Resources.ArrowUp
            picPartUPDWN2.BackgroundImage = My.Resources.ArrowUp
            picCustUPDWN1.BackColor = Color.Silver
            picCustUPDWN2.BackColor = Color.Silver
            picPartUPDWN1.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            picPartUPDWN2.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            lblPart.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            pnlPartLine.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            pnlParti.Height = 386
            pnlPartComp.Height = 356
            Try
                ' A form or control passed as sender does not give the text "TabKey", so only the
                ' Tab path lands on txtFoc.
                If sender.ToString = "TabKey" Then
                    txtFoc.Select()
                Else
                    ' If flwCotrl is empty, Controls(0) throws and the empty Catch ignores it.
                    flwCotrl.Controls(0).Select()
                End If
            Catch ex As Exception
            End Try
            ' Scanning backward finds the last enabled, visible, non-label item field. The hidden
            ' id boxes at the end are skipped, and strName keeps that field's name.
            For i As Integer = flwCotrl.Controls.Count - 1 To 0 Step -1
                If Not flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then
                    If flwCotrl.Controls(i).Enabled = True And flwCotrl.Controls(i).Visible = True Then
                        strName = flwCotrl.Controls(i).Name.ToString
                        Exit For
                    End If
                End If
            Next
        ElseIf pnlParti.Height = 386 Then
            pnlCust.Height = iCustHeight
            lblCustTitle.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            pnlCustLine.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            picCustUPDWN1.BackgroundImage = My.Resources.ArrowUp
            picCustUPDWN2.BackgroundImage = My.Resources.ArrowUp
            picPartUPDWN1.BackgroundImage = My.Resources.ArrowDown
            picPartUPDWN2.BackgroundImage = My.Resources.ArrowDown
            picCustUPDWN1.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            picCustUPDWN2.BackColor = ColorTranslator.FromHtml("114, 115, 118")
            picPartUPDWN1.BackColor = Color.Silver
            picPartUPDWN2.BackColor = Color.Silver
            lblPart.BackColor = Color.Silver
            pnlPartLine.BackColor = Color.Silver
            pnlParti.Height = 28
            cmbCustNM.Select()
        End If
    End Sub

    Private Sub lblCustTitle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnl2Cust.MouseEnter, lblCustTitle.MouseEnter
        pnl2Cust.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub lblCustTitle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnl2Cust.MouseLeave, lblCustTitle.MouseLeave
        pnl2Cust.BackColor = Color.White
    End Sub
    Private Sub lblPart_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPart2.MouseEnter, lblPart.MouseEnter
        pnlPart2.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub lblPart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPart2.MouseLeave, lblPart.MouseLeave
        pnlPart2.BackColor = Color.White
    End Sub
    Private Sub pnlOthrOver_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOthrOver.MouseEnter, pnlRightImg.MouseEnter
        pnlOthrOver.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub pnlOthrOver_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOthrOver.MouseLeave, pnlRightImg.MouseLeave
        pnlOthrOver.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' The arrow strip opens the totals panel (Tag "Right") or folds it to the strip (Tag "Left").
    ''' </summary>
    Private Sub pnlOthrOver_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlOthrOver.MouseClick, pnlRightImg.MouseClick
        ' Tag is compared as a string, and an unset Tag counts as an empty string, so the first
        ' click opens the panel to 237.
        If pnlRightImg.Tag = "Right" Then
            ' 24 px leaves only the arrow strip showing.
            pnlOthCotrol.Width = 24
            pnlRightImg.BackgroundImage = My.Resources.ArrowLeft
            pnlRightImg.Tag = "Left"
        Else
            pnlOthCotrol.Width = 237
            pnlRightImg.BackgroundImage = My.Resources.ArrowRight
            pnlRightImg.Tag = "Right"
        End If
    End Sub
#End Region

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' Only when strAllwEsc is "True" does closing ask for confirmation. The form closes only
        ' if the dialog reports "Ok".
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        ' The unit name is trimmed and passed through StrQuoteReplace before it goes into the
        ' filter. The matching id lands in the hidden txtUnitId box.
        txtUnitId.Text = GetValuefromID("Unit_Id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(Trim(cmbUnit.Text)) & "'")
    End Sub

End Class

Imports System.Data.OleDb

Partial Public Class frmInvoiceDtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With strAllwEsc "True" the close goes ahead only if the last message dialog was answered
    ''' "Ok", which picClose_Click sets up by asking before it calls Close; any other answer cancels
    ''' the close. Without the flag the form is disposed at once. strFirstTime is cleared in every
    ''' case.
    ''' </summary>
    Private Sub frmInvoiceDtls_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        strFirstTime = ""
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        Else
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The order of steps here matters. clearData resets fields and combos. strInvNoSettin must be
    ''' read before newInvNO uses it. loadControls and loadOthControls must move the fields into
    ''' their panels before EventHandler walks those panels, and refreshData then fills a saved
    ''' invoice into the finished layout.
    ''' </summary>
    Private Sub frmInvoiceDtls_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "FT" keeps the customer handlers quiet while the form is set up.
        strFirstTime = "FT"
        pnlOthCotrol.Width = 24
        pnlRightImg.BackgroundImage = My.Resources.ArrowLeft
        pnlRightImg.Tag = "Left"
        strLastInvFlowControl = ""
        strMode = ""
        strChlNo = ""
        strPreCustNm = ""
        ' The default panels are shown while the layout is built and hidden again afterwards. Any
        ' field the settings tables leave out stays behind in these hidden panels.
        flwDefaultGridCntrl.Visible = True
        flwDefOthrCont.Visible = True
        clearData()
        ' The year is quoted for SQL by doubling single quotes, so it is always matched as a
        ' literal. newInvNO reads the result to decide whether numbering is "auto".
        strInvNoSettin = GetValuefromID("Inv_IDSett", "Inv_No_Setting", "Inv_Setting_Year='" & Replace(strInvYear, "'", "''") & "'")
        newInvNO()

        If strModeDtls = "TExp" Then
            btnSavePri.Visible = False
            SavePrintToolStripMenuItem.Enabled = False
        End If
        loadControls()
        loadOthControls()
        txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtParti.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems
        flwDefaultGridCntrl.Visible = False
        flwDefOthrCont.Visible = False
        EventHandler()
        refreshData()

        ' Every header-grid column is made not sortable, so clicking a header never sorts that
        ' grid.
        For x As Integer = 0 To dgvHeader.Columns.Count - 1
            dgvHeader.Columns(x).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' The customer section is at least 152 pixels high and otherwise grows to fit the header
        ' fields plus 51. loadOthControls gives flwInvNo 23 pixels per visible header field. Five
        ' fields give 115 + 51 = 166, so pnlCust becomes 166. Four give 92 + 51 = 143, which is
        ' below 152, so it stays 152. iCustHeight is the open height that lblCustTitle_MouseClick
        ' compares against.
        iCustHeight = 152
        If iCustHeight > 51 + flwInvNo.Size.Height Then
            iCustHeight = 152
            pnlCust.Size = New System.Drawing.Size(pnlCust.Size.Width, 152)
        Else
            iCustHeight = 51 + flwInvNo.Size.Height
            pnlCust.Size = New System.Drawing.Size(pnlCust.Size.Width, 51 + flwInvNo.Size.Height)
        End If
        ' "FT" is cleared only once all setup, including refreshData, is done, so
        ' txtRevPO_SelectedIndexChanged stays inactive until then.
        strFirstTime = ""
        ' The last enabled, visible header field ends the Enter navigation of the customer section.
        For i As Integer = flwInvNo.Controls.Count - 1 To 0 Step -1
            ' The walk runs backwards, so the first non-label field that is enabled and visible is
            ' the last usable one. txtCustTab_KeyDown and txt_PreviewKeyDown compare the sender's
            ' name against the name stored here.
            If Not flwInvNo.Controls(i).GetType.ToString.Contains("Label") Then
                If flwInvNo.Controls(i).Enabled And flwInvNo.Controls(i).Visible Then
                    strLastInvFlowControl = flwInvNo.Controls(i).Name.ToString
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Sub newInvNO()
        Dim sMAxVal, a1() As String
        ' yrPrefix is read from the company record on each call. It decides how much of a number
        ' is shown here, in lblLastInvNo and in refreshData.
        yrPrefix = GetValuefromID("Inv_YrPreFix", "Company_Details_tb", "CompId=" & strCmpId)
        ' Only the exact text "auto" turns on generated numbering. The generated number goes to
        ' lblPoNo, which save stores as it is, while txtInv only displays it and is locked. In
        ' manual mode the box is cleared and unlocked, and save later builds lblPoNo from
        ' strInvYear, "-" and the typed text.
        If strInvNoSettin = "auto" Then
            txtInv.Enabled = False
            Dim getNewIdVal As New getValueYearPreID.getInvoiceYearID
            lblPoNo.Text = getNewIdVal.getInvoiceYearIDByYear(constr, "Inv_Id", "Inv_No", "Inv_Details_tb", "Inv_No_Setting", strInvYear, "Inv_StartId", "Inv_Setting_Year")
            ' Without the year prefix only the piece after the first "-" is shown, so a number
            ' "Y-15" shows as 15 and "Y-15-2" also shows 15.
            If Not yrPrefix = "True" Then
                a1 = lblPoNo.Text.ToString.Split("-")
                txtInv.Text = a1(1)
            Else
                txtInv.Text = lblPoNo.Text
            End If
        Else
            txtInv.Enabled = True
            txtInv.Text = ""
        End If
        ' The last number is taken from the row with the highest Inv_Id for the year, so it is the
        ' invoice created most recently. The year filter is applied both inside the subquery and
        ' outside it.
        sMAxVal = GetValuefromID("Inv_No", "Inv_Details_tb", "Inv_Id= (select Max(Inv_Id) from Inv_Details_tb where InvYear='" & Replace(strInvYear, "'", "''") & "') and InvYear='" & Replace(strInvYear, "'", "''") & "'")
        ' An empty result means no invoice exists yet for the year, so the label is blanked.
        If sMAxVal = "" Then
            lblLastInvNo.Text = ""
        ElseIf Not yrPrefix = "True" Then
            a1 = sMAxVal.ToString.Split("-")
            lblLastInvNo.Text = "Last Inv. Created. : " & a1(1)
        Else
            lblLastInvNo.Text = "Last Inv. Created. : " & sMAxVal
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to a blank invoice and reloads the combos. Load calls it before
    ''' loadControls, so at that point every line field still sits in flwDefaultGridCntrl and is
    ''' cleared by the loop below.
    ''' </summary>
    Private Sub clearData()
        dgvHeader.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvHeader.AllowUserToResizeRows = False
        dgvPurOrd.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvPurOrd.AllowUserToResizeRows = False
        dgvPurOrd.AllowUserToResizeColumns = False
        picLoading.Visible = False
        VScrollBar.Visible = False
        rdBilling.Checked = True
        lblcustID.Text = ""
        cmbCustNM.Text = ""
        txtAddr.Text = ""
        ' comboFill is given the DeliveryType column of Inv_Details_tb. The selection and text are
        ' then cleared, so no delivery type is preselected.
        comboFill(cmbDelType, "DeliveryType", "Inv_Details_tb", "")
        cmbDelType.SelectedIndex = -1
        cmbDelType.Text = ""
        cmbChallanNo.Items.Clear()
        cmbChallanNo.Text = ""
        txtOrdr.Text = ""
        txtInv.Text = ""
        txtLRNo.Text = ""
        txtNote.Text = ""
        dgvPurOrd.Rows.Clear()
        dgvOrdOth.Rows.Clear()
        For Each ctl As Control In flwDefaultGridCntrl.Controls
            ctl.Text = ""
        Next
        txtParti.SelectedIndex = -1
        cmbUnit.SelectedIndex = -1
        ' The other-charges box starts with the caption "Other Chages", the same text txt_KeyPress
        ' restores after each line. The advance, balance and round-off boxes start at "0".
        txtOth.Text = "Other Chages"
        txtAdvance.Text = "0"
        txtBalance.Text = "0"
        txtRndof.Text = "0"
        comboFill(cmbCustNM, "Customer_Name", "Customer_Details_tb", "")
        cmbCustNM.SelectedIndex = -1
        comboFill(cmbUnit, "Unit_Name", "Unit_Dtls", "")
        cmbUnit.SelectedIndex = -1
        comboFill(txtParti, "Product_Name", "Product_Details_tb", "")
        getTaxClearance()

        ' Both pickers are first opened to the full range, because a DateTimePicker rejects a
        ' MinDate above its current MaxDate or the reverse, and the previous window could make the
        ' new bounds clash. The order date is then limited to 1 April of the year before
        ' strInvYear through 31 March of the year after, built as day/month/year text.
        Try
            dtpDateDt.MinDate = DateTimePicker.MinimumDateTime
            dtpDateDt.MaxDate = DateTimePicker.MaximumDateTime
            dtpOrdrDt.MinDate = DateTimePicker.MinimumDateTime
            dtpOrdrDt.MaxDate = DateTimePicker.MaximumDateTime
            dtpOrdrDt.MinDate = "01/04/" & Val(strInvYear) - 1
            dtpOrdrDt.MaxDate = "31/03/" & Val(strInvYear) + 1
        Catch ex As Exception
        End Try
        ' Setting today's date throws when today lies outside dtpOrdrDt's window. The catch then
        ' sets both pickers by the calendar month: January to March gives 31 March of the year
        ' after strInvYear, and any other month gives 1 April of strInvYear.
        Try
            dtpDateDt.Value = Date.Today.ToShortDateString()
            dtpOrdrDt.Value = Date.Today.ToShortDateString()
        Catch ex As Exception
            If Date.Today.Month <= 3 Then
                dtpDateDt.Value = "31/03/" & Val(strInvYear) + 1
                dtpOrdrDt.Value = "31/03/" & Val(strInvYear) + 1
            Else
                dtpDateDt.Value = "01/04/" & Val(strInvYear)
                dtpOrdrDt.Value = "01/04/" & Val(strInvYear)
            End If
        End Try
        ' The challan and LR dates start equal to the invoice date.
        dtpChalnDt.Value = dtpDateDt.Value
        dtpLRDt.Value = dtpDateDt.Value
    End Sub

#Region "Loading Controls"
    ''' <summary>
    ''' Builds the item-line fields and the matching grid columns from the rows of
    ''' InvGrd_AlignCumFormulaSetting_tb for the invoice report id, in InvGrd_Set_Id order. A formula
    ''' is kept as the text of a hidden label placed before its field.
    ''' </summary>
    Private Sub loadControls()
        Try
            flwCotrl.Controls.Clear()
            Dim sqLAdp As New OleDbDataAdapter
            Dim sqLDset As New DataSet
            ' Every column of both grids is hidden first, so only the columns named in the
            ' settings show. The same index is used for dgvHeader, so it must have at least as
            ' many columns as dgvPurOrd.
            For k As Integer = 0 To dgvPurOrd.ColumnCount - 1
                dgvPurOrd.Columns(k).Visible = False
                dgvHeader.Columns(k).Visible = False
            Next k
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "select * from InvGrd_AlignCumFormulaSetting_tb where RepId=? order by InvGrd_Set_Id"
            sqlselect.Parameters.AddWithValue("?", Val(strInvRepID))
            sqLAdp.SelectCommand = sqlselect
            sqLAdp.Fill(sqLDset, "InvGrdformula")
            sqlselect.Parameters.Clear()
            con.Close()
            For k As Integer = 0 To sqLDset.Tables(0).Rows.Count - 1
                Dim strCtl As String = sqLDset.Tables(0).Rows(k).Item("InvGrd_TextNm").ToString.Trim
                Dim strHiddenFormula As String = sqLDset.Tables(0).Rows(k).Item("InvGrd_HiddenFormula").ToString
                Dim bVisible As Boolean = CBool(sqLDset.Tables(0).Rows(k).Item("InvGrd_Visible"))
                Dim iWidth As Integer = CInt(Val(sqLDset.Tables(0).Rows(k).Item("InvGrd_TextWidth").ToString))
                Dim strCaptn As String = sqLDset.Tables(0).Rows(k).Item("InvGrd_CustomizedText").ToString
                If strCaptn = "" Then strCaptn = sqLDset.Tables(0).Rows(k).Item("InvGrd_ColumnNm").ToString

                ' Any formula other than "No Formula" or empty becomes a hidden label placed just
                ' before its field. STRChngVale scans flwCotrl for labels in that order, so
                ' formulas are evaluated in InvGrd_Set_Id order.
                If Not (strHiddenFormula = "No Formula" Or strHiddenFormula = "") Then
                    Dim lbltest As New Label
                    lbltest.Name = "lbl" & k
                    lbltest.Text = strHiddenFormula
                    lbltest.Visible = False
                    flwCotrl.Controls.Add(lbltest)
                End If
                ' The field is found by name in the default panel. Adding it to flwCotrl moves it
                ' there, since a control has one parent. If a name is unknown, or repeats a field
                ' already moved, the lookup gives Nothing, the next member access throws, and the
                ' catch ends the rest of the layout.
                Dim ctl As Control = flwDefaultGridCntrl.Controls(strCtl)
                If TypeOf ctl Is TextBox Then
                    DirectCast(ctl, TextBox).MaxLength = CInt(Val(sqLDset.Tables(0).Rows(k).Item("InvGrd_CharWidth").ToString))
                ElseIf TypeOf ctl Is ComboBox Then
                    DirectCast(ctl, ComboBox).MaxLength = CInt(Val(sqLDset.Tables(0).Rows(k).Item("InvGrd_CharWidth").ToString))
                End If
                ctl.Width = iWidth
                ctl.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                flwCotrl.Controls.Add(ctl)
                ctl.Visible = bVisible

                ' "P" and "H" plus InvGrd_ColNm name the line-grid column and its header twin.
                Dim ColName As String = "P" & sqLDset.Tables(0).Rows(k).Item("InvGrd_ColNm").ToString
                Dim HColName As String = "H" & sqLDset.Tables(0).Rows(k).Item("InvGrd_ColNm").ToString
                ' DisplayIndex k puts the columns of both grids in settings order. Captions,
                ' visibility and widths are set alike, so each header column stays over its line
                ' column.
                dgvPurOrd.Columns(ColName).DisplayIndex = k
                dgvHeader.Columns(HColName).DisplayIndex = k
                dgvPurOrd.Columns(ColName).HeaderText = strCaptn
                dgvHeader.Columns(HColName).HeaderText = strCaptn
                dgvPurOrd.Columns(ColName).Visible = bVisible
                dgvHeader.Columns(HColName).Visible = bVisible
                dgvPurOrd.Columns(ColName).Width = iWidth
                dgvHeader.Columns(HColName).Width = iWidth

                ' A key filter is attached by data type, and any other type gets none. AddHandler
                ' adds to earlier subscriptions instead of replacing them, so each run of this
                ' method adds another filter.
                If sqLDset.Tables(0).Rows(k).Item("InvGrd_DataType").ToString = "Alpha Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                ElseIf sqLDset.Tables(0).Rows(k).Item("InvGrd_DataType").ToString = "Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                End If
            Next
            sqLDset.Tables(0).Rows.Clear()
            ' The hidden txtProdID and txtUnitId go last. They carry the product and unit ids that
            ' txt_KeyPress stores in grid columns 35 and 31.
            txtProdID.Visible = False
            txtUnitId.Visible = False
            flwCotrl.Controls.Add(txtProdID)
            flwCotrl.Controls.Add(txtUnitId)
            ' Each control's TabIndex is set to its position in flwCotrl. txt_KeyPress relies on
            ' this, using TabIndex + 1 as an index into flwCotrl.Controls to find the next field.
            ' Hidden formula labels take positions too, and that walk skips them only because they
            ' are not visible.
            For I As Integer = 0 To flwCotrl.Controls.Count - 1
                flwCotrl.Controls(I).TabIndex = I
            Next I
            ' Both grids are made 45 pixels wider than the item panel.
            dgvHeader.Size = New Point(pnlParti.Width + 45, dgvHeader.Height)
            dgvPurOrd.Size = New Point(pnlParti.Width + 45, dgvPurOrd.Height)
        Catch ex As Exception
            sqlselect.Parameters.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the total fields and the header fields from Inv_AlignCumFormulaSetting_tb. The rows
    ''' up to and including txtRndof go to the totals panel flwOthCtrl, later rows to the header
    ''' panel flwInvNo. A formula is kept as the text of a hidden check box in flwOthCtrl.
    ''' </summary>
    Private Sub loadOthControls()
        ' blnOth is False while rows go to the totals panel and turns True after the txtRndof row,
        ' so every later row goes to the header panel. The settings order therefore decides the
        ' split. intMaxLen and strMaxLbl track the longest visible header caption.
        Dim blnOth As Boolean = False
        Dim intMaxLen As Integer = 0
        Dim strMaxLbl As String = ""
        ' flwInvNo starts at zero height and grows 23 pixels per visible header field, so four
        ' visible fields give 92. Load sizes pnlCust from this height.
        flwInvNo.Size = New Size(369, 0)
        Try
            Dim sqlGetInfo As New OleDbDataAdapter
            Dim dstGetInfo As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "select * from Inv_AlignCumFormulaSetting_tb where RepId=? order by Inv_Set_Id"
            sqlselect.Parameters.AddWithValue("?", Val(strInvRepID))
            sqlGetInfo.SelectCommand = sqlselect
            sqlGetInfo.Fill(dstGetInfo, "InvFormula")
            sqlselect.Parameters.Clear()
            con.Close()
            For intCnt As Integer = 0 To dstGetInfo.Tables(0).Rows.Count - 1
                Dim strX As String = dstGetInfo.Tables(0).Rows(intCnt)("Inv_TextNm").ToString.Trim
                ' The label name swaps the first three characters of the field name for "lbl", so
                ' "txtRndof" pairs with "lblRndof". Both must exist in flwDefOthrCont, or a later
                ' member access throws and the catch ends the layout.
                Dim strLblNm As String = strX.Substring(3).Insert(0, "lbl")
                Dim strForm As String = dstGetInfo.Tables(0).Rows(intCnt)("Inv_HiddenFormula").ToString
                Dim strLbl As String = dstGetInfo.Tables(0).Rows(intCnt)("Inv_CustomizedText").ToString
                If strLbl = "" Then strLbl = dstGetInfo.Tables(0).Rows(intCnt)("Inv_ColumnNm").ToString
                Dim bVisible As Boolean = CBool(dstGetInfo.Tables(0).Rows(intCnt)("Inv_Visible"))
                Dim blblVisible As Boolean = CBool(dstGetInfo.Tables(0).Rows(intCnt)("Inv_lblVisible"))
                ' Formula check boxes always go to flwOthCtrl, even for rows whose field is placed
                ' in the header panel, and each one sits ahead of its label and field.
                ' STROthFormula scans them in that order.
                If Not (strForm = "No Formula" Or strForm = "") Then
                    Dim chkBox As New CheckBox
                    chkBox.Name = "chk" & intCnt
                    chkBox.Text = strForm
                    chkBox.Visible = False
                    flwOthCtrl.Controls.Add(chkBox)
                End If
                Dim ctl As Control = flwDefOthrCont.Controls(strX)
                Dim lbl As Control = flwDefOthrCont.Controls(strLblNm)
                If TypeOf ctl Is TextBox Then
                    DirectCast(ctl, TextBox).MaxLength = CInt(Val(dstGetInfo.Tables(0).Rows(intCnt)("Inv_CharWidth").ToString))
                ElseIf TypeOf ctl Is ComboBox Then
                    DirectCast(ctl, ComboBox).MaxLength = CInt(Val(dstGetInfo.Tables(0).Rows(intCnt)("Inv_CharWidth").ToString))
                End If
                ' The other-charges field of the totals starts with its own caption as text.
                If strX = "txtInvOth" Then ctl.Text = strLbl
                lbl.AutoSize = False
                lbl.Width = CInt(Val(dstGetInfo.Tables(0).Rows(intCnt)("Inv_lblWidth").ToString))
                lbl.Text = strLbl
                ctl.Width = CInt(Val(dstGetInfo.Tables(0).Rows(intCnt)("Inv_TextWidth").ToString))
                ctl.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                If blnOth Then
                    flwInvNo.Controls.Add(lbl)
                    flwInvNo.Controls.Add(ctl)
                    If bVisible Then
                        flwInvNo.Size = New Size(369, 23 + flwInvNo.Height)
                        ' Only visible header rows add height and compete for the longest caption.
                        ' The caption's character count decides, not its pixel width.
                        If strLbl.Length > intMaxLen Then
                            intMaxLen = strLbl.Length
                            strMaxLbl = strLblNm
                        End If
                    End If
                Else
                    flwOthCtrl.Controls.Add(lbl)
                    flwOthCtrl.Controls.Add(ctl)
                End If
                ctl.Visible = bVisible
                ' Field and label visibility come from separate settings, so a field can show
                ' without its caption.
                lbl.Visible = blblVisible
                ' The switch comes after the txtRndof row has been placed, so txtRndof itself
                ' stays in the totals panel.
                If strX = "txtRndof" Then blnOth = True
                If dstGetInfo.Tables(0).Rows(intCnt)("Inv_DataType").ToString = "Alpha Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                ElseIf dstGetInfo.Tables(0).Rows(intCnt)("Inv_DataType").ToString = "Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                End If
            Next
            dstGetInfo.Tables(0).Rows.Clear()
            ' As in loadControls, each TabIndex equals the control's position in its panel.
            ' txtCustTab_KeyDown indexes flwInvNo.Controls by TabIndex.
            For i As Integer = 0 To flwInvNo.Controls.Count - 1
                flwInvNo.Controls(i).TabIndex = i
            Next
            For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
                flwOthCtrl.Controls(i).TabIndex = i
            Next
            ' Header labels are widened to the width of the label with the longest caption, so the
            ' fields line up. Labels whose text contains "Dt. :" keep their own size.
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
    ''' Loads a saved invoice (strInvNo) into the form for editing. Nothing happens for a new one.
    ''' </summary>
    Private Sub refreshData()
        cmbCustNM.Enabled = True
        If strInvNo = "" Then Exit Sub
        ' strMode becomes "Edit" before anything loads. txtRevPO_SelectedIndexChanged resets it
        ' after borrowing this method.
        strMode = "Edit"
        Try
            Dim sqlAdp As New OleDbDataAdapter
            Dim sqlDst As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "Select * from Inv_Details_tb i, Customer_Details_tb c Where i.Customer_Id=c.Customer_Id and Inv_No=? and InvYear=?"
            sqlselect.Parameters.AddWithValue("?", strInvNo)
            sqlselect.Parameters.AddWithValue("?", strInvYear)
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "Inv_tb")
            ' If no invoice matches, Rows(0) throws and the catch shows the error text.
            Dim r As DataRow = sqlDst.Tables("Inv_tb").Rows(0)
            If r("Cust_AddOf").ToString = "rdShipping" Then rdShipping.Checked = True Else rdBilling.Checked = True
            cmbCustNM.Text = r("Customer_Name").ToString
            ' Both joined tables have a Customer_Id column, and the customer table's one is read
            ' here by its qualified name.
            lblcustID.Text = r("c.Customer_Id").ToString
            strPreCustNm = Trim(cmbCustNM.Text)
            If yrPrefix <> "True" Then
                ' The saved number is cut the same way as in newInvNO. txtInv is locked because a
                ' saved invoice keeps its number, and lblPoNo keeps the full number that save
                ' uses.
                txtInv.Text = strInvNo.Split("-")(1)
            Else
                txtInv.Text = strInvNo
            End If
            lblPoNo.Text = strInvNo
            txtInv.Enabled = False
            dtpDateDt.Value = CDate(r("Inv_Date"))
            strChlNo = r("Challan_No").ToString
            ' The challans offered are this customer's challans that no other invoice uses. This
            ' invoice's own challan stays available because its Inv_No is left out of the
            ' subquery.
            comboFill(cmbChallanNo, "Chl_No", "Challan_Details_tb", "Chl_No not in ( Select Challan_No from Inv_Details_tb where Inv_No not in('" & StrQuoteReplace(strInvNo) & "'))  and  Customer_ID=" & Val(lblcustID.Text))
            cmbChallanNo.Text = strChlNo
            ' Null date columns are skipped, and those pickers keep the dates clearData set.
            If Not IsDBNull(r("Challan_Dt")) Then dtpChalnDt.Value = CDate(r("Challan_Dt"))
            txtOrdr.Text = r("Order_No").ToString
            If Not IsDBNull(r("Ord_Dt")) Then dtpOrdrDt.Value = CDate(r("Ord_Dt"))
            cmbDelType.Text = r("DeliveryType").ToString
            txtLRNo.Text = r("LR_No").ToString
            If Not IsDBNull(r("LR_Dt")) Then dtpLRDt.Value = CDate(r("LR_Dt"))
            txtInvTotAmt.Text = r("Inv_Tot_Amt").ToString
            txtInvDisPer.Text = r("Dis_Per").ToString
            txtIInvDisAmt.Text = r("Dis_Amt").ToString
            txtInvPkg.Text = r("P_F_Charg").ToString
            txtSub.Text = r("Sub_Total").ToString
            txtInvTaxNm1.Text = r("Tax_Name1").ToString
            txtInvTaxPer1.Text = r("Tax_Per1").ToString
            txtInvTaxAmt1.Text = r("Tax_Amt1").ToString
            txtInvTaxNM2.Text = r("Tax_Name2").ToString
            txtInvTaxPer2.Text = r("Tax_Per2").ToString
            txtInvTaxAmt2.Text = r("Tax_Amt2").ToString
            txtInvTaxNM3.Text = r("Tax_Name3").ToString
            txtInvTaxPer3.Text = r("Tax_Per3").ToString
            txtInvTaxAmt3.Text = r("Tax_Amt3").ToString
            txtInvOth.Text = r("Other_ChrNm").ToString
            txtInvOthAmt.Text = r("Other_Amt").ToString
            txtInvGrdTot.Text = r("Grd_Amt").ToString
            txtRndof.Text = r("Round_Off").ToString
            txtAdvance.Text = r("Advance_Amt").ToString
            txtBalance.Text = r("Balance_Amt").ToString
            txtNote.Text = r("Inv_Note").ToString
            txtCustm.Text = r("Inv_Cust1").ToString
            txtCustm2.Text = r("Inv_Cust2").ToString
            txtCustm3.Text = r("Inv_Cust3").ToString
            txtCustm4.Text = r("Inv_Cust4").ToString
            sqlDst.Tables.Clear()

            ' Parameters are not cleared before this query, so the Inv_No and InvYear values bound
            ' for the header query fill its two placeholders in the same order.
            sqlselect.CommandText = "Select * from Inv_Oth_Details Where Inv_No=? and InvYear=? order by Inv_Oth_ID"
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "Inv_Oth")
            ' Each row is laid out as txt_KeyPress lays out a new line. Column 31 is the unit id,
            ' 32 the saved line id, 35 Prod_Id, 36 the size, 37 Ord_OtherNo (read by save and the
            ' other-details menu), 38 "Y" and 39 Item_Code.
            For Each o As DataRow In sqlDst.Tables("Inv_Oth").Rows
                ' The name and the description parts are looked up again by Prod_Id, one query
                ' each. The description is joined as name, description, type and location, the
                ' same form cmbSize_LostFocus builds in txtSubHead.
                Dim strProdNm As String = GetValuefromID("Product_Name", "Product_Details_tb", "Prod_Id=" & Val(o("Prod_Id").ToString))
                Dim strDes As String = strProdNm & ", " & GetValuefromID("Product_Description", "Product_Details_tb", "Prod_Id=" & Val(o("Prod_Id").ToString)) & ", " & GetValuefromID("Prod_Type", "Product_Details_tb", "Prod_Id=" & Val(o("Prod_Id").ToString)) & ", " & GetValuefromID("Prod_Location", "Product_Details_tb", "Prod_Id=" & Val(o("Prod_Id").ToString))
                Dim strSize As String = GetValuefromID("Product_size1", "Product_Details_tb", "Prod_Id=" & Val(o("Prod_Id").ToString))
                Dim strUnit As String = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & Val(o("Unit_Id").ToString))
                ' The values follow the grid's column order, as the row double-click reads them back.
                dgvPurOrd.Rows.Add(strProdNm, strDes, o("Qty").ToString, strUnit, o("Per").ToString, o("Rate").ToString, o("Dis_Per").ToString, o("Dis_Amt").ToString, o("P_F_Charg").ToString, o("Ass_Value").ToString,
                                   o("Tax_Name1").ToString, o("Tax_Per1").ToString, o("Tax_Amt1").ToString, o("Tax_Name3").ToString, o("Tax_Per3").ToString, o("Tax_Amt3").ToString, o("Tax_Name2").ToString, o("Tax_Per2").ToString, o("Tax_Amt2").ToString,
                                   o("Other_ChrNm").ToString, o("Other_Amt").ToString, o("Inv_Amt").ToString, o("Inv_Wdth").ToString, o("Inv_Height").ToString, o("Inv_Depth").ToString, o("Inv_Length").ToString,
                                   o("Inv_Cust1").ToString, o("Inv_Cust2").ToString, o("Inv_Cust3").ToString, o("Inv_Cust4").ToString, o("Inv_Cust5").ToString, o("Unit_Id").ToString, o("Inv_Oth_ID").ToString, "", o("Ord_OtherNo").ToString,
                                   o("Prod_Id").ToString, strSize, o("Ord_OtherNo").ToString, "Y", o("Item_Code").ToString)
            Next
            sqlDst.Tables.Clear()

            ' The job details are filtered by Inv_No alone, the same key save uses when it deletes
            ' and inserts them.
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "Select * from Inv_OthJobDtls_tb Where Inv_No=?"
            sqlselect.Parameters.AddWithValue("?", strInvNo)
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "Inv_Job")
            For Each o As DataRow In sqlDst.Tables("Inv_Job").Rows
                dgvOrdOth.Rows.Add(o("Ord_Details").ToString, o("Ord_OtherNo").ToString)
            Next
            sqlselect.Parameters.Clear()
            con.Close()
            custDetails()
            ' custDetails puts the customer's current tax rates in; the saved ones stay.
            txtInvTaxPer1.Text = r("Tax_Per1").ToString
            txtInvTaxPer2.Text = r("Tax_Per2").ToString
            txtInvTaxPer3.Text = r("Tax_Per3").ToString
        Catch ex As Exception
            sqlselect.Parameters.Clear()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Attaches the Enter/Tab navigation, the line handler and the section toggles. Run once per
    ''' form, as each AddHandler adds another subscription.
    ''' </summary>
    Private Sub EventHandler()
        ' KeyUp, not KeyDown, drives txtCustTab_KeyDown for the customer combo and for every
        ' header field.
        AddHandler cmbCustNM.KeyUp, AddressOf txtCustTab_KeyDown
        AddHandler cmbCustNM.GotFocus, AddressOf Validation.txt_GotFocus
        AddHandler cmbCustNM.LostFocus, AddressOf Validation.txt_LostFocus
        For i As Integer = 0 To flwInvNo.Controls.Count - 1
            AddHandler flwInvNo.Controls(i).KeyUp, AddressOf txtCustTab_KeyDown
            AddHandler flwInvNo.Controls(i).PreviewKeyDown, AddressOf txt_PreviewKeyDown
            AddHandler flwInvNo.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwInvNo.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' Every control in the item panel gets txt_KeyPress on KeyUp, including the hidden formula
        ' labels and id boxes, so each key release re-runs the line formulas.
        For i As Integer = 0 To flwCotrl.Controls.Count - 1
            AddHandler flwCotrl.Controls(i).KeyUp, AddressOf txt_KeyPress
            AddHandler flwCotrl.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwCotrl.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' A key release in any totals control recomputes all totals formulas and the round-off
        ' through STROthFormula.
        For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
            AddHandler flwOthCtrl.Controls(i).KeyUp, AddressOf txtOth_KeyUp
        Next
        txtInvTotAmt.Enabled = False

        ' The form starts with the item section folded to 28 and grey, and the customer section
        ' open with the darker title. lblCustTitle_MouseClick and OpenNewToolStripMenuItem_Click
        ' read these heights and colours back to tell which section is open.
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

        ' All eight title and arrow surfaces call the same toggle. It chooses the direction from
        ' the current heights, not from which surface was clicked.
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

    Private Sub txtCustTab_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            ' Enter on the last usable header field opens the item section instead of moving on.
            If sender.Name.ToString = strLastInvFlowControl Then
                lblCustTitle_MouseClick(Me, Nothing)
                Exit Sub
            End If
            ' The walk goes forward by TabIndex, which equals panel position. From a field at
            ' TabIndex 3, if control 4 is a label and control 5 is hidden, control 6 is selected.
            ' For cmbCustNM the walk starts at index 0. If nothing qualifies, the index runs past
            ' the panel and the exception ends the walk with focus unchanged.
            Dim i As Integer = 1
            Do
                Dim TabIndIn As Integer = CType(Val(sender.TabIndex) + i, Integer)
                If sender.Name.ToString = "cmbCustNM" Then TabIndIn = i - 1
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
        ' Tab on the last header field also opens the item section. Passing "TabKey" as the sender
        ' makes the toggle focus txtFoc instead of the first item field.
        If e.KeyCode = Keys.Tab AndAlso sender.Name.ToString = strLastInvFlowControl Then
            lblCustTitle_MouseClick("TabKey", Nothing)
        End If
    End Sub

    Private Sub txtOth_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        STROthFormula()
    End Sub

    ''' <summary>
    ''' Enter moves to the next field; on the last field of the line it checks the compulsory
    ''' fields and the quantity, then adds the line (or updates the row being edited).
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Formulas run before the Enter check, so every key release in a line field refreshes the
        ' derived line values.
        STRChngVale()
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            ' The next field is found with the same TabIndex-as-position walk as in the header,
            ' skipping hidden or disabled controls, which also passes over the formula labels.
            ' Running past the end throws and leaves focus where it was.
            Dim j As Integer = 1
            While True
                Dim tabInd As Integer = CInt(Val(sender.TabIndex) + j)
                If flwCotrl.Controls(tabInd).Visible = True And flwCotrl.Controls(tabInd).Enabled = True Then
                    flwCotrl.Controls(tabInd).Select()
                    Exit While
                End If
                j = j + 1
            End While
        Catch ex As Exception
        End Try
        Try
            ' Only Enter on strName adds or updates the line. strName is the last usable line
            ' field, found when the item section was opened.
            If sender.Name <> strName Then Exit Sub
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Try
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmd.Connection = con
                ' Compulsory fields are checked in settings order, and the first blank one is
                ' reported and focused. Rows whose InvGrd_Visible is not 'True' are not checked.
                ' Any failure, such as a configured name missing from flwCotrl, shows the error
                ' text and stops the add.
                cmd.CommandText = "Select InvGrd_CustomizedText,InvGrd_Compulsary,InvGrd_ColumnNm,InvGrd_TextNm from InvGrd_AlignCumFormulaSetting_tb where InvGrd_Visible='True' and RepId=? Order by InvGrd_Set_Id asc"
                cmd.Parameters.AddWithValue("?", Val(strInvRepID))
                da.SelectCommand = cmd
                da.Fill(ds, "InvGrdAlign_tb")
                con.Close()
                For Each r As DataRow In ds.Tables("InvGrdAlign_tb").Rows
                    Dim strCol As String = r("InvGrd_CustomizedText").ToString
                    If Trim(strCol) = "" Then strCol = r("InvGrd_ColumnNm").ToString
                    If r("InvGrd_Compulsary").ToString = "Yes" AndAlso Validation.isBlank(flwCotrl.Controls(r("InvGrd_TextNm").ToString).Text) Then
                        frmMessgage.lblMessage.Text = "Please Enter " & strCol
                        frmMessgage.ShowDialog(Me)
                        flwCotrl.Controls(r("InvGrd_TextNm").ToString).Select()
                        Exit Sub
                    End If
                Next
            Catch ex As Exception
                frmMessgage.lblMessage.Text = ex.Message
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End Try
            ' Val reads empty or non-numeric text as 0, so "", "abc", 0 and any negative quantity
            ' are all rejected.
            If Val(txtQty.Text) <= 0 Then
                frmMessgage.lblMessage.Text = "Please Enter Valid Qty"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' A product may appear only once. Column 35 holds each row's product id, and the row
            ' being edited is left out, so an edited line may keep its own product. An empty
            ' product id matches any row whose id is also empty.
            For i As Integer = 0 To dgvPurOrd.Rows.Count - 1
                If i <> iCurRow AndAlso dgvPurOrd.Item(35, i).Value.ToString = txtProdID.Text Then
                    frmMessgage.lblMessage.Text = "You Already Entered Product on row " & (i + 1).ToString
                    frmMessgage.ShowDialog(Me)
                    Exit Sub
                End If
            Next
            ' When iCurRow holds 13494 the line is appended as a new row. Any other value is taken
            ' as the index of the row to overwrite. Either way iCurRow is set back to 13494
            ' afterwards.
            If iCurRow = 13494 Then
                ' New rows follow the column layout refreshData uses, except that column 33 holds
                ' basicCost, columns 32, 34 and 37 are empty, and 38 is "Y".
                dgvPurOrd.Rows.Add(txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtDisPer.Text, txtDisAmt.Text, txtPkg.Text, txtAssVal.Text, txtTaxNM1.Text, txtTaxPer1.Text, txtTaxAmt1.Text, txtTaxNM3.Text, txtTaxPer3.Text, txtTaxAmt3.Text, txtTaxNM2.Text, txtTaxPer2.Text, txtTaxAmt2.Text, txtOth.Text, txtOthAmt.Text, txtGrdTot.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text, "", basicCost.Text, "", txtProdID.Text, cmbSize.Text, "", "Y", txtProdCode.Text)
            Else
                ' An edit writes columns 0 to 31 from the fields and then 35, 36 and 39. Columns
                ' 32 to 34, 37 and 38 keep their values, so the saved line id, the other-details
                ' number and the mark in column 38 survive the edit.
                Dim vals() As String = {txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtDisPer.Text, txtDisAmt.Text, txtPkg.Text, txtAssVal.Text, txtTaxNM1.Text, txtTaxPer1.Text, txtTaxAmt1.Text, txtTaxNM3.Text, txtTaxPer3.Text, txtTaxAmt3.Text, txtTaxNM2.Text, txtTaxPer2.Text, txtTaxAmt2.Text, txtOth.Text, txtOthAmt.Text, txtGrdTot.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text}
                For c As Integer = 0 To vals.Length - 1
                    dgvPurOrd.Item(c, iCurRow).Value = vals(c)
                Next
                dgvPurOrd.Item(35, iCurRow).Value = txtProdID.Text
                dgvPurOrd.Item(36, iCurRow).Value = cmbSize.Text
                dgvPurOrd.Item(39, iCurRow).Value = txtProdCode.Text
            End If
            ' The ids and every non-label line field are cleared, and the other-charges box gets
            ' its caption back, so the next line starts blank. The formula labels keep their text
            ' because they are skipped.
            txtUnitId.Text = ""
            basicCost.Text = ""
            For i As Integer = 0 To flwCotrl.Controls.Count - 1
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then Continue For
                If flwCotrl.Controls(i).Name = "txtOth" Then
                    flwCotrl.Controls(i).Text = "Other Chages"
                Else
                    flwCotrl.Controls(i).Text = ""
                End If
            Next
            iCurRow = 13494
            dgvPurOrd.Invalidate()
            txtParti.Select()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works out the line formulas: each hidden label in flwCotrl holds "target=expr", tokens split
    ''' by "|"; operators stay, "~x" is the literal x, any other token is a field's Val(Text).
    ''' </summary>
    Friend Sub STRChngVale()
        Try
            For i As Integer = 0 To flwCotrl.Controls.Count - 1
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then
                    ' A label text of "txtAmt=txtQty|*|txtRate", with a quantity of 3 and a rate
                    ' of 12.5, builds "3*12.5". A token "~100" adds the literal 100. Empty tokens
                    ' from doubled bars are skipped, and any bars are stripped from the target
                    ' name. A text with no "=" makes strArr(1) throw, and the catch stops the
                    ' remaining formulas.
                    Dim strArr As String() = flwCotrl.Controls(i).Text.Split("="c)
                    Dim strFor As String = ""
                    For Each strStr As String In strArr(1).Split("|"c)
                        If strStr = "" Then
                        ElseIf strStr = "+" Or strStr = "-" Or strStr = "*" Or strStr = "/" Or strStr = "%" Or strStr = "(" Or strStr = ")" Then
                            strFor = strFor & strStr
                        ElseIf strStr.StartsWith("~") Then
                            strFor = strFor & strStr.Split("~"c)(1)
                        Else
                            ' Any token that is not an operator or a literal must name a control
                            ' in flwCotrl. An unknown name gives Nothing, and the exception stops
                            ' this formula and all later ones. Val turns an empty or non-numeric
                            ' field into 0.
                            strFor = strFor & Val(flwCotrl.Controls(strStr).Text)
                        End If
                    Next
                    Dim ecval As New Evaluator()
                    Dim solution As String = ecval.Eval(strFor).ToString()
                    ' The result is written before the next label is read, so a later formula can
                    ' use an earlier formula's output. Evaluator's result goes through Val and is
                    ' shown with two decimals, so 37.5 becomes "37.50".
                    flwCotrl.Controls(strArr(0).Replace("|", "")).Text = Format(Val(solution), "0.00")
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works out the invoice totals from the formulas held by the hidden check boxes of flwOthCtrl,
    ''' then rounds the grand total.
    ''' </summary>
    Friend Sub STROthFormula()
        Try
            For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
                If flwOthCtrl.Controls(i).GetType.ToString.Contains("Check") Then
                    Dim strArr As String() = flwOthCtrl.Controls(i).Text.Split("="c)
                    Dim strFor As String = ""
                    For Each strStr As String In strArr(1).Split("|"c)
                        If strStr = "" Then
                        ElseIf strStr = "+" Or strStr = "-" Or strStr = "*" Or strStr = "/" Or strStr = "%" Or strStr = "(" Or strStr = ")" Then
                            strFor = strFor & strStr
                        ElseIf strStr.StartsWith("~") Then
                            strFor = strFor & strStr.Split("~"c)(1)
                        Else
                            ' Tokens and targets are looked up in flwOthCtrl alone, and otherwise
                            ' the same rules apply as in STRChngVale.
                            strFor = strFor & Val(flwOthCtrl.Controls(strStr).Text)
                        End If
                    Next
                    Dim ecval As New Evaluator()
                    Dim solution As String = ecval.Eval(strFor).ToString()
                    flwOthCtrl.Controls(strArr(0).Replace("|", "")).Text = Format(Val(solution), "0.00")
                End If
            Next
        Catch ex As Exception
        End Try
        ' The round-off runs even after a failed formula, using whatever the grand-total box then
        ' holds.
        calcROundOffTax(Val(txtInvGrdTot.Text))
    End Sub

#Region " Panel Display/hide coding..."
    ''' <summary>
    ''' Folds the customer section and opens the item section, or the other way round. The section
    ''' heights are the state: 28 is folded, 386 the open item section.
    ''' </summary>
    Private Sub lblCustTitle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' If the customer section is at its open height, it folds and the item section opens.
        ' Otherwise, if the item section is at 386, the reverse happens. If neither holds, a click
        ' does nothing.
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
            ' A failed focus attempt is ignored, so the toggle still completes.
            Try
                If sender.ToString = "TabKey" Then
                    txtFoc.Select()
                Else
                    flwCotrl.Controls(0).Select()
                End If
            Catch ex As Exception
            End Try
            ' strName is worked out again each time the item section opens, as the last enabled,
            ' visible non-label item field, found by walking backwards. txt_KeyPress adds the line
            ' only on Enter there.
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
        ' The Tag is the panel's state. Any Tag other than "Right" opens the panel, and Load sets
        ' it to "Left".
        If pnlRightImg.Tag = "Right" Then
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

    ''' <summary>
    ''' With strAllwEsc "True" the user is asked first. Close then raises FormClosing, which reads
    ''' the same answer from strClickbtn and either disposes the form or cancels.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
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
        ' txtUnitId follows the selected unit name. txt_KeyPress stores it in column 31, and save
        ' writes that column as Unit_Id.
        txtUnitId.Text = GetValuefromID("Unit_Id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(Trim(cmbUnit.Text)) & "'")
    End Sub

    ''' <summary>
    ''' With strRevPo set, the chosen earlier invoice's lines are copied in as new lines.
    ''' </summary>
    Private Sub txtRevPO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRevPO.SelectedIndexChanged
        ' Nothing happens unless strRevPo is set and loading has finished. An invoice number that
        ' is not found leaves the form unchanged.
        If strRevPo = "" Or strFirstTime = "FT" Then Exit Sub
        strRevPoId = GetValuefromID("Inv_Id", "Inv_Details_tb", "Inv_No='" & StrQuoteReplace(Trim(txtRevPO.Text)) & "'")
        If strRevPoId = "" Then Exit Sub
        ' strInvNo is swapped so refreshData loads the chosen invoice, then restored. A new
        ' invoice therefore still has an empty strInvNo, and save inserts it.
        Dim strKeep As String = strInvNo
        strInvNo = Trim(txtRevPO.Text)
        dgvPurOrd.Rows.Clear()
        dgvOrdOth.Rows.Clear()
        refreshData()
        strInvNo = strKeep
        strMode = ""
        ' Column 32 holds the saved line id, and blanking it detaches the copied lines from the
        ' source invoice.
        For i As Integer = 0 To dgvPurOrd.Rows.Count - 1
            dgvPurOrd.Item(32, i).Value = ""
        Next
        ' newInvNO restores this invoice's number fields, which refreshData overwrote and locked.
        ' In manual mode it clears and unlocks txtInv.
        newInvNO()
    End Sub

#Region "Save Data "
    ''' <summary>
    ''' Checks customer, number, compulsory header fields and lines, then writes Inv_Details_tb,
    ''' Inv_Oth_Details and Inv_OthJobDtls_tb in one transaction. "Print" prints through rptInvoice
    ''' afterwards.
    ''' </summary>
    Private Sub save(ByVal print As String)
        ' A new invoice with manual numbering gets year, "-" and the typed text, the form newInvNO
        ' and refreshData cut apart. An edit keeps its loaded strInvNo.
        If strInvNoSettin <> "auto" And strInvNo = "" Then
            lblPoNo.Text = strInvYear & "-" & txtInv.Text
        End If
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        ' Each failed check opens the customer section if it is folded, shows the message and
        ' focuses the field at fault.
        If isBlank(cmbCustNM.Text) = True Or lblcustID.Text = "" Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Select Customer Name"
            frmMessgage.ShowDialog(Me)
            cmbCustNM.Select()
            Exit Sub
        End If
        If isBlank(txtInv.Text) = True Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Enter Invoice No."
            frmMessgage.ShowDialog(Me)
            txtInv.Select()
            Exit Sub
        End If
        ' The duplicate-number check runs only for a new invoice, since an edit keeps its own
        ' number.
        If strInvNo = "" AndAlso isNoPresent("Inv_No", "Inv_Details_tb", "Inv_No='" & StrQuoteReplace(lblPoNo.Text) & "'") = True Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Invoice Number Already Exist!" & vbNewLine & " Please Enter Different Invoice Number"
            frmMessgage.ShowDialog(Me)
            txtInv.Select()
            Exit Sub
        End If
        ' Compulsory header and totals fields are looked for in flwInvNo, then in flwOthCtrl. A
        ' configured name found in neither is skipped. If the settings query fails, these checks
        ' are skipped and saving goes on.
        Try
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "Select Inv_CustomizedText,Inv_Compulsary,Inv_ColumnNm,Inv_TextNm from Inv_AlignCumFormulaSetting_tb where Inv_Visible='True' and RepId=? Order by Inv_Set_Id asc"
            cmd.Parameters.AddWithValue("?", Val(strInvRepID))
            da.SelectCommand = cmd
            da.Fill(ds, "InvAlign_tb")
            con.Close()
            For Each r As DataRow In ds.Tables("InvAlign_tb").Rows
                Dim strCol As String = r("Inv_CustomizedText").ToString
                If Trim(strCol) = "" Then strCol = r("Inv_ColumnNm").ToString
                Dim ctl As Control = flwInvNo.Controls(r("Inv_TextNm").ToString)
                If ctl Is Nothing Then ctl = flwOthCtrl.Controls(r("Inv_TextNm").ToString)
                If r("Inv_Compulsary").ToString = "Yes" AndAlso ctl IsNot Nothing AndAlso isBlank(ctl.Text) Then
                    If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
                    frmMessgage.lblMessage.Text = "Please Enter " & strCol
                    frmMessgage.ShowDialog(Me)
                    ctl.Select()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
        End Try
        ' At least one line is needed. The toggle opens the item section when the customer section
        ' is open.
        If dgvPurOrd.Rows.Count = 0 Then
            If pnlCust.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Enter Invoice Details"
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        ' Totals and round-off are recomputed, so the saved figures match the current fields.
        STROthFormula()

        Dim tran As OleDbTransaction = Nothing
        ' strSaveNo is lblPoNo for a new invoice and the loaded number for an edit. The header,
        ' lines and job details are all keyed on it.
        Dim strSaveNo As String = IIf(strInvNo = "", lblPoNo.Text, strInvNo)
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tran = con.BeginTransaction()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            cmd.Transaction = tran
            ' hdr holds 38 values: the 37 columns of strCols in order, with the delivery type
            ' filling both DeliveryType and Dispatch_through, and then the login id for CreatedBy
            ' or UpdatedBy. Dates are stored as text formatted with strSaveAcDtFormat.
            Dim hdr() As Object = {Val(lblcustID.Text), Format(dtpDateDt.Value, strSaveAcDtFormat), Trim(cmbChallanNo.Text), Format(dtpChalnDt.Value, strSaveAcDtFormat), Trim(txtOrdr.Text), Format(dtpOrdrDt.Value, strSaveAcDtFormat), Trim(cmbDelType.Text), Trim(cmbDelType.Text), Trim(txtLRNo.Text), Format(dtpLRDt.Value, strSaveAcDtFormat),
                Val(txtInvTotAmt.Text), Val(txtInvDisPer.Text), Val(txtIInvDisAmt.Text), Val(txtInvPkg.Text), Val(txtSub.Text), Trim(txtInvTaxNm1.Text), Val(txtInvTaxPer1.Text), Val(txtInvTaxAmt1.Text), Trim(txtInvTaxNM2.Text), Val(txtInvTaxPer2.Text), Val(txtInvTaxAmt2.Text), Trim(txtInvTaxNM3.Text), Val(txtInvTaxPer3.Text), Val(txtInvTaxAmt3.Text),
                Trim(txtInvOth.Text), Val(txtInvOthAmt.Text), Val(txtInvGrdTot.Text), Val(txtRndof.Text), Val(txtAdvance.Text), Val(txtBalance.Text), Trim(txtNote.Text), txtCustm.Text, txtCustm2.Text, txtCustm3.Text, txtCustm4.Text, IIf(rdShipping.Checked, "rdShipping", "rdBilling"), Val(strInvRepID), Val(strLoginID)}
            Const strCols As String = "Customer_ID,Inv_Date,Challan_No,Challan_Dt,Order_No,Ord_Dt,DeliveryType,Dispatch_through,LR_No,LR_Dt,Inv_Tot_Amt,Dis_Per,Dis_Amt,P_F_Charg,Sub_Total,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,Grd_Amt,Round_Off,Advance_Amt,Balance_Amt,Inv_Note,Inv_Cust1,Inv_Cust2,Inv_Cust3,Inv_Cust4,Cust_AddOf,RepId"
            For Each v As Object In hdr
                cmd.Parameters.AddWithValue("?", v)
            Next
            ' The insert has hdr.Length + 2 = 40 placeholders: 37 columns, CreatedBy, Inv_No and
            ' InvYear, bound in the order they were added. CreationDate is strCurrDate written
            ' into the SQL text, not a parameter.
            If strInvNo = "" Then
                cmd.Parameters.AddWithValue("?", strSaveNo)
                cmd.Parameters.AddWithValue("?", strInvYear)
                cmd.CommandText = "insert into Inv_Details_tb (" & strCols & ",CreatedBy,Inv_No,InvYear,CreationDate) values(" & String.Join(",", Enumerable.Repeat("?", hdr.Length + 2)) & "," & strCurrDate & ")"
            Else
                cmd.Parameters.AddWithValue("?", strSaveNo)
                cmd.Parameters.AddWithValue("?", strInvYear)
                ' Joining with "=?," gives "Customer_ID=?,Inv_Date=?,...,RepId", and the "=?" that
                ' follows closes the last column. That makes 37 placeholders, plus UpdatedBy and
                ' the where pair, for 40, in the same order the values were added.
                cmd.CommandText = "update Inv_Details_tb set " & String.Join("=?,", strCols.Split(","c)) & "=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where Inv_No=? and InvYear=?"
            End If
            ' Any count other than one row, such as an edit whose number and year match no row,
            ' throws and rolls back the whole save.
            If cmd.ExecuteNonQuery() <> 1 Then Throw New Exception("Invoice " & strSaveNo & " not found")

            ' The lines are written again as a whole, so an edit keeps exactly the grid's lines.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", strSaveNo)
            cmd.Parameters.AddWithValue("?", strInvYear)
            ' The lines are deleted by number and year.
            cmd.CommandText = "delete from Inv_Oth_Details where Inv_No=? and InvYear=?"
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", strSaveNo)
            ' The job details are deleted by number alone.
            cmd.CommandText = "delete from Inv_OthJobDtls_tb where Inv_No=?"
            cmd.ExecuteNonQuery()
            ' The insert has 34 placeholders: number, year, the product id from column 35, 29
            ' values from columns 2 to 30, and then columns 37 and 39.
            cmd.CommandText = "insert into Inv_Oth_Details (Inv_No,InvYear,Prod_Id,Qty,Unit_Id,Per,Rate,Dis_Per,Dis_Amt,P_F_Charg,Ass_Value,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name3,Tax_Per3,Tax_Amt3,Tax_Name2,Tax_Per2,Tax_Amt2,Other_ChrNm,Other_Amt,Inv_Amt,Inv_Wdth,Inv_Height,Inv_Depth,Inv_Length,Inv_Cust1,Inv_Cust2,Inv_Cust3,Inv_Cust4,Inv_Cust5,Ord_OtherNo,Item_Code) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            For j As Integer = 0 To dgvPurOrd.Rows.Count - 1
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", strSaveNo)
                cmd.Parameters.AddWithValue("?", strInvYear)
                cmd.Parameters.AddWithValue("?", Val(dgvPurOrd.Item(35, j).Value & ""))
                ' Column 3 holds the unit name, so Unit_Id comes from column 31 instead. Columns
                ' 10, 13, 16 and 19 (tax and charge names) and 26 to 30 are stored as text. The
                ' rest go through Val, so "12.50" becomes 12.5 and an empty cell becomes 0.
                ' Columns 0 and 1 are not stored, because refreshData rebuilds them from Prod_Id.
                For c As Integer = 2 To 30
                    ' Appending "" turns a cell with no value into an empty string, so Val never
                    ' sees Nothing.
                    Dim v As String = dgvPurOrd.Item(c, j).Value & ""
                    If c = 3 Then
                        cmd.Parameters.AddWithValue("?", Val(dgvPurOrd.Item(31, j).Value & ""))
                    ElseIf c = 10 Or c = 13 Or c = 16 Or c = 19 Or c >= 26 Then
                        cmd.Parameters.AddWithValue("?", v)
                    Else
                        cmd.Parameters.AddWithValue("?", Val(v))
                    End If
                Next
                cmd.Parameters.AddWithValue("?", dgvPurOrd.Item(37, j).Value & "")
                cmd.Parameters.AddWithValue("?", dgvPurOrd.Item(39, j).Value & "")
                cmd.ExecuteNonQuery()
            Next
            cmd.CommandText = "insert into Inv_OthJobDtls_tb (Inv_No,Ord_Details,Ord_OtherNo) values(?,?,?)"
            For j As Integer = 0 To dgvOrdOth.Rows.Count - 1
                ' The placeholder new row of the grid is skipped.
                If dgvOrdOth.Rows(j).IsNewRow Then Continue For
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", strSaveNo)
                cmd.Parameters.AddWithValue("?", dgvOrdOth.Item(0, j).Value & "")
                cmd.Parameters.AddWithValue("?", dgvOrdOth.Item(1, j).Value & "")
                cmd.ExecuteNonQuery()
            Next
            ' strInvNo is updated only after the commit, so a failed save leaves the form in its
            ' earlier new or edit mode.
            tran.Commit()
            con.Close()
            strInvNo = strSaveNo
        Catch ex As Exception
            ' The rollback undoes the header and line writes together. The form stays open with
            ' its data for another try.
            If tran IsNot Nothing Then tran.Rollback()
            MsgBox("Error in save :  " & ex.Message.ToString)
            con.Close()
            Exit Sub
        End Try
        frmDone.ShowDialog(Me)

        ' Printing sets rptInvoice's fields and calls its print button handler directly. A
        ' printing error is ignored, because the invoice is already saved.
        If print = "Print" Then
            Try
                picLoading.Visible = True
                rptInvoice.strPrintDefault = False
                rptInvoice.strPrintFrom = "Inv"
                rptInvoice.strInvNo = strInvNo
                rptInvoice.strReptID = strInvRepID
                rptInvoice.strPrintType = strCmpInvType
                rptInvoice.strExport = ""
                rptInvoice.strNameOfRpt = ""
                rptInvoice.btnPrint_Click(Nothing, Nothing)
                picLoading.Visible = False
            Catch ex As Exception
            End Try
        End If
        ' The invoice list is refreshed only when the form was opened from it. The main form's
        ' counts are always refreshed before this form closes.
        If strFrom = "InvList" Then
            frmInvoiceList.txtSearch.Text = ""
            frmInvoiceList.search()
        End If
        frmNewMain.TotalCount()
        frmNewMain.search()
        Me.Close()
    End Sub
#End Region

End Class

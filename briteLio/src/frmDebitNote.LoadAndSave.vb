Imports System.Data.OleDb

Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load order matters. clearData resets the form and fills the combos. The numbering setting is
    ''' read before newDbtNO, which branches on it. loadControls and loadOthControls then move the
    ''' configured fields out of the default panels. EventHandler can only wire what those panels
    ''' hold at that moment. refreshData runs last, so a saved note's number and values replace the
    ''' fresh ones.
    ''' </summary>
    Private Sub frmDebitNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "FT" keeps the supplier handlers quiet while the form is set up.
        strFirstTime = "FT"
        ' A width of 24 with Tag "Left" is the folded state of the totals panel, the same pair
        ' pnlOthrOver_MouseClick sets when it folds.
        pnlOthCotrol.Width = 24
        pnlRightImg.BackgroundImage = My.Resources.ArrowLeft
        pnlRightImg.Tag = "Left"
        strLastInvFlowControl = ""
        ' The two template panels are shown while the layout runs and hidden again once their
        ' configured fields have been moved out.
        flwDefaultGridCntrl.Visible = True
        flwDefOthrCont.Visible = True
        clearData()
        ' Only the exact value "auto" gives automatic numbering in newDbtNO and save. Any other
        ' result, including an empty one when the working year has no setting row, leaves the
        ' number to be typed.
        strDbtNoSettin = GetValuefromID("Dbt_IDSett", "DebitNote_No_Setting", "Dbt_Setting_Year='" & StrQuoteReplace(strInvYear) & "'")
        newDbtNO()

        ' In "TExp" mode the save-and-print button and menu item are taken away, leaving plain
        ' save.
        If strModeDtls = "TExp" Then
            btnSavePri.Visible = False
            SavePrintToolStripMenuItem.Enabled = False
        End If
        ' The line fields must be placed before the header and totals fields. Both calls reuse the
        ' shared sqlselect command and clear its parameters after filling.
        loadControls()
        loadOthControls()
        ' ListItems makes the suggestions come from the combo's own items, so they follow whatever
        ' comboFill or txtParti_LostFocus last loaded.
        txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtParti.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems
        flwDefaultGridCntrl.Visible = False
        flwDefOthrCont.Visible = False
        ' Called once here. Each call adds another set of subscriptions, and controls added to the
        ' panels later would get no handlers.
        EventHandler()
        ' For a new note strDbtNo is blank and refreshData only re-enables the supplier box. For a
        ' saved note it fills everything from the database.
        refreshData()

        ' The header grid mirrors dgvPurOrd's column order and widths, so sorting is switched off
        ' to keep its columns fixed.
        For x As Integer = 0 To dgvHeader.Columns.Count - 1
            dgvHeader.Columns(x).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' loadOthControls grows flwInvNo by 23 per visible header field from 0. Three fields give
        ' 69, and 51 + 69 = 120 is below 152, so 152 is used. Five fields give 115, and 51 + 115 =
        ' 166. iCustHeight is also how lblCustTitle_MouseClick recognises the open supplier
        ' section.
        If 51 + flwInvNo.Size.Height < 152 Then
            iCustHeight = 152
        Else
            iCustHeight = 51 + flwInvNo.Size.Height
        End If
        pnlCust.Size = New System.Drawing.Size(pnlCust.Size.Width, iCustHeight)
        ' Cleared only after the layout and refreshData, so the supplier handlers stay quiet
        ' through loading.
        strFirstTime = ""
        ' The last enabled, visible header field ends the Enter navigation of the supplier section.
        For i As Integer = flwInvNo.Controls.Count - 1 To 0 Step -1
            If Not flwInvNo.Controls(i).GetType.ToString.Contains("Label") Then
                If flwInvNo.Controls(i).Enabled And flwInvNo.Controls(i).Visible Then
                    ' txtCustTab_KeyDown (Enter) and txt_PreviewKeyDown (Tab) compare the sender's
                    ' name with this one to fold the supplier section.
                    strLastInvFlowControl = flwInvNo.Controls(i).Name.ToString
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the next debit note number ("auto" numbering) or opens txtDbt for a typed one, and
    ''' the last number of the working year.
    ''' </summary>
    Private Sub newDbtNO()
        ' a1 receives the pieces of a number split on "-". The code reads a1(1), so a number used
        ' in the non-prefix case needs at least one "-".
        Dim sMAxVal, a1() As String
        ' yrPrefix decides how numbers are shown. "True" shows the whole stored number. Any other
        ' value shows only the part after the first "-", so "X-15" shows as "15".
        yrPrefix = GetValuefromID("Dbt_YrPreFix", "Company_Details_tb", "CompId=" & strCmpId)
        If strDbtNoSettin = "auto" Then
            txtDbt.Enabled = False
            Dim getNewIdVal As New getValueYearPreID.getInvoiceYearID
            ' The full number goes into lblPoNo, which save uses as the Dbt_No of a new note.
            ' txtDbt is disabled so the shown number can't be changed.
            lblPoNo.Text = getNewIdVal.getInvoiceYearIDByYear(constr, "Dbt_Id", "Dbt_No", "DebitNote_Details_tb", "DebitNote_No_Setting", strInvYear, "Dbt_StartId", "Dbt_Setting_Year")
            If Not yrPrefix = "True" Then
                a1 = lblPoNo.Text.ToString.Split("-")
                txtDbt.Text = a1(1)
            Else
                txtDbt.Text = lblPoNo.Text
            End If
        Else
            ' With typed numbering the box starts empty. save then builds lblPoNo as the working
            ' year, a hyphen and the typed text.
            txtDbt.Enabled = True
            txtDbt.Text = ""
        End If
        ' The subquery takes the highest Dbt_Id of the working year, and the outer query returns
        ' that row's Dbt_No. A year with no notes gives an empty string and a blank label.
        sMAxVal = GetValuefromID("Dbt_No", "DebitNote_Details_tb", "Dbt_Id= (select Max(Dbt_Id) from DebitNote_Details_tb where InvYear='" & StrQuoteReplace(strInvYear) & "') and InvYear='" & StrQuoteReplace(strInvYear) & "'")
        If sMAxVal = "" Then
            lblLastDbtNo.Text = ""
        ElseIf Not yrPrefix = "True" Then
            a1 = sMAxVal.ToString.Split("-")
            lblLastDbtNo.Text = "Last Dbt. Created. : " & a1(1)
        Else
            lblLastDbtNo.Text = "Last Dbt. Created. : " & sMAxVal
        End If
    End Sub

    ''' <summary>
    ''' Puts the form into the blank state of a new note: empty supplier, bill, lines and line
    ''' fields, zeroed money boxes, today's dates, and combos refilled from their tables.
    ''' </summary>
    Private Sub clearData()
        ' Row sizing is fixed here. dgvOrdOth_CellFormatting switches its own grid to auto-sizing
        ' only when needed.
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
        ' The delivery combo offers values from the Dispatch_through column of saved debit notes
        ' but starts with nothing selected.
        comboFill(cmbDelType, "Dispatch_through", "DebitNote_Details_tb", "")
        cmbDelType.SelectedIndex = -1
        cmbDelType.Text = ""
        ' The bill list is emptied. refreshData refills it with the bills of the chosen supplier's
        ' GRNs.
        cmbBillNo.Items.Clear()
        cmbBillNo.Text = ""
        txtDbt.Text = ""
        txtNote.Text = ""
        dgvPurOrd.Rows.Clear()
        dgvOrdOth.Rows.Clear()
        ' Every field of the line-entry template is blanked, including those that loadControls
        ' later shows.
        For Each ctl As Control In flwDefaultGridCntrl.Controls
            ctl.Text = ""
        Next
        txtParti.SelectedIndex = -1
        cmbUnit.SelectedIndex = -1
        ' This exact text, spelling included, is also what txt_KeyPress puts back into txtOth
        ' after each committed line.
        txtOth.Text = "Other Chages"
        ' Zero advance and balance give calcROundOffTax a defined starting point, since it
        ' subtracts txtAdvance from the rounded total.
        txtAdvance.Text = "0"
        txtBalance.Text = "0"
        txtRndof.Text = "0"
        comboFill(cmbCustNM, "Supplier_Name", "Supplier_Details_tb", "")
        cmbCustNM.SelectedIndex = -1
        comboFill(cmbUnit, "Unit_Name", "Unit_Dtls", "")
        cmbUnit.SelectedIndex = -1
        comboFill(txtParti, "Product_Name", "Product_Details_tb", "")
        getTaxClearance()

        Try
            ' The pickers get their full range back before Value is set. A range narrowed earlier
            ' could otherwise reject today's date with an exception.
            dtpDateDt.MinDate = DateTimePicker.MinimumDateTime
            dtpDateDt.MaxDate = DateTimePicker.MaximumDateTime
            dtpOrdrDt.MinDate = DateTimePicker.MinimumDateTime
            dtpOrdrDt.MaxDate = DateTimePicker.MaximumDateTime
        Catch ex As Exception
        End Try
        dtpDateDt.Value = Date.Today
        dtpOrdrDt.Value = Date.Today
        ' The bill date starts equal to the note date. refreshData replaces it only when the saved
        ' Bill_Date is not null.
        dtpBillDt.Value = dtpDateDt.Value
    End Sub

#Region "Loading Controls"
    ''' <summary>
    ''' Builds the item-line fields and the matching grid columns from the rows of
    ''' DbtGrd_AlignCumFormulaSetting_tb for the debit note report id, in DbtGrd_Set_Id order. A
    ''' formula is kept as the text of a hidden label placed before its field.
    ''' </summary>
    Private Sub loadControls()
        ' All work sits in one Try. A failure on any row stops the layout there, and the catch
        ' only clears the shared command's parameters.
        Try
            flwCotrl.Controls.Clear()
            Dim sqLAdp As New OleDbDataAdapter
            Dim sqLDset As New DataSet
            ' Every column of both grids is hidden first, so only columns named by a settings row
            ' become visible. dgvHeader is indexed with dgvPurOrd's column count, so it needs at
            ' least as many columns.
            For k As Integer = 0 To dgvPurOrd.ColumnCount - 1
                dgvPurOrd.Columns(k).Visible = False
                dgvHeader.Columns(k).Visible = False
            Next k
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "select * from DbtGrd_AlignCumFormulaSetting_tb where RepId=? order by DbtGrd_Set_Id"
            ' OLE DB binds "?" by position. Val turns a non-numeric report id into 0.
            sqlselect.Parameters.AddWithValue("?", Val(strDbtRepID))
            sqLAdp.SelectCommand = sqlselect
            sqLAdp.Fill(sqLDset, "DbtGrdformula")
            sqlselect.Parameters.Clear()
            con.Close()
            For k As Integer = 0 To sqLDset.Tables(0).Rows.Count - 1
                Dim r As DataRow = sqLDset.Tables(0).Rows(k)
                Dim strCtl As String = r("DbtGrd_TextNm").ToString.Trim
                Dim strHiddenFormula As String = r("DbtGrd_HiddenFormula").ToString
                Dim bVisible As Boolean = CBool(r("DbtGrd_Visible"))
                Dim iWidth As Integer = CInt(Val(r("DbtGrd_TextWidth").ToString))
                Dim strCaptn As String = r("DbtGrd_CustomizedText").ToString
                If strCaptn = "" Then strCaptn = r("DbtGrd_ColumnNm").ToString

                ' A formula is kept only when it is neither "No Formula" nor empty. Its hidden
                ' label sits in flwCotrl just before the field, and STRChngVale finds it by type,
                ' not by name.
                If Not (strHiddenFormula = "No Formula" Or strHiddenFormula = "") Then
                    Dim lbltest As New Label
                    lbltest.Name = "lbl" & k
                    lbltest.Text = strHiddenFormula
                    lbltest.Visible = False
                    flwCotrl.Controls.Add(lbltest)
                End If
                ' DbtGrd_TextNm must name a control in flwDefaultGridCntrl. An unknown name leaves
                ' ctl as Nothing, ctl.Width then throws, and the remaining rows are not laid out.
                Dim ctl As Control = flwDefaultGridCntrl.Controls(strCtl)
                If TypeOf ctl Is TextBox Then
                    DirectCast(ctl, TextBox).MaxLength = CInt(Val(r("DbtGrd_CharWidth").ToString))
                ElseIf TypeOf ctl Is ComboBox Then
                    DirectCast(ctl, ComboBox).MaxLength = CInt(Val(r("DbtGrd_CharWidth").ToString))
                End If
                ctl.Width = iWidth
                ctl.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                ' A control has one parent, so adding it here moves it out of the template panel.
                ' flwCotrl therefore ends up in DbtGrd_Set_Id order, and that order becomes the
                ' tab order below.
                flwCotrl.Controls.Add(ctl)
                ctl.Visible = bVisible

                ' "P" and "H" plus DbtGrd_ColNm name the line-grid column and its header twin.
                Dim ColName As String = "P" & r("DbtGrd_ColNm").ToString
                ' For example, DbtGrd_ColNm "5" gives the columns "P5" in dgvPurOrd and "H5" in
                ' dgvHeader.
                Dim HColName As String = "H" & r("DbtGrd_ColNm").ToString
                ' Giving both grids display index k keeps the grid columns in the same order as
                ' the entry fields above them.
                dgvPurOrd.Columns(ColName).DisplayIndex = k
                dgvHeader.Columns(HColName).DisplayIndex = k
                dgvPurOrd.Columns(ColName).HeaderText = strCaptn
                dgvHeader.Columns(HColName).HeaderText = strCaptn
                dgvPurOrd.Columns(ColName).Visible = bVisible
                dgvHeader.Columns(HColName).Visible = bVisible
                dgvPurOrd.Columns(ColName).Width = iWidth
                dgvHeader.Columns(HColName).Width = iWidth

                ' Only the two named data types get a key filter. Any other value leaves the field
                ' unfiltered.
                If r("DbtGrd_DataType").ToString = "Alpha Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                ElseIf r("DbtGrd_DataType").ToString = "Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                End If
            Next
            sqLDset.Tables(0).Rows.Clear()
            ' The two ID boxes are hidden and appended after all configured fields. They carry the
            ' product and unit IDs into each line without taking part in Enter navigation.
            txtProdID.Visible = False
            txtUnitId.Visible = False
            flwCotrl.Controls.Add(txtProdID)
            flwCotrl.Controls.Add(txtUnitId)
            ' TabIndex is made equal to each control's position. txt_KeyPress adds to TabIndex and
            ' uses the sum as an index into flwCotrl.Controls, so the two must stay equal.
            For I As Integer = 0 To flwCotrl.Controls.Count - 1
                flwCotrl.Controls(I).TabIndex = I
            Next I
            ' Both grids get the same width, 45 wider than the item panel, so their columns line
            ' up.
            dgvHeader.Size = New Point(pnlParti.Width + 45, dgvHeader.Height)
            dgvPurOrd.Size = New Point(pnlParti.Width + 45, dgvPurOrd.Height)
        Catch ex As Exception
            ' The shared command's parameters are cleared so the next user of sqlselect does not
            ' inherit stale values.
            sqlselect.Parameters.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the total fields and the header fields from Dbt_AlignCumFormulaSetting_tb. The rows
    ''' up to and including txtRndof go to the totals panel flwOthCtrl, later rows to the header
    ''' panel flwInvNo. A formula is kept as the text of a hidden check box in flwOthCtrl.
    ''' </summary>
    Private Sub loadOthControls()
        ' blnOth switches rows from the totals panel to the header panel. intMaxLen and strMaxLbl
        ' track the longest caption among visible header fields.
        Dim blnOth As Boolean = False
        Dim intMaxLen As Integer = 0
        Dim strMaxLbl As String = ""
        ' The header panel starts at height 0 and grows only for visible header fields, which
        ' feeds iCustHeight in the Load handler.
        flwInvNo.Size = New Size(369, 0)
        Try
            Dim sqlGetInfo As New OleDbDataAdapter
            Dim dstGetInfo As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "select * from Dbt_AlignCumFormulaSetting_tb where RepId=? order by Dbt_Set_Id"
            sqlselect.Parameters.AddWithValue("?", Val(strDbtRepID))
            sqlGetInfo.SelectCommand = sqlselect
            sqlGetInfo.Fill(dstGetInfo, "DbtFormula")
            sqlselect.Parameters.Clear()
            con.Close()
            For intCnt As Integer = 0 To dstGetInfo.Tables(0).Rows.Count - 1
                Dim r As DataRow = dstGetInfo.Tables(0).Rows(intCnt)
                Dim strX As String = r("Dbt_TextNm").ToString.Trim
                ' The label name comes from the field name with its first three characters
                ' replaced by "lbl", so "txtRndof" pairs with "lblRndof".
                Dim strLblNm As String = strX.Substring(3).Insert(0, "lbl")
                Dim strForm As String = r("Dbt_HiddenFormula").ToString
                Dim strLbl As String = r("Dbt_CustomizedText").ToString
                If strLbl = "" Then strLbl = r("Dbt_ColumnNm").ToString
                Dim bVisible As Boolean = CBool(r("Dbt_Visible"))
                Dim blblVisible As Boolean = CBool(r("Dbt_lblVisible"))
                ' Formulas for totals are held as hidden check boxes, as STROthFormula picks out
                ' controls whose type name contains "Check".
                If Not (strForm = "No Formula" Or strForm = "") Then
                    Dim chkBox As New CheckBox
                    chkBox.Name = "chk" & intCnt
                    chkBox.Text = strForm
                    chkBox.Visible = False
                    flwOthCtrl.Controls.Add(chkBox)
                End If
                ' Both the field and its label must exist in flwDefOthrCont. A missing one makes a
                ' later member access throw and ends the layout.
                Dim ctl As Control = flwDefOthrCont.Controls(strX)
                Dim lbl As Control = flwDefOthrCont.Controls(strLblNm)
                If TypeOf ctl Is TextBox Then
                    DirectCast(ctl, TextBox).MaxLength = CInt(Val(r("Dbt_CharWidth").ToString))
                ElseIf TypeOf ctl Is ComboBox Then
                    DirectCast(ctl, ComboBox).MaxLength = CInt(Val(r("Dbt_CharWidth").ToString))
                End If
                ' txtInvOth shows the configured caption as its text, which save stores as
                ' Other_ChrNm.
                If strX = "txtInvOth" Then ctl.Text = strLbl
                lbl.AutoSize = False
                lbl.Width = CInt(Val(r("Dbt_lblWidth").ToString))
                lbl.Text = strLbl
                ctl.Width = CInt(Val(r("Dbt_TextWidth").ToString))
                ctl.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                ' Rows before and including txtRndof go to the totals panel, the rest to the
                ' header panel.
                If blnOth Then
                    flwInvNo.Controls.Add(lbl)
                    flwInvNo.Controls.Add(ctl)
                    If bVisible Then
                        ' Each visible header field adds 23, so four visible fields give the panel
                        ' a height of 92.
                        flwInvNo.Size = New Size(369, 23 + flwInvNo.Height)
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
                lbl.Visible = blblVisible
                ' The flag is set after txtRndof has been placed, so txtRndof itself stays in the
                ' totals panel.
                If strX = "txtRndof" Then blnOth = True
                If r("Dbt_DataType").ToString = "Alpha Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                ElseIf r("Dbt_DataType").ToString = "Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                End If
            Next
            dstGetInfo.Tables(0).Rows.Clear()
            ' TabIndex equals position in both panels. txtCustTab_KeyDown relies on this when it
            ' indexes flwInvNo.Controls by TabIndex plus an offset.
            For i As Integer = 0 To flwInvNo.Controls.Count - 1
                flwInvNo.Controls(i).TabIndex = i
            Next
            For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
                flwOthCtrl.Controls(i).TabIndex = i
            Next
            ' Header labels whose text lacks "Dt. :" take the width of the label with the longest
            ' caption, so the fields after them start at one column.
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
    ''' Loads a saved debit note (strDbtNo) into the form for editing. Nothing happens for a new
    ''' one.
    ''' </summary>
    Private Sub refreshData()
        ' The supplier box is enabled here for both new and saved notes.
        cmbCustNM.Enabled = True
        If strDbtNo = "" Then Exit Sub
        Try
            Dim sqlAdp As New OleDbDataAdapter
            Dim sqlDst As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            ' Dbt_No is bound by position. Rows(0) below throws when no note has this number, and
            ' the catch leaves the form blank.
            sqlselect.CommandText = "Select * from DebitNote_Details_tb i, Supplier_Details_tb c Where i.Supplier_ID=c.Supplier_ID and Dbt_No=?"
            sqlselect.Parameters.AddWithValue("?", strDbtNo)
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "Dbt_tb")
            Dim r As DataRow = sqlDst.Tables("Dbt_tb").Rows(0)
            cmbCustNM.Text = r("Supplier_Name").ToString
            lblcustID.Text = r("c.Supplier_ID").ToString
            If yrPrefix <> "True" Then
                ' The same "-" split as newDbtNO. A saved number "X-15" shows as "15" unless
                ' yrPrefix is "True".
                txtDbt.Text = strDbtNo.Split("-")(1)
            Else
                txtDbt.Text = strDbtNo
            End If
            lblPoNo.Text = strDbtNo
            ' A saved note's number can't be changed, as save uses strDbtNo as the key for its
            ' update.
            txtDbt.Enabled = False
            dtpDateDt.Value = CDate(r("Dbt_Date"))
            Dim strBillNo As String = r("Bill_No").ToString
            ' Only bills of GRNs booked for this supplier are listed. The saved bill number is
            ' then set as text, even if it is no longer in that list.
            comboFill(cmbBillNo, "Bill_No", "GRN_Details_tb", "Supplier_ID=" & Val(lblcustID.Text))
            cmbBillNo.Text = strBillNo
            ' The product list is limited to products received on the saved bill, the same rule
            ' txtParti_LostFocus uses for sizes.
            comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select gd.Prod_Id from GRN_Oth_Details gd, GRN_Details_tb g where g.GRN_No=gd.GRN_No and  g.Bill_No='" & StrQuoteReplace(strBillNo) & "')")
            ' A null bill date leaves the picker at the value clearData gave it.
            If Not IsDBNull(r("Bill_Date")) Then dtpBillDt.Value = CDate(r("Bill_Date"))
            cmbDelType.Text = r("Dispatch_through").ToString
            txtInvTotAmt.Text = r("Dbt_Tot_Amt").ToString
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
            txtNote.Text = r("Dbt_Note").ToString
            txtCustm.Text = r("Dbt_Cust1").ToString
            txtCustm2.Text = r("Dbt_Cust2").ToString
            txtCustm3.Text = r("Dbt_Cust3").ToString
            txtCustm4.Text = r("Dbt_Cust4").ToString
            ' The tables are cleared so the next Fill starts empty. The parameters are kept, so
            ' strDbtNo stays bound to the "?" of the next query.
            sqlDst.Tables.Clear()

            ' Lines come back in Dbt_Oth_ID order, the order in which save inserted them.
            sqlselect.CommandText = "Select * from DebitNote_Oth_Details Where Dbt_No=? order by Dbt_Oth_ID"
            sqlAdp.SelectCommand = sqlselect
            sqlAdp.Fill(sqlDst, "Dbt_Oth")
            For Each o As DataRow In sqlDst.Tables("Dbt_Oth").Rows
                ' Val makes an empty or non-numeric product ID "0", so each lookup below still
                ' gets a numeric condition.
                Dim strPrdId As String = Val(o("Prod_Id").ToString)
                Dim strProdNm As String = GetValuefromID("Product_Name", "Product_Details_tb", "Prod_Id=" & strPrdId)
                ' The description is rebuilt from the current product record in the same four-part
                ' format cmbSize_LostFocus builds for txtSubHead.
                Dim strDes As String = strProdNm & ", " & GetValuefromID("Product_Description", "Product_Details_tb", "Prod_Id=" & strPrdId) & ", " & GetValuefromID("Prod_Type", "Product_Details_tb", "Prod_Id=" & strPrdId) & ", " & GetValuefromID("Prod_Location", "Product_Details_tb", "Prod_Id=" & strPrdId)
                Dim strSize As String = GetValuefromID("Product_size1", "Product_Details_tb", "Prod_Id=" & strPrdId)
                ' The unit name is looked up from the saved Unit_Id, which also goes into column
                ' 31, where save reads the unit.
                Dim strUnit As String = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & Val(o("Unit_Id").ToString))
                ' The values follow the grid's column order, as the row double-click reads them back.
                dgvPurOrd.Rows.Add(strProdNm, strDes, o("Qty").ToString, strUnit, o("Per").ToString, o("Rate").ToString, o("Dis_Per").ToString, o("Dis_Amt").ToString, o("P_F_Charg").ToString, o("Ass_Value").ToString,
                                   o("Tax_Name1").ToString, o("Tax_Per1").ToString, o("Tax_Amt1").ToString, o("Tax_Name3").ToString, o("Tax_Per3").ToString, o("Tax_Amt3").ToString, o("Tax_Name2").ToString, o("Tax_Per2").ToString, o("Tax_Amt2").ToString,
                                   o("Other_ChrNm").ToString, o("Other_Amt").ToString, o("Dbt_Amt").ToString, "", "", "", "", "", "", "", "", "",
                                   o("Unit_Id").ToString, o("Dbt_Oth_ID").ToString, "", "", o("Prod_Id").ToString, strSize, "", "Y", o("Item_Code").ToString)
            Next
            sqlDst.Tables.Clear()
            sqlselect.Parameters.Clear()
            ' The connection is closed before custDetails runs, and custDetails may use it.
            con.Close()
            custDetails()
            ' custDetails puts the supplier's current tax rates in; the saved ones stay.
            txtInvTaxPer1.Text = r("Tax_Per1").ToString
            txtInvTaxPer2.Text = r("Tax_Per2").ToString
            txtInvTaxPer3.Text = r("Tax_Per3").ToString
        Catch ex As Exception
            sqlselect.Parameters.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Attaches the Enter/Tab navigation, the line handler and the section toggles. Run once per
    ''' form, as each AddHandler adds another subscription.
    ''' </summary>
    Private Sub EventHandler()
        ' Enter navigation runs on KeyUp, even though the handler's name says KeyDown.
        AddHandler cmbCustNM.KeyUp, AddressOf txtCustTab_KeyDown
        AddHandler cmbCustNM.GotFocus, AddressOf Validation.txt_GotFocus
        AddHandler cmbCustNM.LostFocus, AddressOf Validation.txt_LostFocus
        ' Header fields get Enter navigation, a Tab check for the last field, and the shared focus
        ' handlers.
        For i As Integer = 0 To flwInvNo.Controls.Count - 1
            AddHandler flwInvNo.Controls(i).KeyUp, AddressOf txtCustTab_KeyDown
            AddHandler flwInvNo.Controls(i).PreviewKeyDown, AddressOf txt_PreviewKeyDown
            AddHandler flwInvNo.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwInvNo.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' Every key release in a line field goes to txt_KeyPress. It recalculates the line
        ' formulas, and on Enter it moves on or commits the line.
        For i As Integer = 0 To flwCotrl.Controls.Count - 1
            AddHandler flwCotrl.Controls(i).KeyUp, AddressOf txt_KeyPress
            AddHandler flwCotrl.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwCotrl.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' Any key release in the totals panel recalculates the totals and the round-off.
        For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
            AddHandler flwOthCtrl.Controls(i).KeyUp, AddressOf txtOth_KeyUp
        Next
        ' The total amount can't be typed, as it comes from the line grid.
        txtInvTotAmt.Enabled = False

        ' The start state is the supplier section open and the item section folded at 28. These
        ' colours and arrows match those lblCustTitle_MouseClick sets for that state.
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

        ' All eight title and arrow targets share one toggle, so a click on any of them opens one
        ' section and folds the other.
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
    ''' Only Enter acts. On the last header field it folds the supplier section. Otherwise it
    ''' selects the next usable field of flwInvNo.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            If sender.Name.ToString = strLastInvFlowControl Then
                lblCustTitle_MouseClick(Me, Nothing)
                Exit Sub
            End If
            ' The scan tries TabIndex + 1, + 2, and so on, skipping labels and hidden or disabled
            ' fields. For a field at 3 with a label at 4 and a field at 5, it selects 5.
            Dim i As Integer = 1
            Do
                Dim TabIndIn As Integer = CType(Val(sender.TabIndex) + i, Integer)
                ' cmbCustNM is not in flwInvNo, so its TabIndex is ignored and the scan starts at
                ' index 0.
                If sender.Name.ToString = "cmbCustNM" Then TabIndIn = i - 1
                ' Running past the last control throws, the catch ends the scan, and focus stays
                ' where it was.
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
        If e.KeyCode = Keys.Tab AndAlso sender.Name.ToString = strLastInvFlowControl Then
            ' Passing "TabKey" as sender makes the toggle focus txtFoc instead of the first line
            ' field.
            lblCustTitle_MouseClick("TabKey", Nothing)
        End If
    End Sub

    Private Sub txtOth_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Totals and round-off are recalculated on every key release, not only on Enter.
        STROthFormula()
    End Sub

    ''' <summary>
    ''' Enter moves to the next field; on the last field of the line it checks the compulsory
    ''' fields and the quantity, then adds the line (or updates the row being edited).
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Formulas run before the Enter check, so computed fields follow each keystroke.
        STRChngVale()
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            Dim j As Integer = 1
            While True
                ' Hidden formula labels are skipped because their Visible is False. The scan ends
                ' at the next visible, enabled control, or when an index out of range throws.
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
            ' Only Enter in the field named strName commits the line. lblCustTitle_MouseClick sets
            ' strName to the last enabled, visible line field when the item section opens.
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
                ' Only visible settings rows are checked, in DbtGrd_Set_Id order. The first
                ' compulsory field found blank is reported and focused, and nothing is added.
                cmd.CommandText = "Select DbtGrd_CustomizedText,DbtGrd_Compulsary,DbtGrd_ColumnNm,DbtGrd_TextNm from DbtGrd_AlignCumFormulaSetting_tb where DbtGrd_Visible='True' and RepId=? Order by DbtGrd_Set_Id asc"
                cmd.Parameters.AddWithValue("?", Val(strDbtRepID))
                da.SelectCommand = cmd
                da.Fill(ds, "DbtGrdAlign_tb")
                con.Close()
                For Each r As DataRow In ds.Tables("DbtGrdAlign_tb").Rows
                    Dim strCol As String = r("DbtGrd_CustomizedText").ToString
                    If Trim(strCol) = "" Then strCol = r("DbtGrd_ColumnNm").ToString
                    If r("DbtGrd_Compulsary").ToString = "Yes" AndAlso Validation.isBlank(flwCotrl.Controls(r("DbtGrd_TextNm").ToString).Text) Then
                        frmMessgage.lblMessage.Text = "Please Enter " & strCol
                        frmMessgage.ShowDialog(Me)
                        flwCotrl.Controls(r("DbtGrd_TextNm").ToString).Select()
                        Exit Sub
                    End If
                Next
            Catch ex As Exception
                ' A failure while reading the settings is shown to the user and stops the commit.
                frmMessgage.lblMessage.Text = ex.Message
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End Try
            ' Val turns a blank or non-numeric quantity into 0, so it is rejected with the
            ' negative values.
            If Val(txtQty.Text) <= 0 Then
                frmMessgage.lblMessage.Text = "Please Enter Valid Qty"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' Column 35 holds the product ID. The row being edited is skipped, so re-saving a line
            ' with its own product passes. Any other row with the same ID is reported by its
            ' 1-based number.
            For i As Integer = 0 To dgvPurOrd.Rows.Count - 1
                If i <> iCurRow AndAlso dgvPurOrd.Item(35, i).Value.ToString = txtProdID.Text Then
                    frmMessgage.lblMessage.Text = "You Already Entered Product on row " & (i + 1).ToString
                    frmMessgage.ShowDialog(Me)
                    Exit Sub
                End If
            Next
            ' iCurRow equal to 13494 appends a new row. Any other value is the index of the row
            ' being edited.
            If iCurRow = 13494 Then
                ' The values follow the grid columns: 0 to 30 the fields, 31 the unit ID, 33
                ' basicCost, 35 the product ID, 36 the size, 38 "Y", 39 the product code. A "Y" in
                ' column 38 lets btnRemv_Click delete the row.
                dgvPurOrd.Rows.Add(txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtDisPer.Text, txtDisAmt.Text, txtPkg.Text, txtAssVal.Text, txtTaxNM1.Text, txtTaxPer1.Text, txtTaxAmt1.Text, txtTaxNM3.Text, txtTaxPer3.Text, txtTaxAmt3.Text, txtTaxNM2.Text, txtTaxPer2.Text, txtTaxAmt2.Text, txtOth.Text, txtOthAmt.Text, txtGrdTot.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text, "", basicCost.Text, "", txtProdID.Text, cmbSize.Text, "", "Y", txtProdCode.Text)
            Else
                ' An edit rewrites columns 0 to 31 and then 35, 36 and 39. Columns 32 (the saved
                ' Dbt_Oth_ID), 33, 34, 37 and 38 keep their earlier values.
                Dim vals() As String = {txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtDisPer.Text, txtDisAmt.Text, txtPkg.Text, txtAssVal.Text, txtTaxNM1.Text, txtTaxPer1.Text, txtTaxAmt1.Text, txtTaxNM3.Text, txtTaxPer3.Text, txtTaxAmt3.Text, txtTaxNM2.Text, txtTaxPer2.Text, txtTaxAmt2.Text, txtOth.Text, txtOthAmt.Text, txtGrdTot.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text}
                For c As Integer = 0 To vals.Length - 1
                    dgvPurOrd.Item(c, iCurRow).Value = vals(c)
                Next
                dgvPurOrd.Item(35, iCurRow).Value = txtProdID.Text
                dgvPurOrd.Item(36, iCurRow).Value = cmbSize.Text
                dgvPurOrd.Item(39, iCurRow).Value = txtProdCode.Text
            End If
            txtUnitId.Text = ""
            basicCost.Text = ""
            ' Every non-label field is blanked, including the hidden ID boxes. The formula labels
            ' keep their text, and txtOth gets its default caption back.
            For i As Integer = 0 To flwCotrl.Controls.Count - 1
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then Continue For
                If flwCotrl.Controls(i).Name = "txtOth" Then
                    flwCotrl.Controls(i).Text = "Other Chages"
                Else
                    flwCotrl.Controls(i).Text = ""
                End If
            Next
            ' Back to add mode, so the next commit appends a row.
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
        ' A formula such as "|txtAssVal|=|txtQty|*|txtRate|-|txtDisAmt|" with 10, 12.50 and 5
        ' builds "10*12.5-5". Evaluator1.Eval gives 120, which is written as "120.00". A token
        ' like "~100" adds the literal 100. Formulas run in control order, so one that reads
        ' another formula's target sees the new value only if it comes later.
        Try
            For i As Integer = 0 To flwCotrl.Controls.Count - 1
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then
                    Dim strArr As String() = flwCotrl.Controls(i).Text.Split("="c)
                    Dim strFor As String = ""
                    ' Only the text after the first "=" is read. The leading and trailing pipes
                    ' give empty tokens, which are skipped.
                    For Each strStr As String In strArr(1).Split("|"c)
                        If strStr = "" Then
                        ElseIf strStr = "+" Or strStr = "-" Or strStr = "*" Or strStr = "/" Or strStr = "%" Or strStr = "(" Or strStr = ")" Then
                            strFor = strFor & strStr
                        ElseIf strStr.StartsWith("~") Then
                            strFor = strFor & strStr.Split("~"c)(1)
                        Else
                            ' A token that names no control in flwCotrl makes this throw, and the
                            ' catch silently skips this formula and all the ones after it.
                            strFor = strFor & Val(flwCotrl.Controls(strStr).Text)
                        End If
                    Next
                    Dim solution As String = Evaluator1.Eval(strFor).ToString()
                    ' The pipes are stripped from the target name, and the result is stored with
                    ' two decimals.
                    flwCotrl.Controls(strArr(0).Replace("|", "")).Text = Format(Val(solution), "0.00")
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works out the debit note totals from the formulas held by the hidden check boxes of
    ''' flwOthCtrl, then rounds the grand total.
    ''' </summary>
    Friend Sub STROthFormula()
        Try
            For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
                ' The same formula rules as STRChngVale, but over the hidden check boxes of the
                ' totals panel, with fields looked up in flwOthCtrl.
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
                            strFor = strFor & Val(flwOthCtrl.Controls(strStr).Text)
                        End If
                    Next
                    Dim solution As String = Evaluator1.Eval(strFor).ToString()
                    flwOthCtrl.Controls(strArr(0).Replace("|", "")).Text = Format(Val(solution), "0.00")
                End If
            Next
        Catch ex As Exception
        End Try
        ' Rounding runs even when a formula failed, using whatever txtInvGrdTot holds. "1234.56"
        ' gives a round-off of 0.44 and a total of 1235.
        calcROundOffTax(Val(txtInvGrdTot.Text))
    End Sub

#Region " Panel Display/hide coding..."
    ''' <summary>
    ''' Folds the supplier section and opens the item section, or the other way round. The section
    ''' heights are the state: 28 is folded, 386 the open item section.
    ''' </summary>
    Private Sub lblCustTitle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The panel heights are the only state. An open supplier section (iCustHeight) is folded
        ' and the item section opened. An open item section (386) is folded and the supplier
        ' section reopened. If neither holds, nothing changes.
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
            ' Focus goes to txtFoc when the Tab key started the toggle, otherwise to the first
            ' control of flwCotrl. A failure leaves focus where it was.
            Try
                If sender.ToString = "TabKey" Then
                    txtFoc.Select()
                Else
                    flwCotrl.Controls(0).Select()
                End If
            Catch ex As Exception
            End Try
            ' Scanning back from the end gives strName the last enabled, visible line field, the
            ' only one where Enter commits a line in txt_KeyPress.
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
            ' Reopening the supplier section returns focus to the supplier name, the start of
            ' header navigation.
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
        ' The Tag string is the state. "Right" means the panel is open at 237 and gets folded. Any
        ' other tag opens it.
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

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' Only the exact text "True" asks for confirmation. Me.Close then fires FormClosing, which
        ' reads the same strClickbtn, so the "Ok" given here lets it through without a second
        ' prompt.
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
            ' Without confirmation the form closes directly, and FormClosing lets it go too.
            Me.Close()
        End If
    End Sub

    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        ' txtUnitId follows the chosen unit name and becomes column 31 of the line, which save
        ' writes as Unit_Id. A name with no match leaves it blank.
        txtUnitId.Text = GetValuefromID("Unit_Id", "Unit_Dtls", "Unit_Name='" & StrQuoteReplace(Trim(cmbUnit.Text)) & "'")
    End Sub

#Region "Save Data "
    ''' <summary>
    ''' Checks supplier, number, compulsory header fields (the bill among them) and lines, then
    ''' writes DebitNote_Details_tb and DebitNote_Oth_Details in one transaction. "Print" prints
    ''' through rptDebitNote afterwards.
    ''' </summary>
    Private Sub save(ByVal print As String)
        ' For a new note with typed numbering, the key is built here. Typing "15" gives the
        ' working year, a hyphen and "15".
        If strDbtNoSettin <> "auto" And strDbtNo = "" Then
            lblPoNo.Text = strInvYear & "-" & txtDbt.Text
        End If
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        ' Each failed check opens the supplier section if it is folded, shows the message, focuses
        ' the field and stops the save.
        If isBlank(cmbCustNM.Text) = True Or lblcustID.Text = "" Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Select Supplier Name"
            frmMessgage.ShowDialog(Me)
            cmbCustNM.Select()
            Exit Sub
        End If
        If isBlank(txtDbt.Text) = True Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Enter Debit Note No."
            frmMessgage.ShowDialog(Me)
            txtDbt.Select()
            Exit Sub
        End If
        ' The duplicate check applies only to new notes. An edit keeps its own number.
        If strDbtNo = "" AndAlso isNoPresent("Dbt_No", "DebitNote_Details_tb", "Dbt_No='" & StrQuoteReplace(lblPoNo.Text) & "'") = True Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Debit Note Number Already Exist!" & vbNewLine & " Please Enter Different Debit Note Number"
            frmMessgage.ShowDialog(Me)
            txtDbt.Select()
            Exit Sub
        End If
        ' Compulsory header and total fields are looked up in the header panel first, then the
        ' totals panel. Names found in neither are skipped, and a failure while reading the
        ' settings lets the save go on.
        Try
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "Select Dbt_CustomizedText,Dbt_Compulsary,Dbt_ColumnNm,Dbt_TextNm from Dbt_AlignCumFormulaSetting_tb where Dbt_Visible='True' and RepId=? Order by Dbt_Set_Id asc"
            cmd.Parameters.AddWithValue("?", Val(strDbtRepID))
            da.SelectCommand = cmd
            da.Fill(ds, "DbtAlign_tb")
            con.Close()
            For Each r As DataRow In ds.Tables("DbtAlign_tb").Rows
                Dim strCol As String = r("Dbt_CustomizedText").ToString
                If Trim(strCol) = "" Then strCol = r("Dbt_ColumnNm").ToString
                Dim ctl As Control = flwInvNo.Controls(r("Dbt_TextNm").ToString)
                If ctl Is Nothing Then ctl = flwOthCtrl.Controls(r("Dbt_TextNm").ToString)
                If r("Dbt_Compulsary").ToString = "Yes" AndAlso ctl IsNot Nothing AndAlso isBlank(ctl.Text) Then
                    If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
                    frmMessgage.lblMessage.Text = "Please Enter " & strCol
                    frmMessgage.ShowDialog(Me)
                    ctl.Select()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
        End Try
        If dgvPurOrd.Rows.Count = 0 Then
            ' Here the supplier section is folded if it is open, so the empty item section is the
            ' one shown.
            If pnlCust.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Enter Debit Note Details"
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        ' The totals are worked out as the grid's Paint does, also when the grid has not been painted yet.
        dgvInvoicePrevious_Paint(dgvPurOrd, Nothing)

        Dim tran As OleDbTransaction = Nothing
        ' A new note is saved under lblPoNo, an edit under its loaded number. IIf evaluates both
        ' sides, and both are plain strings here.
        Dim strSaveNo As String = IIf(strDbtNo = "", lblPoNo.Text, strDbtNo)
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tran = con.BeginTransaction()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            cmd.Transaction = tran
            ' hdr follows strCols one to one for 29 values, and the 30th is the login ID. Insert
            ' adds the number and year, giving 32 placeholders. Update adds the number for its
            ' WHERE, giving 31. Dates are stored as text in strSaveAcDtFormat.
            Dim hdr() As Object = {Val(lblcustID.Text), Format(dtpDateDt.Value, strSaveAcDtFormat), Trim(cmbBillNo.Text), Format(dtpBillDt.Value, strSaveAcDtFormat), Trim(cmbDelType.Text),
                Val(txtInvTotAmt.Text), Val(txtInvDisPer.Text), Val(txtIInvDisAmt.Text), Val(txtInvPkg.Text), Val(txtSub.Text), Trim(txtInvTaxNm1.Text), Val(txtInvTaxPer1.Text), Val(txtInvTaxAmt1.Text), Trim(txtInvTaxNM2.Text), Val(txtInvTaxPer2.Text), Val(txtInvTaxAmt2.Text), Trim(txtInvTaxNM3.Text), Val(txtInvTaxPer3.Text), Val(txtInvTaxAmt3.Text),
                Trim(txtInvOth.Text), Val(txtInvOthAmt.Text), Val(txtInvGrdTot.Text), Val(txtRndof.Text), Trim(txtNote.Text), txtCustm.Text, txtCustm2.Text, txtCustm3.Text, txtCustm4.Text, Val(strDbtRepID), Val(strLoginID)}
            Const strCols As String = "Supplier_ID,Dbt_Date,Bill_No,Bill_Date,Dispatch_through,Dbt_Tot_Amt,Dis_Per,Dis_Amt,P_F_Charg,Sub_Total,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,Grd_Amt,Round_Off,Dbt_Note,Dbt_Cust1,Dbt_Cust2,Dbt_Cust3,Dbt_Cust4,RepId"
            For Each v As Object In hdr
                cmd.Parameters.AddWithValue("?", v)
            Next
            ' This parameter is Dbt_No in the insert and the WHERE key in the update. It sits
            ' after the login ID in both.
            cmd.Parameters.AddWithValue("?", strSaveNo)
            If strDbtNo = "" Then
                cmd.Parameters.AddWithValue("?", strInvYear)
                ' strCurrDate is spliced into the SQL as the CreationDate value and is not a
                ' parameter.
                cmd.CommandText = "insert into DebitNote_Details_tb (" & strCols & ",CreatedBy,Dbt_No,InvYear,CreationDate) values(" & String.Join(",", Enumerable.Repeat("?", hdr.Length + 2)) & "," & strCurrDate & ")"
            Else
                cmd.CommandText = "update DebitNote_Details_tb set " & String.Join("=?,", strCols.Split(","c)) & "=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where Dbt_No=?"
            End If
            ' Anything other than exactly one affected row, such as an update of a number that no
            ' longer exists, throws and rolls back the transaction.
            If cmd.ExecuteNonQuery() <> 1 Then Throw New Exception("Debit Note " & strSaveNo & " not found")

            ' The lines are written again as a whole, so an edit keeps exactly the grid's lines.
            cmd.Parameters.Clear()
            ' The same command runs the delete and then each insert. Clearing the parameters
            ' before each row keeps every row at exactly 23 positional values.
            cmd.Parameters.AddWithValue("?", strSaveNo)
            cmd.CommandText = "delete from DebitNote_Oth_Details where Dbt_No=?"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into DebitNote_Oth_Details (Dbt_No,Prod_Id,Qty,Unit_Id,Per,Rate,Dis_Per,Dis_Amt,P_F_Charg,Ass_Value,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name3,Tax_Per3,Tax_Amt3,Tax_Name2,Tax_Per2,Tax_Amt2,Other_ChrNm,Other_Amt,Dbt_Amt,Item_Code) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            For j As Integer = 0 To dgvPurOrd.Rows.Count - 1
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", strSaveNo)
                ' Appending "" turns an empty cell into "", and Val makes it 0.
                cmd.Parameters.AddWithValue("?", Val(dgvPurOrd.Item(35, j).Value & ""))
                ' Grid columns 2 to 21 map to Qty through Dbt_Amt in the insert's order. Column 3
                ' holds the unit name, so the unit ID from column 31 is sent in its place.
                For c As Integer = 2 To 21
                    Dim v As String = dgvPurOrd.Item(c, j).Value & ""
                    If c = 3 Then
                        cmd.Parameters.AddWithValue("?", Val(dgvPurOrd.Item(31, j).Value & ""))
                    ElseIf c = 10 Or c = 13 Or c = 16 Or c = 19 Then
                        cmd.Parameters.AddWithValue("?", v)
                    Else
                        cmd.Parameters.AddWithValue("?", Val(v))
                    End If
                Next
                cmd.Parameters.AddWithValue("?", dgvPurOrd.Item(39, j).Value & "")
                cmd.ExecuteNonQuery()
            Next
            tran.Commit()
            con.Close()
            ' After commit the form holds the saved number, so another save of the same form would
            ' update this note.
            strDbtNo = strSaveNo
        Catch ex As Exception
            ' Any failure rolls back both tables together, shows the message and keeps the form
            ' open with its data.
            MsgBox("Error in save :  " & ex.Message.ToString)
            If tran IsNot Nothing Then tran.Rollback()
            con.Close()
            Exit Sub
        End Try
        frmDone.ShowDialog(Me)

        ' Printing sets rptDebitNote's public fields and calls its print handler directly. A print
        ' failure does not undo the save.
        If print = "Print" Then
            Try
                picLoading.Visible = True
                rptDebitNote.strPrintDefault = False
                rptDebitNote.strPrintFrom = "Dbt"
                rptDebitNote.strDbtNo = strDbtNo
                rptDebitNote.strReptID = strDbtRepID
                rptDebitNote.strPrintType = strCmpInvType
                rptDebitNote.strExport = ""
                rptDebitNote.strNameOfRpt = ""
                rptDebitNote.btnPrint_Click(Nothing, Nothing)
                picLoading.Visible = False
            Catch ex As Exception
            End Try
        End If
        ' The list form is refreshed only when this form was opened from it. The main form's count
        ' and search are refreshed in every case.
        If strFrom = "DbtList" Then
            frmDebitNoteList.txtSearch.Text = ""
            frmDebitNoteList.search()
        End If
        frmNewMain.TotalCount()
        frmNewMain.search()
        ' Closing goes through FormClosing. With strAllwEsc "True", the form closes only if
        ' frmMessgage.strClickbtn holds "Ok" at that moment.
        Me.Close()
    End Sub
#End Region

End Class

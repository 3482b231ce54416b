Imports System.Data.OleDb

Partial Public Class frmGRNDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The GRN number: the next "year-n" of GRN_Details_tb from GRN_No_Setting in auto mode, typed
    ''' otherwise; the label shows the last GRN of the year.
    ''' </summary>
    Private Sub newPONO()
        Dim sMAxVal, a1() As String
        ' The year-prefix setting decides whether txtGRN and the last-GRN label show the full
        ' "year-n" or only n.
        yrPrefix = GetValuefromID("GRN_YrPrefix", "Company_Details_tb", "CompId=" & strCmpId)
        If strPONoSettin = "auto" Then
            txtGRN.Enabled = False
            Dim getNewIdVal As New getValueYearPreID.getInvoiceYearID
            ' In auto mode, lblPoNo holds the full number that will be saved. txtGRN only displays
            ' it and cannot be edited.
            lblPoNo.Text = getNewIdVal.getInvoiceYearIDByYear(constr, "GRNID", "GRN_No", "GRN_Details_tb", "GRN_No_Setting", strInvYear, "GRN_StartId", "GRN_Setting_Year")
            If Not yrPrefix = "True" Then
                a1 = lblPoNo.Text.ToString.Split("-")
                ' Without the prefix, only the part after the first "-" is shown. For a number
                ' "W-12", txtGRN reads 12.
                txtGRN.Text = a1(1)
            Else
                txtGRN.Text = lblPoNo.Text
            End If
        Else
            txtGRN.Enabled = True
            ' In manual mode the user types only n. save later builds lblPoNo as strInvYear & "-"
            ' & txtGRN.
            txtGRN.Text = ""
        End If
        ' Takes the GRN_No of the highest GRNID within the working year. An empty result means no
        ' GRN exists for that year yet.
        sMAxVal = GetValuefromID("GRN_No", "GRN_Details_tb", "GRNID= (select Max(GRNID) from GRN_Details_tb where InvYear='" & StrQuoteReplace(strInvYear) & "') and InvYear='" & StrQuoteReplace(strInvYear) & "'")
        If sMAxVal = "" Then
            lblLastPurNo.Text = ""
        ElseIf Not yrPrefix = "True" Then
            a1 = sMAxVal.ToString.Split("-")
            lblLastPurNo.Text = "Last GRN Created. : " & a1(1)
        Else
            lblLastPurNo.Text = "Last GRN Created. : " & sMAxVal
        End If
    End Sub

    ''' <summary>
    ''' Builds the item-line fields and the grid columns. A GRN receives purchase-order lines, so the
    ''' line layout is the order's (POGrd_AlignCumFormulaSetting_tb for strPORepID); the header and
    ''' totals layout (loadOthControls) is the GRN's own, for the company's GRN report id.
    ''' </summary>
    Private Sub loadControls()
        strGRNRptId = strGRNRepID
        Try
            flwCotrl.Controls.Clear()
            Dim sqLAdp As New OleDbDataAdapter
            Dim sqLDset As New DataSet
            ' Every column of both grids is hidden first, so only the columns listed in the
            ' settings become visible. dgvHeader is indexed with dgvPurOrd's column count, so it
            ' needs at least as many columns.
            For k As Integer = 0 To dgvPurOrd.ColumnCount - 1
                dgvPurOrd.Columns(k).Visible = False
                dgvHeader.Columns(k).Visible = False
            Next k
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.Parameters.Clear()
            sqlselect.CommandText = "select * from POGrd_AlignCumFormulaSetting_tb where RepId=? order by PurGrd_Set_Id"
            sqlselect.Parameters.AddWithValue("?", Val(strPORepID))
            sqLAdp.SelectCommand = sqlselect
            sqLAdp.Fill(sqLDset, "POGrdformula")
            sqlselect.Parameters.Clear()
            con.Close()
            ' Rows arrive in PurGrd_Set_Id order. Position k sets both the fields' order in
            ' flwCotrl and the grids' DisplayIndex, so field and column stay aligned.
            For k As Integer = 0 To sqLDset.Tables(0).Rows.Count - 1
                Dim r As DataRow = sqLDset.Tables(0).Rows(k)
                Dim strCtl As String = r("PurGrd_TextNm").ToString.Trim
                Dim strHiddenFormula As String = r("PurGrd_HiddenFormula").ToString
                Dim bVisible As Boolean = CBool(r("PurGrd_Visible"))
                Dim iWidth As Integer = CInt(Val(r("PurGrd_TextWidth").ToString))
                Dim strCaptn As String = r("PurGrd_CustomizedText").ToString
                If strCaptn = "" Then strCaptn = r("PurGrd_ColumnNm").ToString
                ' A formula row adds an invisible label named "lbl" & k whose Text is the formula.
                ' STRChngVale later finds these labels by type and evaluates them.
                If Not (strHiddenFormula = "No Formula" Or strHiddenFormula = "") Then
                    Dim lbltest As New Label
                    lbltest.Name = "lbl" & k
                    lbltest.Text = strHiddenFormula
                    lbltest.Visible = False
                    flwCotrl.Controls.Add(lbltest)
                End If
                ' The field control is looked up by the name stored in PurGrd_TextNm. Adding it to
                ' flwCotrl moves it out of flwDefaultGridCntrl, since a WinForms control has one
                ' parent.
                Dim ctl As Control = flwDefaultGridCntrl.Controls(strCtl)
                If TypeOf ctl Is TextBox Then
                    DirectCast(ctl, TextBox).MaxLength = CInt(Val(r("PurGrd_CharWidth").ToString))
                ElseIf TypeOf ctl Is ComboBox Then
                    DirectCast(ctl, ComboBox).MaxLength = CInt(Val(r("PurGrd_CharWidth").ToString))
                End If
                ctl.Width = iWidth
                ctl.ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                flwCotrl.Controls.Add(ctl)
                ctl.Visible = bVisible
                ' Grid columns are named "P" (dgvPurOrd) or "H" (dgvHeader) plus PurGrd_ColNm.
                ' Both grids must contain a column of that name for each settings row.
                Dim ColName As String = "P" & r("PurGrd_ColNm").ToString
                Dim HColName As String = "H" & r("PurGrd_ColNm").ToString
                dgvPurOrd.Columns(ColName).DisplayIndex = k
                dgvHeader.Columns(HColName).DisplayIndex = k
                dgvPurOrd.Columns(ColName).HeaderText = strCaptn
                dgvHeader.Columns(HColName).HeaderText = strCaptn
                dgvPurOrd.Columns(ColName).Visible = bVisible
                dgvHeader.Columns(HColName).Visible = bVisible
                dgvPurOrd.Columns(ColName).Width = iWidth
                dgvHeader.Columns(HColName).Width = iWidth
                ' The key filter follows the data type. Types other than "Alpha Numeric" and
                ' "Numeric" get no filter.
                If r("PurGrd_DataType").ToString = "Alpha Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress
                ElseIf r("PurGrd_DataType").ToString = "Numeric" Then
                    AddHandler ctl.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                End If
            Next
            sqLDset.Tables(0).Rows.Clear()
            txtProdID.Visible = False
            txtUnitId.Visible = False
            txtRQty.Visible = False
            ' The hidden product id, unit id and quantity fields go in last. txt_KeyPress and the
            ' formulas can still reach them by name, and they stay after every visible field.
            flwCotrl.Controls.Add(txtProdID)
            flwCotrl.Controls.Add(txtUnitId)
            flwCotrl.Controls.Add(txtRQty)
            ' TabIndex is set to each control's position in flwCotrl. txt_KeyPress and
            ' lblCustTitle_MouseClick depend on this, since they use TabIndex as an index into
            ' flwCotrl.Controls.
            For I As Integer = 0 To flwCotrl.Controls.Count - 1
                flwCotrl.Controls(I).TabIndex = I
            Next I
            ' Both grids are sized to the item panel's width plus 45.
            dgvHeader.Size = New Point(pnlParti.Width + 45, dgvHeader.Height)
            dgvPurOrd.Size = New Point(pnlParti.Width + 45, dgvPurOrd.Height)
        Catch ex As Exception
            sqlselect.Parameters.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Attaches the Enter/Tab navigation, the line handler and the section toggles. Run once per
    ''' form, as each AddHandler adds another subscription.
    ''' </summary>
    Private Sub EventHandler()
        ' cmbCustNM gets the same Enter handler as the header fields. txtCustTab_KeyDown treats it
        ' specially and starts at index 0 of flwInvNo.
        AddHandler cmbCustNM.KeyUp, AddressOf txtCustTab_KeyDown
        AddHandler cmbCustNM.GotFocus, AddressOf Validation.txt_GotFocus
        AddHandler cmbCustNM.LostFocus, AddressOf Validation.txt_LostFocus
        For i As Integer = 0 To flwInvNo.Controls.Count - 1
            AddHandler flwInvNo.Controls(i).KeyUp, AddressOf txtCustTab_KeyDown
            AddHandler flwInvNo.Controls(i).PreviewKeyDown, AddressOf txt_PreviewKeyDown
            AddHandler flwInvNo.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwInvNo.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' Only the controls already in flwCotrl get handlers, so loadControls must run first. Each
        ' key release there recomputes the line formulas.
        For i As Integer = 0 To flwCotrl.Controls.Count - 1
            AddHandler flwCotrl.Controls(i).KeyUp, AddressOf txt_KeyPress
            AddHandler flwCotrl.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwCotrl.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        ' Any key release in the totals panel recomputes the totals through STROthFormula.
        For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
            AddHandler flwOthCtrl.Controls(i).KeyUp, AddressOf txtOth_KeyUp
        Next
        ' txtPurTotAmt cannot be edited here; its value comes from STROthFormula.
        txtPurTotAmt.Enabled = False
        ' The PO list is offered only where GRNs follow purchase orders.
        txtPO.Enabled = (strGRNRequired = "True")

        ' The form starts with the supplier section open and the item section folded to 28.
        ' lblCustTitle_MouseClick recognises this as the state from which it opens the items.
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

        ' All eight headers and arrows share one toggle handler, so a click on any of them flips
        ' the two sections.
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
    ''' Works out the line formulas: each hidden label in flwCotrl holds "target=expr", tokens split
    ''' by "|"; operators stay, "~x" is the literal x, any other token is a field's Val(Text).
    ''' </summary>
    Friend Sub STRChngVale()
        ' Example: a label with Text "|txtAssVal|=|txtQty|*|txtRate|", Qty 4 and Rate 2.5. The
        ' split by "|" gives "", txtQty, *, txtRate, "". That builds "4*2.5", and txtAssVal
        ' receives "10.00".
        Try
            ' Labels are evaluated in flwCotrl order. A formula sees another formula's target
            ' already updated in this pass only if its label comes later.
            For i As Integer = 0 To flwCotrl.Controls.Count - 1
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then
                    Dim strArr As String() = flwCotrl.Controls(i).Text.Split("="c)
                    Dim strFor As String = ""
                    For Each strStr As String In strArr(1).Split("|"c)
                        If strStr = "" Then
                        ElseIf strStr = "+" Or strStr = "-" Or strStr = "*" Or strStr = "/" Or strStr = "%" Or strStr = "(" Or strStr = ")" Then
                            strFor = strFor & strStr
                        ElseIf strStr.StartsWith("~") Then
                            strFor = strFor & strStr.Split("~"c)(1)
                        Else
                            ' Val turns an empty or non-numeric field into 0, so blank inputs
                            ' count as zero.
                            strFor = strFor & Val(flwCotrl.Controls(strStr).Text)
                        End If
                    Next
                    Dim ecval As New Evaluator()
                    ' An exception anywhere ends the whole pass, so formulas after the failing one
                    ' keep their previous results.
                    Dim solution As String = ecval.Eval(strFor).ToString()
                    flwCotrl.Controls(strArr(0).Replace("|", "")).Text = Format(Val(solution), "0.00")
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works out the GRN totals from the formulas held by the hidden check boxes of flwOthCtrl, then
    ''' rounds the grand total.
    ''' </summary>
    Friend Sub STROthFormula()
        Try
            ' Each check box in flwOthCtrl whose type name contains "Check" is read as a formula
            ' in the same "target=|a|op|b|" form as the line formulas.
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
        ' This sits outside the Try, so round-off runs on the current grand total even when a
        ' formula failed.
        calcROundOffTax(Val(txtPurGrdTot.Text))
    End Sub

    ''' <summary>
    ''' The "GRN number/serial" code of a new line, which ties its item codes (dgvOrdOth SrCode) to it.
    ''' </summary>
    Private Function newLineSrNo() As String
        ' Scans column 37 of every row for the largest number after the last "/". With codes "N/1"
        ' and "N/3" the new code ends in /4. Empty codes count as 0.
        Dim iNo As Integer = 0
        For i As Integer = 0 To dgvPurOrd.Rows.Count - 1
            Dim s() As String = (dgvPurOrd.Item(37, i).Value & "").Split("/"c)
            If Val(s(s.Length - 1)) > iNo Then iNo = Val(s(s.Length - 1))
        Next
        ' When editing a saved GRN, strGRNNo is the prefix. For a new GRN, the number in lblPoNo
        ' is used instead.
        Return IIf(strGRNNo <> "", strGRNNo, lblPoNo.Text) & "/" & (iNo + 1).ToString
    End Function

    ''' <summary>
    ''' Enter moves to the next field; on the last field of the line it checks the quantity and the
    ''' product, then adds the line (or updates the row being edited).
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Formulas are recomputed on every key release in a line field, before the Enter check, so
        ' the results follow the typing.
        STRChngVale()
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            ' Moves to the next visible, enabled control by TabIndex. When none is left, the index
            ' runs past the collection and the caught exception ends the search.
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
            ' Only Enter on strName, the last editable field set by lblCustTitle_MouseClick, goes
            ' on to check and commit the line.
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
                cmd.CommandText = "Select PurGrd_CustomizedText,PurGrd_Compulsary,PurGrd_ColumnNm,PurGrd_TextNm from POGrd_AlignCumFormulaSetting_tb where PurGrd_Visible='True' and RepId=? Order by PurGrd_Set_Id asc"
                cmd.Parameters.AddWithValue("?", Val(strPORepID))
                da.SelectCommand = cmd
                da.Fill(ds, "PurGridAlign_tb")
                con.Close()
                For Each r As DataRow In ds.Tables("PurGridAlign_tb").Rows
                    Dim strCol As String = r("PurGrd_CustomizedText").ToString
                    If Trim(strCol) = "" Then strCol = r("PurGrd_ColumnNm").ToString
                    ' Only visible settings rows marked "Yes" are compulsory. The first blank one
                    ' gets the message and the focus, and the line is not added.
                    If r("PurGrd_Compulsary").ToString = "Yes" AndAlso Validation.isBlank(flwCotrl.Controls(r("PurGrd_TextNm").ToString).Text) Then
                        frmMessgage.lblMessage.Text = "Please Enter " & strCol
                        frmMessgage.ShowDialog(Me)
                        flwCotrl.Controls(r("PurGrd_TextNm").ToString).Select()
                        Exit Sub
                    End If
                Next
            Catch ex As Exception
                frmMessgage.lblMessage.Text = ex.Message
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End Try
            If Val(txtQty.Text) <= 0 Then
                frmMessgage.lblMessage.Text = "Please Enter Valid Qty"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' A product may appear only once in the grid. The row being edited (iCurRow) is
            ' skipped, so saving it unchanged does not count as a duplicate.
            For i As Integer = 0 To dgvPurOrd.Rows.Count - 1
                If i <> iCurRow AndAlso dgvPurOrd.Item(35, i).Value & "" = txtProdID.Text Then
                    frmMessgage.lblMessage.Text = "You Already Entered Product on row " & (i + 1).ToString
                    frmMessgage.ShowDialog(Me)
                    Exit Sub
                End If
            Next
            ' When iCurRow holds 13494 a new row is appended; any other value is taken as the
            ' index of the row to overwrite.
            If iCurRow = 13494 Then
                ' Columns 0 to 31 are the fields, and 32 to 34 are left empty. Then come 35
                ' product id, 36 size, 37 line code from newLineSrNo, 38 "Y" and 39 RQty; save
                ' reads 31, 35 and 37 by these positions.
                dgvPurOrd.Rows.Add(txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtDisPer.Text, txtDisAmt.Text, txtPkg.Text, txtAssVal.Text, txtTaxNM1.Text, txtTaxPer1.Text, txtTaxAmt1.Text, txtTaxNM2.Text, txtTaxPer2.Text, txtTaxAmt2.Text, txtTaxNM3.Text, txtTaxPer3.Text, txtTaxAmt3.Text, txtOth.Text, txtOthAmt.Text, txtGrdTot.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text, "", "", "", txtProdID.Text, cmbSize.Text, newLineSrNo(), "Y", txtRQty.Text)
            Else
                ' An edited row gets columns 0 to 31 plus 35, 36 and 39 rewritten. Its line code
                ' (37) and column 38 stay, so item codes tied to it stay attached.
                Dim vals() As String = {txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtDisPer.Text, txtDisAmt.Text, txtPkg.Text, txtAssVal.Text, txtTaxNM1.Text, txtTaxPer1.Text, txtTaxAmt1.Text, txtTaxNM2.Text, txtTaxPer2.Text, txtTaxAmt2.Text, txtTaxNM3.Text, txtTaxPer3.Text, txtTaxAmt3.Text, txtOth.Text, txtOthAmt.Text, txtGrdTot.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text}
                For c As Integer = 0 To vals.Length - 1
                    dgvPurOrd.Item(c, iCurRow).Value = vals(c)
                Next
                dgvPurOrd.Item(35, iCurRow).Value = txtProdID.Text
                dgvPurOrd.Item(36, iCurRow).Value = cmbSize.Text
                dgvPurOrd.Item(39, iCurRow).Value = txtRQty.Text
            End If
            txtUnitId.Text = ""
            For i As Integer = 0 To flwCotrl.Controls.Count - 1
                ' The hidden formula labels are skipped so their formulas survive the reset. Every
                ' other field, hidden ones included, is cleared.
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then Continue For
                If flwCotrl.Controls(i).Name = "txtOth" Then
                    flwCotrl.Controls(i).Text = "Other Chages"
                Else
                    flwCotrl.Controls(i).Text = ""
                End If
            Next
            ' Resetting to 13494 makes the next commit add a new row again.
            iCurRow = 13494
            dgvPurOrd.Invalidate()
            txtParti.Select()
        Catch ex As Exception
        End Try
    End Sub

#Region "Save Data "
    ''' <summary>
    ''' Checks supplier, number, order and lines, then writes GRN_Details_tb, GRN_Oth_Details and the
    ''' item codes (ItemCode_Details) in one transaction, and marks the lines of the purchase order
    ''' that are now fully received (PO_Flag 'True').
    ''' </summary>
    Private Sub save(ByVal print As String)
        ' For a new GRN in manual mode, the full number is built here. With working year W and 12
        ' typed, lblPoNo becomes "W-12", the same form auto mode produces.
        If strPONoSettin <> "auto" And strGRNNo = "" Then
            lblPoNo.Text = strInvYear & "-" & txtGRN.Text
        End If
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(cmbCustNM.Text) = True Or lblcustID.Text = "" Then
            ' A height of 28 means the supplier section is folded. It is opened so the field named
            ' in the message can be seen and focused.
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Select Supplier Name"
            frmMessgage.ShowDialog(Me)
            cmbCustNM.Select()
            Exit Sub
        End If
        If isBlank(txtGRN.Text) = True Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Enter GRN No."
            frmMessgage.ShowDialog(Me)
            txtGRN.Select()
            Exit Sub
        End If
        ' The duplicate check applies only to a new GRN. An edit keeps its own number, which
        ' already exists.
        If strGRNNo = "" AndAlso isNoPresent("GRN_No", "GRN_Details_tb", "GRN_No='" & StrQuoteReplace(lblPoNo.Text) & "'") = True Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "GRN Number Already Exist!" & vbNewLine & " Please Enter Different GRN Number"
            frmMessgage.ShowDialog(Me)
            txtGRN.Select()
            Exit Sub
        End If
        If strGRNRequired = "True" And isBlank(txtPO.Text) = True Then
            If pnlCust.Height = 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Select PO No."
            frmMessgage.ShowDialog(Me)
            txtPO.Select()
            Exit Sub
        End If
        If dgvPurOrd.Rows.Count = 0 Then
            ' The opposite test: when the item section is folded, the toggle opens it before the
            ' message.
            If pnlCust.Height <> 28 Then lblCustTitle_MouseClick(Me, Nothing)
            frmMessgage.lblMessage.Text = "Please Enter GRN Details"
            frmMessgage.ShowDialog(Me)
            Exit Sub
        End If
        ' Totals are recomputed so the header saved below matches the current lines.
        STROthFormula()

        ' An edit saves under the GRN's existing number; a new GRN uses lblPoNo.
        Dim strSaveNo As String = IIf(strGRNNo = "", lblPoNo.Text, strGRNNo)
        ' Each line's code becomes "GRN number/serial", and its item codes follow it.
        For j As Integer = 0 To dgvPurOrd.Rows.Count - 1
            Dim strOld As String = dgvPurOrd.Item(37, j).Value & ""
            Dim s() As String = strOld.Split("/"c)
            ' A code "OLD/2" under save number N becomes "N/2". A row with no code takes its
            ' position, so row j becomes "N/" & j+1.
            Dim strNew As String = strSaveNo & "/" & IIf(strOld = "", (j + 1).ToString, s(s.Length - 1))
            For k As Integer = 0 To dgvOrdOth.Rows.Count - 1
                If dgvOrdOth.Rows(k).IsNewRow Then Continue For
                ' Item codes are matched on the old code before column 37 is overwritten below.
                ' Reversing these steps would leave the item codes under the old prefix.
                If dgvOrdOth.Item(2, k).Value & "" = strOld And strOld <> "" Then dgvOrdOth.Item(2, k).Value = strNew
            Next
            dgvPurOrd.Item(37, j).Value = strNew
        Next

        Dim tran As OleDbTransaction = Nothing
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tran = con.BeginTransaction()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            cmd.Transaction = tran
            ' hdr follows strCols position by position, with the login id added as a 32nd value.
            ' The OleDb "?" parameters are filled by order, not by name.
            Dim hdr() As Object = {Val(lblcustID.Text), Format(dtpDateDt.Value, strSaveAcDtFormat), Trim(txtPO.Text), Trim(txtOrdr.Text), Format(dtpOrdrDt.Value, strSaveAcDtFormat), Trim(cmbDelType.Text),
                Val(txtPurTotAmt.Text), Val(txtPurDisPer.Text), Val(txtIPurDisAmt.Text), Val(txtPurPkg.Text), Val(txtSub.Text), Trim(txtPurTaxNm1.Text), Val(txtPurTaxPer1.Text), Val(txtPurTaxAmt1.Text), Trim(txtPurTaxNM2.Text), Val(txtPurTaxPer2.Text), Val(txtPurTaxAmt2.Text), Trim(txtPurTaxNM3.Text), Val(txtPurTaxPer3.Text), Val(txtPurTaxAmt3.Text),
                Trim(txtPurOth.Text), Val(txtPurOthAmt.Text), Val(txtPurGrdTot.Text), dGrdTotal, Val(txtRndof.Text), Trim(txtNote.Text), txtCustm.Text, txtCustm2.Text, txtCustm3.Text, txtCustm4.Text, Val(strGRNRptId), Val(strLoginID)}
            Const strCols As String = "Supplier_ID,GRN_Date,PO_No,Bill_No,Bill_Date,DeliveryType,PO_Tot_Amt,Dis_Per,Dis_Amt,P_F_Charg,Sub_Total,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,Grd_Amt,Total_Amt,Round_Off,GRN_Note,GRN_Cust1,GRN_Cust2,GRN_Cust3,GRN_Cust4,RepId"
            For Each v As Object In hdr
                cmd.Parameters.AddWithValue("?", v)
            Next
            ' One parameter list serves both statements. In the insert, the last three values fill
            ' CreatedBy, GRN_No and InvYear. In the update they fill UpdatedBy and then the WHERE
            ' clause's GRN_No and InvYear.
            cmd.Parameters.AddWithValue("?", strSaveNo)
            cmd.Parameters.AddWithValue("?", strInvYear)
            If strGRNNo = "" Then
                cmd.CommandText = "insert into GRN_Details_tb (" & strCols & ",CreatedBy,GRN_No,InvYear,CreationDate) values(" & String.Join(",", Enumerable.Repeat("?", hdr.Length + 2)) & "," & strCurrDate & ")"
            Else
                ' The Join produces "Supplier_ID=?,GRN_Date=?,…,RepId=?", so the column order is
                ' exactly strCols'.
                cmd.CommandText = "update GRN_Details_tb set " & String.Join("=?,", strCols.Split(","c)) & "=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where GRN_No=? and InvYear=?"
            End If
            ' Anything other than one affected row, such as an update that matches no GRN, throws.
            ' The Catch then rolls back the transaction.
            If cmd.ExecuteNonQuery() <> 1 Then Throw New Exception("GRN " & strSaveNo & " not found")

            ' The lines and item codes are written again as a whole, so an edit keeps exactly the grid's.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", strSaveNo)
            cmd.Parameters.AddWithValue("?", strInvYear)
            cmd.CommandText = "delete from GRN_Oth_Details where GRN_No=? and InvYear=?"
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            ' The pattern "N/%" removes the item codes of every line of this GRN, including lines
            ' since removed from the grid.
            cmd.Parameters.AddWithValue("?", strSaveNo & "/%")
            cmd.CommandText = "delete from ItemCode_Details where SrCode like ?"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into GRN_Oth_Details (GRN_No,InvYear,Prod_Id,Qty,Unit_Id,Per,Rate,Dis_Per,Dis_Amt,P_F_Charg,Ass_Value,Tax_Name1,Tax_Per1,Tax_Amt1,Tax_Name2,Tax_Per2,Tax_Amt2,Tax_Name3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,GRN_Amt,GRN_Wdth,GRN_Height,GRN_Depth,GRN_Length,GRN_Cust1,GRN_Cust2,GRN_Cust3,GRN_Cust4,GRN_Cust5,Ord_OtherNo) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' Each line binds GRN_No, InvYear and Prod_Id (column 35), then grid columns 2 to 30,
            ' then the line code. That gives the 33 values the insert lists.
            For j As Integer = 0 To dgvPurOrd.Rows.Count - 1
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", strSaveNo)
                cmd.Parameters.AddWithValue("?", strInvYear)
                cmd.Parameters.AddWithValue("?", Val(dgvPurOrd.Item(35, j).Value & ""))
                For c As Integer = 2 To 30
                    Dim v As String = dgvPurOrd.Item(c, j).Value & ""
                    ' Column 3 holds the unit's name, so the unit id from column 31 is written to
                    ' Unit_Id in its place.
                    If c = 3 Then
                        cmd.Parameters.AddWithValue("?", Val(dgvPurOrd.Item(31, j).Value & ""))
                    ElseIf c = 10 Or c = 13 Or c = 16 Or c = 19 Or c >= 22 Then
                        cmd.Parameters.AddWithValue("?", v)
                    Else
                        cmd.Parameters.AddWithValue("?", Val(v))
                    End If
                Next
                cmd.Parameters.AddWithValue("?", dgvPurOrd.Item(37, j).Value & "")
                cmd.ExecuteNonQuery()
            Next
            ' The grid's blank new-entry row is skipped; every other item-code row is written with
            ' its SrCode.
            cmd.CommandText = "insert into ItemCode_Details (Prod_Id,ItemCode,SrCode) values(?,?,?)"
            For k As Integer = 0 To dgvOrdOth.Rows.Count - 1
                If dgvOrdOth.Rows(k).IsNewRow Then Continue For
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", Val(dgvOrdOth.Item(0, k).Value & ""))
                cmd.Parameters.AddWithValue("?", dgvOrdOth.Item(1, k).Value & "")
                cmd.Parameters.AddWithValue("?", dgvOrdOth.Item(2, k).Value & "")
                cmd.ExecuteNonQuery()
            Next
            ' The order's lines are open ('False') until the GRNs made against it hold their quantity.
            For Each strOrd As String In New String() {Trim(txtPO.Text), strPrePONo}
                If strOrd = "" Then Continue For
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", strOrd)
                cmd.CommandText = "update PO_Oth_Details set PO_Flag='False' where PO_No=?"
                cmd.ExecuteNonQuery()
                ' The second statement has two "?" and both take the order number, so the value is
                ' added a second time.
                cmd.Parameters.AddWithValue("?", strOrd)
                ' A line becomes 'True' when its ordered Qty is at most the sum received across
                ' all GRNs for that order. For example, 10 ordered with 6 and 4 received is True;
                ' with 6 received it stays False. With no receipts the SUM is Null, so the
                ' comparison is not true and the line stays False.
                cmd.CommandText = "update PO_Oth_Details set PO_Flag='True' where PO_No=? and Qty <= (select sum(g.Qty) from GRN_Oth_Details g, GRN_Details_tb h where g.GRN_No=h.GRN_No and h.PO_No=? and g.Prod_Id=PO_Oth_Details.Prod_Id)"
                cmd.ExecuteNonQuery()
            Next
            tran.Commit()
            con.Close()
            ' strGRNNo now names the saved GRN, and printGRN below uses it.
            strGRNNo = strSaveNo
        Catch ex As Exception
            MsgBox("Error in save :  " & ex.Message.ToString)
            If tran IsNot Nothing Then tran.Rollback()
            con.Close()
            Exit Sub
        End Try
        frmDone.ShowDialog(Me)
        ' Printing runs only after a successful commit, with the number just saved.
        If print = "Print" Then frmGRNList.printGRN(New List(Of String) From {strGRNNo}, False)

        If strFrom = "GRNList" Then
            frmGRNList.txtSearch.Text = ""
            frmGRNList.search()
        End If
        ' The main form's totals and list are refreshed before this form closes.
        frmNewMain.TotalCount()
        frmNewMain.search()
        Me.Close()
    End Sub
#End Region

    Private Sub txtCustTab_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Try
            ' Enter on the last header field (strLastInvFlowControl) folds the header and opens
            ' the item section.
            If sender.Name.ToString = strLastInvFlowControl Then
                lblCustTitle_MouseClick(Me, Nothing)
                Exit Sub
            End If
            Dim i As Integer = 1
            Do
                Dim TabIndIn As Integer = CType(Val(sender.TabIndex) + i, Integer)
                ' For cmbCustNM the search starts at flwInvNo index 0 instead of at cmbCustNM's
                ' own TabIndex plus one.
                If sender.Name.ToString = "cmbCustNM" Then TabIndIn = i - 1
                ' Labels and hidden or disabled controls are stepped over. Running past the end
                ' throws, and the empty Catch ends the loop.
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
        ' Tab on the last header field opens the items. Passing "TabKey" makes the toggle focus
        ' txtFoc instead of the first line field.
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
        ' iCustHeight is the open height of the supplier section. If neither this nor the open
        ' item height (386) matches, the click does nothing.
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
                If sender.ToString = "TabKey" Then
                    txtFoc.Select()
                Else
                    flwCotrl.Controls(0).Select()
                End If
            Catch ex As Exception
            End Try
            ' Scans backward for the last visible, enabled non-label field. That field becomes
            ' strName, where Enter commits the line in txt_KeyPress.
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
        ' Tag "Right" means the panel is open, so the click folds it to the 24-pixel strip. Any
        ' other Tag opens it to 237.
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
        ' With strAllwEsc "True", the form closes only after "Ok" in the confirmation; otherwise
        ' it closes at once.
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


End Class

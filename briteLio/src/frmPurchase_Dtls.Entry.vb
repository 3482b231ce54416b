Imports System.Data.OleDb
Imports System.Object
Imports System.Net.Mail
Imports Microsoft.Office.Interop
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Data
Imports System.Drawing.Color
Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes KeyEventArgs, so it reads key codes rather than characters. Every key first
    ''' recalculates the formula fields and folds the side panel. Enter then moves focus onward and,
    ''' on the control named by strName, checks the entry and writes it into dgvPurOrd.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Recalculating on each key keeps the formula fields in step with what has been typed so
        ' far.
        STRChngVale()
        ' Width 24 with the left arrow is the folded side panel. Width 237 with the right arrow,
        ' set below, is the open state. Tag records which state is showing.
        pnlOthCotrol.Width = 24
        pnlRightImg.BackgroundImage = My.Resources.ArrowLeft
        pnlRightImg.Tag = "Left"
        If e.KeyCode = Keys.Enter Then
            If dgvPurOrd.Rows.Count > 0 Then
                Try
                    ' Enter on the third control, with both the second and third empty while the
                    ' grid already has lines, ends line entry. Focus goes to the first enabled
                    ' text control in flwOthCtrl and the side panel opens. sender is late bound,
                    ' and any failure here falls into the empty Catch.
                    If sender.Name = flwCotrl.Controls(2).Name Then

                        If flwCotrl.Controls(1).Text = "" And flwCotrl.Controls(2).Text = "" Then
                            For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
                                ' A control qualifies when its type name contains "Text", so
                                ' labels and check boxes are passed over.
                                If flwOthCtrl.Controls(i).GetType.ToString.Contains("Text") And flwOthCtrl.Controls(i).Enabled = True And flwOthCtrl.Controls(i).Enabled = True Then
                                    flwOthCtrl.Controls(i).Select()
                                    Exit For
                                End If
                            Next
                            pnlOthCotrol.Width = 237
                            pnlRightImg.BackgroundImage = My.Resources.ArrowRight
                            pnlRightImg.Tag = "Right"
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If

            ' Focus moves to the next control by TabIndex, skipping hidden and disabled ones. This
            ' relies on TabIndex matching the position in flwCotrl.Controls. For a sender at
            ' TabIndex 4, with control 5 hidden and control 6 disabled, control 7 is selected.
            ' Past the last control the indexer throws, which ends the search with no selection.
            Try
                Dim j As Integer = 1
                Dim tabInd As Integer
                While True
                    tabInd = CInt(Val(sender.TabIndex) + j)
                    If flwCotrl.Controls(tabInd).Visible = True Then
                        If flwCotrl.Controls(tabInd).Enabled = True Then
                            flwCotrl.Controls(tabInd).Select()
                        Else
                            j = j + 1
                            Continue While
                        End If
                        ' Exit Try leaves the endless loop once a control has been selected.
                        Exit Try
                    Else
                        j = j + 1
                    End If
                End While
            Catch ex As Exception

            End Try
            Try
                ' Only the control named by strName saves the line. On other controls Enter just
                ' moves focus.
                If sender.Name = strName Then
                    If e.KeyCode = Keys.Enter Then
                        frmMessgage.strMsgType = "Info"
                        frmMessgage.strMsgButton = "Diff"
                        frmMessgage.btnClose.Visible = False
                        frmMessgage.btnOk.Visible = True
                        frmMessgage.btnOk.Text = "Ok"
                        Dim cmd As New OleDbCommand
                        Dim da As New OleDbDataAdapter
                        Dim ds As New DataSet
                        Dim j As Integer = 0
                        Dim Compulsary As String
                        Dim Name As String
                        Dim Ptype As String
                        Try
                            If con.State <> ConnectionState.Closed Then
                                con.Close()
                            End If
                            con.Open()
                            cmd.Connection = con
                            ' The settings table name begins with strRevPo, so its value decides
                            ' which table is read. The rows read are those of report strPORepID,
                            ' in setting order.
                            cmd.CommandText = "Select PurGrd_CustomizedText,PurGrd_Compulsary,PurGrd_ColumnNm,PurGrd_TextNm from " & strRevPo & "POGrd_AlignCumFormulaSetting_tb  where  RepId=" & strPORepID & " Order by PurGrd_Set_Id asc"
                            da.SelectCommand = cmd
                            da.Fill(ds, "PurGridAlign_tb")
                            While (j <= ds.Tables("PurGridAlign_tb").Rows.Count - 1)
                                ' PurGrd_TextNm names the control in flwCotrl that the setting
                                ' applies to.
                                Ptype = ds.Tables("PurGridAlign_tb").Rows(j)("PurGrd_TextNm").ToString
                                Name = ""
                                ' The message uses the customized caption when one is set, and
                                ' otherwise the column name.
                                If Trim(ds.Tables("PurGridAlign_tb").Rows(j)("PurGrd_CustomizedText").ToString) = "" Then
                                    Name = ds.Tables("PurGridAlign_tb").Rows(j)("PurGrd_ColumnNm").ToString
                                Else
                                    Name = ds.Tables("PurGridAlign_tb").Rows(j)("PurGrd_CustomizedText").ToString
                                End If
                                Compulsary = ds.Tables("PurGridAlign_tb").Rows(j)("PurGrd_Compulsary").ToString

                                ' Checking stops at the first compulsory field left blank. Its
                                ' message is shown, it gets focus, and nothing is saved.
                                If Compulsary = "Yes" Then
                                    If Validation.isBlank(flwCotrl.Controls.Item(Ptype).Text) Then
                                        frmMessgage.lblMessage.Text = "Please Enter " & Name
                                        frmMessgage.ShowDialog(Me)
                                        flwCotrl.Controls.Item(Ptype).Select()
                                        Exit Sub
                                    End If
                                End If
                                j = j + 1
                            End While

                            ds.Tables("PurGridAlign_tb").Rows.Clear()
                            ds.Dispose()
                            da.Dispose()

                        Catch ex As Exception
                            frmMessgage.lblMessage.Text = ex.Message
                            frmMessgage.ShowDialog(Me)
                            Exit Sub
                        Finally
                            ' Finally also closes the connection on the early exits inside the
                            ' Try.
                            con.Close()
                        End Try
                        ' Val turns empty or non-numeric text into 0, so such quantities are
                        ' refused along with zero and negatives.
                        If Val(txtQty.Text) <= 0 Then
                            frmMessgage.lblMessage.Text = "Please Enter Valid Qty"
                            frmMessgage.ShowDialog(Me)
                            Exit Sub
                        End If

                        ' Column 35 holds the product ID. The line being edited, iCurRow, is
                        ' skipped so it can be saved again with its own product. Editing row index
                        ' 2 with the product held at index 4 is refused with "row 5".
                        For i As Integer = 0 To dgvPurOrd.Rows.Count - 1
                            If i = iCurRow Then
                                Continue For
                            End If
                            If dgvPurOrd.Item(35, i).Value = txtProdID.Text Then
                                frmMessgage.lblMessage.Text = "You Already Entered Product on row " & (i + 1).ToString
                                frmMessgage.ShowDialog(Me)
                                Exit Sub
                            End If
                        Next

                        ' When iCurRow holds 13494 the entry is added as a new line. Any other
                        ' value is the index of the line being edited, which is overwritten in
                        ' place.
                        If iCurRow = 13494 Then
                            Dim strPurMainForm As String = ""
                            ' Values are added by column position, 39 in all. Columns 0 to 31 come
                            ' from the entry fields, 32 is empty, 33 is the basic cost, 34 is
                            ' strPurMainForm (empty here), 35 is the product ID, 36 is the size,
                            ' and 37 and 38 are empty.
                            dgvPurOrd.Rows.Add(txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtDisPer.Text, txtDisAmt.Text, txtPkg.Text, txtAssVal.Text, txtTaxNM1.Text, txtTaxPer1.Text, txtTaxAmt1.Text, txtTaxNM2.Text, txtTaxPer2.Text, txtTaxAmt2.Text, txtTaxNM3.Text, txtTaxPer3.Text, txtTaxAmt3.Text, txtOth.Text, txtOthAmt.Text, txtGrdTot.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text, "", basicCost.Text, strPurMainForm, txtProdID.Text, cmbSize.Text, "", "")

                            ' The side panel opens only after a new line is added.
                            pnlOthCotrol.Width = 237
                            pnlRightImg.BackgroundImage = My.Resources.ArrowRight
                            pnlRightImg.Tag = "Right"

                        Else
                            ' The edit path writes columns 0 to 31, 35 and 36. Columns 32, 33, 34,
                            ' 37 and 38 keep what the line already had.
                            dgvPurOrd(0, iCurRow).Value = txtParti.Text
                            dgvPurOrd(1, iCurRow).Value = txtSubHead.Text
                            dgvPurOrd(2, iCurRow).Value = txtQty.Text
                            dgvPurOrd(3, iCurRow).Value = cmbUnit.Text
                            dgvPurOrd(4, iCurRow).Value = txtPer.Text
                            dgvPurOrd(5, iCurRow).Value = txtRate.Text
                            dgvPurOrd(6, iCurRow).Value = txtDisPer.Text
                            dgvPurOrd(7, iCurRow).Value = txtDisAmt.Text
                            dgvPurOrd(8, iCurRow).Value = txtPkg.Text
                            dgvPurOrd(9, iCurRow).Value = txtAssVal.Text
                            dgvPurOrd(10, iCurRow).Value = txtTaxNM1.Text
                            dgvPurOrd(11, iCurRow).Value = txtTaxPer1.Text
                            dgvPurOrd(12, iCurRow).Value = txtTaxAmt1.Text
                            dgvPurOrd(13, iCurRow).Value = txtTaxNM2.Text
                            dgvPurOrd(14, iCurRow).Value = txtTaxPer2.Text
                            dgvPurOrd(15, iCurRow).Value = txtTaxAmt2.Text
                            dgvPurOrd(16, iCurRow).Value = txtTaxNM3.Text
                            dgvPurOrd(17, iCurRow).Value = txtTaxPer3.Text
                            dgvPurOrd(18, iCurRow).Value = txtTaxAmt3.Text
                            dgvPurOrd(19, iCurRow).Value = txtOth.Text
                            dgvPurOrd(20, iCurRow).Value = txtOthAmt.Text
                            dgvPurOrd(21, iCurRow).Value = txtGrdTot.Text
                            dgvPurOrd(22, iCurRow).Value = txtWdth.Text
                            dgvPurOrd(23, iCurRow).Value = txtHgt.Text
                            dgvPurOrd(24, iCurRow).Value = txtDpth.Text
                            dgvPurOrd(25, iCurRow).Value = txtLen.Text
                            dgvPurOrd(26, iCurRow).Value = txtCol1.Text
                            dgvPurOrd(27, iCurRow).Value = txtCol2.Text
                            dgvPurOrd(28, iCurRow).Value = txtCol3.Text
                            dgvPurOrd(29, iCurRow).Value = txtCol4.Text
                            dgvPurOrd(30, iCurRow).Value = txtCol5.Text
                            dgvPurOrd(31, iCurRow).Value = txtUnitId.Text
                            dgvPurOrd(35, iCurRow).Value = txtProdID.Text
                            dgvPurOrd(36, iCurRow).Value = cmbSize.Text
                        End If
                        txtUnitId.Text = ""
                        basicCost.Text = ""
                        ' Labels are skipped because their text holds the formulas that
                        ' STRChngVale reads. Every other control is emptied, except txtOth, which
                        ' gets its caption text back.
                        For i As Integer = 0 To flwCotrl.Controls.Count - 1
                            If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then
                                Continue For
                            Else
                                If flwCotrl.Controls(i).Name = "txtOth" Then
                                    flwCotrl.Controls(i).Text = "Other Chages"
                                Else
                                    flwCotrl.Controls(i).Text = ""
                                End If
                            End If
                        Next
                        ' Resets to the add value, so the next save adds a new line.
                        iCurRow = 13494
                    End If
                    ' Focus returns to txtParti for the next line.
                    txtParti.Select()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Puts the Tax_Name of the first matching row into cmbName's text. strWhere is appended
    ''' exactly as given, so a filter must supply its own where keyword. Fill opens the closed
    ''' connection and closes it again itself. With no matching row, Rows(0) throws, the Catch
    ''' swallows it, and the combo keeps its text.
    ''' </summary>
    Private Sub TaxDetails(ByVal strWhere As String, ByVal cmbName As System.Windows.Forms.ComboBox)
        Dim sqlComm As New OleDbCommand
        Try
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            sqlComm.Connection = con
            sqlComm.CommandText = "Select * from Tax_Dtls " & strWhere
            da.SelectCommand = sqlComm
            da.Fill(ds, "Tax_Details_tb")
            cmbName.Text = ds.Tables("Tax_Details_tb").Rows(0)("Tax_Name").ToString()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each Label in flwCotrl holds a formula written as "target=expression", with both sides split
    ''' into tokens by "|". In the expression, operators are copied, a token starting with "~" gives
    ''' the literal after the tilde, and any other token names a control whose text is read through
    ''' Val. The built string goes to Evaluator.Eval. The result is written with two decimals into
    ''' the control named by the target tokens joined together.
    ''' </summary>
    Friend Sub STRChngVale()
        strTemp = ""
        Try
            ' Labels are handled in control order. A formula that reads another formula's target
            ' sees this pass's value only if that label comes earlier.
            For i As Integer = 0 To flwCotrl.Controls.Count - 1
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then
                    ' Each label has its own Try, so a formula naming a missing control, or one
                    ' that fails to evaluate, is skipped while the others still run.
                    Try
                    Dim str As String = flwCotrl.Controls.Item(i).Text.ToString()
                    Dim strArr As String() = str.Split("="c)
                    Dim strArr1 As String()
                    Dim strStr As String = ""
                    Dim strFor As String = ""
                    ' Worked example: the label "|txtAssVal|=|txtQty|*|txtRate|" with txtQty 5 and
                    ' txtRate 12.5 builds "5*12.5". That gives 62.5 and sets txtAssVal to 62.50. A
                    ' token "|~100|" would add 100 as it stands.
                    For j As Integer = 0 To strArr(1).ToString().Split("|"c).Length - 1
                        strStr = strArr(1).ToString().Split("|"c)(j)
                        If strStr = "" Then
                            Continue For
                        End If
                        If strStr = "=" Or strStr = "+" Or strStr = "-" Or strStr = "*" Or strStr = "/" Or strStr = "%" Or strStr = "(" Or strStr = ")" Then
                            strFor = strFor & strStr
                        ElseIf strStr.StartsWith("~") Then
                            strArr1 = strStr.Split("~"c)
                            strFor = strFor & strArr1(1)
                        Else
                            ' Val reads only the leading number, so empty or non-numeric text
                            ' counts as 0.
                            strFor = strFor & Val(flwCotrl.Controls(strStr).Text)
                        End If
                    Next
                    Dim ecval As Evaluator = New Evaluator()
                    Dim solution As String = ecval.Eval(strFor).ToString()
                    strStr = ""
                    strFor = ""
                    For j As Integer = 0 To strArr(0).ToString.Split("|"c).Length - 1
                        strFor = strArr(0).ToString().Split("|"c)(j)
                        If strFor = "" Then
                            Continue For
                        Else
                            strStr = strStr & strFor
                        End If
                    Next
                    flwCotrl.Controls.Item(strStr).Text = Format(Val(solution), "0.00")
                    Catch ex As Exception
                    End Try
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same formula scheme to the check boxes in flwOthCtrl, whose text carries the
    ''' formula. Values are read from and written to controls in that panel. One Try wraps the whole
    ''' loop, so the first failing formula stops all the ones after it.
    ''' </summary>
    Friend Sub STROthFormula()
        strTemp = ""
        Try
            For i As Integer = 0 To flwOthCtrl.Controls.Count - 1
                If flwOthCtrl.Controls(i).GetType.ToString.Contains("Check") Then
                    Dim str As String = flwOthCtrl.Controls.Item(i).Text.ToString()
                    Dim strArr As String() = str.Split("="c)
                    Dim strArr1 As String()
                    Dim strStr As String = ""
                    Dim strFor As String = ""
                    For j As Integer = 0 To strArr(1).ToString().Split("|"c).Length - 1
                        strStr = strArr(1).ToString().Split("|"c)(j)
                        If strStr = "" Then
                            Continue For
                        End If
                        If strStr = "=" Or strStr = "+" Or strStr = "-" Or strStr = "*" Or strStr = "/" Or strStr = "%" Or strStr = "(" Or strStr = ")" Then
                            strFor = strFor & strStr
                        ElseIf strStr.StartsWith("~") Then
                            strArr1 = strStr.Split("~"c)
                            strFor = strFor & strArr1(1)
                        Else
                            strFor = strFor & Val(flwOthCtrl.Controls(strStr).Text)
                        End If
                    Next
                    Dim ecval As Evaluator = New Evaluator()
                    Dim solution As String = ecval.Eval(strFor).ToString()
                    strStr = ""
                    strFor = ""
                    For j As Integer = 0 To strArr(0).ToString.Split("|"c).Length - 1
                        strFor = strArr(0).ToString().Split("|"c)(j)
                        If strFor = "" Then
                            Continue For
                        Else
                            strStr = strStr & strFor
                        End If
                    Next
                    flwOthCtrl.Controls.Item(strStr).Text = Format(Val(solution), "0.00")
                End If
            Next
        Catch ex As Exception
        End Try
        ' Runs after the loop whether or not a formula failed. The total is read through Val, so
        ' it is 0 when empty.
        calcROundOffTax(Val(txtPurGrdTot.Text))
    End Sub

    ''' <summary>
    ''' Counts up from 1 while the counter is below the grid's row count. It returns the row count
    ''' as text, or "1" for an empty grid; 5 rows give "5". When passed Nothing, it returns Nothing.
    ''' </summary>
    Private Function AutoNumberRowsForGridView(ByVal dataGridView As System.Windows.Forms.DataGridView)

        If Not dataGridView Is Nothing Then
            Dim row As System.Int32 = 1

            While row <= (dataGridView.Rows.Count - 1)
                row += 1
            End While

            Return row.ToString()
        End If
    End Function

    ''' <summary>
    ''' Resets the purchase form to a blank entry. Grids are emptied, fields cleared, combos
    ''' refilled from the database, and both dates set within the year given by strInvYear.
    ''' </summary>
    Private Sub clearData()
        dgvHeader.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvHeader.AllowUserToResizeRows = False
        dgvPurOrd.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvPurOrd.AllowUserToResizeRows = False
        dgvPurOrd.AllowUserToResizeColumns = False
        picLoading.Visible = False
        VScrollBar.Visible = False
        ' In revised mode, the PO number combo is filled with the existing PO numbers and left
        ' unselected.
        If strRevPo = "Rev_" Then
            comboFill(txtRevPO, "PO_No", "PO_Details_tb", "PO_No<>' '")
            txtRevPO.SelectedIndex = -1
        End If
        cmbCustNM.Text = ""
        txtRevPO.Text = ""
        txtAddr.Text = ""
        txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtParti.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems
        comboFill(cmbDelType, "DeliveryType", "PO_Details_tb", "")
        cmbDelType.Text = ""
        cmbDelType.SelectedItem = -1
        cmbDelType.Text = ""
        txtOrdr.Text = ""
        txtPO.Text = ""
        dgvPurOrd.Rows.Clear()
        cmbCustNM.Text = ""
        txtAddr.Text = ""
        txtParti.Text = ""
        txtSubHead.Text = ""
        txtParti.Text = ""
        txtParti.SelectedIndex = -1
        txtQty.Text = ""
        cmbUnit.Text = ""
        cmbUnit.SelectedIndex = -1
        txtPer.Text = ""
        txtRate.Text = ""
        txtAssVal.Text = ""
        txtDisAmt.Text = ""
        txtPurDisPer.Text = ""
        txtIPurDisAmt.Text = ""
        txtPurDisPer.Text = ""
        txtPkg.Text = ""
        txtPurPkg.Text = ""
        txtOth.Text = ""
        txtPurOth.Text = ""
        txtOthAmt.Text = ""
        txtPurOthAmt.Text = ""
        txtWdth.Text = ""
        txtHgt.Text = ""
        txtDpth.Text = ""
        txtLen.Text = ""
        txtCol1.Text = ""
        txtCol2.Text = ""
        txtCol3.Text = ""
        txtCol4.Text = ""
        txtCol5.Text = ""
        txtUnitId.Text = ""
        comboFill(cmbCustNM, "Supplier_Name", "Supplier_Details_tb", "")
        cmbCustNM.SelectedItem = -1
        comboFill(cmbUnit, "Unit_Name", "Unit_Dtls", "")
        cmbUnit.SelectedItem = -1

        Try
            ' Both pickers are first opened to the full range. Setting a minimum above the current
            ' maximum, or the reverse, throws, and widening first avoids that in either direction.
            dtpDateDt.MinDate = DateTimePicker.MinimumDateTime
            dtpDateDt.MaxDate = DateTimePicker.MaximumDateTime
            dtpOrdrDt.MinDate = DateTimePicker.MinimumDateTime
            dtpOrdrDt.MaxDate = DateTimePicker.MaximumDateTime
            ' & binds looser than -, so the year arithmetic runs before the join. For strInvYear
            ' Y, order dates run from 1 April of Y - 1 to 31 March of Y + 1.
            dtpOrdrDt.MinDate = "01/04/" & Val(strInvYear) - 1
            dtpOrdrDt.MaxDate = "31/03/" & Val(strInvYear) + 1
        Catch ex As Exception
        End Try
        Try
            ' If today falls outside the order date range, this assignment throws and the Catch
            ' puts both pickers at one end of the range.
            dtpDateDt.Value = Date.Today.ToShortDateString()
            dtpOrdrDt.Value = Date.Today.ToShortDateString()
        Catch ex As Exception
            ' From January to March both dates go to 31 March of Y + 1; otherwise they go to 1
            ' April of Y.
            If Date.Today.Month <= 3 Then
                dtpDateDt.Value = "31/03/" & Val(strInvYear) + 1
                dtpOrdrDt.Value = "31/03/" & Val(strInvYear) + 1
            Else
                dtpDateDt.Value = "01/04/" & Val(strInvYear)
                dtpOrdrDt.Value = "01/04/" & Val(strInvYear)
            End If
        End Try
        ' For strType "WO", the particulars list is filled with product names taken from PO lines.
        If strType = "WO" Then
            comboFill(txtParti, "Product_Name", "PO_Oth_Details", "")
        End If
    End Sub
End Class

' Challan line entry on a form: typing in the line fields of flwCotrl recalculates formula-driven
' fields, and Enter moves focus to the next usable field. Enter on the control named by strName
' checks compulsory fields, quantity and duplicate products, then writes the line into dgvChallan
' and resets the entry fields. Whether that write adds or overwrites a row is decided by the
' shared iCurRow. clearData resets the whole form and reloads its lookup lists and date ranges.
' The customer combo's events run custDetails and may offer to create a new customer.
Imports System.Data.OleDb

Partial Public Class frmChallanDetails
    Inherits System.Windows.Forms.Form

    'Purpose     :-Challan Details

    Dim strTemp As String

    ''' <summary>
    ''' Its trimmed text is parsed as a Long to limit the product list to that customer's products.
    ''' When it is empty after custDetails, cmbCustNM_Leave treats the typed name as an unknown
    ''' customer.
    ''' </summary>
    Friend WithEvents lblcustID As System.Windows.Forms.Label
    Friend WithEvents txtAddr As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Written to grid column 18 only when a new row is added, and cleared after each committed
    ''' line.
    ''' </summary>
    Friend WithEvents basicCost As System.Windows.Forms.Label
    Friend WithEvents txtParti As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSize As System.Windows.Forms.ComboBox
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Together with txtProdID it forms the duplicate key checked against grid columns 24 and 20
    ''' before a line is committed.
    ''' </summary>
    Friend WithEvents txtProdCode As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs STRChngVale on every key so computed fields stay current, then handles Enter by moving
    ''' focus and, on the last entry field, committing the line. Any failure in the focus step or
    ''' the commit step is swallowed without a message.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        STRChngVale()
        If e.KeyCode = Keys.Enter Then
            Try
                Dim intInc As Integer
                Dim iProd As Integer
                intInc = 1
                ' flwCotrl is indexed by the sender's TabIndex, so control order in the panel must
                ' match tab order. The loop selects the first later control that is both visible
                ' and enabled. When the index runs past the end, the thrown exception ends the
                ' loop.
                Do
                    iProd = (Val((sender.TabIndex)) + intInc)
                    If flwCotrl.Controls.Item(iProd).Visible = True Then
                        If flwCotrl.Controls.Item(iProd).Enabled = True Then
                            flwCotrl.Controls.Item(iProd).Select()
                        Else
                            intInc = intInc + 1
                            Continue Do
                        End If
                        Exit Do
                    End If
                    intInc = intInc + 1
                Loop

            Catch ex As Exception

            End Try

            ' Only the control named by strName commits the line. Any other field just moves
            ' focus.
            Try
                If sender.Name = strName Then
                    If e.KeyCode = Keys.Enter Then

                        frmMessgage.strMsgType = "Info"
                        frmMessgage.strMsgButton = "Diff"
                        frmMessgage.btnClose.Visible = False
                        frmMessgage.btnOk.Visible = True
                        frmMessgage.btnOk.Text = "Ok"

                        Dim myCmd As OleDbCommand = New OleDbCommand
                        Dim sdap As OleDbDataAdapter = New OleDbDataAdapter
                        Dim sds As DataSet = New DataSet
                        Dim intLoop As Integer = 0
                        Try
                            ' The connection is closed and reopened so the query always runs on a
                            ' freshly opened connection.
                            If con.State <> ConnectionState.Closed Then
                                con.Close()
                            End If
                            con.Open()
                            myCmd.Connection = con
                            ' Reads at most 16 visible field settings for report strChlRepID, in
                            ' Challan_Set_Id order. These give each field's display caption and
                            ' whether it is compulsory.
                            myCmd.CommandText = "Select top 16 Challan_CustomizedText,Challan_Compulsary,Challan_ColumnNm,Challan_TextNm " & _
                            "from Challan_AlignCumFormulaSetting_tb where Challan_Visible='True' and RepId=?  Order by Challan_Set_Id asc"
                            myCmd.Parameters.AddWithValue("?", strChlRepID)

                            sdap.SelectCommand = myCmd
                            sdap.Fill(sds, "ChallanAlign_tb")
                            Dim strCompulsory As String
                            Dim strName As String
                            Dim strFirstName As String

                            For intLoop = 0 To sds.Tables("ChallanAlign_tb").Rows.Count - 1
                                strFirstName = sds.Tables("ChallanAlign_tb").Rows(intLoop).Item("Challan_TextNm").ToString
                                ' Header fields (txtCHNo and the like) also fall in the top 16, but
                                ' they are not line fields in flwCotrl, so they are not checked here.
                                If flwCotrl.Controls.Item(strFirstName) Is Nothing Then Continue For
                                strName = ""
                                ' The message uses the customized caption when one is set;
                                ' otherwise it uses the raw column name.
                                If (Trim(sds.Tables("ChallanAlign_tb").Rows(intLoop).Item("Challan_CustomizedText").ToString) = "") Then
                                    strName = sds.Tables("ChallanAlign_tb").Rows(intLoop).Item("Challan_ColumnNm").ToString
                                Else
                                    strName = sds.Tables("ChallanAlign_tb").Rows(intLoop).Item("Challan_CustomizedText").ToString
                                End If
                                strCompulsory = sds.Tables("ChallanAlign_tb").Rows(intLoop).Item("Challan_Compulsary").ToString
                                ' The first compulsory field found blank stops the commit. Focus
                                ' is placed on that field, and no grid row is touched.
                                If strCompulsory = "Yes" Then
                                    If Validation.isBlank(flwCotrl.Controls.Item(strFirstName).Text) = True Then
                                        frmMessgage.lblMessage.Text = "Please Enter " & strName
                                        frmMessgage.ShowDialog(Me)
                                        flwCotrl.Controls.Item(strFirstName).Select()
                                        Exit Sub
                                    End If
                                End If
                            Next
                            ' Cleanup runs only on the success path. An exception skips it and
                            ' ends the handler after showing the error text.
                            sds.Tables("ChallanAlign_tb").Rows.Clear()
                            sds.Dispose()
                            sdap.Dispose()

                        Catch ex As Exception
                            frmMessgage.lblMessage.Text = ex.Message
                            frmMessgage.ShowDialog(Me)
                            Exit Sub
                        End Try

                        ' Val turns non-numeric text into 0, so blank or text quantities are
                        ' rejected just like zero or negative ones.
                        If Val(txtQty.Text) <= 0 Then
                            frmMessgage.lblMessage.Text = "Please Enter Valid Qty"
                            frmMessgage.ShowDialog(Me)
                            Exit Sub
                        End If

                        Dim intLoopRw As Integer
                        ' The row being edited (iCurRow) is skipped. This lets a line be saved
                        ' again with its own product unchanged. A match on any other row, such as
                        ' the third row, reports row 3 using 1-based numbering.
                        For intLoopRw = 0 To dgvChallan.Rows.Count - 1
                            If intLoopRw = iCurRow Then
                            ElseIf ((txtProdCode.Text = dgvChallan.Item(24, intLoopRw).Value) And (dgvChallan.Item(20, intLoopRw).Value = txtProdID.Text)) Then
                                frmMessgage.lblMessage.Text = "You Already Entered Product on row " & intLoopRw + 1
                                frmMessgage.ShowDialog(Me)
                                Exit Sub
                            End If
                        Next

                        ' iCurRow equal to 13494 appends a new row; any other value overwrites
                        ' that row in place. After a successful commit it is set back to 13494, so
                        ' the next line is appended.
                        If iCurRow = 13494 Then
                            Dim strPageNo As String = ""
                            ' The 25 values fill columns 0 to 24 in order. Columns 17, 22 and 23
                            ' get empty text, 18 gets basicCost and 19 gets the empty page number.
                            dgvChallan.Rows.Add(txtParti.Text, txtSubHead.Text, txtQty.Text, cmbUnit.Text, txtPer.Text, txtRate.Text, txtAssVal.Text, txtWdth.Text, txtHgt.Text, txtDpth.Text, txtLen.Text, txtCol1.Text, txtCol2.Text, txtCol3.Text, txtCol4.Text, txtCol5.Text, txtUnitId.Text, "", basicCost.Text, strPageNo, txtProdID.Text, cmbSize.Text, "", "", txtProdCode.Text)

                        Else
                            ' Editing updates only columns 0 to 16, 20, 21 and 24. Columns 17, 18,
                            ' 19, 22 and 23 keep what the row already had.
                            dgvChallan.Item(0, iCurRow).Value = txtParti.Text
                            dgvChallan.Item(1, iCurRow).Value = txtSubHead.Text
                            dgvChallan.Item(2, iCurRow).Value = txtQty.Text
                            dgvChallan.Item(3, iCurRow).Value = cmbUnit.Text
                            dgvChallan.Item(4, iCurRow).Value = txtPer.Text
                            dgvChallan.Item(5, iCurRow).Value = txtRate.Text
                            dgvChallan.Item(6, iCurRow).Value = txtAssVal.Text
                            dgvChallan.Item(7, iCurRow).Value = txtWdth.Text
                            dgvChallan.Item(8, iCurRow).Value = txtHgt.Text
                            dgvChallan.Item(9, iCurRow).Value = txtDpth.Text
                            dgvChallan.Item(10, iCurRow).Value = txtLen.Text
                            dgvChallan.Item(11, iCurRow).Value = txtCol1.Text
                            dgvChallan.Item(12, iCurRow).Value = txtCol2.Text
                            dgvChallan.Item(13, iCurRow).Value = txtCol3.Text
                            dgvChallan.Item(14, iCurRow).Value = txtCol4.Text
                            dgvChallan.Item(15, iCurRow).Value = txtCol5.Text
                            dgvChallan.Item(16, iCurRow).Value = txtUnitId.Text

                            dgvChallan.Item(20, iCurRow).Value = txtProdID.Text
                            dgvChallan.Item(21, iCurRow).Value = cmbSize.Text
                            dgvChallan.Item(24, iCurRow).Value = txtProdCode.Text

                        End If
                        txtUnitId.Text = ""
                        basicCost.Text = ""
                        Dim intCtrlLoop As Integer
                        ' Every non-label control in flwCotrl is cleared, except txtOth, which
                        ' gets its default caption back. Labels are kept because they hold the
                        ' formulas STRChngVale reads.
                        For intCtrlLoop = 0 To flwCotrl.Controls.Count - 1
                            If (flwCotrl.Controls.Item(intCtrlLoop).GetType.ToString).Contains("Label") = True Then
                            ElseIf flwCotrl.Controls.Item(intCtrlLoop).Name = "txtOth" Then
                                flwCotrl.Controls.Item(intCtrlLoop).Text = "Other Chages"
                            Else
                                flwCotrl.Controls.Item(intCtrlLoop).Text = ""
                            End If
                        Next
                        iCurRow = 13494
                    End If

                    ' This runs after any Enter on the strName control that reaches it. Focus
                    ' returns to the product field, which is re-enabled along with the size combo.
                    txtParti.Select()
                    txtParti.Enabled = True
                    cmbSize.Enabled = True

                    Dim lngCustId As Long
                    Dim blnCustId As Boolean = Long.TryParse(Trim(lblcustID.Text), lngCustId)
                    If blnCustId Then
                        ' The customer ID is concatenated into the filter only after it has parsed
                        ' as a Long.
                        comboFill(txtParti, "Product_Name", "Product_Details_tb", " Prod_Id in(select Prod_Id from Product_CustProvider_dtls where Customer_Id=" & lngCustId.ToString() & ")")
                    End If
                    ' The full product list is loaded when the customer ID is not a number or when
                    ' the customer has no linked product.
                    If blnCustId AndAlso txtParti.Items.Count > 0 Then
                    Else
                        comboFill(txtParti, "Product_Name", "Product_Details_tb", "")
                    End If
                End If

            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Appends strWhere straight after the table name, so a filter must include its own Where
    ''' keyword. The first row's Tax_Name goes into the combo's text. If no row comes back, Rows(0)
    ''' throws, the error is swallowed, and the combo keeps its text. The adapter's Fill opens and
    ''' closes con itself when it is closed.
    ''' </summary>
    Private Sub TaxDetails(ByVal strWhere As String, ByVal cmbName As System.Windows.Forms.ComboBox)

        Dim myCmd As OleDbCommand = New OleDbCommand
        Try
            Dim sdap As OleDbDataAdapter = New OleDbDataAdapter
            Dim sds As DataSet = New DataSet
            myCmd.Connection = con
            myCmd.CommandText = "Select * from Tax_Dtls " & strWhere
            sdap.SelectCommand = myCmd
            sdap.Fill(sds, "Tax_Details_tb")

            cmbName.Text = sds.Tables("Tax_Details_tb").Rows(0).Item("Tax_Name").ToString
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each Label in flwCotrl carries a formula of the form target=tokens, with tokens separated by
    ''' "|". Operator tokens are copied as they are, and a token starting with "~" contributes the
    ''' text after the "~". Any other token names a control whose Val text is inserted. For example,
    ''' "txtAssVal=txtQty|*|txtRate", with quantity 3 and rate 2.5, evaluates "3*2.5" and writes
    ''' "7.50" to txtAssVal. One Try wraps the whole loop, so the first failing label stops the
    ''' remaining ones.
    ''' </summary>
    Friend Sub STRChngVale()

        strTemp = ""
        Try
            ''' this has done for finding the value on change
            ''' for temp Insert
            Dim intAryLoop As Integer
            ' This local hides the field of the same name; the field itself was only cleared
            ' above.
            Dim strTemp As String
            Dim chrOp() As String
            For intAryLoop = 0 To flwCotrl.Controls.Count - 1
                If (flwCotrl.Controls.Item(intAryLoop).GetType.ToString).Contains("Label") = True Then
                    strTemp = flwCotrl.Controls.Item(intAryLoop).Text.ToString

                    Dim strInnerLoop As Integer
                    Dim strOp() As String = strTemp.Split("=")
                    Dim strOperation As String = ""
                    Dim strComputeOp As String = ""
                    chrOp = strOp(1).ToString.Split("|")
                    Dim chrOpLoop As Integer
                    For strInnerLoop = 0 To chrOp.Length - 1
                        strOperation = chrOp(strInnerLoop)
                        If strOperation = "" Then
                        ElseIf strOperation = "=" Or strOperation = "+" Or strOperation = "-" Or strOperation = "*" Or strOperation = "/" Or strOperation = "%" Or strOperation = "(" Or strOperation = ")" Then
                            strComputeOp = strComputeOp + strOperation
                        ElseIf strOperation.StartsWith("~") Then
                            Dim strStringVal() As String = strOperation.Split("~")
                            strComputeOp = strComputeOp + strStringVal(1)
                        Else
                            strComputeOp = strComputeOp & Val((flwCotrl.Controls.Item(strOperation)).Text)
                        End If
                    Next

                    Dim evl As New Evaluator
                    Dim strval As String = evl.Eval(strComputeOp).ToString
                    strComputeOp = ""
                    strOperation = ""
                    Dim chreOp() As String
                    ' Pipes in the target side are dropped, and the remaining pieces are joined
                    ' into the name of the control that receives the result.
                    chreOp = strOp(0).ToString.Split("|")
                    For chrOpLoop = 0 To chreOp.Length - 1
                        strOperation = chreOp(chrOpLoop)
                        If strOperation = "" Then
                        Else
                            strComputeOp = strComputeOp + strOperation
                        End If
                    Next

                    flwCotrl.Controls.Item(strComputeOp).Text = Format(Val(strval), "0.00")

                End If
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The empty loop leaves i one past its last value. With 5 rows it returns "5". With 0 or 1 row
    ''' the loop never runs and it returns "1". For Nothing it returns Nothing.
    ''' </summary>
    Private Function AutoNumberRowsForGridView(ByVal dataGridView As DataGridView)
        Dim i As Integer
        If dataGridView IsNot Nothing Then
            For i = 1 To dataGridView.Rows.Count - 1
            Next
            AutoNumberRowsForGridView = i.ToString()
        End If
    End Function

    ''' <summary>
    ''' Resets grid sizing behavior, hides the loader and scrollbar, and clears header fields, grid
    ''' rows and line fields. It then refills the customer and unit lists and sets both dates.
    ''' </summary>
    Private Sub clearData()

        dgvHeader.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvHeader.AllowUserToResizeRows = False
        dgvChallan.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgvChallan.AllowUserToResizeRows = False
        dgvChallan.AllowUserToResizeColumns = False

        picLoading.Visible = False
        VScrollBar.Visible = False

        cmbCustNM.Text = ""
        txtAddr.Text = ""
        txtOrdr.Text = ""
        txtCHNo.Text = ""
        dgvChallan.Rows.Clear()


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

        comboFill(cmbCustNM, "Customer_Name", "Customer_Details_tb", "")
        cmbCustNM.SelectedItem = -1

        comboFill(cmbUnit, "Unit_Name", "Unit_Dtls", "")
        cmbUnit.SelectedItem = -1

        Try
            ' Both pickers are first widened to the full range. Narrowing an existing range to one
            ' that does not overlap it would otherwise throw when MinDate passes the old MaxDate.
            dtpChlDate.MinDate = DateTimePicker.MinimumDateTime
            dtpChlDate.MaxDate = DateTimePicker.MaximumDateTime

            dtpOrdrDt.MinDate = DateTimePicker.MinimumDateTime
            dtpOrdrDt.MaxDate = DateTimePicker.MaximumDateTime


            ' Subtraction binds tighter than "&", so for strInvYear Y the order date runs from 1
            ' April of Y-1 to 31 March of Y+1. These day-first strings are converted under the
            ' current culture's date format.
            dtpOrdrDt.MinDate = ("01/04/" & Val(strInvYear) - 1)
            dtpOrdrDt.MaxDate = ("31/03/" & Val(strInvYear) + 1)

        Catch ex As Exception

        End Try
        Try
            dtpChlDate.Value = Date.Today.ToShortDateString
            dtpOrdrDt.Value = Date.Today.ToShortDateString
        Catch ex As Exception
            ' When today is outside the allowed range, January to March falls back to 31 March of
            ' Y+1. Any later month falls back to 1 April of Y.
            If Date.Today.Month <= 3 Then
                dtpChlDate.Value = "31/03/" & Val(strInvYear) + 1
                dtpOrdrDt.Value = "31/03/" & Val(strInvYear) + 1
            Else
                dtpChlDate.Value = "01/04/" & Val(strInvYear)
                dtpOrdrDt.Value = "01/04/" & Val(strInvYear)
            End If
        End Try
        ' For type "WO" the product list comes from PO_Oth_Details instead of the customer product
        ' list.
        If strType = "WO" Then
            comboFill(txtParti, "Product_Name", "PO_Oth_Details", "")
        End If

    End Sub
#Region "event"
    Private Sub cmbCustNM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustNM.Leave

        ' While strFirstTime is "FT", the customer handlers do nothing.
        If strFirstTime = "FT" Then
        Else

            custDetails()

            If cmbCustNM.Text <> "" Then

                If strDirctEntry <> "True" Then
                    ' With direct entry off, an empty lblcustID after custDetails leads to the
                    ' offer to create a customer. The Yes choice is the relabelled Ok button, so
                    ' it is reported as "Ok".
                    If lblcustID.Text = "" Then
                        Try
                            frmMessgage.strMsgButton = "Diff"
                            frmMessgage.btnClose.Visible = True
                            frmMessgage.btnOk.Visible = True
                            frmMessgage.btnOk.Text = "Yes"
                            frmMessgage.btnClose.Text = "No"
                            frmMessgage.strMsgType = "Info"
                            frmMessgage.lblMessage.Text = "Do you want to Create New Customer?"
                            frmMessgage.ShowDialog(Me)
                        Catch ex As Exception

                        End Try
                        If frmMessgage.strClickbtn = "Ok" Then
                            ' When pnlCust is 28 high, lblCustTitle_MouseClick is invoked before
                            ' the new-customer entry is opened.
                            If pnlCust.Height = 28 Then
                                lblCustTitle_MouseClick(Me, Nothing)
                            End If
                            OpenNewToolStripMenuItem_Click(sender, e)
                        End If

                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shares the "FT" guard with the Leave handler, so picking a customer from the list refreshes
    ''' its details the same way.
    ''' </summary>
    Private Sub cmbCustNM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustNM.SelectedIndexChanged

        If strFirstTime = "FT" Then
        Else
            custDetails()
        End If

    End Sub
#End Region

End Class

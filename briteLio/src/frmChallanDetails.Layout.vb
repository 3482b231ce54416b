' Lays out and fills a challan entry form with two collapsible panels. loadControls reads
' per-report field settings from Challan_AlignCumFormulaSetting_tb and moves predefined controls
' out of flwAllDefContr. The first 18 rows become line-entry controls in flwCotrl, each tied to a
' matching column in dgvChallan and dgvHeader. Later rows go into the header panel flwChNo with
' caption labels, and each field gets key-press validation. refreshData loads a saved challan by
' strChlNo and strInvYear into the header fields and adds one grid row per line item. Both data
' methods share the form-level con and sqlselect, closing con before reopening it.
#Region " Imports..."
Imports System.Data
Imports System.Data.OleDb

#End Region

Partial Public Class frmChallanDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtCustm2 As System.Windows.Forms.TextBox
    Friend WithEvents flwChNo As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmbCustNM As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Receives focus when the Tab key collapses the customer panel through
    ''' lblCustTitle_MouseClick.
    ''' </summary>
    Friend WithEvents txtFoc As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Kept hidden and appended to the end of flwCotrl by loadControls, after every settings-driven
    ''' control.
    ''' </summary>
    Friend WithEvents txtProdID As System.Windows.Forms.TextBox

#Region " Global Declarations.."
#End Region

#Region " Panel Display/hide coding..."

    ''' <summary>
    ''' Toggles between the customer panel and the particulars panel by their heights. It has no
    ''' Handles clause here; txt_PreviewKeyDown calls it with the string "TabKey" as sender. If
    ''' neither the customer panel is at iCustHeight nor the particulars panel at 386, nothing
    ''' changes.
    ''' </summary>
    Private Sub lblCustTitle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If pnlCust.Height = iCustHeight Then

            lblCustTitle.BackColor = Color.Silver
            pnlCustLine.BackColor = Color.Silver

            ' Collapses the customer panel to its 28-pixel title strip and expands the particulars
            ' area to 386, with 356 for its inner panel.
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

            ' A String sender's ToString returns the string itself, so this branch only runs for
            ' the keyboard call. A mouse click focuses the first control in the line strip
            ' instead.
            If sender.ToString = "TabKey" Then
                txtFoc.Select()
            Else
                flwCotrl.Controls(0).Select()
            End If
            ' Scans the strip from its last control backward, skipping labels such as the hidden
            ' formula labels loadControls adds. The name of the last enabled, visible input is
            ' stored in strName.
            For i As Integer = flwCotrl.Controls.Count - 1 To 0 Step -1
                If flwCotrl.Controls(i).GetType.ToString.Contains("Label") Then

                Else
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

    ''' <summary>
    ''' Hover highlighting for the two panel title bars. Entering a bar sets WhiteSmoke, and leaving
    ''' restores White.
    ''' </summary>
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
#End Region

    ''' <summary>
    ''' Shared by picClose and btnClos. When strAllwEsc holds the text "True", the shared
    ''' frmMessgage dialog asks for confirmation, and the form closes only if strClickbtn comes back
    ''' as "Ok". Otherwise it closes at once.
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
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Builds both entry areas from the settings rows for report strChlRepID. It must run before
    ''' txt_PreviewKeyDown is used, because that handler relies on the TabIndex values assigned
    ''' here. Any exception ends the layout at the row where it occurs and shows its message.
    ''' </summary>
    Private Sub loadControls()
        'Add Controls
        Try
            ' The header panel starts at height 0 and grows by 17 for each visible header row. For
            ' example, three visible rows give a height of 51.
            flwChNo.Size = New Size(359, 0)
            flwCotrl.Controls.Clear()
            Dim sqLAdp As New OleDbDataAdapter
            Dim sqLDset As New DataSet

            Dim J As Integer = 0
            Dim L As Integer = 0
            Dim strW As String = ""
            ' Hides every grid column first, so only columns named by one of the first 18 settings
            ' rows become visible. dgvHeader must have at least as many columns as dgvChallan for
            ' this indexing.
            For k As Integer = 0 To dgvChallan.ColumnCount - 1
                dgvChallan.Columns(k).Visible = False
                dgvHeader.Columns(k).Visible = False
            Next k
            ' Opening an already-open connection throws, so any open state is closed first.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlselect.Connection = con
            ' Rows are ordered by Challan_Set_Id, and that order decides both which rows land in
            ' the line strip and their grid display positions.
            sqlselect.CommandText = "select * from  Challan_AlignCumFormulaSetting_tb where RepId=" & strChlRepID & " order by Challan_Set_Id"
            sqLAdp.SelectCommand = sqlselect
            sqLAdp.Fill(sqLDset, "Challanformula")
            Dim strText, strlblName As String
            Dim strLblWidth As String
            Dim strWidth, strCHeight As String
            Dim strTextNm, strHiddenFormula As String
            For k As Integer = 0 To sqLDset.Tables(0).Rows.Count - 1
                strlblName = sqLDset.Tables(0).Rows(k).Item("Challan_TextNm").ToString.Trim
                ' This swaps the three-letter prefix for "lbl" to find the caption label, so
                ' "txtOrdr" becomes "lblOrdr". A name shorter than three characters throws, and
                ' the outer catch ends the whole layout and shows the message.
                strTextNm = strlblName.Substring(3).Insert(0, "lbl")
                strWidth = sqLDset.Tables(0).Rows(k).Item("Challan_TextWidth").ToString
                strLblWidth = sqLDset.Tables(0).Rows(k).Item("Challan_lblWidth").ToString
                strCHeight = sqLDset.Tables(0).Rows(k).Item("Challan_CharWidth").ToString
                strText = sqLDset.Tables(0).Rows(k).Item("Challan_TextNm").ToString
                strHiddenFormula = sqLDset.Tables(0).Rows(k).Item("Challan_HiddenFormula").ToString
                Dim strCaptn As String = ""
                ' The caption is the customized text when one is set; otherwise it falls back to
                ' the column name.
                If sqLDset.Tables(0).Rows(k).Item("Challan_CustomizedText").ToString = "" Then
                    strCaptn = sqLDset.Tables(0).Rows(k).Item("Challan_ColumnNm")
                Else
                    strCaptn = sqLDset.Tables(0).Rows(k).Item("Challan_CustomizedText")
                End If
                Dim lbltest As New Label
                ' A formula row adds an invisible label named "lbl" plus the row index, such as
                ' lbl4, to the line strip. The label's text holds the formula, and the
                ' label-skipping loops ignore it.
                If strHiddenFormula = "No Formula" Or strHiddenFormula = "" Then
                Else : lbltest.Name = "lbl" & k
                    lbltest.Text = strHiddenFormula
                    lbltest.Visible = False
                    flwCotrl.Controls.Add(lbltest)
                End If

                ' A settings row whose name matches no control in flwAllDefContr gives Nothing
                ' here. The exception stops all remaining rows and its message is shown.
                If flwAllDefContr.Controls(strlblName).GetType.ToString.Contains("TextBox") Then
                    Dim txtNm As TextBox = flwAllDefContr.Controls(strlblName)
                    ' MaxLength comes from Challan_CharWidth through an implicit string-to-integer
                    ' conversion. Only text boxes and combo boxes get a length limit.
                    txtNm.MaxLength = sqLDset.Tables(0).Rows(k).Item("Challan_CharWidth").ToString
                ElseIf flwAllDefContr.Controls(strlblName).GetType.ToString.Contains("ComboBox") Then
                    Dim txtNm As ComboBox = flwAllDefContr.Controls(strlblName)
                    txtNm.MaxLength = sqLDset.Tables(0).Rows(k).Item("Challan_CharWidth").ToString
                End If
                flwAllDefContr.Controls(strlblName).Width = CInt(strWidth)
                flwAllDefContr.Controls(strlblName).ForeColor = ColorTranslator.FromHtml("114, 115, 118")
                ' Rows 0 through 17 become line-item inputs. Each is paired with the grid columns
                ' "P" and "H" plus Chal_ColNm, so a Chal_ColNm of X maps to PX and HX. Rows from
                ' 18 on become header fields with their caption label.
                If k <= 17 Then

                    ' Adding a control to another container removes it from flwAllDefContr,
                    ' because a control has a single parent. That is why the next line looks it up
                    ' in flwCotrl.
                    flwCotrl.Controls.Add(flwAllDefContr.Controls(strlblName))
                    flwCotrl.Controls(strlblName).Visible = CBool(sqLDset.Tables(0).Rows(k).Item("Challan_Visible"))

                    Dim ColName As String = "P" & sqLDset.Tables(0).Rows(k).Item("Chal_ColNm").ToString
                    Dim HColName As String = "H" & sqLDset.Tables(0).Rows(k).Item("Chal_ColNm").ToString
                    ' DisplayIndex only changes the on-screen column order. The columns'
                    ' collection order, which refreshData's Rows.Add fills by, stays the same.
                    dgvChallan.Columns(ColName).DisplayIndex = k
                    dgvHeader.Columns(HColName).DisplayIndex = k
                    dgvChallan.Columns(ColName).HeaderText = strCaptn
                    dgvHeader.Columns(HColName).HeaderText = strCaptn
                    dgvChallan.Columns(ColName).Visible = CBool(sqLDset.Tables(0).Rows(k).Item("Challan_Visible"))
                    dgvHeader.Columns(HColName).Visible = CBool(sqLDset.Tables(0).Rows(k).Item("Challan_Visible"))
                    dgvChallan.Columns(ColName).Width = CInt(strWidth)
                    dgvHeader.Columns(HColName).Width = CInt(strWidth)

                    ' Styles the header font of the column at collection position k, which is not
                    ' necessarily the column named by ColName.
                    dgvHeader.Columns(k).HeaderCell.Style.Font = New Font("Segoe UI", 9.75)
                    dgvChallan.Columns(k).HeaderCell.Style.Font = New Font("Segoe UI", 9.75)
                Else : flwAllDefContr.Controls(strTextNm).Text = strCaptn

                    ' Tracks the longest visible caption, and strW keeps the name of its label.
                    ' Later every header label except a "Dt. :" label is widened to that label's
                    ' width.
                    If sqLDset.Tables(0).Rows(k).Item("Challan_Visible").ToString = "True" Then
                        L = strCaptn.Length
                        flwChNo.Size = New Size(359, 17 + flwChNo.Height)
                        If L > J Then
                            J = L
                            strW = strTextNm
                        End If
                    End If

                    ' AutoSize has to be off, or the width from Challan_lblWidth would be
                    ' overridden by the text size.
                    flwAllDefContr.Controls(strTextNm).AutoSize = False
                    flwAllDefContr.Controls(strTextNm).Width = CInt(strLblWidth)
                    ' The caption label is added before its input, so flwChNo alternates label and
                    ' input. The TabIndex numbering below follows that order.
                    flwChNo.Controls.Add(flwAllDefContr.Controls(strTextNm))
                    flwChNo.Controls.Add(flwAllDefContr.Controls(strlblName))
                    ' The input and its label have separate visibility flags, Challan_Visible and
                    ' Challan_lblVisible.
                    flwChNo.Controls.Item(strlblName).Visible = CBool(sqLDset.Tables(0).Rows(k).Item("Challan_Visible"))
                    flwChNo.Controls.Item(strTextNm).Visible = CBool(sqLDset.Tables(0).Rows(k).Item("Challan_lblVisible"))
                End If

                ' flwCotrl is tried first. For a header row that lookup returns Nothing,
                ' AddHandler throws, and the Catch attaches the validator to the control in
                ' flwChNo instead.
                If sqLDset.Tables(0).Rows(k).Item("Challan_DataType").ToString = "Alpha Numeric" Then
                    Try
                        AddHandler flwCotrl.Controls.Item(strlblName).KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress

                    Catch ex As Exception
                        AddHandler flwChNo.Controls.Item(strlblName).KeyPress, AddressOf Validation.txtValidationAlpha_KeyPress

                    End Try

                ElseIf sqLDset.Tables(0).Rows(k).Item("Challan_DataType").ToString = "Numeric" Then
                    Try
                        AddHandler flwCotrl.Controls.Item(strlblName).KeyPress, AddressOf Validation.txtValidationNum_KeyPress
                    Catch ex As Exception
                        AddHandler flwChNo.Controls.Item(strlblName).KeyPress, AddressOf Validation.txtValidationNum_KeyPress

                    End Try
                End If
            Next
            sqLDset.Tables(0).Rows.Clear()
            con.Close()
            txtProdID.Visible = False
            txtUnitId.Visible = False

            ' Both hidden ID boxes go last, so they get the highest TabIndex values in the strip.
            flwCotrl.Controls.Add(txtProdID)
            flwCotrl.Controls.Add(txtUnitId)

            ' Each control's TabIndex is set to its position in its panel. txt_PreviewKeyDown uses
            ' TabIndex + 1 as the next position in flwChNo.
            For I = 0 To flwChNo.Controls.Count - 1
                flwChNo.Controls(I).TabIndex = I
            Next I

            For I = 0 To flwCotrl.Controls.Count - 1
                flwCotrl.Controls(I).TabIndex = I
            Next I
            ' If no header row is visible, strW stays empty and the width lookup fails. The outer
            ' Catch then shows that error.
            For I As Integer = 0 To flwChNo.Controls.Count - 1
                If flwChNo.Controls(I).GetType.ToString.Contains("Label") Then
                    If flwChNo.Controls(I).Text.Contains("Dt. :") Then

                    Else
                        flwChNo.Controls(I).Size = New Point(flwChNo.Controls(strW).Width, flwChNo.Controls(I).Height)
                    End If
                End If
            Next
            ' Both grids are made 45 pixels wider than the particulars panel.
            dgvHeader.Size = New Point(pnlParti.Width + 45, dgvHeader.Height)
            dgvChallan.Size = New Point(pnlParti.Width + 45, dgvChallan.Height)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        Finally
            ' Runs after success or error, so the connection is never left open by this method.
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected unit's Unit_Id into the hidden txtUnitId. Single quotes in the unit name
    ''' are doubled to keep the SQL literal intact.
    ''' </summary>
    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        txtUnitId.Text = GetValuefromID("Unit_Id", "Unit_Dtls", "Unit_Name='" & Replace(Trim(cmbUnit.Text), "'", "''") & "'")
    End Sub
    ''' <summary>
    ''' Does nothing for a blank strChlNo. Otherwise it fills the header from the challan joined
    ''' with its customer, then adds one grid row per saved line. With a year present, the customer
    ''' can't be changed; the challan number is always locked.
    ''' </summary>
    Private Sub refreshData()
        cmbCustNM.Enabled = True
        If strChlNo <> "" Then

            Try
                Dim strcustId As String = ""
                Dim sqlAdp As New OleDbDataAdapter
                Dim sqlDst As New DataSet
                Dim sqlCmd As New OleDbCommand
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
                con.Open()
                sqlselect.Connection = con
                sqlCmd.Connection = con
                ' Only the first matching row is read. If no challan matches, the Catch shows the
                ' error and the fields stay as they were.
                sqlselect.CommandText = "Select * from Challan_Details_tb i , Customer_Details_tb c Where i.Customer_Id=c.Customer_Id and Chl_No ='" & Replace(strChlNo, "'", "''") & "' and InvYear='" & Replace(strInvYear, "'", "''") & "'"

                sqlAdp.SelectCommand = sqlselect
                sqlAdp.Fill(sqlDst, "Challan_tb")
                txtCHNo.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_No")
                cmbCustNM.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Customer_Name")
                If strInvYear <> "" Then cmbCustNM.Enabled = False
                dtpChlDate.Value = CDate(sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_Date")).Date

                strcustId = sqlDst.Tables("Challan_tb").Rows(0).Item("c.Customer_Id")
                ' Stores the challan's RepId in strPORepID for use elsewhere in the form.
                strPORepID = sqlDst.Tables("Challan_tb").Rows(0).Item("RepId")

                Dim strChlComp As String = "True"
                If strChlComp <> "True" Then
                    Dim res As String() = strChlNo.ToString.Split(New Char() {"-"c})
                    txtCHNo.Text = res(1)
                Else
                    txtCHNo.Text = strChlNo
                End If

                txtCHNo.Enabled = False
                txtChlTotAmt.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_Tot_Amt").ToString

                txtOrdr.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Req_No").ToString
                dtpOrdrDt.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Req_Date")

                txtNote.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_Note").ToString

                txtCustm.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_Cust1").ToString
                txtCustm2.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_Cust2").ToString
                txtCustm3.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_Cust3").ToString
                txtCustm4.Text = sqlDst.Tables("Challan_tb").Rows(0).Item("Chl_Cust4").ToString

                sqlDst.Tables.Clear()

                ' Loads the line items of the same challan number and year. Each row then gets its
                ' product details through a separate query on sqlCmd.
                sqlselect.CommandText = "Select * from Challan_Oth_Details Where Chl_No ='" & Replace(strChlNo, "'", "''") & "'  and InvYear='" & Replace(strInvYear, "'", "''") & "'"
                sqlAdp.SelectCommand = sqlselect
                sqlAdp.Fill(sqlDst, "Challan_Oth_Details")
                Dim strProduct As String = ""
                Dim strUnit As String = ""
                Dim sqlAdp1 As New OleDbDataAdapter
                Dim sqlDst1 As New DataSet
                Dim strProdNm As String = ""
                Dim strPrSize As String = ""
                Dim strCpNo As String = ""
                For i As Integer = 0 To sqlDst.Tables("Challan_Oth_Details").Rows.Count - 1
                    strProduct = ""
                    strUnit = ""
                    strCpNo = ""
                    strProdNm = ""
                    strPrSize = ""
                    Try
                        ' strProdNm and strPrSize are reset for each line. If a product lookup
                        ' fails, the message is shown and the line has an empty name
                        ' and size.
                        sqlCmd.CommandText = "Select * from Product_Details_tb where Prod_Id=" & Val(sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Prod_Id")) & ""
                        sqlAdp1.SelectCommand = sqlCmd
                        sqlAdp1.Fill(sqlDst1, "P")

                        ' The description column is built as name, description, type and location
                        ' joined by ", ". The plain name also goes to the first column.
                        strProdNm = sqlDst1.Tables(0).Rows(0).Item("Product_Name").ToString
                        strProduct = sqlDst1.Tables(0).Rows(0).Item("Product_Name").ToString
                        strProduct = strProduct & ", " & sqlDst1.Tables(0).Rows(0).Item("Product_Description").ToString
                        strProduct = strProduct & ", " & sqlDst1.Tables(0).Rows(0).Item("Prod_Type").ToString
                        strProduct = strProduct & ", " & sqlDst1.Tables(0).Rows(0).Item("Prod_Location").ToString

                        strPrSize = sqlDst1.Tables(0).Rows(0).Item("Product_size1").ToString
                        sqlDst1.Tables.Clear()
                        sqlDst1.Dispose()
                        sqlAdp1.Dispose()

                    Catch ex As Exception
                        MsgBox(ex.Message.ToString)
                    End Try
                    ' The unit name is looked up from the line's Unit_Id for display, while the
                    ' raw Unit_Id is also stored in the row.
                    strUnit = GetValuefromID("Unit_Name", "Unit_Dtls", "Unit_Id=" & sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Unit_Id"))
                    ' strCpNo is cleared at the start of every line, so each row receives "Y"
                    ' here.
                    If strCpNo = "" Then strCpNo = "Y" Else strCpNo = "N"

                    ' Rows.Add fills cells by the columns' collection order, not their display
                    ' order. These 25 values must match dgvChallan's column collection one for
                    ' one. Chl_Oth_ID is supplied twice, at positions 18 and 23.
                    dgvChallan.Rows.Add(Trim(strProdNm), strProduct, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Qty"), strUnit,
                                        sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Per"), sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Rate").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Ass_Value").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Wdth").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Height").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Depth").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Length").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Cust1").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Cust2").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Cust3").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Cust4").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Cust5").ToString, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Unit_Id"), sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Oth_ID"), "", sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Ord_OtherNo").ToString, Val(sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Prod_Id")),
                    strPrSize, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Chl_Oth_ID"), strCpNo, sqlDst.Tables("Challan_Oth_Details").Rows(i).Item("Item_Code"))
                Next i
                sqlDst.Tables("Challan_Oth_Details").Rows.Clear()
                con.Close()

            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Handles only the Tab key and is wired up outside this file. Every exception is swallowed, so
    ''' a failed move leaves focus where it was.
    ''' </summary>
    Private Sub txt_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        If e.KeyCode = Keys.Tab Then
            Try
                Dim I As Integer = 1
                Dim Tab As Integer = 1
                ' Starts with the control just after the sender, found by the sender's TabIndex.
                Tab = Val(sender.TabIndex) + I
                If sender.Name.ToString = "cmbCustNM" Then
                    ' From the customer name, steps forward past labels and hidden or disabled
                    ' controls to the next usable header input. Running off the end of flwChNo
                    ' throws, and the empty Catch absorbs it.
                    Do While flwChNo.Controls(Tab).GetType.ToString.Contains("Label") Or flwChNo.Controls(Tab).Visible = False Or flwChNo.Controls(Tab).Enabled = False
                        I = I + 1
                        Tab = Val(sender.TabIndex) + I
                    Loop
                    flwChNo.Controls(Tab).Select()
                    Exit Sub
                ElseIf sender.Name.ToString = strLastInvFlowControl Then
                    lblCustTitle_MouseClick("TabKey", Nothing)

                Else
                End If
            Catch ex As Exception
            End Try

        Else

        End If
        Exit Sub

    End Sub

End Class

' Sets up a challan entry form when it loads and moves focus forward on Enter through the
' customer-detail controls. Loading resets the shared flags, decides whether the challan number is
' generated or typed, lays out and wires the controls, sizes the customer panel, and records the
' name of the last usable control in flwChNo. txtCustTab_KeyDown reads that recorded name: Enter
' on that control calls lblCustTitle_MouseClick instead of moving on. strFirstTime holds "FT" only
' while loading runs. Closing disposes the form unless strAllwEsc is "True" and
' frmMessgage.strClickbtn is not "Ok", in which case the close is cancelled.
Partial Public Class frmChallanDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents H8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label225 As System.Windows.Forms.Label

    Private Sub frmChallanDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' strFirstTime is cleared before the close decision, so it is empty even when the close is
        ' cancelled.
        strFirstTime = ""
        ' Both string comparisons are exact and case-sensitive, so "true" or "OK" take the other
        ' branch.
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                ' Setting Cancel keeps the form open and leaves it undisposed.
                e.Cancel = True
            End If
        Else
            Me.Dispose()
        End If
    End Sub
    Private Sub frmChallanDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "FT" marks that loading is in progress; it is reset near the end of this method.
        strFirstTime = "FT"
        ' Reset so the backward scan at the end records a control name from this load only.
        strLastInvFlowControl = ""
        ' flwAllDefContr is shown while clearData, newChlNO and loadControls run, and is hidden
        ' again after the autocomplete setup.
        flwAllDefContr.Visible = True
        clearData()
        ' The year is embedded in a SQL literal, so its apostrophes are doubled first; newChlNO
        ' reads strChlNoSettin, so this lookup must come before it.
        strChlNoSettin = GetValuefromID("Chl_IDSett", "Chl_No_Setting", "Chl_Setting_Year='" & Replace(strInvYear, "'", "''") & "'")
        newChlNO()

        ' In "TExp" mode both the save-and-print button and its menu item are turned off.
        If strModeDtls = "TExp" Then
            btnSavePri.Visible = False
            SavePrintToolStripMenuItem.Enabled = False
        End If
        loadControls()

        ' ListItems autocompletion only suggests entries already loaded into the list, so it
        ' depends on loadControls having run first.
        txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtParti.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems

        flwAllDefContr.Visible = False
        ' EventHandler wires only the controls present in flwChNo and flwCotrl at this point;
        ' controls added later get no key or focus handlers.
        EventHandler()
        refreshData()

        'Datagridview columns are not sortable
        For i As Integer = 0 To dgvHeader.Columns.Count - 1
            dgvHeader.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        strFirstTime = ""
        ' The panel height ends up as the larger of 135 and 51 plus the flwChNo height: a 60-pixel
        ' flow panel gives 111, so 135 is used; a 100-pixel one gives 151.
        iCustHeight = 135
        If iCustHeight > 51 + flwChNo.Size.Height Then
            iCustHeight = 135
            pnlCust.Size = New Size(pnlCust.Size.Width, 135)
        Else
            iCustHeight = 51 + flwChNo.Size.Height
            pnlCust.Size = New Size(pnlCust.Size.Width, 51 + flwChNo.Size.Height)
        End If


        'For Last Filter Period Flow control Carrent focus 
        For ictrl As Integer = flwChNo.Controls.Count - 1 To 0 Step -1
            ' Labels are recognised by their type name containing "Label", so any such type is
            ' skipped.
            If flwChNo.Controls(ictrl).GetType().ToString.Contains("Label") Then
                Continue For
            Else
                ' Scanning from the end, the first enabled and visible control is the last one
                ' Enter can reach; if none qualifies, strLastInvFlowControl stays empty.
                If flwChNo.Controls(ictrl).Enabled = True And flwChNo.Controls(ictrl).Visible = True Then
                    strLastInvFlowControl = flwChNo.Controls(ictrl).Name.ToString
                    Exit Sub
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' In "auto" mode the next number is fetched for strInvYear and the text box is locked; in any
    ''' other mode the box is cleared for manual entry. It also shows the last challan created in
    ''' that year.
    ''' </summary>
    Private Sub newChlNO()
        Dim LastChlSplit() As String
        Dim LastChlMax As String
        Dim InvNoSplit() As String
        yrPrefix = GetValuefromID("Chl_YrPrefix", "Company_Details_tb", "CompId=" & strCmpId)
        ' Only the exact lower-case value "auto" selects automatic numbering.
        If strChlNoSettin = "auto" Then
            txtCHNo.Enabled = False
            Dim getID As New getValueYearPreID.getInvoiceYearID
            lblPoNo.Text = getID.getInvoiceYearIDByYear(constr, "ChlID", "Chl_No", "Challan_Details_tb", "Chl_No_Setting", strInvYear, "Chl_StartId", "Chl_Setting_Year")
            ' Without the year prefix, only the part after the first hyphen is shown, so "A-17"
            ' shows "17". A number with no hyphen would make index 1 out of range.
            If yrPrefix <> "True" Then
                InvNoSplit = lblPoNo.Text.ToString.Split("-")
                txtCHNo.Text = InvNoSplit(1)
            Else
                txtCHNo.Text = lblPoNo.Text
            End If
        Else
            txtCHNo.Enabled = True
            txtCHNo.Text = ""
        End If


        'last Created Challan
        LastChlMax = GetValuefromID("Chl_No", "Challan_Details_tb", "ChlID= (select Max(ChlID) from Challan_Details_tb where InvYear='" & Replace(strInvYear, "'", "''") & "') and InvYear='" & Replace(strInvYear, "'", "''") & "'")
        ' When the year has no challan yet, the label is cleared and the hyphen split below is
        ' skipped.
        If LastChlMax = "" Then
            lblLastChlNo.Text = ""
            Exit Sub
        End If
        If yrPrefix <> "True" Then
            LastChlSplit = LastChlMax.ToString.Split("-")
            lblLastChlNo.Text = "Last Chl. Created. : " & LastChlSplit(1)
        Else
            lblLastChlNo.Text = "Last Chl. Created. : " & LastChlMax
        End If
    End Sub
    ''' <summary>
    ''' Attaches the key, focus and click handlers and applies the section colours and arrow images,
    ''' then puts the focus in cmbCustNM.
    ''' </summary>
    Private Sub EventHandler()
        'Validation event for combo box for customer name
        AddHandler cmbCustNM.KeyUp, AddressOf txtCustTab_KeyDown
        AddHandler cmbCustNM.GotFocus, AddressOf Validation.txt_GotFocus
        AddHandler cmbCustNM.LostFocus, AddressOf Validation.txt_LostFocus

        'Assignment of Call for Reterive Key on Enter Key from Customer Details
        For i As Integer = 0 To flwChNo.Controls.Count - 1
            AddHandler flwChNo.Controls(i).KeyUp, AddressOf txtCustTab_KeyDown
            AddHandler flwChNo.Controls(i).PreviewKeyDown, AddressOf txt_PreviewKeyDown
            AddHandler flwChNo.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwChNo.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next

        'Assignment of Call for Totoal  Amount calculation on Enter Key from Each controller
        For i As Integer = 0 To flwCotrl.Controls.Count - 1
            AddHandler flwCotrl.Controls(i).KeyUp, AddressOf txt_KeyPress
            AddHandler flwCotrl.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler flwCotrl.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
        txtChlTotAmt.Enabled = False

        'application Level Formatting is done Here.
        'Party Form Coding
        lblPart.BackColor = Color.Silver
        pnlPartLine.BackColor = Color.Silver
        pnlParti.Height = 28

        'customer Form Coding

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

        ' Every header label, header panel and arrow image in both sections shares one click
        ' handler; txtCustTab_KeyDown calls the same handler.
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
    ''' Only Enter is handled: focus moves to the next flwChNo control by tab index, skipping labels
    ''' and hidden or disabled controls.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If (e.KeyCode = Keys.Enter) Then
            ' If the search runs past the end of flwChNo.Controls, the exception is swallowed and
            ' the focus stays where it was.
            Try
                Dim i As Integer = 1
                Dim objev As MouseEventArgs
                Do
                    Dim TabIndIn As Integer = 1
                    ' The sender's TabIndex plus the offset is used directly as a position in
                    ' flwChNo.Controls, so tab order must match collection order. For example,
                    ' with TabIndex 3, a label at 4 and a usable control at 5, i rises to 2 and
                    ' index 5 is selected.
                    TabIndIn = CType(Val(sender.TabIndex) + i, Integer)
                    ' cmbCustNM is outside flwChNo, so its TabIndex sets where the search starts
                    ' in that panel.
                    If sender.Name.ToString = "cmbCustNM" Then
                        If flwChNo.Controls(TabIndIn).GetType().ToString.Contains("Label") Or Not flwChNo.Controls(TabIndIn).Visible Or Not flwChNo.Controls(TabIndIn).Enabled Then
                            i = i + 1
                            Continue Do
                        Else
                            flwChNo.Controls(TabIndIn).Select()
                            Exit Do
                        End If
                        'for Keyenter on last controllers
                    ElseIf sender.Name.ToString = strLastInvFlowControl Then
                        lblCustTitle_MouseClick(Me, objev)
                        Exit Do
                    Else
                        If flwChNo.Controls(TabIndIn).GetType().ToString.Contains("Label") Or Not flwChNo.Controls(TabIndIn).Visible Or Not flwChNo.Controls(TabIndIn).Enabled Then
                            i = i + 1
                            Continue Do
                        Else
                            flwChNo.Controls(TabIndIn).Select()
                            Exit Do
                        End If
                    End If
                Loop
            Catch ex As Exception
            End Try
        End If

    End Sub
End Class

Partial Class frmGRNDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents H18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H40 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents P26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' getCreditDebit hides and empties lblDb and lblCr, then shows lblCr only for a positive
    ''' credit sum and lblDb only for a positive debit balance.
    ''' </summary>
    Friend WithEvents lblDb As System.Windows.Forms.Label
    Friend WithEvents lblCr As System.Windows.Forms.Label

    ''' <summary>
    ''' Closing clears strFirstTime first, so it is reset even when the close is cancelled below.
    ''' </summary>
    Private Sub frmGRNDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        strFirstTime = ""
        ' Both tests are exact, case-sensitive string compares. Only "True" turns on the
        ' confirmation check, and only "Ok" then lets the form close. Any other value, including
        ' an empty string, cancels the close and keeps the form open.
        If strAllwEsc = "True" Then
            ' strClickbtn is only read here, so the result depends on the last button clicked in
            ' any dialog shown through frmMessgage, not on one opened by this close.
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
    ''' Load runs in a fixed order: reset state, clear and refill fields, read the numbering
    ''' setting, build the controls, wire events, refresh, size the customer panel, and finally find
    ''' the last input control.
    ''' </summary>
    Private Sub frmGRNDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim columnindex As Integer
        Dim s As Integer

        ' strFirstTime stays "FT" for the whole load, so the supplier Leave and
        ' SelectedIndexChanged handlers skip custDetails while clearData and the list fills change
        ' cmbCustNM.
        strFirstTime = "FT"
        strMode = ""
        ' The side panel starts collapsed to 24 px. The Tag "Left" matches the ArrowLeft image set
        ' next to it.
        pnlOthCotrol.Width = 24
        pnlRightImg.BackgroundImage = My.Resources.ArrowLeft
        pnlRightImg.Tag = "Left"
        ' This is cleared here and set only by the scan at the end of Load, so it stays empty when
        ' flwInvNo has no suitable control.
        strLastInvFlowControl = ""
        ' The panel is made visible before loadControls and loadOthControls run and is hidden
        ' again once both have finished.
        flwDefOthrCont.Visible = True

        ' clearData empties the fields and grids, refills the supplier, unit and delivery-type
        ' lists, and sets the order-date window from strInvYear.
        Call clearData()
        ' The numbering setting is read for the current invoice year before newPONO is called.
        strPONoSettin = GetValuefromID("GRN_IDSett", "GRN_No_Setting", "GRN_Setting_Year='" & strInvYear & "'")
        ' newPONO runs only after strPONoSettin is known. The GRN LostFocus handler also reads
        ' this value and skips the label update when it is "auto".
        Call newPONO()

        Call loadControls()
        Call loadOthControls()

        ' With ListItems, suggestions come only from entries already in each list, so txtParti can
        ' only suggest names that some comboFill has loaded.
        txtParti.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtParti.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbSize.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbSize.AutoCompleteSource = AutoCompleteSource.ListItems

        flwDefOthrCont.Visible = False
        Call EventHandler()
        refreshData()

        For columnindex = 0 To dgvHeader.Columns.Count - 1
            ' Header columns are not sortable, so clicking a column header never reorders the
            ' rows.
            dgvHeader.Columns(columnindex).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' The customer panel is at least 152 px high and otherwise 51 px taller than flwInvNo. For
        ' example, flwInvNo at 120 gives 171, and at 80 gives 152. At exactly 101 the Else branch
        ' runs and also gives 152.
        iCustHeight = 152
        If iCustHeight > 51 + flwInvNo.Size.Height Then
            iCustHeight = 152
            pnlCust.Size = New Size(pnlCust.Size.Width, 152)
        Else
            iCustHeight = 51 + flwInvNo.Size.Height
            pnlCust.Size = New Size(pnlCust.Size.Width, 51 + flwInvNo.Size.Height)
        End If

        ' Supplier lookups are enabled again only here, after all loading and sizing is done.
        strFirstTime = ""
        ' Walking back from the last control, the first enabled, visible non-label control found
        ' is the last one in flow order. For example, with Label, TextBox A, Label and a disabled
        ' ComboBox B, the scan picks A.
        For s = flwInvNo.Controls.Count - 1 To 0 Step -1
            ' The type name is matched as a substring, so System.Windows.Forms.Label and any other
            ' type whose name contains Label are skipped.
            If flwInvNo.Controls(s).GetType.ToString.Contains("Label") Then
            Else
                If flwInvNo.Controls(s).Enabled And flwInvNo.Controls(s).Visible = True Then
                    strLastInvFlowControl = flwInvNo.Controls(s).Name.ToString
                    ' Exit Sub leaves Load itself, so any step added after this loop would not run
                    ' once a control is found.
                    Exit Sub
                End If
            End If
        Next
    End Sub

End Class

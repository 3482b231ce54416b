' Sets up and tears down a purchase order entry form. On load it resets state, reads the year's PO
' numbering setting, proposes the next PO number, builds the input controls, sizes the customer
' panel and remembers the last usable input field. newPONO relies on strPONoSettin, so Load must
' read the setting before calling it. strFirstTime is "FT" only while Load runs its setup and is
' cleared again at the end of Load and when the form closes. On closing, the form either disposes
' itself or cancels the close, depending on strAllwEsc and the button recorded by frmMessgage.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports getValueYearPreID
Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid columns declared WithEvents, so Handles clauses can attach event handlers to them.
    ''' </summary>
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
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents Label225 As System.Windows.Forms.Label

    ''' <summary>
    ''' Clears strFirstTime first, so it is empty whether the close goes ahead or is cancelled.
    ''' </summary>
    Private Sub frmPurchase_Dtls_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        strFirstTime = ""
        If strAllwEsc = "True" Then
            ' When strAllwEsc is "True", the form only disposes if frmMessgage's stored button
            ' result is exactly "Ok"; any other value sets e.Cancel and keeps the form open.
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        Else
            Me.Dispose()

        End If

    End Sub

    Private Sub frmPurchase_Dtls_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag holds "FT" only during the setup below and is cleared again after the panel is
        ' sized.
        strFirstTime = "FT"
        ' Starts the side panel collapsed at 24 pixels with a left arrow, and Tag records that
        ' state as "Left".
        pnlOthCotrol.Width = 24
        pnlRightImg.BackgroundImage = My.Resources.ArrowLeft
        pnlRightImg.Tag = "Left"
        strLastInvFlowControl = ""
        ' flwDefOthrCont stays visible while the controls are loaded and is hidden again after
        ' loadOthControls.
        flwDefOthrCont.Visible = True
        clearData()
        ' The setting is read for strInvYear, so the numbering mode can differ from one year to
        ' the next.
        strPONoSettin = GetValuefromID("PO_IDSett", "PO_No_Setting", "PO_Setting_Year='" & strInvYear & "'")
        newPONO()

        ' In "TExp" mode both save-and-print entry points are turned off.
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
        flwDefOthrCont.Visible = False
        EventHandler()
        refreshData()


        ' Turns off sorting on every header column, so the columns stay in the order in which they
        ' were loaded.
        For x As Integer = 0 To dgvHeader.Columns.Count - 1
            dgvHeader.Columns(x).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' The panel height becomes the larger of 152 and 51 plus the flwInvNo height. For example,
        ' a height of 80 gives 131, so 152 is used, and a height of 120 gives 171.
        iCustHeight = 152
        If iCustHeight > 51 + flwInvNo.Size.Height Then
            iCustHeight = 152
            pnlCust.Size = New System.Drawing.Size(pnlCust.Size.Width, 152)
        Else
            iCustHeight = 51 + flwInvNo.Size.Height
            pnlCust.Size = New System.Drawing.Size(pnlCust.Size.Width, 51 + flwInvNo.Size.Height)
        End If
        strFirstTime = ""
        Dim i As Integer
        ' Walks the controls backwards to find the last one that is enabled, visible and not a
        ' Label type. If none qualifies, strLastInvFlowControl keeps the "" set earlier.
        For i = flwInvNo.Controls.Count - 1 To 0 Step -1
            ' This is a substring test on the full type name, so any type whose name contains
            ' "Label" is skipped.
            If Not flwInvNo.Controls(i).GetType.ToString.Contains("Label") Then
                If flwInvNo.Controls(i).Enabled And flwInvNo.Controls(i).Visible Then

                    strLastInvFlowControl = flwInvNo.Controls(i).Name.ToString
                    Exit Sub
                End If


            End If
        Next
    End Sub
    ''' <summary>
    ''' In "auto" mode the PO number is generated and txtPO is locked; otherwise the user types the
    ''' number. In both modes the last PO number for the year is then shown.
    ''' </summary>
    Private Sub newPONO()

        ' yrPrefix is compared as the string "True", so any other stored value counts as having no
        ' year prefix.
        yrPrefix = GetValuefromID("PO_YrPrefix", "Company_Details_tb", "CompId=" & strCmpId)
        Dim sMAxVal, a1() As String
        If strPONoSettin = "auto" Then
            txtPO.Enabled = False
            Dim getNewIdVal As New getInvoiceYearID
            lblPoNo.Text = getNewIdVal.getInvoiceYearIDByYear(constr, "POID", "PO_No", "PO_Details_tb", "PO_No_Setting", strInvYear, "PO_StartId", "PO_Setting_Year")
            ' Without a year prefix, only the text after the first hyphen is shown. For example,
            ' "A-15" displays as "15". The generated number must contain a hyphen for a1(1) to
            ' exist.
            If Not yrPrefix = "True" Then
                a1 = lblPoNo.Text.ToString.Split("-")
                txtPO.Text = a1(1)

            Else
                txtPO.Text = lblPoNo.Text
            End If
        Else
            ' In manual mode the box is enabled and emptied for the user to fill in.
            txtPO.Enabled = True
            txtPO.Text = ""
        End If
        ' Reads PO_No from the strType details table, for the row whose POID equals the highest
        ' POID in PO_Details_tb for strInvYear.
        sMAxVal = GetValuefromID("PO_No", strType & "_Details_tb", "POID= (select Max(POID) from PO_Details_tb where InvYear='" & strInvYear & "') and InvYear='" & strInvYear & "'")
        ' No matching row gives an empty string, which clears the label instead of showing a last
        ' number.
        If sMAxVal = "" Then
            lblLastPurNo.Text = ""
        Else
            If Not yrPrefix = "True" Then
                ' Uses the same hyphen split as the new number, so the last PO is shown in the
                ' same form as txtPO.
                a1 = sMAxVal.ToString.Split("-")
                lblLastPurNo.Text = "Last PO. Created. : " & a1(1)

            Else
                lblLastPurNo.Text = "Last PO. Created. : " & sMAxVal
            End If
        End If
    End Sub

End Class

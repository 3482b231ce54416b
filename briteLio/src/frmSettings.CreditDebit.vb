' Manages the credit-note and debit-note settings on the settings form. For each financial year it
' stores whether note numbers are assigned automatically or manually, the start number and the
' prefix. It also keeps company-wide header, terms, signature, copy labels, stationery and strip
' options. Choosing a year in either combo maps its text to a stored year key, loads that year's
' number setting into the controls, and locks the auto/manual choice once notes already exist for
' that year. CrdSave checks the credit inputs, then writes the year setting and the company row in
' one transaction, while DebitLoad fills the debit controls from the company row and the current
' year's setting. The handlers share form-level state such as strYear, con, sqlselect, adp and ds,
' and each clears strYear after use.
Imports System.Data.OleDb
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region "Invoice No setting"

#End Region

#Region "varaibles"
#End Region

#Region "Credit Note variables"
#End Region

#Region "CrdYearChanged"

    ''' <summary>
    ''' Runs on each change of the credit year, so the number controls always show the stored
    ''' setting for the chosen year and the Insert/Update label that CrdSave reads later.
    ''' </summary>
    Private Sub cmbCrdFin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCrdyear.SelectedIndexChanged
        Try

            Dim i As Integer = 0
            strYear = ""
            ' Maps the combo text to the stored year key, e.g. "2014 to 2015" becomes "2014/15".
            ' A later year of the list is read by getSettingYear.
            If (cmbCrdyear.Text = "2012 to 2013") Then
                strYear = "2012/13"
            ElseIf (cmbCrdyear.Text = "2013 to 2014") Then
                strYear = "2013/14"
            ElseIf (Me.cmbCrdyear.Text = "2014 to 2015") Then
                strYear = "2014/15"
            ElseIf (Me.cmbCrdyear.Text = "2015 to 2016") Then
                strYear = "2015/16"
            ElseIf (Me.cmbCrdyear.Text = "2016 to 2017") Then
                strYear = "2016/17"
            ElseIf (Me.cmbCrdyear.Text = "2017 to 2018") Then
                strYear = "2017/18"
            ElseIf (Me.cmbCrdyear.Text = "2018 to 2019") Then
                strYear = "2018/19"
            ElseIf (Me.cmbCrdyear.Text = "2019 to 2020") Then
                strYear = "2019/20"
            Else
                strYear = getSettingYear(cmbCrdyear.Text)
            End If

            ' Open throws on a connection that is already open, so it is closed first; every
            ' handler reopens con itself rather than relying on its current state.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlselect.Connection = con
            sqlselect.CommandText = "select * from CreditNote_No_Setting where Crd_Setting_Year='" & strYear & "' "
            adp.SelectCommand = sqlselect
            ' Fill adds rows to the named table in ds, so the table is cleared below; otherwise a
            ' later year change would still hold the previous year's rows.
            adp.Fill(ds, "Crd_Year_Sett")
            ' With i fixed at 0 this only asks whether at least one row exists, and only the first
            ' row is read. Example: no row for "2021/22" gives Count 0, and 0 <= -1 is false, so
            ' the defaults apply: auto, blank and editable start number.
            If i <= ds.Tables("Crd_Year_Sett").Rows.Count - 1 Then
                ' CStr needs a non-null Crd_StartId; a DBNull raises an exception that the empty
                ' Catch absorbs, which skips every later step of this handler.
                txtCrdStart.Text = CStr(ds.Tables("Crd_Year_Sett").Rows(i).Item("Crd_StartId"))
                ' Only the exact text "auto" selects automatic numbering; any other stored value,
                ' an empty one included, selects manual.
                If ds.Tables("Crd_Year_Sett").Rows(i).Item("Crd_IDSett").ToString() = "auto" Then
                    rdCrdAuto.Checked = True
                Else
                    rdCrdMan.Checked = True
                End If
            Else
                rdCrdAuto.Checked = True
                txtCrdStart.Enabled = True
                txtCrdStart.Text = ""
            End If
            ds.Tables("Crd_Year_Sett").Clear()
            adp.Dispose()
            ' Once notes exist for the year, the start number and auto/manual choice are locked
            ' and the label reads "Update", which makes CrdSave leave the stored number setting
            ' untouched.
            If Not (isNoPresent("Crd_No", "CreditNote_Details_tb", "InvYear='" & strYear & "'")) Then
                lblFinlCrdNo.Text = "Insert"
                rdCrdAuto.Enabled = True
                rdCrdMan.Enabled = True
            Else
                txtCrdStart.Enabled = False
                lblFinlCrdNo.Text = "Update"
                rdCrdAuto.Enabled = False
                rdCrdMan.Enabled = False
            End If
        Catch ex As Exception

        End Try
        ' Cleared outside the Try so the shared strYear is reset even when a step above threw.
        strYear = ""

    End Sub
#End Region

#Region "CrdNoteSave"

    ''' <summary>
    ''' Checks in a fixed order: year not blank, year text equal to a combo item, auto or manual
    ''' chosen, start number when auto, and signature. Each failure shows the dialog, moves to the
    ''' matching tab, sets strErr to "err" and exits before any database work. strErr is set to ""
    ''' only after every check passes, and the Catch sets it back to "err".
    ''' </summary>
    Private Sub CrdSave()
        ' The dialog is set up once because every check below reuses the same Info message with a
        ' single Ok button, changing only the text.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If (Validation.isBlank(Me.cmbCrdyear.Text)) Then
            frmMessgage.lblMessage.Text = "Please Select Credit Note Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(5)
            tblCrdFull.SelectedTab = tblCrdFull.TabPages(0)
            strErr = "err"
            Me.cmbCrdyear.Select()
            Exit Sub
        End If
        'see i is exist in combo
        Dim i As Integer = 0, year As Integer
        ' Counts combo items equal to the typed text, so free text is rejected. Example:
        ' "2014-2015" typed against the item "2014 to 2015" leaves i at 0.
        For year = 0 To Me.cmbCrdyear.Items.Count - 1
            If (Me.cmbCrdyear.Text = Me.cmbCrdyear.Items(year).ToString()) Then
                i = i + 1
            End If
        Next
        If (i = 0) Then
            frmMessgage.lblMessage.Text = "Please Select Valid Credit Note Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(5)
            tblCrdFull.SelectedTab = tblCrdFull.TabPages(0)
            strErr = "err"
            Me.cmbCrdyear.Select()
            Exit Sub
        End If
        If Not (Me.rdCrdAuto.Checked = True) And Not (Me.rdCrdMan.Checked = True) Then
            frmMessgage.lblMessage.Text = "Please Select Credit Note Number Category (Auto/Manual) "
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(5)
            tblCrdFull.SelectedTab = tblCrdFull.TabPages(0)
            txtCrdStart.Select()
            strErr = "err"
            Exit Sub
        End If
        ' A start number is required only for automatic numbering; manual numbering needs none.
        If (rdCrdAuto.Checked = True) Then
            If (Validation.isBlank(Me.txtCrdStart.Text)) Then
                frmMessgage.lblMessage.Text = "Please Enter Starting Credit Note No."
                frmMessgage.ShowDialog(Me)
                tbSetting.SelectedTab = tbSetting.TabPages(3)
                tblCrdFull.SelectedTab = tblCrdFull.TabPages(0)
                strErr = "err"
                Me.txtCrdStart.Select()
                Exit Sub
            End If
        End If
        If (Validation.isBlank(Me.txtCrdsign.Text)) Then
            frmMessgage.lblMessage.Text = "Please Enter Invoice Signature Details"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(3)
            tblCrdFull.SelectedTab = tblCrdFull.TabPages(0)
            strErr = "err"
            Me.txtCrdsign.Select()
            Exit Sub
        End If
        strErr = ""

        'save it new/update'

        Dim cmd As New OleDbCommand

        ' Reset so that the Rollback and Dispose below only act on a transaction begun in this
        ' call.
        ts = Nothing
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()

            ' Both commands below run under this transaction, so the year setting and the company
            ' row are committed or rolled back together.
            ts = con.BeginTransaction

            cmd.Connection = con
            cmd.Transaction = ts
            ' Unlike the year-change handlers, this list also maps "2020 to 2021" directly instead
            ' of passing it to getSettingYear.
            strYear = ""

            ' A later year of the list is read by getSettingYear.
            If cmbCrdyear.Text = "2012 to 2013" Then
                strYear = "2012/13"

            ElseIf cmbCrdyear.Text = "2013 to 2014" Then
                strYear = "2013/14"

            ElseIf Me.cmbCrdyear.Text = "2014 to 2015" Then
                strYear = "2014/15"

            ElseIf Me.cmbCrdyear.Text = "2015 to 2016" Then
                strYear = "2015/16"

            ElseIf Me.cmbCrdyear.Text = "2016 to 2017" Then
                strYear = "2016/17"

            ElseIf Me.cmbCrdyear.Text = "2017 to 2018" Then
                strYear = "2017/18"

            ElseIf Me.cmbCrdyear.Text = "2018 to 2019" Then
                strYear = "2018/19"

            ElseIf Me.cmbCrdyear.Text = "2019 to 2020" Then
                strYear = "2019/20"

            ElseIf Me.cmbCrdyear.Text = "2020 to 2021" Then
                strYear = "2020/21"

            Else
                strYear = getSettingYear(cmbCrdyear.Text)
            End If
            ' When the year handler has set "Update", the number setting is left as stored and
            ' only the company row below is written.
            If (lblFinlCrdNo.Text = "Update") Then

            Else 'when insert
                ' An existing row for the year is updated in place and a missing one is inserted,
                ' so this code keeps at most one row per year. OleDb binds "?" by position, so the
                ' AddWithValue order must follow each statement's column order, which differs
                ' between the two.
                If (isNoPresent("Crd_StartId", "CreditNote_No_Setting", "Crd_Setting_Year='" & strYear & "'")) Then
                    cmd.CommandText = "Update CreditNote_No_Setting set Crd_StartId=?, Crd_IDSett=?,Crd_Prefix =? where Crd_Setting_Year=? "
                    cmd.Parameters.AddWithValue("?", Trim(Me.txtCrdStart.Text))
                    ' strCrdNoSettin supplies the Crd_IDSett text that the year handler later
                    ' compares with "auto".
                    cmd.Parameters.AddWithValue("?", strCrdNoSettin)
                    cmd.Parameters.AddWithValue("?", Trim(Me.txtCrdPrefix.Text))
                    cmd.Parameters.AddWithValue("?", strYear)
                Else
                    cmd.CommandText = "Insert into CreditNote_No_Setting (Crd_Setting_Year,Crd_IDSett,Crd_StartId,Crd_Prefix ) values (?,?,?,?)"
                    cmd.Parameters.AddWithValue("?", strYear)
                    cmd.Parameters.AddWithValue("?", strCrdNoSettin)
                    cmd.Parameters.AddWithValue("?", Trim(Me.txtCrdStart.Text))
                    cmd.Parameters.AddWithValue("?", Trim(Me.txtCrdPrefix.Text))
                End If
                cmd.ExecuteNonQuery()
                ' Parameters are cleared because the same command is reused for the company
                ' update, which has no placeholders.
                cmd.Parameters.Clear()
            End If

            'print /or/ blank
            If rdCrdPrint.Checked = True Then
                strCrdPrnt = "print"
            Else
                strCrdPrnt = "blank"
            End If
            Dim strInvStrip As String = ""
            ' Flags are saved as the text "True" or "False" because the loading code compares them
            ' as strings.
            If rdCrdStrpYes.Checked = True Then
                strInvStrip = "True"
            Else
                strInvStrip = "False"
            End If
            If chkCrdPre.Checked = True Then
                strCrdYrPre = "True"
            Else
                strCrdYrPre = "False"
            End If
            ' User text goes through StrQuoteReplace before being built into the SQL. strCrdRepID,
            ' strLoginID, strCurrDate and strCmpId are inserted without quotes, so they must
            ' already be valid SQL literals.
            cmd.CommandText = "Update Company_Details_tb set Crd_RptId=" & strCrdRepID & ",CrdHeader='" & StrQuoteReplace(Trim(txtCrdhead.Text)) & "',Crd_Terms='" & StrQuoteReplace(Trim(Me.txtCrdterms.Text)) & "', Crd_SignDtls='" & StrQuoteReplace(Trim(Me.txtCrdsign.Text)) & "',Crd_StationaryType='" & strCrdPrnt & "',Crd_Cmp_StrpYN='" & strInvStrip & "', Crd_YrPreFix ='" & strCrdYrPre & "',CrdCopy1='" & StrQuoteReplace(Trim(Me.txtCrdCopy1.Text)) & "',CrdCopy2='" & StrQuoteReplace(Trim(Me.txtCrdCopy2.Text)) & "',CrdCopy3='" & StrQuoteReplace(Trim(Me.txtCrdCopy3.Text)) & "', UpdatedBy=" & strLoginID & ",UpdationDate=" & strCurrDate & " where CompId=" & strCmpId
            cmd.ExecuteNonQuery()

            ts.Commit()
            con.Close()
        Catch ex As Exception
            ' If the failure happened before BeginTransaction, for example in Open, ts is still
            ' Nothing and there is nothing to roll back.
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' Reached after both a commit and a rollback, but not after a validation exit.
        ApplyChange()
        If ts IsNot Nothing Then ts.Dispose()

    End Sub
#End Region

#Region "CrdNoteSaveBtn"
    Private Sub btnCrdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrdSave.Click
        ' GetcmpDtls runs after CrdSave even when a check failed or the save rolled back.
        CrdSave()
        frmNewMain.GetcmpDtls()
    End Sub
#End Region

#Region "Crd Pre check changed"
    '************************************
    'Credit Pre Check
    Private Sub chkCrdPre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCrdPre.CheckedChanged
        ' Builds a preview of the first note number, using 1 when no start number is given.
        ' Example: strInvYear "2014/15" with a blank start gives "2014/15-1". With the year prefix
        ' off, prefix "CN" and start 100 give "CN100". A blank prefix gives an empty preview.
        If chkCrdPre.Checked = True Then
            txtCrdPrefix.Enabled = False
            If txtCrdStart.Text = "" Then
                lblCrdPrefixPreview.Text = strInvYear & "-" & "1"
            Else
                lblCrdPrefixPreview.Text = strInvYear & "-" & txtCrdStart.Text
            End If
        Else
            If txtCrdPrefix.Text = "" Then
                lblCrdPrefixPreview.Text = ""
            Else
                If txtCrdStart.Text = "" Then
                    lblCrdPrefixPreview.Text = txtCrdPrefix.Text & "1"
                Else
                    lblCrdPrefixPreview.Text = txtCrdPrefix.Text & txtCrdStart.Text
                End If
            End If
            txtCrdPrefix.Enabled = True
        End If
    End Sub
#End Region

#Region "Debit "
    ''' <summary>
    ''' Uses con without opening it, so the caller must have it open. Row 0 is read directly, so a
    ''' missing company or setting row throws into the outer Catch and leaves the later controls
    ''' unchanged. The year setting is read for strInvYear, not for the combo's text.
    ''' </summary>
    Private Sub DebitLoad()
        'to select the chek statud

        strYear = ""

        Try
            sqlselect.Connection = con
            sqlselect.CommandText = "Select * from Company_Details_tb where CompId=" & strCmpId
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "CreditLoad")

            txtDbthead.Text = ds.Tables("CreditLoad").Rows(0).Item("DbtHeader").ToString()
            txtDbtsign.Text = ds.Tables("CreditLoad").Rows(0).Item("Dbt_SignDtls").ToString()
            txtDbtterms.Text = ds.Tables("CreditLoad").Rows(0).Item("Dbt_Terms").ToString()
            ' strDbtRepID is kept for a later save of the debit details.
            strDbtRepID = ds.Tables("CreditLoad").Rows(0).Item("Dbt_RptId").ToString()
            txtDbtCopy1.Text = ds.Tables("CreditLoad").Rows(0).Item("DbtCopy1").ToString()
            txtDbtCopy2.Text = ds.Tables("CreditLoad").Rows(0).Item("DbtCopy2").ToString()
            txtDbtCopy3.Text = ds.Tables("CreditLoad").Rows(0).Item("DbtCopy3").ToString()
            lblDbtPrefixPreview.Text = ""
            chkDbtPre.Checked = False
            If (ds.Tables("CreditLoad").Rows(0).Item("Dbt_YrPreFix").ToString() = "True") Then
                chkDbtPre.Checked = True
            Else
                chkDbtPre.Checked = False
            End If
            'print/blank
            If ds.Tables("CreditLoad").Rows(0).Item("Dbt_StationaryType").ToString() = "blank" Then
                rdDbtBlank.Checked = True
            Else
                rdDbtPrint.Checked = True
            End If

            If ds.Tables("CreditLoad").Rows(0).Item("Dbt_Cmp_StrpYN").ToString() = "True" Then
                rdDbtStrpYes.Checked = True
            Else
                rdDbtStrpNo.Checked = True
            End If

            ' The table is emptied so the next Fill into "CreditLoad" starts without stale rows.
            ds.Tables("CreditLoad").Rows.Clear()

            ' Setting the text to a list item can select it and run
            ' cmbDbtFin_SelectedIndexChanged, which reloads the setting for that year.
            cmbDbtyear.Text = strSelectValue

            sqlselect.CommandText = "Select * from DebitNote_No_Setting where Dbt_Setting_Year='" & strInvYear & "' "
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "Dbtite_Setting")
            txtDbtStart.Text = ds.Tables("Dbtite_Setting").Rows(0).Item("Dbt_StartId").ToString()
            txtDbtPrefix.Text = ds.Tables("Dbtite_Setting").Rows(0).Item("Dbt_Prefix").ToString()
            'red from dtable setting auto / manu8al'
            strDbtNoSettin = ds.Tables("Dbtite_Setting").Rows(0).Item("Dbt_IDSett").ToString()

            ' These defaults are overridden by the isNoPresent check below whenever that check
            ' succeeds.
            lblFinlDbtNo.Text = "Update"
            rdDbtAuto.Enabled = False
            rdDbtMan.Enabled = False
            ds.Tables("Dbtite_Setting").Clear()
            ' Here only "manual" selects manual, whereas cmbDbtFin_SelectedIndexChanged treats
            ' anything but "auto" as manual. An empty Dbt_IDSett therefore shows auto here but
            ' manual there.
            If strDbtNoSettin = "manual" Then
                rdDbtAuto.Checked = False
                rdDbtMan.Checked = True
                txtDbtStart.Enabled = False
            Else
                rdDbtAuto.Checked = True
                rdDbtMan.Checked = False
                txtDbtStart.Enabled = True
            End If
            ' Nested so that a failure in isNoPresent keeps the values already loaded above.
            Try
                If Not (isNoPresent("Dbt_No", "DebitNote_Details_tb", "InvYear='" & strInvYear & "'")) Then
                    lblFinlDbtNo.Text = "Insert"
                    rdDbtAuto.Enabled = True
                    rdDbtMan.Enabled = True
                Else
                    txtDbtStart.Enabled = False
                    lblFinlDbtNo.Text = "Update"
                    rdDbtAuto.Enabled = False
                    rdDbtMan.Enabled = False
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
        strYear = ""
    End Sub
#End Region

#Region "rbDbtManual_CheckedChanged"
    ''' <summary>
    ''' The If acts only for the radio being checked, because unchecking the partner radio also
    ''' raises CheckedChanged; manual numbering needs no start number.
    ''' </summary>
    Private Sub rdDbtManual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDbtMan.CheckedChanged
        If (rdDbtMan.Checked = True) Then
            txtDbtStart.Enabled = False
            strDbtNoSettin = "manual"
        End If
    End Sub
#End Region

#Region "rbDbtAuto_CheckedChanged"
    Private Sub rdDbtAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDbtAuto.CheckedChanged
        If (rdDbtAuto.Checked = True) Then
            txtDbtStart.Enabled = True
            strDbtNoSettin = "auto"
        End If
    End Sub
#End Region

#Region "rdbDbtPrnt_CheckedChanged"
    ''' <summary>
    ''' Print stationery enables the margin group and disables the strip group, and
    ''' rdDbtBlank_CheckedChanged does the reverse.
    ''' </summary>
    Private Sub rdbDbtPrnt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDbtPrint.CheckedChanged
        If rdDbtPrint.Checked = True Then
            strDbtPrnt = "print"
            grpDbtMargin.Enabled = True
            grpDbtStrip.Enabled = False
        End If
    End Sub
#End Region

#Region "rbDbtBlank_CheckedChanged"
    Private Sub rdDbtBlank_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDbtBlank.CheckedChanged
        If rdDbtBlank.Checked = True Then
            strDbtPrnt = "blank"
            grpDbtStrip.Enabled = True
            grpDbtMargin.Enabled = False
        End If
    End Sub
#End Region

#Region "cmbDbtFin_SelectedIndexChanged"
    ''' <summary>
    ''' Mirrors the credit year handler on DebitNote_No_Setting and DebitNote_Details_tb, with the
    ''' same first-row read, defaults and locking once notes exist.
    ''' </summary>
    Private Sub cmbDbtFin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDbtyear.SelectedIndexChanged
        Try

            Dim i As Integer = 0
            strYear = ""
            ' Same mapping as for credit notes.
            If (cmbDbtyear.Text = "2012 to 2013") Then
                strYear = "2012/13"
            ElseIf (cmbDbtyear.Text = "2013 to 2014") Then
                strYear = "2013/14"
            ElseIf (Me.cmbDbtyear.Text = "2014 to 2015") Then
                strYear = "2014/15"
            ElseIf (Me.cmbDbtyear.Text = "2015 to 2016") Then
                strYear = "2015/16"
            ElseIf (Me.cmbDbtyear.Text = "2016 to 2017") Then
                strYear = "2016/17"
            ElseIf (Me.cmbDbtyear.Text = "2017 to 2018") Then
                strYear = "2017/18"
            ElseIf (Me.cmbDbtyear.Text = "2018 to 2019") Then
                strYear = "2018/19"
            ElseIf (Me.cmbDbtyear.Text = "2019 to 2020") Then
                strYear = "2019/20"
            Else
                strYear = getSettingYear(cmbDbtyear.Text)
            End If

            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlselect.Connection = con
            sqlselect.CommandText = "select * from DebitNote_No_Setting where Dbt_Setting_Year='" & strYear & "' "
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "Dbt_Year_Sett")
            ' As in the credit handler, this only tests that at least one row exists and reads the
            ' first one.
            If i <= ds.Tables("Dbt_Year_Sett").Rows.Count - 1 Then
                txtDbtStart.Text = CStr(ds.Tables("Dbt_Year_Sett").Rows(i).Item("Dbt_StartId"))
                If ds.Tables("Dbt_Year_Sett").Rows(i).Item("Dbt_IDSett").ToString() = "auto" Then
                    rdDbtAuto.Checked = True
                Else
                    rdDbtMan.Checked = True
                End If
            Else
                rdDbtAuto.Checked = True
                txtDbtStart.Enabled = True
                txtDbtStart.Text = ""
            End If
            ds.Tables("Dbt_Year_Sett").Clear()
            adp.Dispose()
            ' Locks the debit start number and auto/manual choice when notes already exist for the
            ' chosen year.
            If Not (isNoPresent("Dbt_No", "DebitNote_Details_tb", "InvYear='" & strYear & "'")) Then
                lblFinlDbtNo.Text = "Insert"
                rdDbtAuto.Enabled = True
                rdDbtMan.Enabled = True
            Else
                txtDbtStart.Enabled = False
                lblFinlDbtNo.Text = "Update"
                rdDbtAuto.Enabled = False
                rdDbtMan.Enabled = False
            End If
        Catch ex As Exception

        End Try
        ' Reset outside the Try so a failure cannot leave this year key in the shared strYear.
        strYear = ""
    End Sub
#End Region

End Class

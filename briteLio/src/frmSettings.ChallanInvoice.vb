' Saves challan settings and loads invoice settings for the settings form, and reacts to changes
' on the invoice tab. It works through the shared OleDb connection, adapter and dataset, and
' through module-level fields such as strYear, strErr and ts. ChlSave checks the challan tab, then
' writes the year's number row in Chl_No_Setting and the challan columns of Company_Details_tb in
' a single transaction. invoiceLoad fills the invoice tab from Company_Details_tb and
' Inv_No_Setting. The radio and year-combo handlers keep strInvNoSettin, strInvPrnt and the
' enabled state of the controls in line with what the user picks.
Option Strict Off

Imports System.Data.OleDb
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the challan inputs in a fixed order and stops at the first failure. Each failure
    ''' shows the message, opens tab page 2 and inner page 0 so the control is visible, focuses that
    ''' control and sets strErr to "err"; strErr is reset to "" once every check passes.
    ''' </summary>
    Private Sub ChlSave()
        ' Sets up the shared message form once, as a single Ok-button dialog, so every check below
        ' only has to set the message text.
        With frmMessgage
            .strMsgType = "Info"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        If isBlank(cmbChlyear.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Challan Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(2)
            tblSOFull.SelectedTab = tblSOFull.TabPages(0)
            cmbChlyear.Select()
            strErr = "err"
            Exit Sub
        End If

        Dim intCnt As Integer = 0
        ' Counts exact matches of the typed combo text against the list items, so text typed by
        ' hand that is not in the list gives zero and is rejected. For example, "2014-15" fails
        ' while "2014 to 2015" passes.
        For intS As Integer = 0 To cmbChlyear.Items.Count - 1
            If cmbChlyear.Text = cmbChlyear.Items(intS).ToString Then
                intCnt = intCnt + 1
            End If
        Next
        If intCnt = 0 Then
            frmMessgage.lblMessage.Text = "Please Select Valid Challan Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(2)
            tblSOFull.SelectedTab = tblSOFull.TabPages(0)
            cmbChlyear.Select()
            strErr = "err"
            Exit Sub
        End If
        If rdChlAuto.Checked = False And rdChlMan.Checked = False Then
            frmMessgage.lblMessage.Text = "Please Select Chllan Number Category (Auto/Manual) "
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(2)
            tblSOFull.SelectedTab = tblSOFull.TabPages(0)
            txtChlStart.Select()
            strErr = "err"
            Exit Sub
        End If
        ' The start number is required only when the shared field strChlNoSettin holds "auto", not
        ' when that radio button is merely checked.
        If strChlNoSettin = "auto" Then
            If isBlank(txtChlStart.Text) Then
                frmMessgage.lblMessage.Text = "Please Enter Starting Challan Number"
                frmMessgage.ShowDialog(Me)
                tbSetting.SelectedTab = tbSetting.TabPages(2)
                tblSOFull.SelectedTab = tblSOFull.TabPages(0)
                txtChlStart.Select()
                strErr = "err"
                Exit Sub
            End If
        End If
        If isBlank(txtChlSign.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Signature Details"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(2)
            tblSOFull.SelectedTab = tblSOFull.TabPages(0)
            txtChlSign.Select()
            strErr = "err"
            Exit Sub
        End If
        strErr = ""
        Dim sqlinsert As New OleDbCommand

        ' ts is cleared before the Try so the Catch can tell whether a transaction was ever begun.
        ts = Nothing
        Try



            ' Closes any open connection first so the transaction below starts on a freshly opened
            ' connection.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            ts = con.BeginTransaction
            sqlinsert.Connection = con
            sqlinsert.Transaction = ts
            strYear = ""
            ' Maps the combo text to the stored year key, e.g. "2014 to 2015" becomes "2014/15".
            ' A later year of the list is read by getSettingYear.
            If cmbChlyear.Text = "2012 to 2013" Then

                strYear = "2012/13"
            ElseIf cmbChlyear.Text = "2013 to 2014" Then

                strYear = "2013/14"
            ElseIf cmbChlyear.Text = "2014 to 2015" Then

                strYear = "2014/15"
            ElseIf cmbChlyear.Text = "2015 to 2016" Then

                strYear = "2015/16"
            ElseIf cmbChlyear.Text = "2016 to 2017" Then

                strYear = "2016/17"
            ElseIf cmbChlyear.Text = "2017 to 2018" Then

                strYear = "2017/18"
            ElseIf cmbChlyear.Text = "2018 to 2019" Then

                strYear = "2018/19"

            ElseIf cmbChlyear.Text = "2019 to 2020" Then

                strYear = "2019/20"

            ElseIf cmbChlyear.Text = "2020 to 2021" Then

                strYear = "2020/21"

            ElseIf cmbChlyear.Text = "2021 to 2022" Then

                strYear = "2021/22"

            Else
                strYear = getSettingYear(cmbChlyear.Text)
            End If
            ' When lblCh reads "Update", the Chl_No_Setting row is not written, and only the
            ' company details below are saved.
            If lblCh.Text = "Update" Then

            Else


                ' Updates the row for strYear when isNoPresent returns True and inserts one
                ' otherwise, so each year gets a single settings row.
                If isNoPresent("Chl_StartId", "Chl_No_Setting", "Chl_Setting_Year='" & strYear & "'") Then


                    ' OleDb binds "?" placeholders by position, so the AddWithValue calls must
                    ' follow the placeholder order: StartId, IDSett, Prefix, then Year. The @
                    ' names are ignored.
                    sqlinsert.CommandText = "Update Chl_No_Setting set Chl_StartId=?, Chl_IDSett=?,Chl_Prefix=? where Chl_Setting_Year=?"
                    sqlinsert.Parameters.Clear()
                    sqlinsert.Parameters.AddWithValue("@Chl_StartId", Trim(txtChlStart.Text))
                    ' Appending "" turns a Nothing value of strChlNoSettin into an empty string
                    ' before it is stored.
                    sqlinsert.Parameters.AddWithValue("@Chl_IDSett", CStr(strChlNoSettin & ""))
                    sqlinsert.Parameters.AddWithValue("@Chl_Prefix", Trim(txtChlPrefix.Text))
                    sqlinsert.Parameters.AddWithValue("@Chl_Setting_Year", strYear)

                Else


                    sqlinsert.CommandText = "Insert into Chl_No_Setting (Chl_Setting_Year,Chl_IDSett,Chl_StartId,Chl_Prefix ) values (?,?,?,?)"
                    sqlinsert.Parameters.Clear()
                    sqlinsert.Parameters.AddWithValue("@Chl_Setting_Year", strYear)
                    sqlinsert.Parameters.AddWithValue("@Chl_IDSett", CStr(strChlNoSettin & ""))
                    sqlinsert.Parameters.AddWithValue("@Chl_StartId", Trim(txtChlStart.Text))
                    sqlinsert.Parameters.AddWithValue("@Chl_Prefix", Trim(txtChlPrefix.Text))

                End If
                sqlinsert.ExecuteNonQuery()
            End If

            If rdChlPrint.Checked = True Then
                strSOPrint = "print"
            Else
                strSOPrint = "blank"
            End If
            Dim strCmp As String
            strCmp = ""
            ' Yes/no choices are stored as the strings "True" and "False", the same form that
            ' invoiceLoad compares against for the invoice columns.
            If rdChlStrpYes.Checked = True Then
                strCmp = "True"
            Else
                strCmp = "False"
            End If
            If chkChlPre.Checked = True Then
                strSOYrPre = "True"
            Else
                strSOYrPre = "False"
            End If

            ' The report id, login id, current date and company id are joined straight into the
            ' SQL text. The nine "?" values are bound by position in the order of the AddWithValue
            ' calls below.
            sqlinsert.CommandText = "Update Company_Details_tb set Chl_RptId=" & strChlRepID & ",ChlHeader=?,Chl_Terms=?,Chl_SignDtls=?,Chl_StationaryType=?, ChlCopy1=?, ChlCopy2=?,ChlCopy3=?,Chl_Cmp_StrpYN=?,Chl_YrPrefix=?,UpdatedBy=" & strLoginID & ",UpdationDate=" & strCurrDate & " where CompId=" & strCmpId
            sqlinsert.Parameters.Clear()
            sqlinsert.Parameters.AddWithValue("@ChlHeader", Trim(txtChlHead.Text))
            sqlinsert.Parameters.AddWithValue("@Chl_Terms", Trim(txtChlTerms.Text))
            sqlinsert.Parameters.AddWithValue("@Chl_SignDtls", Trim(txtChlSign.Text))
            sqlinsert.Parameters.AddWithValue("@Chl_StationaryType", strSOPrint)
            sqlinsert.Parameters.AddWithValue("@ChlCopy1", Trim(txtChlCopy1.Text))
            sqlinsert.Parameters.AddWithValue("@ChlCopy2", Trim(txtChlCopy2.Text))
            sqlinsert.Parameters.AddWithValue("@ChlCopy3", Trim(txtChlCopy3.Text))
            sqlinsert.Parameters.AddWithValue("@Chl_Cmp_StrpYN", strCmp)
            sqlinsert.Parameters.AddWithValue("@Chl_YrPrefix", strSOYrPre)
            sqlinsert.ExecuteNonQuery()
            ' Both writes are committed together, and ApplyChange runs only after a successful
            ' commit.
            ts.Commit()
            ApplyChange()
            ts.Dispose()
            con.Close()
        Catch ex As Exception
            ' Rolls back only a transaction that was begun and is still pending (not committed).
            If ts IsNot Nothing AndAlso ts.Connection IsNot Nothing Then ts.Rollback()
            If ts IsNot Nothing Then ts.Dispose()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' strYear is a shared field, so it is cleared after the save whether the save succeeded or
        ' failed.
        strYear = ""

    End Sub

    ''' <summary>
    ''' GetcmpDtls on the main form runs after every save attempt, including one that stopped on a
    ''' check or an exception.
    ''' </summary>
    Private Sub btnSOSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChlSave.Click
        ChlSave()
        frmNewMain.GetcmpDtls()
    End Sub

    ''' <summary>
    ''' Both Try blocks swallow exceptions. If a query returns no row, the Rows(0) access throws and
    ''' every later assignment in that block is skipped without a message.
    ''' </summary>
    Private Sub invoiceLoad()
        strYear = ""
        Try
            sqlselect.Connection = con

            sqlselect.CommandText = "Select * from Company_Details_tb where CompId=" & strCmpId
            adp.SelectCommand = sqlselect
            ' Fill adds rows to any table already in the shared dataset, so the rows are cleared
            ' after reading to keep Rows(0) the current company on the next load.
            adp.Fill(ds, "InvoiceLoad")
            txtIhead.Text = ds.Tables("InvoiceLoad").Rows(0).Item("InvHeader").ToString
            txtIsign.Text = ds.Tables("InvoiceLoad").Rows(0).Item("Inv_SignDtls").ToString
            txtIterms.Text = ds.Tables("InvoiceLoad").Rows(0).Item("Condition2").ToString
            strInvRepID = ds.Tables("InvoiceLoad").Rows(0).Item("Inv_RptId").ToString
            txtICopy1.Text = ds.Tables("InvoiceLoad").Rows(0).Item("InvCopy1").ToString
            txtICopy2.Text = ds.Tables("InvoiceLoad").Rows(0).Item("InvCopy2").ToString
            txtICopy3.Text = ds.Tables("InvoiceLoad").Rows(0).Item("InvCopy3").ToString
            If ds.Tables("InvoiceLoad").Rows(0).Item("Inv_YrPreFix").ToString = "True" Then
                chkIPre.Checked = True
            Else
                chkIPre.Checked = False
            End If
            If ds.Tables("InvoiceLoad").Rows(0).Item("Inv_StationaryType").ToString = "blank" Then
                rdIBlank.Checked = True

            Else
                rdIPrint.Checked = True

            End If

            If ds.Tables("InvoiceLoad").Rows(0).Item("Inv_Cmp_StrpYN").ToString = "True" Then
                rdInvStrpYes.Checked = True
            Else
                rdInvStrpNo.Checked = True
            End If


            ds.Tables("InvoiceLoad").Rows.Clear()

            ' Looks up the invoice number row by the shared strInvYear, while the combo shows
            ' strSelectValue.
            sqlselect.CommandText = "Select * from Inv_No_Setting where Inv_Setting_Year='" & strInvYear & "' "
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "Invoice_Setting")

            cmbIyear.Text = strSelectValue
            txtIStart.Text = ds.Tables("Invoice_Setting").Rows(0).Item("Inv_StartId").ToString
            txtIPrefix.Text = ds.Tables("Invoice_Setting").Rows(0).Item("Inv_Prefix").ToString
            strInvNoSettin = ds.Tables("Invoice_Setting").Rows(0).Item("Inv_IDSett").ToString
            ' Provisionally locks auto/manual. The second Try below decides the final state from
            ' whether invoices already exist.
            lblFinInvNo.Text = "Update"
            rdIAuto.Enabled = False
            rdIMan.Enabled = False
            ds.Tables("Invoice_Setting").Clear()
            ' Any stored value other than "manual" is shown as auto with the start number
            ' editable.
            If strInvNoSettin = "manual" Then
                rdIAuto.Checked = False
                rdIMan.Checked = True
                txtIStart.Enabled = False
            Else
                rdIAuto.Checked = True
                rdIMan.Checked = False
                txtIStart.Enabled = True
            End If

        Catch ex As Exception

        End Try
        Try
            ' When isNoPresent returns False for the year, the mode stays open as "Insert".
            ' Otherwise the start number and both radios are locked and the label reads "Update".
            If isNoPresent("Inv_No", "Inv_Details_tb", "InvYear='" & strInvYear & "'") = False Then
                lblFinInvNo.Text = "Insert"
                rdIAuto.Enabled = True
                rdIMan.Enabled = True
            Else
                txtIStart.Enabled = False
                lblFinInvNo.Text = "Update"
                rdIAuto.Enabled = False
                rdIMan.Enabled = False
            End If
        Catch ex As Exception

        End Try
        strYear = ""
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a radio button is checked and when it is unchecked, so the
    ''' work happens only on the check event. Manual numbering disables the start number.
    ''' </summary>
    Private Sub rdManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdIMan.CheckedChanged
        If rdIMan.Checked = True Then
            txtIStart.Enabled = False
            strInvNoSettin = "manual"
        End If

    End Sub


    ''' <summary>
    ''' Auto numbering re-enables the start number and records "auto" in strInvNoSettin.
    ''' </summary>
    Private Sub rdAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdIAuto.CheckedChanged
        If rdIAuto.Checked = True Then
            txtIStart.Enabled = True
            strInvNoSettin = "auto"
        End If
    End Sub

    ''' <summary>
    ''' Print stationery enables the margin group and disables the strip group. The blank handler
    ''' below does the reverse.
    ''' </summary>
    Private Sub rdbIPrnt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdIPrint.CheckedChanged
        If rdIPrint.Checked = True Then
            strInvPrnt = "print"
            grpIMargin.Enabled = True
            grpIStrip.Enabled = False
        End If
    End Sub

    Private Sub rdbINPrnt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdIBlank.CheckedChanged
        If rdIBlank.Checked = True Then
            strInvPrnt = "blank"
            If rdInvStrpNo.Checked = True Then

            End If
            grpIStrip.Enabled = True
            grpIMargin.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Maps the combo text to the stored year key the same way ChlSave does. Here the fixed list
    ''' stops at "2019 to 2020", and later years go through getSettingYear.
    ''' </summary>
    Private Sub cmbInvFin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIyear.SelectedIndexChanged
        Try
            Dim intCnt As Integer = 0
            strYear = ""
            ' A year with no settings row falls back to auto with an empty start number.
            If cmbIyear.Text = "2012 to 2013" Then

                strYear = "2012/13"
            ElseIf cmbIyear.Text = "2013 to 2014" Then

                strYear = "2013/14"
            ElseIf cmbIyear.Text = "2014 to 2015" Then

                strYear = "2014/15"
            ElseIf cmbIyear.Text = "2015 to 2016" Then

                strYear = "2015/16"
            ElseIf cmbIyear.Text = "2016 to 2017" Then

                strYear = "2016/17"
            ElseIf cmbIyear.Text = "2017 to 2018" Then

                strYear = "2017/18"
            ElseIf cmbIyear.Text = "2018 to 2019" Then

                strYear = "2018/19"

            ElseIf cmbIyear.Text = "2019 to 2020" Then

                strYear = "2019/20"

            Else
                strYear = getSettingYear(cmbIyear.Text)
            End If
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.CommandText = "select * from Inv_No_Setting where Inv_Setting_Year='" & strYear & "' "

            adp.SelectCommand = sqlselect
            adp.Fill(ds, "Invoice_YR")

            ' intCnt stays 0, so only the first matching settings row is used. For example, a year
            ' with one "manual" row checks rdIMan, and its handler disables txtIStart and sets
            ' strInvNoSettin.
            If intCnt <= ds.Tables("Invoice_YR").Rows.Count - 1 Then
                txtIStart.Text = ds.Tables("Invoice_YR").Rows(intCnt).Item("Inv_StartId")
                If ds.Tables("Invoice_YR").Rows(intCnt).Item("Inv_IDSett").ToString = "auto" Then
                    rdIAuto.Checked = True
                Else
                    rdIMan.Checked = True
                End If
            Else
                ' Checking rdIAuto also runs rdAuto_CheckedChanged, which sets strInvNoSettin to
                ' "auto".
                rdIAuto.Checked = True
                txtIStart.Enabled = True
                txtIStart.Text = ""
            End If
            ds.Tables("Invoice_YR").Clear()
            adp.Dispose()

            ' This runs after the row lookup so it can override the enabled state set by the radio
            ' handlers. A year that already has invoices is locked whatever its settings row says.
            If isNoPresent("Inv_No", "Inv_Details_tb", "InvYear='" & strYear & "'") = False Then
                lblFinInvNo.Text = "Insert"
                rdIAuto.Enabled = True
                rdIMan.Enabled = True
            Else
                txtIStart.Enabled = False
                lblFinInvNo.Text = "Update"
                rdIAuto.Enabled = False
                rdIMan.Enabled = False
            End If
        Catch ex As Exception

        End Try
        ' strYear is cleared on every path, since it is shared with the other routines.
        strYear = ""
    End Sub


End Class

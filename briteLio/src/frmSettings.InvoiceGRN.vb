' Saves the invoice numbering and print settings, and loads, edits and previews the GRN numbering
' and print settings of the settings form. INvoiceSave checks the invoice fields in a fixed order
' and turns the chosen financial year into its stored key. It then writes Inv_No_Setting and the
' invoice columns of Company_Details_tb in one transaction, setting strErr to "err" on any failed
' check or exception. GRNLoad fills the GRN controls from Company_Details_tb and GRN_No_Setting,
' and cmbISYear_SelectedIndexChanged repeats the numbering lookup for a newly chosen year. Both
' use GRN_Details_tb to decide whether the auto/manual mode may still change, and they share the
' form-level con, sqlselect, adp, ds and strYear.
Imports System.Data.OleDb
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each check shows its message, sets strErr to "err", switches tbSetting and tblInvFull to
    ''' fixed pages, focuses a field and exits, so only the first failing check is reported and
    ''' nothing is written.
    ''' </summary>
    Private Sub INvoiceSave()
        ' The message form is set up once here and reused for every validation message and for the
        ' exception text in the Catch block.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(cmbIyear.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Invoice Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(4)
            tblInvFull.SelectedTab = tblInvFull.TabPages(0)
            strErr = "err"
            cmbIyear.Select()
            Exit Sub
        End If

        ' Counts list items whose text equals the combo text exactly, so typed text with no
        ' matching item gives 0; for example "2016 to 2017 " with a trailing space matches
        ' nothing.
        Dim count As Integer = 0
        For i As Integer = 0 To cmbIyear.Items.Count - 1
            If cmbIyear.Text = cmbIyear.Items(i).ToString Then
                count = count + 1
            End If
        Next
        If count = 0 Then
            frmMessgage.lblMessage.Text = "Please Select Valid Invoice Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(4)
            tblInvFull.SelectedTab = tblInvFull.TabPages(0)
            strErr = "err"
            cmbIyear.Select()
            Exit Sub
        End If
        ' Neither mode selected is an error. Auto needs a starting number, while Manual skips that
        ' check entirely.
        If rdIAuto.Checked = False And rdIMan.Checked = False Then
            frmMessgage.lblMessage.Text = "Please Select Invoice Number Category (Auto/Manual) "
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(4)
            tblInvFull.SelectedTab = tblInvFull.TabPages(0)
            txtIStart.Select()
            strErr = "err"
            Exit Sub
        ElseIf rdIAuto.Checked = True Then
            If isBlank(txtIStart.Text) = True Then
                frmMessgage.lblMessage.Text = "Please Enter Starting Invoice No."
                frmMessgage.ShowDialog(Me)
                tbSetting.SelectedTab = tbSetting.TabPages(4)
                tblInvFull.SelectedTab = tblInvFull.TabPages(0)
                strErr = "err"
                txtIStart.Select()
                Exit Sub
            End If
        End If
        ' The signature is required in both Auto and Manual mode.
        If isBlank(txtIsign.Text) = True Then
            frmMessgage.lblMessage.Text = "Please Enter Invoice Signature Details"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(4)
            tblInvFull.SelectedTab = tblInvFull.TabPages(0)
            strErr = "err"
            txtIsign.Select()
            Exit Sub
        End If
        ' strErr is cleared only once every check has passed; the Catch block sets it again if the
        ' save then fails.
        strErr = ""
        Dim sqlInvSave As New OleDbCommand
        ' Resetting ts means the Rollback in Catch and the Dispose at the end only act on a
        ' transaction begun in this call.
        ts = Nothing
        Try
            ' OleDbConnection.Open throws on a connection that is already open, so any open state
            ' left by other code is closed first.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            ts = con.BeginTransaction
            ' Both statements run on this one command bound to ts, so the numbering write and the
            ' company write commit or roll back together.
            sqlInvSave.Connection = con
            sqlInvSave.Transaction = ts
            strYear = ""

            ' Maps the combo text to the stored year key, e.g. "2016 to 2017" becomes "2016/17".
            ' A later year of the list is read by getSettingYear.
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
            ElseIf cmbIyear.Text = "2020 to 2021" Then
                strYear = "2020/21"
            Else
                strYear = getSettingYear(cmbIyear.Text)
            End If

            ' While lblFinInvNo reads "Update", Inv_No_Setting is left untouched and only the
            ' company columns below are written.
            If lblFinInvNo.Text = "Update" Then
            Else
                ' An existing row for the year is updated, otherwise one is inserted. OleDb binds
                ' ? parameters by position and ignores the names, so each AddWithValue order must
                ' follow its SQL: the year comes last for the update but first for the insert.
                If isNoPresent("Inv_StartId", "Inv_No_Setting", "Inv_Setting_Year='" & strYear & "'") = True Then
                    sqlInvSave.CommandText = "Update Inv_No_Setting set Inv_StartId=?, Inv_IDSett=?,Inv_Prefix =? where Inv_Setting_Year=? "
                    sqlInvSave.Parameters.AddWithValue("@StartId", Trim(txtIStart.Text))
                    ' If(..., "") passes an empty string when strInvNoSettin is Nothing.
                    sqlInvSave.Parameters.AddWithValue("@IDSett", If(strInvNoSettin, ""))
                    sqlInvSave.Parameters.AddWithValue("@Prefix", Trim(txtIPrefix.Text))
                    sqlInvSave.Parameters.AddWithValue("@Year", If(strYear, ""))
                Else
                    sqlInvSave.CommandText = "Insert into Inv_No_Setting (Inv_Setting_Year,Inv_IDSett,Inv_StartId,Inv_Prefix ) values (?,?,?,?)"
                    sqlInvSave.Parameters.AddWithValue("@Year", If(strYear, ""))
                    sqlInvSave.Parameters.AddWithValue("@IDSett", If(strInvNoSettin, ""))
                    sqlInvSave.Parameters.AddWithValue("@StartId", Trim(txtIStart.Text))
                    sqlInvSave.Parameters.AddWithValue("@Prefix", Trim(txtIPrefix.Text))
                End If
                sqlInvSave.ExecuteNonQuery()
                sqlInvSave.Parameters.Clear()
            End If

            ' Stationery type and the two flags are stored as text: "print"/"blank" and
            ' "True"/"False".
            If rdIPrint.Checked = True Then
                strInvPrnt = "print"
            Else
                strInvPrnt = "blank"
            End If
            Dim strInsStrpNo As String = ""
            If rdInvStrpYes.Checked = True Then
                strInsStrpNo = "True"
            Else
                strInsStrpNo = "False"
            End If
            If chkIPre.Checked = True Then
                strIYrPre = "True"
            Else
                strIYrPre = "False"
            End If


            sqlInvSave.CommandText = "Update Company_Details_tb set Inv_RptId=" & mdlConnect.strInvRepID & _
                                     ",InvHeader=?" & _
                                     ",Condition2=?" & _
                                     ", Inv_SignDtls=?" & _
                                     ",Inv_StationaryType='" & strInvPrnt & _
                                     "',Inv_Cmp_StrpYN='" & strInsStrpNo & _
                                     "', Inv_YrPreFix ='" & strIYrPre & _
                                      "',InvCopy1=?,InvCopy2=?,InvCopy3=?, UpdatedBy=" & mdlConnect.strLoginID & ",UpdationDate=" & mdlConnect.strCurrDate & " where CompId=" & mdlConnect.strCmpId
            sqlInvSave.Parameters.Clear()
            sqlInvSave.Parameters.AddWithValue("@InvHeader", Trim(txtIhead.Text))
            sqlInvSave.Parameters.AddWithValue("@Condition2", Trim(txtIterms.Text))
            sqlInvSave.Parameters.AddWithValue("@SignDtls", Trim(txtIsign.Text))
            sqlInvSave.Parameters.AddWithValue("@InvCopy1", Trim(txtICopy1.Text))
            sqlInvSave.Parameters.AddWithValue("@InvCopy2", Trim(txtICopy2.Text))
            sqlInvSave.Parameters.AddWithValue("@InvCopy3", Trim(txtICopy3.Text))
            sqlInvSave.ExecuteNonQuery()
            sqlInvSave.Parameters.Clear()
            ' The commit comes after both writes; if the company update throws, the rollback also
            ' undoes the Inv_No_Setting write.
            ts.Commit()

            ' The connection is closed only on success; after an exception it stays open until the
            ' next method closes it before opening.
            con.Close()

        Catch ex As Exception
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' ApplyChange runs after both a successful save and a caught exception, but not after a
        ' failed validation check, since those exit earlier.
        Call ApplyChange()

        ' Dispose comes after ApplyChange, so ts stays referenced while ApplyChange runs.
        If ts IsNot Nothing Then ts.Dispose()
    End Sub

    ''' <summary>
    ''' With the year prefix checked, the manual prefix is disabled and the preview is strInvYear, a
    ''' dash and the start number; an empty start shows "-1". Unchecked, prefix "A" with an empty
    ''' start gives "A1", and an empty prefix blanks the preview whatever the start.
    ''' </summary>
    Private Sub chkIPre_CheckedChanged(sender As Object, e As EventArgs) Handles chkIPre.CheckedChanged
        If chkIPre.Checked = True Then
            txtIPrefix.Enabled = False
            If txtIStart.Text = "" Then
                lblPrefixPreview.Text = strInvYear & "-1"
            Else
                lblPrefixPreview.Text = strInvYear & "-" & txtIStart.Text
            End If
        Else
            If txtIPrefix.Text = "" Then
                lblPrefixPreview.Text = ""
            ElseIf txtIStart.Text = "" Then
                lblPrefixPreview.Text = txtIPrefix.Text & "1"
            Else
                lblPrefixPreview.Text = txtIPrefix.Text & txtIStart.Text

            End If
            txtIPrefix.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' The main form's company details are refreshed even when INvoiceSave set strErr to "err".
    ''' </summary>
    Private Sub btnInvSave_Click(sender As Object, e As EventArgs) Handles btnInvSave.Click
        Call INvoiceSave()
        frmNewMain.GetcmpDtls()
    End Sub

    ''' <summary>
    ''' The first Try reads company row 0 and then the numbering row for strInvYear. A missing row
    ''' makes Rows(0) throw, which silently skips the rest of that block.
    ''' </summary>
    Private Sub GRNLoad()
        Try
            ' con is not opened here; OleDbDataAdapter.Fill opens a closed connection itself and
            ' closes it afterwards.
            sqlselect.Connection = con
            sqlselect.CommandText = "Select * from Company_Details_tb where CompId=" & mdlConnect.strCmpId
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "GRNLoad")
            txtISTerms.Text = ds.Tables("GRNLoad").Rows(0)("GRN_Terms").ToString()
            txtISHead.Text = ds.Tables("GRNLoad").Rows(0)("GRNHeader").ToString()
            txtISSign.Text = ds.Tables("GRNLoad").Rows(0)("GRN_SignDtls").ToString()
            txtISCopy1.Text = ds.Tables("GRNLoad").Rows(0)("GRNCopy1").ToString()
            txtISCopy2.Text = ds.Tables("GRNLoad").Rows(0)("GRNCopy2").ToString()
            txtISCopy3.Text = ds.Tables("GRNLoad").Rows(0)("GRNCopy3").ToString()


            strGRNRepID = ds.Tables("GRNLoad").Rows(0)("GRN_RptId").ToString()

            ' Any value other than "blank", including empty, selects printed stationery.
            If ds.Tables("GRNLoad").Rows(0)("GRN_StationaryType").ToString() = "blank" Then
                rdISBlank.Checked = True
            Else
                rdISPrint.Checked = True
            End If
            If ds.Tables("GRNLoad").Rows(0)("GRN_Cmp_StrpYN").ToString() = "True" Then
                rdInvSerStrpYes.Checked = True

            Else
                rdInvSerStrpNo.Checked = True
            End If
            If ds.Tables("GRNLoad").Rows(0)("GRN_YrPrefix").ToString() = "True" Then
                chkISPre.Checked = True
            Else
                chkISPre.Checked = False
            End If

            ' Fill appends to an existing table, so the rows are cleared to keep Rows(0) from
            ' returning an older load on the next call.
            ds.Tables("GRNLoad").Rows.Clear()
            lblIS.Text = ""

            ' The combo shows strSelectValue, but the numbering query uses strInvYear.
            cmbISYear.Text = strSelectValue
            sqlselect.CommandText = "Select * from GRN_No_Setting where GRN_Setting_Year='" & strInvYear & "'"
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "GRN_Setting")
            txtISStart.Text = ds.Tables("GRN_Setting").Rows(0)("GRN_StartId").ToString()
            txtISPrefix.Text = ds.Tables("GRN_Setting").Rows(0)("GRN_Prefix").ToString()
            strInvSerNoSettin = ds.Tables("GRN_Setting").Rows(0)("GRN_IDSett").ToString()
            ' "Update" and the locked radios set here are provisional; the GRN_Details_tb check
            ' below overrides them.
            lblIS.Text = "Update"
            rdISAuto.Enabled = False
            rdISMan.Enabled = False
        Catch ex As Exception
        End Try

        ' "manual" selects Manual and any other value, including empty, selects Auto. Setting
        ' Checked raises the radio handlers, which also write strInvSerNoSettin and the enabled
        ' state of txtISStart.
        If strInvSerNoSettin = "manual" Then
            rdISMan.Checked = True
            txtISStart.Enabled = False
        Else
            rdISAuto.Checked = True
            txtISStart.Enabled = True
        End If
        ds.Tables("GRN_Setting").Rows.Clear()
        adp.Dispose()

        ' The mode stays editable ("Insert") only while no GRN_Details_tb row exists for the year.
        ' A numbering row alone therefore does not lock the mode once no GRN has been recorded.
        Try
            If isNoPresent("GRN_No", "GRN_Details_tb", "InvYear='" & strInvYear & "'") = False Then
                lblIS.Text = "Insert"
                rdISAuto.Enabled = True
                rdISMan.Enabled = True
            Else
                lblIS.Text = "Update"
                rdISAuto.Enabled = False
                rdISMan.Enabled = False
                txtISStart.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when a radio is unchecked, so only the newly checked radio updates
    ''' strInvSerNoSettin.
    ''' </summary>
    Private Sub rdISMan_CheckedChanged(sender As Object, e As EventArgs) Handles rdISMan.CheckedChanged
        If rdISMan.Checked = True Then
            txtISStart.Enabled = False
            strInvSerNoSettin = "manual"
        End If
    End Sub

    Private Sub rdISAuto_CheckedChanged(sender As Object, e As EventArgs) Handles rdISAuto.CheckedChanged
        If rdISAuto.Checked = True Then
            txtISStart.Enabled = True
            strInvSerNoSettin = "auto"
        End If
    End Sub

    ''' <summary>
    ''' Printed stationery enables the margin group, disables the strip group and takes the font tab
    ''' out of tbServiceFull.
    ''' </summary>
    Private Sub rdISerPrint_CheckedChanged(sender As Object, e As EventArgs) Handles rdISPrint.CheckedChanged
        If rdISPrint.Checked = True Then
            grpISMargin.Enabled = True
            grpISStrip.Enabled = False
            strInvSerPrnt = "print"
            tbServiceFull.TabPages.Remove(tbISFont)
        End If
    End Sub

    ''' <summary>
    ''' Blank stationery disables margins and enables the strip group. The font tab is re-added, as
    ''' the last tab, only when strip "No" is checked.
    ''' </summary>
    Private Sub rdISerBlnk_CheckedChanged(sender As Object, e As EventArgs) Handles rdISBlank.CheckedChanged
        If rdISBlank.Checked = True Then
            strInvSerPrnt = "blank"
            grpISMargin.Enabled = False
            If rdInvSerStrpNo.Checked = True Then
                tbServiceFull.TabPages.Remove(tbISFont)
                tbServiceFull.TabPages.Add(tbISFont)
            End If
            grpISStrip.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Same preview rule as the invoice manual prefix: prefix "A" with an empty start gives "A1".
    ''' It reacts only to prefix edits.
    ''' </summary>
    Private Sub txtISPrefix_TextChanged(sender As Object, e As EventArgs) Handles txtISPrefix.TextChanged
        If txtISPrefix.Text = "" Then
            lblISPrv.Text = ""
        ElseIf txtISStart.Text = "" Then
            lblISPrv.Text = txtISPrefix.Text & "1"
        Else
            lblISPrv.Text = txtISPrefix.Text & txtISStart.Text

        End If
    End Sub

    ''' <summary>
    ''' Reloads the numbering for the newly chosen GRN year. Text that is no year of the list
    ''' queries with an empty year.
    ''' </summary>
    Private Sub cmbISYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbISYear.SelectedIndexChanged
        ' cnt stays 0, so only the first returned row is read. For example, "2016 to 2017" queries
        ' "2016/17".
        Try
            Dim cnt As Integer = 0
            strYear = ""
            If cmbISYear.Text = "2012 to 2013" Then
                strYear = "2012/13"
            ElseIf cmbISYear.Text = "2013 to 2014" Then
                strYear = "2013/14"
            ElseIf cmbISYear.Text = "2014 to 2015" Then
                strYear = "2014/15"
            ElseIf cmbISYear.Text = "2015 to 2016" Then
                strYear = "2015/16"
            ElseIf cmbISYear.Text = "2016 to 2017" Then
                strYear = "2016/17"
            ElseIf cmbISYear.Text = "2017 to 2018" Then
                strYear = "2017/18"
            ElseIf cmbISYear.Text = "2018 to 2019" Then
                strYear = "2018/19"
            ElseIf cmbISYear.Text = "2019 to 2020" Then
                strYear = "2019/20"
            Else
                strYear = getSettingYear(cmbISYear.Text)
            End If
            ' The connection is opened explicitly here, and this method does not close it.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlselect.Connection = con
            sqlselect.CommandText = "select * from GRN_No_Setting where GRN_Setting_Year='" & strYear & "'"
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "GRN_YR")
            ' When a row exists, its start number and mode are shown, and any GRN_IDSett other
            ' than "auto" selects Manual. With no row, Auto is selected and the start number is
            ' cleared.
            If cnt <= ds.Tables("GRN_YR").Rows.Count - 1 Then
                txtISStart.Text = ds.Tables("GRN_YR").Rows(cnt)("GRN_StartId")

                If ds.Tables("GRN_YR").Rows(cnt)("GRN_IDSett").ToString() = "auto" Then
                    rdISAuto.Checked = True
                Else
                    rdISMan.Checked = True
                End If

            Else
                rdISAuto.Checked = True
                txtISStart.Enabled = True
                txtISStart.Text = ""

            End If
            ' Clearing keeps the next selection's Fill from mixing rows of two years.
            ds.Tables("GRN_YR").Clear()
            adp.Dispose()

            ' Same lock rule as GRNLoad, but it uses the selected year instead of strInvYear.
            If isNoPresent("GRN_No", "GRN_Details_tb", "InvYear='" & strYear & "'") = False Then
                lblIS.Text = "Insert"
                rdISAuto.Enabled = True
                rdISMan.Enabled = True
            Else
                lblIS.Text = "Update"
                rdISAuto.Enabled = False
                rdISMan.Enabled = False
                txtISStart.Enabled = False
            End If
        Catch ex As Exception

        End Try
        ' strYear is shared with INvoiceSave and is reset here even after a swallowed exception.
        strYear = ""
    End Sub
End Class

' Saves and loads several sections of the settings form: debit note numbering and print options,
' the general permission flags, the auto log off idle time and the billing options. DbtSave,
' genSetSave and AutoLogOffSave each close and reopen con, run their writes inside one
' transaction, then commit or roll back. On failure they set strErr to "err". picSave_Click relies
' on that flag to stop its chain of section saves at the first failure. AutoLogOffStart reads the
' user's idle minutes, registers the form as an application message filter and starts
' timAutoLogOff. PreFilterMessage restarts that timer on user input, and its Tick handler triggers
' the main window's log off.
Imports System.Data.OleDb
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form
    Implements IMessageFilter

#Region "Auto Debit Note Settings"
    ''' <summary>
    ''' Checks the debit note inputs in a fixed order: year, numbering category, start number when
    ''' Auto, then signature. On the first failure it shows frmMessgage, switches tabs, focuses the
    ''' control, sets strErr to "err" and returns before touching the database. Only when every
    ''' check passes does it write the numbering row and the company columns in one transaction.
    ''' </summary>
    Private Sub DbtSave()
        ' frmMessgage is set up once here for all the validation messages below; each branch only
        ' changes lblMessage.Text before calling ShowDialog.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If Validation.isBlank(cmbDbtyear.Text) = True Then
            frmMessgage.lblMessage.Text = "Please Select Debit Note Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(5)
            tblDbtFull.SelectedTab = tblDbtFull.TabPages(0)
            strErr = "err"
            cmbDbtyear.Select()
            Exit Sub
        Else
            ' Counts the combo items whose text equals the typed text. Text typed into the box
            ' that matches no item leaves count at 0 and is rejected as an invalid year.
            Dim count As Integer = 0
            Dim ci As Integer
            For ci = 0 To cmbDbtyear.Items.Count - 1
                If cmbDbtyear.Text = cmbDbtyear.Items(ci).ToString Then
                    count = count + 1
                End If
            Next
            If count = 0 Then
                frmMessgage.lblMessage.Text = "Please Select Valid Debit Note Financial Year"
                frmMessgage.ShowDialog(Me)
                tbSetting.SelectedTab = tbSetting.TabPages(5)
                tblDbtFull.SelectedTab = tblDbtFull.TabPages(0)
                strErr = "err"
                cmbDbtyear.Select()
                Exit Sub
            End If
        End If
        ' With neither radio button checked, no category is chosen. A start number is demanded
        ' only for Auto, so Manual skips that check.
        If rdDbtAuto.Checked = False And rdDbtMan.Checked = False Then
            frmMessgage.lblMessage.Text = "Please Select Debit Note Number Category (Auto/Manual) "
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(5)
            tblDbtFull.SelectedTab = tblDbtFull.TabPages(0)
            txtDbtStart.Select()
            strErr = "err"
            Exit Sub
        Else
            If rdDbtAuto.Checked = True Then
                If Validation.isBlank(txtDbtStart.Text) = True Then
                    frmMessgage.lblMessage.Text = "Please Enter Starting Debit Note No."
                    frmMessgage.ShowDialog(Me)
                    tbSetting.SelectedTab = tbSetting.TabPages(3)
                    tblDbtFull.SelectedTab = tblDbtFull.TabPages(0)
                    strErr = "err"
                    txtDbtStart.Select()
                    Exit Sub
                End If
            End If
        End If
        ' The signature is required whichever numbering category is chosen.
        If Validation.isBlank(txtDbtsign.Text) = True Then
            frmMessgage.lblMessage.Text = "Please Enter Debit Note Signature Details"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(3)
            tblDbtFull.SelectedTab = tblDbtFull.TabPages(0)
            strErr = "err"
            txtDbtsign.Select()
            Exit Sub
        End If

        ' strErr is cleared only after every check has passed, so from here on only the database
        ' work below can set it again.
        strErr = ""
        Dim sqlCmd As New OleDbCommand
        ' ts is reset so the Catch and the Dispose at the end can tell whether a transaction was
        ' actually started.
        ts = Nothing
        Try
            ' Closing first lets Open below run even when con was left open, since opening an
            ' already open OleDb connection throws.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            ts = con.BeginTransaction
            sqlCmd.Connection = con
            sqlCmd.Transaction = ts
            strYear = ""
            ' Turns the combo text into the year key stored in Dbt_Setting_Year. For example,
            ' "2015 to 2016" becomes "2015/16". Later years go through getSettingYear.
            If cmbDbtyear.Text = "2012 to 2013" Then
                strYear = "2012/13"
            ElseIf cmbDbtyear.Text = "2013 to 2014" Then
                strYear = "2013/14"
            ElseIf cmbDbtyear.Text = "2014 to 2015" Then
                strYear = "2014/15"
            ElseIf cmbDbtyear.Text = "2015 to 2016" Then
                strYear = "2015/16"
            ElseIf cmbDbtyear.Text = "2016 to 2017" Then
                strYear = "2016/17"
            ElseIf cmbDbtyear.Text = "2017 to 2018" Then
                strYear = "2017/18"
            ElseIf cmbDbtyear.Text = "2018 to 2019" Then
                strYear = "2018/19"
            ElseIf cmbDbtyear.Text = "2019 to 2020" Then
                strYear = "2019/20"
            ElseIf cmbDbtyear.Text = "2020 to 2021" Then
                strYear = "2020/21"
            Else
                ' Texts not listed above go through getSettingYear to get the same kind of year
                ' key.
                strYear = getSettingYear(cmbDbtyear.Text)
            End If

            If lblFinlDbtNo.Text = "Update" Then

            Else
                ' The numbering row is keyed by strYear. If a row for that year exists it is
                ' updated, otherwise one is inserted, so saving twice for the same year updates
                ' rather than adding a second row.
                If isNoPresent("Dbt_StartId", "DebitNote_No_Setting", "Dbt_Setting_Year='" & strYear & "'") = True Then
                    sqlCmd.CommandText = "Update DebitNote_No_Setting set Dbt_StartId=?" & _
                                           ", Dbt_IDSett='" & strDbtNoSettin & "',Dbt_Prefix =? where Dbt_Setting_Year='" & strYear & "' "
                    ' OleDb binds ? markers by position, not by name, so these AddWithValue calls
                    ' must stay in the same order as the ? marks in the SQL text.
                    sqlCmd.Parameters.AddWithValue("@StartId", Trim(txtDbtStart.Text))
                    sqlCmd.Parameters.AddWithValue("@Prefix", Trim(txtDbtPrefix.Text))
                Else
                    sqlCmd.CommandText = "Insert into DebitNote_No_Setting (Dbt_Setting_Year,Dbt_IDSett,Dbt_StartId,Dbt_Prefix ) values ('" & strYear & "','" & strDbtNoSettin & _
                                              "',?,?)"
                    sqlCmd.Parameters.AddWithValue("@StartId", Trim(txtDbtStart.Text))
                    sqlCmd.Parameters.AddWithValue("@Prefix", Trim(txtDbtPrefix.Text))
                End If
                sqlCmd.ExecuteNonQuery()
                ' sqlCmd is reused for the company update below, so the old parameters must go
                ' before that statement adds its own six.
                sqlCmd.Parameters.Clear()
            End If


            ' The stationery type is stored as the text "print" or "blank".
            If rdDbtPrint.Checked = True Then
                strDbtPrnt = "print"
            Else
                strDbtPrnt = "blank"
            End If

            Dim strsrpYN As String = ""
            ' The strip and year prefix options are stored as the text "True" or "False".
            If rdDbtStrpYes.Checked = True Then
                strsrpYN = "True"
            Else
                strsrpYN = "False"
            End If
            If chkDbtPre.Checked = True Then
                strDbtYrPre = "True"
            Else
                strDbtYrPre = "False"
            End If

            ' Header, terms, signature and the three copy captions are passed as the six ?
            ' parameters, in the order they are added below. The other values are written into the
            ' text, and the row is chosen by strCmpId.
            sqlCmd.CommandText = "Update Company_Details_tb set Dbt_RptId=" & strDbtRepID & ",DbtHeader=?" & _
                                  ",Dbt_Terms=?, Dbt_SignDtls=?,Dbt_StationaryType='" & strDbtPrnt & _
                                  "',Dbt_Cmp_StrpYN='" & strsrpYN & "', Dbt_YrPreFix ='" & strDbtYrPre & "',DbtCopy1=?,DbtCopy2=?" & _
                                  ",DbtCopy3=?, UpdatedBy=" & strLoginID & ",UpdationDate=" & strCurrDate & " where CompId=" & strCmpId
            sqlCmd.Parameters.AddWithValue("@DbtHeader", Trim(txtDbthead.Text))
            sqlCmd.Parameters.AddWithValue("@DbtTerms", Trim(txtDbtterms.Text))
            sqlCmd.Parameters.AddWithValue("@DbtSign", Trim(txtDbtsign.Text))
            sqlCmd.Parameters.AddWithValue("@DbtCopy1", Trim(txtDbtCopy1.Text))
            sqlCmd.Parameters.AddWithValue("@DbtCopy2", Trim(txtDbtCopy2.Text))
            sqlCmd.Parameters.AddWithValue("@DbtCopy3", Trim(txtDbtCopy3.Text))
            sqlCmd.ExecuteNonQuery()
            sqlCmd.Parameters.Clear()
            ' The numbering write and the company update commit together, so a failure in the
            ' second statement also rolls back the first.
            ts.Commit()
            con.Close()
        Catch ex As Exception
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' ApplyChange runs whether the save succeeded or failed.
        ApplyChange()
        If ts IsNot Nothing Then ts.Dispose()
    End Sub


    ''' <summary>
    ''' Builds a preview of the next debit note number. With the year prefix on, it shows
    ''' strInvYear, a dash and the start, so start 7 gives strInvYear &amp; "-7". With it off, it
    ''' shows the typed prefix plus the start, so prefix "DN" with a blank start gives "DN1". A
    ''' blank start always previews as 1.
    ''' </summary>
    Private Sub chkDbtPre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDbtPre.CheckedChanged
        If chkDbtPre.Checked = True Then
            ' The year prefix replaces the typed prefix, so the prefix box is locked while this
            ' option is checked.
            txtDbtPrefix.Enabled = False
            If txtDbtStart.Text = "" Then
                lblDbtPrefixPreview.Text = strInvYear & "-1"
            Else
                lblDbtPrefixPreview.Text = strInvYear & "-" & txtDbtStart.Text
            End If
        Else
            ' With the option off and no prefix typed, the preview stays blank even if a start
            ' number is filled in.
            If txtDbtPrefix.Text = "" Then
                lblDbtPrefixPreview.Text = ""
            Else
                If txtDbtStart.Text = "" Then
                    lblDbtPrefixPreview.Text = txtDbtPrefix.Text & "1"
                Else
                    lblDbtPrefixPreview.Text = txtDbtPrefix.Text & txtDbtStart.Text

                End If
            End If
            txtDbtPrefix.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the debit section, then calls frmNewMain.GetcmpDtls even when DbtSave stopped with
    ''' strErr set.
    ''' </summary>
    Private Sub btnDbtSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnDbtSave.Click
        DbtSave()
        frmNewMain.GetcmpDtls()
    End Sub
#End Region

#Region "General Setting"
    ''' <summary>
    ''' Loads the company's general settings row into the checkboxes and the invoice type radio
    ''' buttons. Each flag column's text is assigned to Checked, and VB converts "True"/"False" text
    ''' to Boolean. An empty result makes Rows(0) throw; the empty Catch swallows it and the
    ''' controls keep their current values.
    ''' </summary>
    Private Sub genSetLoad()
        Try
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlselect.Connection = con
            sqlselect.CommandText = "Select * from Comapany_General_Setting_tb where CompId=" & strCmpId
            da.SelectCommand = sqlselect
            da.Fill(ds, "Gen")
            If ds.Tables("Gen").Rows.Count >= 0 Then
                chkSv.Checked = ds.Tables("Gen").Rows(0).Item("SaveAllow").ToString
                chkEsc.Checked = ds.Tables("Gen").Rows(0).Item("EscapAllow").ToString
                chkDel.Checked = ds.Tables("Gen").Rows(0).Item("DelAllow").ToString
                chkForm.Checked = ds.Tables("Gen").Rows(0).Item("PrintFrmAllow").ToString
                chkList.Checked = ds.Tables("Gen").Rows(0).Item("PrintListAllow").ToString

                chkInv.Checked = ds.Tables("Gen").Rows(0).Item("InvCopyDef").ToString
                chkPO.Checked = ds.Tables("Gen").Rows(0).Item("POCopyDef").ToString
                chkChl.Checked = ds.Tables("Gen").Rows(0).Item("ChlCopyDef").ToString
                chkIS.Checked = ds.Tables("Gen").Rows(0).Item("IsCopyDef").ToString
                chkCust.Checked = ds.Tables("Gen").Rows(0).Item("DirectCust").ToString
                chkDirChal.Checked = ds.Tables("Gen").Rows(0).Item("DirectChllan").ToString

                ' Only the exact texts "Tax", "Service" and "None" select a radio button. Any
                ' other value leaves all three as they were.
                If ds.Tables("Gen").Rows(0).Item("InvoiceDef").ToString = "Tax" Then
                    rdTax.Checked = True
                End If
                If ds.Tables("Gen").Rows(0).Item("InvoiceDef").ToString = "Service" Then
                    rdSer.Checked = True
                End If
                If ds.Tables("Gen").Rows(0).Item("InvoiceDef").ToString = "None" Then
                    rdAsk.Checked = True
                End If
            End If
            ds.Tables("Gen").Rows.Clear()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the checkboxes into Booleans and writes them in one update of the company's general
    ''' row. Concatenating a Boolean into the SQL turns it into "True"/"False" text, the same text
    ''' genSetLoad converts back.
    ''' </summary>
    Private Sub genSetSave()
        ' These flag names do not match their checkboxes. Follow each one to its column: chkEsc
        ' goes to EscapAllow, chkDel to DelAllow, chkForm to PrintFrmAllow, chkList to
        ' PrintListAllow, chkPO to POCopyDef and chkCust to DirectCust.
        Dim INVSvt As Boolean = False
        Dim PoSetING As Boolean = False
        Dim ChlSetI As Boolean = False
        Dim ISetIng As Boolean = False
        Dim CHlSet As Boolean = False
        Dim InvSet As Boolean = False
        Dim IssSet As Boolean = False
        Dim POset As Boolean = False
        Dim CustSet As Boolean = False
        Dim TaxVal As Boolean = False
        Dim DchaPo As Boolean = False
        Dim strDefInvType As String = ""
        If chkSv.Checked = True Then INVSvt = True
        If chkInv.Checked = True Then InvSet = True
        If chkIS.Checked = True Then IssSet = True
        If chkPO.Checked = True Then POset = True
        If chkChl.Checked = True Then CHlSet = True
        If chkEsc.Checked = True Then PoSetING = True
        If chkDel.Checked = True Then ChlSetI = True
        If chkForm.Checked = True Then ISetIng = True
        If chkList.Checked = True Then CustSet = True
        If chkCust.Checked = True Then TaxVal = True
        ' If none of the three buttons is checked, InvoiceDef is written empty, and genSetLoad
        ' then selects no button for it.
        If rdTax.Checked = True Then strDefInvType = "Tax"
        If rdSer.Checked = True Then strDefInvType = "Service"
        If rdAsk.Checked = True Then strDefInvType = "None"
        If chkDirChal.Checked = True Then
            DchaPo = True
        Else
            DchaPo = False
        End If


        ts = Nothing
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            ts = con.BeginTransaction

            sqlselect.Connection = con
            sqlselect.Transaction = ts
            sqlselect.CommandText = "Update Comapany_General_Setting_tb set SaveAllow='" & INVSvt & "',EscapAllow='" & PoSetING & "',PrintFrmAllow='" & ISetIng & "',PrintListAllow='" & CustSet & "',InvoiceDef='" & strDefInvType & _
                                    "',DelAllow='" & ChlSetI & "',InvCopyDef='" & InvSet & "',POCopyDef='" & POset & "',ChlCopyDef='" & CHlSet & "',IsCopyDef='" & IssSet & "',DirectCust='" & TaxVal & "',DirectChllan='" & DchaPo & "'  where CompId=" & strCmpId
            sqlselect.ExecuteNonQuery()
            ts.Commit()
            con.Close()
            ' Here ApplyChange runs only after a successful commit, unlike the debit and log off
            ' saves.
            ApplyChange()
        Catch ex As Exception
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        If ts IsNot Nothing Then ts.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the general flags, then calls frmNewMain.GetcmpDtls whatever the outcome.
    ''' </summary>
    Private Sub btnGenSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
         Handles btnGenSave.Click
        genSetSave()
        frmNewMain.GetcmpDtls()
    End Sub
#End Region
#Region "Auto Log Off Setting"
    ''' <summary>
    ''' Called when the main window applies the settings: the logged-in user's IdealTime_tb row
    ''' with "Yes" starts the idle clock for its minutes; otherwise it stays stopped.
    ''' </summary>
    Friend Sub AutoLogOffStart()
        Dim sqlCmd As New OleDbCommand
        ' Stopping first means that when the setting is now off, or the query fails, the clock
        ' stays stopped.
        timAutoLogOff.Stop()
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlCmd.Connection = con
            sqlCmd.CommandText = "select IdealTimeMin from IdealTime_tb where UserID=? and Status='Yes'"
            sqlCmd.Parameters.AddWithValue("?", strLoginID)
            ' ExecuteScalar returns Nothing when no row matches, so a missing row or a row with
            ' status 'No' keeps the timer off.
            Dim objMin As Object = sqlCmd.ExecuteScalar()
            con.Close()
            If objMin IsNot Nothing Then
                ' Converts minutes to the timer's milliseconds: 15 minutes gives 15 * 60000 =
                ' 900000.
                timAutoLogOff.Interval = CInt(objMin) * 60000
                ' Removing before adding keeps the form registered as a filter only once when this
                ' runs again after a settings change.
                Application.RemoveMessageFilter(Me)
                Application.AddMessageFilter(Me)
                timAutoLogOff.Start()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>A key or mouse message of any window of the program starts the idle clock again.</summary>
    Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        ' Acts only while the timer is running; the two ranges are the Windows keyboard and mouse
        ' message ranges. Stop followed by Start restarts the count from the full interval.
        If timAutoLogOff.Enabled AndAlso ((m.Msg >= &H100 AndAlso m.Msg <= &H108) OrElse (m.Msg >= &H200 AndAlso m.Msg <= &H20E)) Then
            timAutoLogOff.Stop()
            timAutoLogOff.Start()
        End If
        ' Returning False passes every message on to its window, so the filter only watches and
        ' never swallows input.
        Return False
    End Function

    ''' <summary>The idle time is up: the main window logs off as Setting > Log Off does.</summary>
    Private Sub timAutoLogOff_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAutoLogOff.Tick
        ' Stopping first keeps the tick from firing again while the log off runs.
        timAutoLogOff.Stop()
        frmNewMain.LogOffToolStripMenuItem.PerformClick()
    End Sub

    Private Sub btnAutoLogOffSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
              Handles btnAutoLogOffSave.Click
        ' Saves the idle setting, then calls frmNewMain.GetcmpDtls whether or not the save failed.
        AutoLogOffSave()
        frmNewMain.GetcmpDtls()
    End Sub
    ''' <summary>
    ''' Writes the current user's idle minutes and Yes/No status. When strUid equals strLoginID, the
    ''' row is updated; otherwise a new row is inserted. strUid is then set after the commit, so the
    ''' next save updates that row instead of inserting again.
    ''' </summary>
    Private Sub AutoLogOffSave()
        Dim sqlCmd As New OleDbCommand
        Dim ts As OleDbTransaction = Nothing
        ' A minute typed into the box counts only once it is the box's selected item.
        txtMinute.SelectedIndex = txtMinute.Items.IndexOf(Trim(txtMinute.Text))
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            ts = con.BeginTransaction
            sqlCmd.Connection = con
            sqlCmd.Transaction = ts
            If strUid = strLoginID Then
                If rdnNo.Checked = True Then
                    sqlCmd.CommandText = "Update IdealTime_tb set IdealTimeMin=" & txtMinute.SelectedItem & ",Status='No' where UserID=" & strLoginID
                ElseIf rdnYes.Checked = True Then
                    sqlCmd.CommandText = "Update IdealTime_tb set IdealTimeMin=" & txtMinute.SelectedItem & ",Status='Yes' where UserID=" & strLoginID
                End If
            Else
                If rdnNo.Checked = True Then
                    sqlCmd.CommandText = "insert into IdealTime_tb values(" & strLoginID & "," & txtMinute.SelectedItem & ",'No')"
                ElseIf rdnYes.Checked = True Then
                    sqlCmd.CommandText = "insert into IdealTime_tb values(" & strLoginID & "," & txtMinute.SelectedItem & ",'Yes')"
                End If
            End If
            sqlCmd.ExecuteNonQuery()
            ts.Commit()
            ' strUid changes only after a successful commit, so a failed insert is tried as an
            ' insert again next time.
            strUid = strLoginID
            con.Close()
        Catch ex As Exception
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' ApplyChange runs whether the save succeeded or failed.
        ApplyChange()
        If ts IsNot Nothing Then ts.Dispose()
    End Sub
#End Region

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnClos.Click, picClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs each section's save in this order and stops at the first one that leaves strErr as
    ''' "err", so later sections are not written. A leftover "err" from an earlier failed save stops
    ''' everything before POSave. BillingSave's outcome is not checked. After it, the main window
    ''' details are reloaded, frmDone is shown, and the form closes when strClsOnSv is "True".
    ''' </summary>
    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click
        If strErr = "err" Then
            Exit Sub
        End If
        POSave()
        If strErr = "err" Then
            Exit Sub
        End If
        If strErr = "err" Then
            Exit Sub
        End If
        INvoiceSave()
        If strErr = "err" Then
            Exit Sub
        End If
        GRNSave()
        If strErr = "err" Then
            Exit Sub
        End If
        BackupSave()
        If strErr = "err" Then
            Exit Sub
        End If
        UserRightsSave()
        If strErr = "err" Then
            Exit Sub
        End If
        AutoLogOffSave()
        If strErr = "err" Then
            Exit Sub
        End If
        genSetSave()
        If strErr = "err" Then
            Exit Sub
        End If
        BillingSave()
        frmNewMain.GetcmpDtls()
        frmDone.ShowDialog(Me)
        If strClsOnSv = "True" Then
            Me.Close()
        End If
    End Sub

#Region "Billing"
    'Billing Save
    Private Sub btnBillingSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnBillingSave.Click
        BillingSave()
    End Sub

    ''' <summary>
    ''' The item-wise or bill-wise choice stays editable only while strInvYear has no PO, GRN,
    ''' challan or invoice numbers. The lookups stop at the first table with a match, and any match
    ''' disables both buttons and sets lblChanges to "No".
    ''' </summary>
    Private Sub BillingONLoad()
        Try
            Dim strDepvchNo As Boolean = False

            strDepvchNo = isNoPresent("PO_No", "PO_Details_tb", "InvYear='" & strInvYear & "'")
            If strDepvchNo = False Then
                strDepvchNo = isNoPresent("GRN_No", "GRN_Details_tb", "InvYear='" & strInvYear & "'")
            End If
            If strDepvchNo = False Then
                strDepvchNo = isNoPresent("Chl_No", "Challan_Details_tb", "InvYear='" & strInvYear & "'")
            End If
            If strDepvchNo = False Then
                strDepvchNo = isNoPresent("Inv_No", "Inv_Details_tb", "InvYear='" & strInvYear & "'")
            End If
            If strDepvchNo = True Then
                rdBtnItemWise.Enabled = False
                rdBtnBillWise.Enabled = False
                lblChanges.Text = "No"
            Else
                rdBtnItemWise.Enabled = True
                rdBtnBillWise.Enabled = True
                lblChanges.Text = "Yes"
            End If
            ' Any strCmpInvType other than "Bill" selects item-wise.
            If strCmpInvType = "Bill" Then
                rdBtnBillWise.Checked = True
            Else
                rdBtnItemWise.Checked = True
            End If
            If strGRNRequired = "True" Then
                chkGrn.Checked = True
            Else
                chkGrn.Checked = False
            End If
            ' A barcode setting other than "DP", "CO" or "NR" leaves those three buttons as they
            ' were.
            If strBarCodeSetting = "DP" Then
                rdBtnDp.Checked = True
            ElseIf strBarCodeSetting = "CO" Then
                rdBtnCo.Checked = True
            ElseIf strBarCodeSetting = "NR" Then
                rdBtnNr.Checked = True
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class

' Holds three groups of settings on the settings form: GRN numbering and print details, database
' backup (a manual copy, a saved schedule and a timer-driven check), and loading of the
' credit-note settings with their radio-button handlers. GRNSave and BackupSave close and reopen
' the shared connection con, wrap their writes in a transaction that is rolled back on any
' exception, and set strErr to "err" when validation or the write fails. BackupSave stores the
' schedule as one AutoBackUp_db row. Each timAutoBk tick runs chkDaysForAutoBakup, which reads
' that row and the UserLog_BackUp_dtls log and calls getAutoBackUp when the day and hour match.
' btnPath_Click puts the chosen folder into strDrive and lblPath, which BackupSave and
' getAutoBackUp then read.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports getValueYearPreID
Imports System.IO.Ports
Imports WinJavaCompiler
Imports Microsoft.Office.Interop


Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the GRN controls in a fixed order and stops at the first failure. On failure it
    ''' shows a message, switches to tab 3 and inner tab 0, focuses the field and sets strErr to
    ''' "err". Once every check passes, it clears strErr and writes the numbering row and the
    ''' company GRN details in one transaction.
    ''' </summary>
    Private Sub GRNSave()
        ' Sets the shared message box to an information prompt with only an Ok button, for every
        ' message this method shows.
        With frmMessgage
            .strMsgType = "Info"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        If Validation.isBlank(cmbISYear.Text) = True Then
            frmMessgage.lblMessage.Text = "Please Select GRN Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(3)
            tbServiceFull.SelectedTab = tbServiceFull.TabPages(0)
            cmbISYear.Select()
            strErr = "err"
            Exit Sub
        End If
        ' Typed text counts as valid only when it exactly matches one of the combo's items. For
        ' example, "2014-2015" typed by hand matches nothing, so iCount stays 0.
        Dim iCount As Integer = 0
        For iloop As Integer = 0 To cmbISYear.Items.Count - 1
            If cmbISYear.Text = cmbISYear.Items(iloop).ToString Then
                iCount = iCount + 1
            End If
        Next
        If iCount = 0 Then
            frmMessgage.lblMessage.Text = "Please Select Valid GRN Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(3)
            tbServiceFull.SelectedTab = tbServiceFull.TabPages(0)
            cmbISYear.Select()
            strErr = "err"
            Exit Sub
        End If

        If rdISAuto.Checked = False And rdISMan.Checked = False Then
            frmMessgage.lblMessage.Text = "Please Select GRN Category (Auto/Manual) "
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(3)
            tbServiceFull.SelectedTab = tbServiceFull.TabPages(0)
            txtISStart.Select()
            strErr = "err"
            Exit Sub
        End If

        ' A starting number is required only for automatic numbering. Manual numbering may leave
        ' txtISStart empty.
        If rdISAuto.Checked = True Then
            If Validation.isBlank(txtISStart.Text) Then
                frmMessgage.lblMessage.Text = "Please Enter Starting GRN No."
                frmMessgage.ShowDialog(Me)
                tbSetting.SelectedTab = tbSetting.TabPages(3)
                tbServiceFull.SelectedTab = tbServiceFull.TabPages(0)
                txtISStart.Select()
                strErr = "err"
                Exit Sub
            End If
        End If

        If Validation.isBlank(txtISSign.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter GRN Signature Details"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(3)
            tbServiceFull.SelectedTab = tbServiceFull.TabPages(0)
            txtISSign.Select()
            strErr = "err"
            Exit Sub
        End If

        ' strErr is cleared only after every check passes, so a caller that reads it sees "" only
        ' for input that reached the database step.
        strErr = ""
        Dim sqlDeduct As New OleDb.OleDbCommand
        ts = Nothing

        Try
            ' Closing an open connection first means BeginTransaction always runs on a freshly
            ' opened connection.
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            ts = con.BeginTransaction()
            sqlDeduct.Connection = con
            sqlDeduct.Transaction = ts
            strYear = ""
            ' Maps the display text to its stored year key; later years through getSettingYear.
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
            ' When lblIS shows "Update", the GRN_No_Setting row is left as it is and only the
            ' company details below are written.
            If lblIS.Text = "Update" Then

            Else
                ' If isNoPresent returns True for this year's key, the existing row is updated.
                ' Otherwise a new row is inserted.
                If mdlCheckAvailibility.isNoPresent("GRN_StartId", "GRN_No_Setting", "GRN_Setting_Year='" & strYear & "'") Then
                    ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue
                    ' calls must follow the column order of this statement.
                    sqlDeduct.CommandText = "Update GRN_No_Setting set GRN_StartId=?, " & _
                                            "GRN_IDSett=?,GRN_Prefix=? " & _
                                            "where GRN_Setting_Year=?"
                    sqlDeduct.Parameters.AddWithValue("@GRN_StartId", Trim(txtISStart.Text))
                    ' If(…, "") turns a Nothing value into an empty string, so the parameter
                    ' always has a value.
                    sqlDeduct.Parameters.AddWithValue("@GRN_IDSett", If(strInvSerNoSettin, ""))
                    sqlDeduct.Parameters.AddWithValue("@GRN_Prefix", Trim(txtISPrefix.Text))
                    sqlDeduct.Parameters.AddWithValue("@GRN_Setting_Year", strYear)
                Else
                    sqlDeduct.CommandText = "Insert into GRN_No_Setting (GRN_Setting_Year,GRN_IDSett,GRN_StartId,GRN_Prefix ) " & _
                                       "values (?,?,?,?)"
                    sqlDeduct.Parameters.AddWithValue("@GRN_Setting_Year", strYear)
                    sqlDeduct.Parameters.AddWithValue("@GRN_IDSett", If(strInvSerNoSettin, ""))
                    sqlDeduct.Parameters.AddWithValue("@GRN_StartId", Trim(txtISStart.Text))
                    sqlDeduct.Parameters.AddWithValue("@GRN_Prefix", Trim(txtISPrefix.Text))
                End If
                sqlDeduct.ExecuteNonQuery()
                ' The same command object is reused for the company update, so its one "?" must
                ' bind only to the terms added below.
                sqlDeduct.Parameters.Clear()
            End If

            ' The radio and check box states are stored as the strings "print"/"blank" and
            ' "True"/"False". CreditLoad reads the credit-note columns back with the same strings.
            If rdISPrint.Checked = True Then
                strInvSerPrnt = "print"
            Else
                strInvSerPrnt = "blank"
            End If
            Dim strStripYN As String = ""
            If rdInvSerStrpYes.Checked = True Then
                strStripYN = "True"
            Else
                strStripYN = "False"
            End If
            If chkISPre.Checked = True Then
                strISYrPre = "True"
            Else
                strISYrPre = "False"
            End If
            ' Most values are concatenated into the SQL text, with the free-text fields passed
            ' through StrQuoteReplace. GRN_Terms is the only bound parameter. Val gives 0 when
            ' strGRNRepID is not numeric.
            sqlDeduct.CommandText = "Update Company_Details_tb set GRN_RptId=" & Val(mdlConnect.strGRNRepID) & _
                                    ",GRNHeader='" & mdlCmbFunction.StrQuoteReplace(Trim(txtISHead.Text)) & "', " & _
                                    "GRN_SignDtls='" & mdlCmbFunction.StrQuoteReplace(Trim(txtISSign.Text)) & "'," & _
                                    "GRN_StationaryType='" & strInvSerPrnt & "',GRN_Cmp_StrpYN='" & strStripYN & "' " & _
                                    ",GRN_YrPrefix='" & strISYrPre & "',GRNCopy1='" & mdlCmbFunction.StrQuoteReplace(Trim(txtISCopy1.Text)) & "'," & _
                                    "GRNCopy2='" & mdlCmbFunction.StrQuoteReplace(Trim(txtISCopy2.Text)) & "',GRNCopy3='" & mdlCmbFunction.StrQuoteReplace(Trim(txtISCopy3.Text)) & "'," & _
                                    "UpdatedBy=" & mdlConnect.strLoginID & ",UpdationDate=" & mdlConnect.strCurrDate & ",GRN_Terms=?  " & _
                                   "where CompId=" & mdlConnect.strCmpId
            sqlDeduct.Parameters.AddWithValue("@GRN_Terms", Trim(txtISTerms.Text))


            sqlDeduct.ExecuteNonQuery()
            ' The numbering write and the company update commit together. If either throws, the
            ' catch rolls both back.
            ts.Commit()
            con.Close()
        Catch ex As Exception
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' ApplyChange runs whether the save succeeded or failed. The transaction is disposed only
        ' after that call.
        ApplyChange()
        If ts IsNot Nothing Then ts.Dispose()
    End Sub

    ''' <summary>
    ''' Updates the number preview as the year-prefix box changes. With it checked, the prefix box
    ''' is disabled and the preview is strInvYear, a dash and the start number; a start of "25"
    ''' gives strInvYear &amp; "-25", and a blank start shows "-1". With it unchecked, the preview
    ''' is prefix plus start, so prefix "GR" and a blank start give "GR1". A blank prefix clears the
    ''' preview.
    ''' </summary>
    Private Sub chkISPre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkISPre.CheckedChanged
        If chkISPre.Checked = True Then
            Me.txtISPrefix.Enabled = False
            If Me.txtISStart.Text = "" Then
                lblISPrv.Text = strInvYear & "-1"
            Else
                lblISPrv.Text = strInvYear & "-" & Me.txtISStart.Text
            End If
        Else
            If Me.txtISPrefix.Text = "" Then
                lblISPrv.Text = ""
            Else
                If Me.txtISStart.Text = "" Then
                    lblISPrv.Text = Me.txtISPrefix.Text & "1"
                Else
                    lblISPrv.Text = Me.txtISPrefix.Text & Me.txtISStart.Text
                End If
            End If
            Me.txtISPrefix.Enabled = True
        End If
    End Sub
    Private Sub btnISerSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnISerSave.Click
        GRNSave()
        ' Refreshes the main window's company details after GRNSave returns.
        frmNewMain.GetcmpDtls()
    End Sub
#Region "Data Backup"

    ''' <summary>
    ''' Copies the database file into a folder the user picks, then logs the backup. A cancelled or
    ''' empty folder choice falls back to "D:\".
    ''' </summary>
    Private Sub btnBackupNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupNow.Click
        Dim strDayName As String = DateTime.Now.DayOfWeek.ToString
        Dim strBkDate As String
        Dim strBkMonth As String
        Dim strBkYear As String
        ' Two-digit day, month and year strings build the backup file name below.
        strBkDate = Convert.ToString(Format(Date.Today, "dd"))
        strBkMonth = Convert.ToString(Format(Date.Today, "MM"))
        strBkYear = Convert.ToString(Format(Date.Today, "yy"))
        fld.ShowDialog(Me)
        Dim strPath As String
        Dim sqlback As New OleDbCommand
        If fld.SelectedPath = "" Then
            strPath = "D:\"
        Else
            strPath = fld.SelectedPath
        End If

        Try
            If con.State = ConnectionState.Closed Then con.Open()
            sqlback.Connection = con
            ' The database file is copied into the chosen folder, as the main window's scheduled
            ' backup does. The file name is month,day,two-digit year; for example, 5 March 2014
            ' gives ZennotroBackUP03,05,14.bak.
            IO.File.Copy(Application.StartupPath & "\plugins\jar\bin\com\techEInvent_db.mdb", IO.Path.Combine(strPath, "ZennotroBackUP" & strBkMonth & "," & strBkDate & "," & strBkYear & ".bak"), True)
            ' The log row is written only once the copy is made. If anything fails, the catch
            ' shows the error and frmDone is skipped.
            sqlback.CommandText = "Insert into UserLog_BackUp_dtls(BackUpDate,BackUpTime,BackupPath) values(?,?,?)"
            sqlback.Parameters.AddWithValue("@BackUpDate", Format(Date.Today, "MM-dd-yyyy"))
            sqlback.Parameters.AddWithValue("@BackUpTime", CStr(TimeOfDay))
            sqlback.Parameters.AddWithValue("@BackupPath", strPath & "ZennotroBackUp\" & strMonth & "," & strDate & "," & strYear & ",ZennotroBackUP.bak")
            sqlback.ExecuteNonQuery()
            ' Clears the parameters so the command object is left without stale values.
            sqlback.Parameters.Clear()
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
        End Try

    End Sub
    ''' <summary>
    ''' Validates the backup day and hour, then replaces the stored schedule. A blank day or hour is
    ''' accepted as it stands. Only non-blank text must match one of the list items.
    ''' </summary>
    Private Sub BackupSave()
        With frmMessgage
            .strMsgType = "Info"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        Dim iCount As Integer = 0
        If Validation.isBlank(cmbDays.Text) = False Then
            For iloop As Integer = 0 To cmbDays.Items.Count - 1
                If cmbDays.Text = cmbDays.Items(iloop).ToString Then
                    iCount = iCount + 1
                End If
            Next
            If iCount = 0 Then
                frmMessgage.lblMessage.Text = "Please Select Valid Backup Day"
                frmMessgage.ShowDialog(Me)
                tbSetting.SelectedTab = tbSetting.TabPages(7)
                strErr = "err"
                cmbDays.Select()
                Exit Sub
            End If
        End If
        ' The hour is checked the same way: the timers read it as a whole number.
        iCount = 0
        If Validation.isBlank(txtTime.Text) = False Then
            For iloop As Integer = 0 To txtTime.Items.Count - 1
                If txtTime.Text = txtTime.Items(iloop).ToString Then
                    iCount = iCount + 1
                End If
            Next
            If iCount = 0 Then
                frmMessgage.lblMessage.Text = "Please Select Valid Backup Time"
                frmMessgage.ShowDialog(Me)
                tbSetting.SelectedTab = tbSetting.TabPages(7)
                strErr = "err"
                txtTime.Select()
                Exit Sub
            End If
        End If
        ' lblPath still shows its placeholder text "Path" until btnPath_Click sets a folder. Until
        ' then nothing is written and strErr is left unchanged.
        Dim strPath As String = lblPath.Text
        If strPath = "Path" Then
            strPath = ""
        Else
            Dim sqlDeduct As New OleDb.OleDbCommand
            Dim sqlupdate As New OleDb.OleDbCommand
            Dim tsBackup As OleDb.OleDbTransaction
            tsBackup = Nothing

            Try
                If Not con.State = ConnectionState.Closed Then
                    con.Close()
                End If
                con.Open()
                ' The delete and the insert share one transaction, so a failed insert rolls back
                ' the delete and keeps the old schedule row.
                tsBackup = con.BeginTransaction()
                sqlDeduct.Connection = con
                sqlupdate.Connection = con
                sqlDeduct.Transaction = tsBackup
                sqlupdate.Transaction = tsBackup

                ' The schedule is one row, which the timers read first: the old one is replaced.
                sqlDeduct.CommandText = "delete from AutoBackUp_db"
                sqlDeduct.ExecuteNonQuery()
                sqlDeduct.CommandText = "insert into AutoBackUp_db (BackUp_Day,BackUp_Time,BackUp_Path) values " & _
                                        "(?,?,?)"
                sqlDeduct.Parameters.AddWithValue("@BackUp_Day", cmbDays.Text)
                sqlDeduct.Parameters.AddWithValue("@BackUp_Time", txtTime.Text)
                sqlDeduct.Parameters.AddWithValue("@BackUp_Path", strPath)
                sqlDeduct.ExecuteNonQuery()

                tsBackup.Commit()
                con.Close()
            Catch ex As Exception
                If tsBackup IsNot Nothing Then tsBackup.Rollback()
                frmMessgage.lblMessage.Text = ex.Message
                frmMessgage.ShowDialog(Me)
                strErr = "err"
            End Try
            ' ApplyChange runs after either outcome, but only when a folder was chosen.
            ApplyChange()
            If tsBackup IsNot Nothing Then tsBackup.Dispose()
        End If
    End Sub
    Private Sub btnBackupSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupSave.Click
        BackupSave()
        frmNewMain.GetcmpDtls()
    End Sub

    ''' <summary>
    ''' Decides on each timer tick whether a scheduled backup is due. It first reads the schedule
    ''' row into strday, strTime and strBackPT. It then scans the backup log for a row dated yDate.
    ''' It calls getAutoBackUp only when no such row was found and the day and hour match.
    ''' </summary>
    Private Sub chkDaysForAutoBakup()
        Dim sqlautoBK As OleDbDataReader
        Dim sqlBackup As New OleDbCommand
        Dim strday As String = ""
        Dim strTime As Integer = 0
        Dim strLogDate As String = ""
        Try
            ' The connection is reopened here and left open, because the log query in the second
            ' Try uses it without opening it again.
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlBackup.Connection = con
            sqlBackup.CommandText = "select BackUp_Day,BackUp_Time,BackUp_Path from AutoBackUp_db "
            sqlautoBK = sqlBackup.ExecuteReader
            If sqlautoBK.Read Then
                ' A blank hour gives strTime 0 and an empty day, so neither "today" nor "All" can
                ' match. strBackPT falls back to "D:\".
                If sqlautoBK.Item("BackUp_Time").ToString = "" Then
                    strTime = 0
                    strday = ""
                    strBackPT = "D:\"
                Else
                    ' CInt throws on text that is not a number, and the catch reports it by
                    ' message box. The schedule is the one AutoBackUp_db row that BackupSave
                    ' leaves.
                    strTime = CInt(sqlautoBK.Item("BackUp_Time"))
                    strday = sqlautoBK.Item("BackUp_Day")
                    ' A backslash is appended so file names can be joined straight onto the stored
                    ' folder.
                    strBackPT = sqlautoBK.Item("BackUp_Path") & "\"
                End If

            Else
                strTime = 0
                strday = ""
                strBackPT = ""
            End If
            sqlautoBK.Close()
        Catch ex As Exception
            MsgBox("AutoBackUp_db         " & ex.Message)
        End Try
        Dim sqlselect As New OleDbCommand
        Try
            sqlselect.Connection = con
            sqlselect.CommandText = "select BackUpDate from UserLog_BackUp_dtls "
            Dim sqlselectdr As OleDbDataReader
            sqlselectdr = sqlselect.ExecuteReader

            ' Every log row is read. Any one whose BackUpDate equals yDate sets iCountTotBack, and
            ' a blank date becomes "NA" so it cannot match.
            While sqlselectdr.Read
                If sqlselectdr.Item("BackUpDate").ToString = "" Then
                    strLogDate = "NA"
                Else
                    strLogDate = sqlselectdr.Item("BackUpDate")
                End If

                If yDate = strLogDate Then
                    iCountTotBack = 1
                End If
            End While

            sqlselectdr.Close()
        Catch ex As Exception

        End Try
        ' While iCountTotBack is above zero, the schedule check is skipped on this tick.
        If iCountTotBack > 0 Then
            Exit Sub
        End If
        ' BackUp_Time holds a whole hour, compared with the current hour. For example, 14 fires on
        ' any tick from 14:00 to 14:59 when the day is today or "All"; 24, the list's last hour,
        ' is midnight.
        If strday = TodaysDay Then
            If strTime Mod 24 = Date.Now.Hour Then
                ' iCountTotBack is set before the call, so the remaining ticks within the same
                ' hour do not run the backup again.
                iCountTotBack = 1
                getAutoBackUp()
            End If
        Else
            If strday = "All" Then
                If strTime Mod 24 = Date.Now.Hour Then
                    iCountTotBack = 1
                    getAutoBackUp()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Records a scheduled backup as a row in UserLog_BackUp_dtls, built from strDrive and the date
    ''' strings strMonth, strDate and strYear. Any exception is caught and ignored, so the timer
    ''' goes on without a message.
    ''' </summary>
    Private Sub getAutoBackUp()
        Dim sqlback As New OleDbCommand
        Try
            ' As in the other database methods, the connection is closed if open and reopened
            ' before the insert.
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlback.Connection = con
            sqlback.CommandText = "Insert into UserLog_BackUp_dtls(BackUpDate,BackUpTime,BackupPath) values(?,?,?)"
            sqlback.Parameters.AddWithValue("@BackUpDate", Format(Date.Today, "MM-dd-yyyy"))
            sqlback.Parameters.AddWithValue("@BackUpTime", CStr(TimeOfDay))
            sqlback.Parameters.AddWithValue("@BackupPath", strDrive & "AutoBakZennotroBackUp\" & strMonth & "," & strDate & "," & strYear & ",.bak")
            sqlback.ExecuteNonQuery()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each tick of timAutoBk runs the schedule check, so how often a due backup can be noticed
    ''' depends on this timer's interval.
    ''' </summary>
    Private Sub timAutoBk_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAutoBk.Tick
        chkDaysForAutoBakup()
    End Sub
    ''' <summary>
    ''' The chosen folder goes into strDrive for getAutoBackUp and into lblPath for BackupSave. A
    ''' cancelled dialog gives "D:\", which also replaces the "Path" placeholder.
    ''' </summary>
    Private Sub btnPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPath.Click

        fld.ShowDialog(Me)
        strDrive = ""
        If fld.SelectedPath = "" Then
            strDrive = "D:\"
        Else
            strDrive = fld.SelectedPath
        End If
        lblPath.Text = strDrive

    End Sub
#End Region
    ''' <summary>
    ''' Fills the credit-note controls from the company row and from the numbering row for
    ''' strInvYear. It uses the shared sqlselect, adp and ds objects. Rows(0) throws when a query
    ''' returns no row, and the empty catch then leaves the remaining controls as they were.
    ''' </summary>
    Private Sub CreditLoad()
        strYear = ""
        Try
            sqlselect.Connection = con
            sqlselect.CommandText = "Select * from Company_Details_tb where CompId=" & mdlConnect.strCmpId
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "CreditLoad")
            txtCrdhead.Text = ds.Tables("CreditLoad").Rows(0)("CrdHeader").ToString
            txtCrdsign.Text = ds.Tables("CreditLoad").Rows(0)("Crd_SignDtls").ToString
            txtCrdterms.Text = ds.Tables("CreditLoad").Rows(0)("Crd_Terms").ToString
            mdlConnect.strCrdRepID = ds.Tables("CreditLoad").Rows(0)("Crd_RptId").ToString
            txtCrdCopy1.Text = ds.Tables("CreditLoad").Rows(0)("CrdCopy1").ToString
            txtCrdCopy2.Text = ds.Tables("CreditLoad").Rows(0)("CrdCopy2").ToString
            txtCrdCopy3.Text = ds.Tables("CreditLoad").Rows(0)("CrdCopy3").ToString
            lblCrdPrefixPreview.Text = ""
            ' Unchecking first ensures the box is set from the stored value even when it was
            ' checked before. Only the exact text "True" in Crd_YrPreFix checks it.
            chkCrdPre.Checked = False
            If ds.Tables("CreditLoad").Rows(0)("Crd_YrPreFix").ToString = "True" Then
                chkCrdPre.Checked = True
            Else
                chkCrdPre.Checked = False
            End If
            ' Any stationery value other than "blank", including an empty one, selects the print
            ' option.
            If ds.Tables("CreditLoad").Rows(0)("Crd_StationaryType").ToString = "blank" Then
                rdCrdBlank.Checked = True
            Else
                rdCrdPrint.Checked = True
            End If
            If ds.Tables("CreditLoad").Rows(0)("Crd_Cmp_StrpYN").ToString = "True" Then
                rdCrdStrpYes.Checked = True
            Else
                rdCrdStrpNo.Checked = True
            End If
            ' DataAdapter.Fill adds rows to an existing table with the same name, so clearing
            ' keeps Rows(0) pointing at the row from the latest load.
            ds.Tables("CreditLoad").Rows.Clear()
            cmbCrdyear.Text = strSelectValue
            sqlselect.CommandText = "Select * from CreditNote_No_Setting where Crd_Setting_Year='" & strInvYear & "' "
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "Crdite_Setting")
            txtCrdStart.Text = ds.Tables("Crdite_Setting").Rows(0)("Crd_StartId").ToString
            txtCrdPrefix.Text = ds.Tables("Crdite_Setting").Rows(0)("Crd_Prefix").ToString
            strCrdNoSettin = ds.Tables("Crdite_Setting").Rows(0)("Crd_IDSett").ToString
            ' When a numbering row exists, auto/manual is locked at first, and the stored mode
            ' decides which button is checked. Any value other than "manual" counts as automatic.
            lblFinlCrdNo.Text = "Update"
            rdCrdAuto.Enabled = False
            rdCrdMan.Enabled = False
            ds.Tables("Crdite_Setting").Clear()
            If strCrdNoSettin = "manual" Then
                rdCrdAuto.Checked = False
                rdCrdMan.Checked = True
                txtCrdStart.Enabled = False
            Else
                rdCrdAuto.Checked = True
                rdCrdMan.Checked = False
                txtCrdStart.Enabled = True
            End If

        Catch ex As Exception

        End Try
        Try
            ' If isNoPresent returns False for credit notes in strInvYear, the form switches to
            ' "Insert" and the numbering mode can be chosen. Otherwise the start number and the
            ' mode stay locked in "Update".
            If mdlCheckAvailibility.isNoPresent("Crd_No", "CreditNote_Details_tb", "InvYear='" & strInvYear & "'") = False Then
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
        ' strYear is cleared on exit, as it was on entry, so a later save starts from an empty
        ' year key.
        strYear = ""
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked. Acting only when Checked is True
    ''' means strCrdNoSettin takes the newly selected mode.
    ''' </summary>
    Private Sub rdCrdManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdCrdMan.CheckedChanged
        If rdCrdMan.Checked = True Then
            Me.txtCrdStart.Enabled = False
            strCrdNoSettin = "manual"
        End If
    End Sub
    ''' <summary>
    ''' Automatic numbering needs a starting number, so the start box is enabled again here.
    ''' </summary>
    Private Sub rdCrdAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdCrdAuto.CheckedChanged
        If rdCrdAuto.Checked = True Then
            Me.txtCrdStart.Enabled = True
            strCrdNoSettin = "auto"
        End If
    End Sub
    ''' <summary>
    ''' Print stationery enables the margin settings and disables the strip settings.
    ''' rdCrdBlank_CheckedChanged does the reverse, so only one group is ever editable.
    ''' </summary>
    Private Sub rdbCrdPrnt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdCrdPrint.CheckedChanged
        If rdCrdPrint.Checked = True Then
            strCrdPrnt = "print"
            Me.grpCrdMargin.Enabled = True
            Me.grpCrdStrip.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Blank stationery enables the strip settings and disables the margins. strCrdPrnt holds the
    ''' matching "blank" text.
    ''' </summary>
    Private Sub rdCrdBlank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdCrdBlank.CheckedChanged
        If rdCrdBlank.Checked = True Then
            strCrdPrnt = "blank"
            Me.grpCrdStrip.Enabled = True
            Me.grpCrdMargin.Enabled = False
        End If
    End Sub


End Class

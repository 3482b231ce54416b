' Handles the main window's menu, calendar strip and timer events. Most handlers set public fields
' on another form's default instance and then open it modally with this window as owner, so those
' assignments must come before ShowDialog. Credit and debit note entry first checks that a
' starting number exists for strInvYear and sends the user to settings if not. The calendar keeps
' its current date only as text in lblfullDAte, which every navigation handler parses, shifts and
' writes back. Three timers slide the mode panel in and out, and a fourth polls the backup
' schedule, with the shared counter iCountTotBack blocking further backups once set.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Object
Imports System.Threading
Imports System.IO
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Runtime
Imports Microsoft.Win32

Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

    Public Delegate Sub LoadDataMain()



#Region "MAIN TOP MENU CLICKS"

    'Worker Click

    Private Sub WorkerListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkerListToolStripMenuItem.Click

        ' The list opens if the user holds any one of the four vendor permissions. With none of
        ' them the click does nothing.
        If bVendEdit = True Or bVend = True Or bVendDel = True Or bVendList = True Then
            ' frmContractorList is the VB default form instance, so the title assigned here is
            ' what the dialog shows when it opens.
            frmContractorList.lblTitle.Text = "Worker List"
            frmContractorList.ShowDialog(Me)
        End If
    End Sub

#Region "Challan Click"

    Private Sub POReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POReportToolStripMenuItem.Click
        ' One template form serves every preview. Only the report id and the source code change:
        ' "P" here, then "C", "I", "Cr" and "Db" in the other preview handlers.
        frmTemplate.strRepID = strPORepID
        frmTemplate.strFrom = "P"
        frmTemplate.ShowDialog(Me)
    End Sub

    Private Sub ChallanPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChallanPreviewToolStripMenuItem.Click
        frmTemplate.strRepID = strChlRepID
        frmTemplate.strFrom = "C"
        frmTemplate.ShowDialog(Me)
    End Sub
#End Region

    'GST INvoice
    Private Sub InvoicePreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoicePreviewToolStripMenuItem.Click
        frmTemplate.strRepID = strInvRepID
        frmTemplate.strFrom = "I"
        frmTemplate.ShowDialog(Me)
    End Sub

#Region "CREDIT NOTE Click"
    Private Sub CrdNewNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrdNewNoteToolStripMenuItem.Click
        CrdClick()
    End Sub

    Private Sub CreditNoteListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditNoteListToolStripMenuItem.Click
        CrdListClick()
    End Sub

    ''' <summary>
    ''' Opens only with bCrd. If no starting number is found for strInvYear, the user is prompted,
    ''' and Ok opens settings on the "Crd" page. Either way the method returns without opening the
    ''' note form, so the user must click again after saving a number.
    ''' </summary>
    Private Sub CrdClick()
        Dim bVal As Boolean
        ' The type is set up front, but only the missing-number branch shows the dialog.
        frmMessgage.strMsgType = "Info"

        If bCrd = True Then


            ' The column, table and a WHERE condition built from strInvYear go to isNoPresent. A
            ' True result is what lets the note form open.
            bVal = isNoPresent("Crd_StartId", "CreditNote_No_Setting", " Crd_Setting_Year='" & strInvYear & "' ")

            If bVal = True Then
                'Nothing
            Else
                frmMessgage.lblMessage.Text = "Please Enter Starting Credit Note No."
                frmMessgage.ShowDialog(Me)

                ' Only the Ok button, as reported by strClickbtn, leads on to settings. Any other
                ' button just abandons the request.
                bVal = frmMessgage.strClickbtn = "Ok"

                If bVal = True Then

                    frmSettings.strLoadValue = "Crd"
                    frmSettings.ShowDialog(Me)
                End If

                Exit Sub
            End If

            ' The default instance keeps field values between openings. Blanking them each time
            ' stops an earlier edit or list call from carrying over into a new note.
            frmCreditNote.strFrom = ""
            frmCreditNote.strType = ""
            frmCreditNote.strCrdNo = ""
            frmCreditNote.ShowDialog(Me)

        End If

    End Sub

    ''' <summary>
    ''' Needs bCrdList. strType is emptied for the same carry-over reason as in CrdClick.
    ''' </summary>
    Private Sub CrdListClick()

        If bCrdList = True Then
            frmCreditList.strType = ""
            frmCreditList.ShowDialog(Me)
        End If

    End Sub

    ''' <summary>
    ''' Nothing is applied here. The handler sets strRequestProcess and the code "AFM", then hands
    ''' control to frmPasswordProcess.
    ''' </summary>
    Private Sub ApplyFormulaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyFormulaToolStripMenuItem.Click
        strRequestProcess = "Company"
        frmPasswordProcess.strFrom = "AFM"
        frmPasswordProcess.strAdOnsFrnt = "" 'bAdOns Hide
        frmPasswordProcess.ShowDialog(Me)
    End Sub

#End Region


#Region "DEBIT NOTE Click"

    Private Sub DbtNewNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DbtNewNoteToolStripMenuItem.Click

        DebitClick()

    End Sub

    Private Sub DebitNoteListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitNoteListToolStripMenuItem.Click
        DebitListClick()
    End Sub

    ''' <summary>
    ''' Mirrors CrdClick, using the debit table and column, the "Dbt" settings page and
    ''' frmDebitNote.
    ''' </summary>
    Private Sub DebitClick()
        Dim bVal As Boolean
        frmMessgage.strMsgType = "Info"

        If bDbt = True Then


            bVal = isNoPresent("Dbt_StartId", "DebitNote_No_Setting", " Dbt_Setting_Year='" & strInvYear & "' ")

            If bVal = True Then
                'Nothing
            Else
                frmMessgage.lblMessage.Text = "Please Enter Starting Debit Note No."
                frmMessgage.ShowDialog(Me)

                bVal = frmMessgage.strClickbtn = "Ok"

                If bVal = True Then

                    frmSettings.strLoadValue = "Dbt"
                    frmSettings.ShowDialog(Me)
                End If

                Exit Sub
            End If

            frmDebitNote.strFrom = ""
            frmDebitNote.strType = ""
            frmDebitNote.strDbtNo = ""
            frmDebitNote.ShowDialog(Me)

        End If
    End Sub

    ''' <summary>
    ''' Needs bDbtList, and clears strType before opening.
    ''' </summary>
    Private Sub DebitListClick()
        If bDbtList = True Then
            frmDebitNoteList.strType = ""
            frmDebitNoteList.ShowDialog(Me)
        End If
    End Sub


#End Region


    ''' <summary>
    ''' Same template pattern, with the credit report id and code "Cr".
    ''' </summary>
    Private Sub CreditPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditPreviewToolStripMenuItem.Click
        frmTemplate.strRepID = strCrdRepID
        frmTemplate.strFrom = "Cr"
        frmTemplate.ShowDialog(Me)
    End Sub

    Private Sub DebitNotePreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitNotePreviewToolStripMenuItem.Click
        frmTemplate.strRepID = strDbtRepID
        frmTemplate.strFrom = "Db"
        frmTemplate.ShowDialog(Me)
    End Sub

#End Region

#Region "System Menu Clicks"
    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        ' The user id label is filled from strLoginID, so the dialog always targets the logged-in
        ' account.
        frmChangePassWord.lblUID.Text = strLoginID
        frmChangePassWord.ShowDialog(Me)
    End Sub
#End Region


#Region "REPORT MENU CLICKS"

    ''' <summary>
    ''' Each report item differs only in the caption passed to getReportOpen. Changing a caption
    ''' string changes what getReportOpen receives.
    ''' </summary>
    Private Sub StockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReportToolStripMenuItem.Click
        getReportOpen("Stock Report")
    End Sub

    Private Sub PurchaseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReportToolStripMenuItem.Click
        getReportOpen("Purchase Report")
    End Sub

    Private Sub MaterialPendingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaterialPendingReportToolStripMenuItem.Click
        getReportOpen("Material Pending Report")
    End Sub


    Private Sub ProductRankingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductRankingReportToolStripMenuItem.Click
        getReportOpen("Product Ranking Report")
    End Sub

    Private Sub LowLevelStockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowLevelStockReportToolStripMenuItem.Click
        getReportOpen("Low Level Stock Report")
    End Sub


    Private Sub PurchaseItemWiseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseItemWiseReportToolStripMenuItem.Click
        getReportOpen("Purchase Item Wise Report")
    End Sub
    Private Sub GRNReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRNReportToolStripMenuItem.Click
        getReportOpen("GRN Report")
    End Sub
    Private Sub SalesReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReportToolStripMenuItem.Click
        getReportOpen("Sales Report")
    End Sub

    Private Sub SalesItemWiseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesItemWiseReportToolStripMenuItem.Click
        getReportOpen("Sales Item Wise Report")
    End Sub

    Private Sub CustomerLedgerReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerLedgerReportToolStripMenuItem.Click
        getReportOpen("Customer Ledger Report")
    End Sub

    Private Sub SupplierLedgerReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierLedgerReportToolStripMenuItem.Click
        getReportOpen("Supplier Ledger Report")
    End Sub

    Private Sub LiabilityReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilityReportToolStripMenuItem.Click
        getReportOpen("Liability Report")
    End Sub

    Private Sub OutStandingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutStandingReportToolStripMenuItem.Click
        getReportOpen("OutStanding Report")
    End Sub

    Private Sub GSTR1ReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GSTR1ReportToolStripMenuItem.Click
        getReportOpen("GSTR1 Report")
    End Sub


#End Region

    ''' <summary>
    ''' Same pattern as ApplyFormula but with the code "DMGR". The merge itself happens behind
    ''' frmPasswordProcess.
    ''' </summary>
    Private Sub MegeDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MegeDataToolStripMenuItem.Click
        strRequestProcess = "Company"
        frmPasswordProcess.strFrom = "DMGR"
        frmPasswordProcess.strAdOnsFrnt = "" 'bAdOns Hide
        frmPasswordProcess.ShowDialog(Me)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit ends the whole application. Log off, by contrast, closes only this
        ' window.
        Application.Exit()
    End Sub

    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOffToolStripMenuItem.Click

        ' The comparison is against the string "True". For any other setting value the saved user
        ' name and password are blanked.
        If My.Settings.strDelChkRem = "True" Then
        Else
            frmLogin.txtPW.Text = ""
            frmLogin.cmbUserNM.Text = ""
        End If


        frmLogin.cmbUserNM.Select()
        frmLogin.lblError.Visible = False
        ' The login form is shown modelessly before this window closes.
        frmLogin.Show()
        Me.Close()
    End Sub


#Region "CALENDER PART"

    ''' <summary>
    ''' Each navigation handler parses lblfullDAte with CDate and writes the shifted DateTime back
    ''' as text, both in the current culture. AddMonths clamps to the month's last day: 31 Jan 2024
    ''' plus one month gives 29 Feb 2024.
    ''' </summary>
    Private Sub lblNxtMon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNxtMon.Click
        Dim dttime As DateTime
        dttime = CDate(lblfullDAte.Text)
        lblMonth.Text = MonthName(dttime.AddMonths(1).Month, True)
        lblfullDAte.Text = dttime.AddMonths(1)
        lblDate.Text = dttime.AddMonths(1).Day
        ' Day and year are re-parsed from the text just written rather than taken from dttime, so
        ' they show the new date.
        lblDay.Text = Format(DateTime.Parse(lblfullDAte.Text), "dddd")
        lblYear.Text = Format(DateTime.Parse(lblfullDAte.Text), "yyyy")

    End Sub

    ''' <summary>
    ''' Going back also clamps: 31 Mar 2024 minus one month gives 29 Feb 2024.
    ''' </summary>
    Private Sub lblPreMon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPreMon.Click
        Dim dttime As DateTime
        dttime = CDate(lblfullDAte.Text)
        lblMonth.Text = MonthName(dttime.AddMonths(-1).Month, True)
        lblfullDAte.Text = dttime.AddMonths(-1)
        lblDate.Text = dttime.AddMonths(-1).Day
        lblDay.Text = Format(DateTime.Parse(lblfullDAte.Text), "dddd")
        lblYear.Text = Format(DateTime.Parse(lblfullDAte.Text), "yyyy")

    End Sub

    ''' <summary>
    ''' Stepping across a month boundary also updates the month label: 1 Mar 2024 minus one day
    ''' gives 29 Feb, shown as "Feb".
    ''' </summary>
    Private Sub lblPreDt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPreDt.Click
        Dim dttime As DateTime
        dttime = CDate(lblfullDAte.Text)
        lblMonth.Text = MonthName(dttime.AddDays(-1).Month, True)
        lblfullDAte.Text = dttime.AddDays(-1)
        lblDate.Text = dttime.AddDays(-1).Day
        lblDay.Text = Format(DateTime.Parse(lblfullDAte.Text), "dddd")
        lblYear.Text = Format(DateTime.Parse(lblfullDAte.Text), "yyyy")

    End Sub

    ''' <summary>
    ''' Forward by one day. 31 Dec 2024 becomes 1 Jan 2025, so the year label changes too.
    ''' </summary>
    Private Sub lblNxDt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNxDt.Click
        Dim dttime As DateTime
        dttime = CDate(lblfullDAte.Text)
        lblMonth.Text = MonthName(dttime.AddDays(1).Month, True)
        lblfullDAte.Text = dttime.AddDays(1)
        lblDate.Text = dttime.AddDays(1).Day
        lblDay.Text = Format(DateTime.Parse(lblfullDAte.Text), "dddd")
        lblYear.Text = Format(DateTime.Parse(lblfullDAte.Text), "yyyy")


    End Sub

    ''' <summary>
    ''' Toggles the calendar. The 227 by 162 size is reapplied each time it is shown.
    ''' </summary>
    Private Sub lblSeleDt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSeleDt.Click
        If calDt.Visible = True Then
            calDt.Visible = False
        Else
            calDt.Visible = True
            calDt.Size = New Point(227, 162)
        End If

    End Sub

    ''' <summary>
    ''' SelectionStart is the first day of the chosen range. AddDays(0) leaves that date unchanged,
    ''' and the calendar hides once a date is picked.
    ''' </summary>
    Private Sub calDt_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles calDt.DateSelected
        Dim dttime As DateTime
        lblfullDAte.Text = calDt.SelectionStart
        dttime = CDate(lblfullDAte.Text)
        lblDay.Text = Format(DateTime.Parse(lblfullDAte.Text), "dddd")
        lblMonth.Text = MonthName(dttime.AddDays(0).Month, True)
        lblfullDAte.Text = dttime.AddDays(0) 'selected Date
        lblDate.Text = dttime.AddDays(0).Day
        calDt.Visible = False

    End Sub

#End Region

#Region "MENU HIDE BAR"

    ''' <summary>
    ''' Slides the panel down one pixel per tick until its top reaches 0. From -80 that takes 80
    ''' ticks. It then stops itself and TimerAutoHide.
    ''' </summary>
    Private Sub TimerProgressive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgressive.Tick

        If pnlModeDetails.Location.Y > -1 Then
            TimerProgressive.Stop()
            TimerAutoHide.Stop()
            Exit Sub
        End If

        pnlModeDetails.Location = New Point(0, pnlModeDetails.Location.Y + 1)


    End Sub

    ''' <summary>
    ''' Slides the panel up one pixel per tick. At -80 one more move gives -81, and the next tick
    ''' takes the else branch, which snaps it back to -80 and stops both slide timers so they cannot
    ''' fight.
    ''' </summary>
    Private Sub TimerProgMinus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgMinus.Tick

        If pnlModeDetails.Location.Y >= -80 Then
            pnlModeDetails.Location = New Point(0, pnlModeDetails.Location.Y - 1)
        Else
            TimerProgressive.Stop()

            ' Only a close from picPnlClose schedules a reappearance: TimerAutoHide fires after
            ' 60000 ms and starts the downward slide.
            If strAutoHideCall = "Close" Then
                TimerAutoHide.Interval = 60000
                TimerAutoHide.Start()
            End If


            TimerProgMinus.Stop()
            pnlModeDetails.Location = New Point(0, -80)
        End If

    End Sub

    ''' <summary>
    ''' This tick only restarts the downward slide. The timer keeps firing every minute until
    ''' TimerProgressive stops it at the top.
    ''' </summary>
    Private Sub TimerAutoHide_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAutoHide.Tick

        TimerProgressive.Start()

    End Sub

    Private Sub picPnlClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPnlClose.Click
        ' The flag marks that this slide-up came from the close picture, which is what makes
        ' TimerProgMinus schedule the return. It is not reset here.
        strAutoHideCall = "Close"
        TimerProgMinus.Start()
    End Sub
#End Region


#Region "AUTO BACK UP Menu"


    ''' <summary>
    ''' Each tick re-reads the schedule and log from the database.
    ''' </summary>
    Private Sub timAutoBk_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAutoBk.Tick

        chkDaysForAutoBakup()

    End Sub

    ''' <summary>
    ''' Reads the first schedule row, then scans the backup log for a date equal to yDate. A backup
    ''' runs only when none matches, the day is TodaysDay or "All", and the hour matches. Errors in
    ''' either query are swallowed, leaving the defaults set above.
    ''' </summary>
    Private Sub chkDaysForAutoBakup()
        Dim dr As OleDbDataReader, dr1 As OleDbDataReader
        Dim cmdSts As New OleDbCommand
        Dim strBackDay As String = ""
        Dim strBackTime As Integer = 0
        Dim YearSt As String = ""

        Try
            ' Closes and reopens the shared con, so this method starts with an open connection
            ' whatever earlier code left behind.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If

            con.Open()
            cmdSts.Connection = con

            cmdSts.CommandText = "select BackUp_Day,BackUp_Time,BackUp_Path from AutoBackUp_db "
            dr1 = cmdSts.ExecuteReader
            If dr1.Read = True Then


                ' A blank time falls back to hour 0, an empty day and D:\ as the base folder. A
                ' missing row leaves the path empty instead.
                If dr1.Item("BackUp_Time").ToString = "" Then
                    strBackTime = 0
                    strBackDay = ""
                    strBackPT = "D:\"
                Else

                    strBackTime = dr1.Item("BackUp_Time")
                    strBackDay = dr1.Item("BackUp_Day")
                    ' The stored path lacks a trailing backslash. For example, "E:\Data" becomes
                    ' "E:\Data\", so "AutoBackUP" can be appended directly.
                    strBackPT = dr1.Item("BackUp_Path") & "\"
                End If
            Else
                strBackTime = 0
                strBackDay = ""
                strBackPT = ""
            End If
            dr1.Close()
        Catch ex As Exception

        End Try

        Dim cmd1 As New OleDbCommand
        Try

            cmd1.Connection = con
            cmd1.CommandText = "select BackUpDate from UserLog_BackUp_dtls "
            dr = cmd1.ExecuteReader
            ' Reading continues after a match. Only whether any row equals yDate affects the
            ' outcome.
            Do While dr.Read = True

                If dr.Item("BackUpDate").ToString = "" Then
                    YearSt = "NA"
                Else
                    YearSt = dr.Item("BackUpDate")

                End If


                If yDate = YearSt Then
                    iCountTotBack = 1
                End If

            Loop
            dr.Close()
        Catch ex As Exception

        End Try
        ' Once iCountTotBack is nonzero, whether set by this scan or by an earlier tick, the
        ' method closes the connection and returns without a backup.
        If iCountTotBack > 0 Then
            con.Close()
            Exit Sub
        End If

        ' For example, a stored time of 14 matches every tick from 14:00 to 14:59 on the matching
        ' day.
        If strBackDay = TodaysDay Then
            ' Several ticks can fall within the matching hour. Setting iCountTotBack before the
            ' copy means only the first of them takes a backup. Hour 24 is midnight.
            If strBackTime Mod 24 = CDate(Now).Hour Then
                iCountTotBack = 1

                getAutoBackUp()
            End If

        ElseIf strBackDay = "All" Then
            If strBackTime Mod 24 = CDate(Now).Hour Then
                iCountTotBack = 1

                getAutoBackUp()

            End If

        End If
        con.Close()
    End Sub


    ''' <summary>
    ''' Relies on con being open, which chkDaysForAutoBakup ensures. A failed log insert is
    ''' swallowed and the copy is still tried. Only a failure in the folder or copy steps shows the
    ''' warning.
    ''' </summary>
    Private Sub getAutoBackUp()

        Try
            Dim cmd As New OleDbCommand
            Dim strBackMode As String = ""

            Dim strDBPath As String = Application.StartupPath & "\plugins\jar\bin\com\techEInvent_db.mdb"
            Try

                cmd.Connection = con
                ' The log row records today as MM-dd-yyyy plus the target path, built from the
                ' same pieces as the copy destination. That row is what the next check matches
                ' against yDate.
                cmd.CommandText = "Insert into UserLog_BackUp_dtls(BackUpDate,BackUpTime,BackupPath) values('" & Format(Date.Today, "MM-dd-yyyy") & "','" & TimeOfDay & "','" & strBackPT & "AutoBackUP\" & strMonthBKUP & "," & strDateBKUP & strYearBKUP & ",MasterbriteLioBackUP.mdb" & "')"
                cmd.ExecuteNonQuery()

            Catch ex As Exception

            End Try
            ' Pauses two seconds between writing the log and copying the file.
            Thread.Sleep(2000)


            ' Both branches copy to the same name. The else branch only creates the AutoBackUP
            ' folder first.
            If Directory.Exists("" & strBackPT & "AutoBackUP") Then

                Dim strPath1 As String = My.Application.Info.DirectoryPath

                ' The name joins the pieces with commas and no separator between day and year.
                ' With month M, day DD and year YYYY it becomes
                ' M,DDYYYY,MasterbriteLioBackUP.mdb. Overwrite is True, so a second copy with
                ' the same name replaces the first.
                File.Copy(strDBPath, "" & strBackPT & "AutoBackUP\" & strMonthBKUP & "," & strDateBKUP & strYearBKUP & ",MasterbriteLioBackUP.mdb", True)


            Else
                Directory.CreateDirectory("" & strBackPT & "AutoBackUP")

                Dim strPath1 As String = My.Application.Info.DirectoryPath


                File.Copy(strDBPath, "" & strBackPT & "AutoBackUP\" & strMonthBKUP & "," & strDateBKUP & strYearBKUP & ",MasterbriteLioBackUP.mdb", True)

            End If

        Catch ex As Exception
            ' Configures the shared message form as a single-Ok warning before showing it.
            frmMessgage.strMsgType = "Warning"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Auto backup could not be completed."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub
#End Region

#Region "ShortcutKeysToolStripMenuItem_Click"

    Private Sub ShortcutKeysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShortcutKeysToolStripMenuItem.Click
        Try
            ' Opens the PDF through its associated viewer. A missing file, or no viewer, raises an
            ' error that is caught below.
            System.Diagnostics.Process.Start(Application.StartupPath & "\plugins\tech\Sample\Shortcut Keys.pdf")
        Catch ex As Exception
            frmMessgage.strMsgType = "Warning"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Sorry! Can't Find requested file."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub
#End Region

    Private Sub ImportCustomerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCustomerToolStripMenuItem.Click
        ' Opens the customer import dialog modally, owned by this window.
        frmImportCustomer.ShowDialog(Me)
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        ' Opens the registration dialog modally, owned by this window.
        frmRegistration.ShowDialog(Me)
    End Sub
End Class

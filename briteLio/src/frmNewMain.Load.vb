' Sets up and runs the application's main window: on load it sizes the window to almost the full
' screen, fills the header labels, makes sure the master-password table exists and reads it, loads
' company details, counts and the search list, and then checks the licence on a background thread.
' LicenceDtls reads the company's SerialKey_tb rows, sorts the run into trial, licensed, renewal
' or expired states, and uses Invoke to run FillDelegateData on the UI thread. FillDelegateData
' shows the result and may start the check again. getCntDnForLicence keeps the trial use count.
' The rest are menu handlers that open dialogs; new purchase and GRN entry also need a permission
' flag and a starting number configured for strInvYear. The methods share module-level state such
' as strLicMsg, strModeDtls, strSerailMode and strCmpId, and the connections con and con1.
Imports System.Data.OleDb
Imports WinJavaCompiler

Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

#Region "Form Load "

    ''this sub is used to disaply the form meximize when it load and its use the  screen full area
    Private Sub frmNewMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load
        writeinLog("briteLio Application Start") 'Entry in Log file
        ''*********** Screem Capulation **************''
        Dim intWidth As Integer = Screen.PrimaryScreen.Bounds.Width - 10
        Dim intHeight As Integer = Screen.PrimaryScreen.Bounds.Height - 40
        Me.Size = New Size(intWidth, intHeight)

        ' Once the size is applied, Me.Width equals intWidth, so intX is 10 and intY is 5. For a
        ' 1920x1080 screen the size is 1910x1040. The halves 5 and 2.5 are converted back to
        ' Integer, which gives a location of (5, 2).
        Dim intX As Integer = intWidth + 10 - Me.Width
        Dim intY As Integer = intHeight + 5 - Me.Height
        Me.Location = New Point(intX / 2, intY / 2)

        ''Below Code or Table Layout Panel From showing Scrolling bar
        tblDataMain.Size = New Size(tblDataMain.Width, Panel2.Height - 80)
        pnlModeDetails.Size = New Size(pnlTop.Width, pnlModeDetails.Height)
        lblMsg.Size = dgvLiveLst.Size

        Dim tblWd As Integer = lblCompNm.Left + lblCompNm.Width
        lblVersion.Text = "Version : " + Application.ProductVersion
        lblLogNm.Text = "Hi, " + strLoginNm
        WorkingDatesChecking()
        lblfullDAte.Text = Date.Today
        lblDate.Text = Date.Today.Day
        ' The day, month and year labels are parsed back from the label text in the current
        ' culture, so they always match the date shown in lblfullDAte.
        lblDay.Text = Format(Date.Parse(lblfullDAte.Text), "dddd")
        lblMonth.Text = Format(Date.Parse(lblfullDAte.Text), "MMM")
        lblYear.Text = Format(Date.Parse(lblfullDAte.Text), "yyyy")
        calDt.Visible = False
        ' The panel starts with its top 80 pixels above the client area, so it is out of view at
        ' first.
        pnlModeDetails.Location = New Point(0, -80)
        TodaysDay = DateTime.Now.DayOfWeek.ToString
        ' These give the two-digit day, the abbreviated month name and the two-digit year of
        ' today, kept in shared strings.
        strDateBKUP = Convert.ToString(Format(Date.Today, "dd"))
        strMonthBKUP = Convert.ToString(Format(Date.Today, "MMM"))
        strYearBKUP = Convert.ToString(Format(Date.Today, "yy"))

        ' The auto-backup timer ticks every 5000 ms, which is every five seconds.
        timAutoBk.Interval = 5000
        timAutoBk.Start()
        Dim oleCmd As New OleDbCommand
        Try
            ' OleDbConnection.Open throws on a connection that is already open, so any open state
            ' is closed first. This pattern repeats before every Open in the file.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            oleCmd.Connection = con
            oleCmd.CommandText = "Select MastrPass from MasterPassword_tb"
            ' This select only probes for the table. If it throws, the Catch creates
            ' MasterPassword_tb with one row holding a fixed default value, so getMasterPass then
            ' finds a row.
            oleCmd.ExecuteReader()
        Catch ex As Exception
            ''Create New Table if not present
            oleCmd.CommandText = "Create table MasterPassword_tb(MastrPass varchar(100))"
            oleCmd.ExecuteNonQuery()
            oleCmd.CommandText = "insert into MasterPassword_tb values('del@321')"
            oleCmd.ExecuteNonQuery()
        End Try
        getMasterPass()

        GetcmpDtls()
        TotalCount()
        txtSearch.Text = ""
        txtSearch.Select()
        search()
        strLicMsg = ""

        ' The licence check runs on its own thread, so Load returns without waiting for it. The
        ' check reaches the UI through Invoke.
        t1 = New System.Threading.Thread(AddressOf callFunOfFromThread)
        t1.Start()
    End Sub

    ''' <summary>
    ''' Thread body for the licence check. Abort runs on t1 after LicenceDtls returns, and
    ''' FillDelegateData may have replaced t1 by then.
    ''' </summary>
    Private Sub callFunOfFromThread()
        LicenceDtls()
        t1.Abort()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke from LicenceDtls. It sets up the shared frmMessgage as
    ''' a warning with only an Ok button, then acts on strLicMsg.
    ''' </summary>
    Private Sub FillDelegateData()

        frmMessgage.strMsgType = "Warning"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"

        If strLicMsg = "Invalid" Then
            frmMessgage.lblMessage.Text = "Invalid Licence Key"
            frmMessgage.ShowDialog(Me)
            Dim expCmd As New OleDbCommand
            Try
                ' An invalid key deletes every SerialKey_tb row for the company and starts a new
                ' check. With no row left, that check goes down the trial path.
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
                con1.Open()
                expCmd.Connection = con1
                expCmd.CommandText = "Delete From SerialKey_tb where CompId=" + strCmpId
                expCmd.ExecuteNonQuery()
                t1 = New System.Threading.Thread(AddressOf callFunOfFromThread)
                t1.Start()
            Catch ex As Exception
            End Try
        ElseIf strLicMsg = "SysDt" Then
            frmMessgage.strMsgType = "Warning"
            frmMessgage.lblMessage.Text = "Please Change System Date"
            frmMessgage.ShowDialog(Me)
        End If
        ' An empty message starts the whole check again on a new thread.
        If strLicMsg = "" Then
            t1 = New System.Threading.Thread(AddressOf callFunOfFromThread)
            t1.Start()
        End If
        ' Whatever the case, the progress timer starts and the label shows strLicMsg, which may be
        ' empty.
        TimerProgressive.Start()
        lblTrialDaysLeft.Text = strLicMsg
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It first finds whether the company has a licence row, then checks
    ''' the latest row's key and mode, the stored system date, the recomputed licence key and the
    ''' expiry. Each outcome sets strSerailMode, strModeDtls and strLicMsg. Any exception ends the
    ''' check silently.
    ''' </summary>
    Public Sub LicenceDtls()
        Try
            Dim strLicenceeComp, strLKey As String

            Dim dtCurrSysDate As Date
            Dim expCmd As OleDbCommand
            Dim strExpDt, strSysDt, strExpVal, strCalcLkeyDtls, strLKSerailcalc, strLkeySty, strCompId, strSystemKey, strCalcLicKey As String

            Dim strSqlInfoSDt, strSqlInfoEDt As Date
            ''Check Licence is Present or Deleted from Serial Key Tb
            strCompId = ""
            ' An empty result means this company has no SerialKey_tb row, so it runs as a trial.
            strCompId = GetValuefromSerialID("CompId", "SerialKey_tb", "CompId in (select max(CompId) as CompId from SerialKey_tb where CompId=" + strCmpId + ")")
            If strCompId = "" Then 'No Licence Present
                strSerailMode = "Trial"
                strModeDtls = "Trial"
                strLicMsg = getCntDnForLicence()
                ' Invoke blocks until FillDelegateData has finished on the UI thread that owns the
                ' label.
                lblTrialDaysLeft.Invoke(New LoadDataMain(AddressOf FillDelegateData))
                Exit Sub
            End If

            ' The operator is spliced into "SerialID <op> (select max(SerialID) ...)". With "in"
            ' the reads below target the latest row; with "<" they target rows with a lower
            ' SerialID.
            strLkeySty = "in" ''Normal case, for Pre Renew "<" is used
            ' strExpVal is non-empty only when the company's latest row has a blank or null
            ' LicenceKey, meaning no key has been entered on it.
            strExpVal = GetValuefromSerialID("CompId", "SerialKey_tb", "(LicenceKey='' or  LicenceKey is null) and SerialID in (select max(SerialID)   from SerialKey_tb where CompId=" + strCmpId + ")")
            If strExpVal <> "" Then
                ' A keyless latest row in Trial mode uses the trial count and stops here.
                ' strSerailMode is set to "Process" only after FillDelegateData has run.
                If GetValuefromSerialID("Mode", "SerialKey_tb", "SerialID in (select max(SerialID)   from SerialKey_tb where CompId=" + strCmpId + ")") = "Trial" Then
                    strModeDtls = "Trial"
                    strLicMsg = getCntDnForLicence()
                    lblTrialDaysLeft.Invoke(New LoadDataMain(AddressOf FillDelegateData))
                    strSerailMode = "Process"
                    Exit Sub
                ElseIf GetValuefromSerialID("Mode", "SerialKey_tb", "SerialID in (select max(SerialID) from SerialKey_tb where CompId=" + strCmpId + ")") = "Pre Renew" Then
                    strModeDtls = "Pre Renw"
                    strLkeySty = "<"
                Else
                    ' Any other mode on a keyless row stops without key validation and shows no
                    ' message.
                    strModeDtls = "Not Activate"
                    strSerailMode = "Process"
                    Exit Sub
                End If
            End If
            'System Date Check Start For Licence Key
            expCmd = New OleDbCommand
            strSysDt = GetValuefromSerialID("CurrSysDt", "CurrentSysDate", "")
            ' Date.Parse throws if the stored value is empty or unreadable; the outer Catch then
            ' ends the check.
            dtCurrSysDate = Date.Parse(strSysDt)
            strSqlInfoSDt = Date.Today
            ' AddYears(0), AddMonths(0) and AddDays(0) change nothing, so this is the stored date
            ' with its time part dropped.
            strSqlInfoEDt = New Date(dtCurrSysDate.AddYears(0).Year, dtCurrSysDate.AddMonths(0).Month, dtCurrSysDate.AddDays(0).Day)
            ' If today is on or after the stored date, the stored date moves forward to today. If
            ' the stored date is ahead, as when it is 3 days ahead and Days is -3, the clock is
            ' taken to have moved back and "SysDt" is flagged.
            If strSqlInfoSDt.Subtract(strSqlInfoEDt).Days >= 0 Then
                Try
                    If con.State <> ConnectionState.Closed Then con.Close()
                    con.Open()
                    expCmd.Connection = con
                    expCmd.CommandText = "Update CurrentSysDate set CurrSysDt=?"
                    ' The date is saved as a short date string in the current culture, which
                    ' Date.Parse reads back on the next run.
                    expCmd.Parameters.AddWithValue("@CurrSysDt", Date.Today.ToShortDateString)
                    expCmd.ExecuteNonQuery()
                    con.Close()
                Catch ex As Exception

                End Try
            Else
                strLicMsg = "SysDt"
            End If
            ''System Date Check End

            Dim JKey As New JKeyCompWin
            strBuyDt = GetValuefromSerialID("Licence_Dt", "SerialKey_tb", "SerialID " + strLkeySty + " (select max(SerialID)   from SerialKey_tb where CompId=" + strCmpId + ") and CompId=" + strCmpId + " ").ToString
            strLicenceeComp = GetValuefromSerialID("LicenceeComp", "SerialKey_tb", "SerialID " + strLkeySty + " (select max(SerialID)   from SerialKey_tb where CompId=" + strCmpId + ") and CompId=" + strCmpId + "").ToString
            strCalcLkeyDtls = GetValuefromSerialID("SerialKey", "SerialKey_tb", "SerialID " + strLkeySty + " (select max(SerialID)   from SerialKey_tb where CompId=" + strCmpId + ") and CompId=" + strCmpId + "").ToString
            ' The stored serial key's last 9 characters are kept and appended to the recomputed
            ' serial key below. A key shorter than 9 characters throws and ends the check.
            strLKSerailcalc = strCalcLkeyDtls.ToString.Substring(strCalcLkeyDtls.ToString.Length - 9)
            ' Only the first 15 characters of the licensee name take part in the key math; a
            ' shorter name throws.
            strLicenceeComp = strLicenceeComp.ToString.Substring(0, 15)
            strLKey = GetValuefromSerialID("LicenceKey", "SerialKey_tb", "SerialID " + strLkeySty + " (select max(SerialID)   from SerialKey_tb where CompId=" + strCmpId + ") and CompId=" + strCmpId + "").ToString
            Dim dtbuyDate As Date = Date.Parse(strBuyDt)

            strProductCode = GetValuefromSerialID("ProductKey", "SerialKey_tb", "SerialID " + strLkeySty + " (select max(SerialID)   from SerialKey_tb where CompId=" + strCmpId + ") and CompId=" + strCmpId + "").ToString
            ' The part returned by ProductCodeCalc is removed from the stored product code, and
            ' then every space is stripped.
            strProductCode = strProductCode.Replace(Trim(JKey.ProductCodeCalc(Trim(strProductCode))), "")
            strProductCode = strProductCode.ToString.Replace(" ", "")

            ' The purchase date is joined without zero padding, so day 5 is written as 5, not 05.
            strSystemKey = JKey.getSystemKeyValue(strProductCode, strLicenceeComp, JKey.controlProdctcode & "+" & dtbuyDate.Day & "+" & dtbuyDate.Month & "+" & dtbuyDate.Year)
            strSerialKey = JKey.getSerialKey(strSystemKey) & strLKSerailcalc

            ' The expected licence key comes from the rebuilt serial key, the product code and the
            ' licensee prefix. It is compared after trimming with the stored LicenceKey.
            strCalcLicKey = JKey.getLicenceKey(strSerialKey, strProductCode, strLicenceeComp)
            ''Compare with Licence Val in Sql
            If Trim(strCalcLicKey) = Trim(strLKey) Then
            Else
                ' On a mismatch FillDelegateData shows the invalid-key message and deletes the
                ' company's rows.
                strSerailMode = "Invalid"
                strLicMsg = "Invalid"
                lblTrialDaysLeft.Invoke(New LoadDataMain(AddressOf FillDelegateData))
                Exit Sub ''Error licence Key
            End If

            ''Check Licence Days
            strExpDt = ""
            ' The third argument to getExpireDtlsEssent depends only on whether strVersionType is
            ' empty.
            If strVersionType = "" Then
                strExpDt = JKey.getExpireDtlsEssent(dtbuyDate, strCmpId, "TS999321")
            Else
                strExpDt = JKey.getExpireDtlsEssent(dtbuyDate, strCmpId, "TS989321")
            End If
            ' "A" or "E" means expired and switches registration to Renew.
            If (strExpDt = "A" Or strExpDt = "E") Then
                strSerailMode = "Expire"
                frmRegistration.strPreRenew = "Renew"
                strLicMsg = "Your Licence Expired"
                lblTrialDaysLeft.Invoke(New LoadDataMain(AddressOf FillDelegateData))
                strModeDtls = "Expire"
            ElseIf strExpDt = "" Then
                ' An empty expiry result shows no licence message; it starts the count-down timer
                ' and stops the auto-hide and progress timers.
                TimerProgMinus.Start()
                strAutoHideCall = "KeyClose"
                TimerAutoHide.Stop()
                TimerProgressive.Stop()
            Else
                ' Any other result is appended to the message as the time remaining.
                strLicMsg = "Your Licence will Expire in " + strExpDt
                lblTrialDaysLeft.Invoke(New LoadDataMain(AddressOf FillDelegateData))
                strAutoHideCall = "Close"
                ' "Pre Renw" was set above when a keyless Pre Renew row led to validating an
                ' earlier row. That case becomes Process; a plain licence nearing expiry becomes
                ' Pre Renew.
                If strModeDtls = "Pre Renw" Then
                    strModeDtls = "Process"
                    strSerailMode = "Process"
                Else
                    strModeDtls = "Pre Renew"
                    strSerailMode = "Pre Renew"
                    frmRegistration.strPreRenew = "PreRenew"
                End If
                ' These colours, the tag text and the sizes switch the trial banner to its renewal
                ' look.
                pnlContTrial.BackColor = ColorTranslator.FromHtml("237, 47, 89")
                pnlTagTrail.BackColor = ColorTranslator.FromHtml("0, 130, 198")
                btnRegister.BackColor = ColorTranslator.FromHtml("0, 130, 198")
                pnlTagLin.BackColor = ColorTranslator.FromHtml("188, 52, 55")
                lblTag.Text = "RENEW"
                btnRegister.Text = "Renew"
                pnlTagTrail.Size = New System.Drawing.Size(140, 70)
                lblTrialDaysLeft.Location = New System.Drawing.Point(230, 8)
                TimerProgressive.Start()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' A run's first call adds one to the stored use count, up to a limit of 30. For example, a stored 27
    ''' becomes 28, is saved, and gives "2 Times Left". A stored 29 becomes 30 and is saved as
    ''' expired. From 30 on, the count is no longer saved. With no As clause the function returns
    ''' Object, and it returns Nothing if any step fails. The login form's Load sets strTrialExpValue
    ''' "FrstTm" once a run; a later log-in's call adds nothing and shows the count as it stands.
    ''' </summary>
    Private Function getCntDnForLicence()
        Dim olecmd1 As New OleDbCommand
        Dim dataAdapter As New OleDbDataAdapter
        Dim datsAsts As New DataSet
        Dim tempDys As Integer = 0
        Try
            If con1.State <> ConnectionState.Closed Then con1.Close()
            con1.Open()
            olecmd1.Connection = con1
            olecmd1.CommandText = "Select TotalPendTime  from TotalCntNumber_tb"
            dataAdapter.SelectCommand = olecmd1
            dataAdapter.Fill(datsAsts, "TotalCntN_tb")

            ' Only the first row's TotalPendTime is read, and the update below writes the row with
            ' ID 1.
            tempDys = Integer.Parse(datsAsts.Tables("TotalCntN_tb").Rows(0)("TotalPendTime").ToString) + IIf(strTrialExpValue = "FrstTm", 1, 0)
            strTrialExpValue = ""
            datsAsts.Tables("TotalCntN_tb").Rows.Clear()
            datsAsts.Dispose()
            dataAdapter.Dispose()
            If tempDys <= 30 Then
                olecmd1.CommandText = "Update TotalCntNumber_tb set TotalPendTime=? where ID=1"
                olecmd1.Parameters.AddWithValue("@TotalPendTime", tempDys)
                olecmd1.ExecuteNonQuery()
                ' This branch is taken only when tempDys is exactly 30.
                If (30 - tempDys = 0) Then
                    getCntDnForLicence = "Trail Period Expired"
                    strModeDtls = "TExp"
                    bRenewal = True
                    Dim JKey As New JKeyCompWin
                    ' Both expired branches pass the company id and "TE" to getExpiredTrialPrd and
                    ' switch the banner to its purchase look.
                    JKey.getExpiredTrialPrd(strCmpId, "TE")
                    pnlContTrial.BackColor = ColorTranslator.FromHtml("168, 207, 69")
                    pnlTagTrail.BackColor = ColorTranslator.FromHtml("168, 81, 138")
                    btnRegister.BackColor = ColorTranslator.FromHtml("168, 81, 138")
                    pnlTagLin.BackColor = ColorTranslator.FromHtml("111, 155, 75")
                    lblTag.Text = "BUY"
                    btnRegister.Text = "Buy Now"
                    pnlTagTrail.Size = New System.Drawing.Size(103, 70)
                    lblTrialDaysLeft.Location = New System.Drawing.Point(176, 8)
                Else
                    getCntDnForLicence = (30 - tempDys).ToString + " Times Left"
                    pnlContTrial.BackColor = ColorTranslator.FromHtml("255, 102, 0")
                    pnlTagTrail.BackColor = ColorTranslator.FromHtml("0, 130, 198")
                    btnRegister.BackColor = ColorTranslator.FromHtml("0, 130, 198")
                    pnlTagLin.BackColor = ColorTranslator.FromHtml("204, 78, 0")
                    bRenewal = False
                    lblTag.Text = "Trial"
                    btnRegister.Text = "Buy Now"
                    pnlTagTrail.Size = New System.Drawing.Size(103, 70)
                    lblTrialDaysLeft.Location = New System.Drawing.Point(176, 8)
                End If
            Else
                ' A count above 30 is not written back, so the stored value stays as it was.
                bRenewal = True
                getCntDnForLicence = "Trail Period Expired"
                strModeDtls = "TExp"
                Dim JKey As New JKeyCompWin
                JKey.getExpiredTrialPrd(strCmpId, "TE")
                pnlContTrial.BackColor = ColorTranslator.FromHtml("168, 207, 69")
                pnlTagTrail.BackColor = ColorTranslator.FromHtml("168, 81, 138")
                btnRegister.BackColor = ColorTranslator.FromHtml("168, 81, 138")
                pnlTagLin.BackColor = ColorTranslator.FromHtml("111, 155, 75")
                lblTag.Text = "BUY"
                btnRegister.Text = "Buy Now"
                pnlTagTrail.Size = New System.Drawing.Size(103, 70)
                lblTrialDaysLeft.Location = New System.Drawing.Point(176, 8)
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' strMasterPass is cleared first, so it stays empty when the table has no rows or any step
    ''' fails.
    ''' </summary>
    Private Sub getMasterPass()
        strMasterPass = ""
        Dim olecmd1 As New OleDbCommand
        Dim dataAdapter As New OleDbDataAdapter
        Dim datsAsts As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            olecmd1.Connection = con
            olecmd1.CommandText = "Select MastrPass from MasterPassword_tb"
            dataAdapter.SelectCommand = olecmd1
            dataAdapter.Fill(datsAsts, "MasterPass_tb")
            ' Count - 1 >= 0 holds when there is at least one row; only the first row is used.
            If datsAsts.Tables("MasterPass_tb").Rows.Count - 1 >= 0 Then
                strMasterPass = datsAsts.Tables("MasterPass_tb").Rows(0)("MastrPass").ToString
            End If
            datsAsts.Tables("MasterPass_tb").Rows.Clear()
            datsAsts.Dispose()
            dataAdapter.Dispose()
            con.Close()
        Catch ex As Exception
        End Try
    End Sub

#Region "Close Min Picture Click "

    ''this sub call when down arrow press or click its close the program 
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                Handles picClose.Click
        ' The dialog's Log Off (Retry) and Exit (Abort) run as Setting > Log Off and Exit.
        Select Case frmLogOff.ShowDialog(Me)
            Case DialogResult.Retry : LogOffToolStripMenuItem_Click(sender, e)
            Case DialogResult.Abort : ExitToolStripMenuItem_Click(sender, e)
        End Select
    End Sub

    ''it minionsed the form if click ondown arrow 
    Private Sub picMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

#End Region

#Region "Raw Product Open Click"
    'RawProductToolStripMenuItem_Click

    Private Sub RawProductToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RawProductToolStripMenuItem.Click
        ' Values set here stay on frmProductDetails between openings, so they are cleared to open
        ' it for a new product.
        frmProductDetails.strFrom = ""
        frmProductDetails.lblSup.Text = "Add New Product Details"
        frmProductDetails.strMode = ""
        frmProductDetails.strProdId = ""
        frmProductDetails.ShowDialog(Me)
    End Sub
#End Region

#Region "Raw Product List Click"
    'RawProductListToolStripMenuItem_Click
    Private Sub RawProductListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RawProductListToolStripMenuItem.Click
        frmProductList.ShowDialog(Me)
    End Sub
#End Region

#Region "Unit Click"
    'UnitDetailsToolStripMenuItem_Click
    Private Sub UnitDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitDetailsToolStripMenuItem.Click
        ' Unit Details and Unit List both open the same list form.
        frmUnitList.ShowDialog(Me)
    End Sub
#End Region

#Region "Unit List Click"
    'UnitListToolStripMenuItem_Click
    Private Sub UnitListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitListToolStripMenuItem.Click
        frmUnitList.ShowDialog(Me)
    End Sub
#End Region

#Region "Purchase Click"
    ''' <summary>
    ''' New purchase orders need the bPur permission and a starting PO number set for strInvYear.
    ''' </summary>
    Private Sub PurClick()
        If bPur = True Then
            Dim blnChk As Boolean = isNoPresent("PO_StartId", "PO_No_Setting", " PO_Setting_Year='" + strInvYear + "' ")
            If blnChk = True Then
            Else
                frmMessgage.lblMessage.Text = "Please Enter Starting PO No."
                frmMessgage.ShowDialog(Me)
                ' If the user confirms, Settings opens on its PO page. The method then returns
                ' without opening the order form, so the user must choose the menu item again.
                If frmMessgage.strClickbtn = "Ok" Then
                    frmSettings.strLoadValue = "PO"
                    frmSettings.ShowDialog(Me)
                End If
                Exit Sub
            End If
            ' Clearing strFrom and strRevPo opens a plain new order. RevPurClick sets strRevPo to
            ' "Rev_" for a revised order instead.
            frmPurchase_Dtls.strFrom = ""
            frmPurchase_Dtls.strRevPo = ""
            frmPurchase_Dtls.ShowDialog(Me)
        End If
    End Sub

    Private Sub NewOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewOrderToolStripMenuItem.Click
        PurClick()
    End Sub
#End Region

#Region "Purchase list Click"

    ''' <summary>
    ''' The purchase list opens only when the bPurList permission flag is True.
    ''' </summary>
    Private Sub PutList()
        If bPurList = True Then
            frmPurchase_List.ShowDialog(Me)
        End If
    End Sub
    Private Sub OrderListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderListToolStripMenuItem.Click
        PutList()
    End Sub
#End Region

    ''' <summary>
    ''' Unlike new orders, the pending list opens with no permission or setting check.
    ''' </summary>
    Private Sub PendingOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PendingOrderToolStripMenuItem.Click
        frmPurchasePending.ShowDialog(Me)
    End Sub

    Private Sub POReturnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#Region "Revised Purchase Click"
    ''' <summary>
    ''' Uses the same bPur permission and PO number check as PurClick.
    ''' </summary>
    Private Sub RevPurClick()
        If bPur = True Then
            Dim blnChk As Boolean = isNoPresent("PO_StartId", "PO_No_Setting", " where PO_Setting_Year='" + strInvYear + "' ")
            If blnChk = True Then
            Else
                frmMessgage.lblMessage.Text = "Please Enter Starting PO No."
                frmMessgage.ShowDialog(Me)
                If frmMessgage.strClickbtn = "Ok" Then
                    frmSettings.strLoadValue = "PO"
                    frmSettings.ShowDialog(Me)
                End If
                Exit Sub
            End If
            ' Only strRevPo is set here; strFrom keeps whatever value the form already holds.
            frmPurchase_Dtls.strRevPo = "Rev_"
            frmPurchase_Dtls.ShowDialog(Me)
        End If
    End Sub

    Private Sub RevisedOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RevPurClick()
    End Sub
#End Region

    Private Sub NewGRNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGRNToolStripMenuItem.Click
        GRNClick()
    End Sub

    ''' <summary>
    ''' New GRNs need the bGRN permission and a starting GRN number for strInvYear. If it is
    ''' missing, Settings opens on its GRN page and no GRN form is shown.
    ''' </summary>
    Private Sub GRNClick()
        If bGRN = True Then
            Dim blnChk As Boolean = isNoPresent("GRN_StartId", "GRN_No_Setting", " GRN_Setting_Year='" + strInvYear + "' ")
            If blnChk = True Then
            Else
                frmMessgage.lblMessage.Text = "Please Enter Starting GRN No."
                frmMessgage.ShowDialog(Me)
                If frmMessgage.strClickbtn = "Ok" Then
                    frmSettings.strLoadValue = "GRN"
                    frmSettings.ShowDialog(Me)
                End If
                Exit Sub
            End If
            ' The source, GRN number and revision markers are cleared so the form opens for a new
            ' GRN.
            frmGRNDetails.strFrom = ""
            frmGRNDetails.strGRNNo = ""
            frmGRNDetails.strRevPo = ""
            frmGRNDetails.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' The GRN list opens with no permission check.
    ''' </summary>
    Private Sub GRNListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRNListToolStripMenuItem.Click
        frmGRNList.ShowDialog(Me)
    End Sub
End Class

Imports System.Windows.Forms
Imports briteLio

''' <summary>Start and main window (jobs S1–S6), from the login form on the shipped database.</summary>
Public Class StartJobTests

    <Fact>
    Public Sub S1_LoginOpensTheMainWindowAndAWrongPasswordShowsTheError()
        ' Ui.Run gives the body its own STA thread, where the forms' default instances are new,
        ' and a failed assertion anywhere inside, even in a queued dialog answer, fails this test.
        Ui.Run(Sub(ui)
                   ' The login form is shown by hand instead of through Ui.Login, so that refused
                   ' logins can be tried on the same form before the successful one.
                   Dim login = Ui.Forms.frmLogin
                   login.Show()
                   ' Pump runs five rounds of DoEvents with a 10 ms sleep each, so the form's load
                   ' has filled cmbUserNM before its items are read.
                   ui.Pump()
                   ' The shipped database holds a single user. Items are compared as strings, so
                   ' the check holds whatever object type the combo stores.
                   Assert.Equal({"admin"}, login.cmbUserNM.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
                   login.cmbUserNM.Text = "admin"
                   login.txtPW.Text = "wrong"
                   login.btnLogin.PerformClick()
                   ' A refused login shows lblError and opens no main window. Open returns Nothing
                   ' when no visible frmNewMain exists.
                   Assert.True(login.lblError.Visible)
                   Assert.Null(ui.Open(Of frmNewMain)())
                   ' A user who is no longer active is refused with his right password.
                   Ui.Exec("insert into User_List_tb (User_Name, User_Password, User_Status, User_Type) values ('old', 'pw', 'Inactive', 'Admin')")
                   ' The inactive user is typed, not picked: the combo was filled before the
                   ' insert and still lists only admin.
                   login.cmbUserNM.Text = "old"
                   login.txtPW.Text = "pw"
                   login.btnLogin.PerformClick()
                   Assert.True(login.lblError.Visible)
                   Assert.Null(ui.Open(Of frmNewMain)())

                   ' Ui.Login types admin/admin into the same default frmLogin, clicks Login,
                   ' pumps, and returns the default frmNewMain of this thread.
                   Dim main = ui.Login()
                   Assert.True(main.Visible)
                   Assert.False(login.Visible)
                   Assert.Equal("Hi, admin", main.lblLogNm.Text)
                   ' An Admin account gets every right flag in mdlConnect; three of them are
                   ' sampled here.
                   Assert.Equal("Admin", mdlConnect.strLogType)
                   Assert.True(mdlConnect.bCust AndAlso mdlConnect.bInv AndAlso mdlConnect.bGSTR1Rpt)
               End Sub)
    End Sub

    <Fact>
    Public Sub S1_AUserGetsOnlyTheRightsTickedForHim()
        Ui.Run(Sub(ui)
                   ' UserID is given explicitly because the rights row below names the user by
                   ' this id written as text ('2') in User_Control.User_Name.
                   Ui.Exec("insert into User_List_tb (UserID, User_Name, User_Password, User_Status, User_Type) values (2, 'clerk', 'pw', 'Active', 'User')")
                   ' The only right ticked is the Invoice form, for company 1.
                   Ui.Exec("insert into User_Control (User_Name, Form_Name, Desc_Control, Cmp_ID) values ('2', 'Invoice', 'Form', 1)")
                   ui.Login("clerk", "pw")
                   ' Only bInv comes on; the other two flags stay False because they have no
                   ' User_Control row for this user.
                   Assert.True(mdlConnect.bInv)
                   Assert.False(mdlConnect.bCust)
                   Assert.False(mdlConnect.bGSTR1Rpt)
               End Sub)
    End Sub

    <Fact>
    Public Sub S2_MainWindowLoadsTheWorkingYearAndTheCompany()
        Ui.Run(Sub(ui)
                   ' The company name is set before login, so the main window reads it while
                   ' loading.
                   Ui.Exec("update Company_Details_tb set Company_Name='Test Traders'")
                   Dim main = ui.Login()
                   ' A working year starts in April, so in January to March it belongs to the
                   ' previous calendar year. For example, in February 2026 start is 2025, while in
                   ' May 2026 it is 2026.
                   Dim start As Integer = If(Date.Today.Month <= 3, Date.Today.Year - 1, Date.Today.Year)
                   ' The end year is written with two digits: 2025 Mod 100 + 1 = 26, which gives
                   ' "2025/26".
                   Dim year As String = start & "/" & (start Mod 100 + 1)
                   Assert.Equal(year, mdlConnect.strInvYear)
                   ' The same year is written to Working_dates for user 1, the admin, during
                   ' login.
                   Assert.Equal(year, Ui.Value("select wrk_dts from Working_dates where User_Id=1"))
                   Assert.Equal("Test Traders", main.lblCompNm.Text)
                   ' When the stored year is the current one, no year question is asked.
                   Assert.DoesNotContain("frmSelectDate", ui.Dialogs)
               End Sub)
    End Sub

    <Fact>
    Public Sub S2_AnEnabledPastWorkingYearAsksForTheYear()
        Ui.Run(Sub(ui)
                   ' A past year marked Enabled makes the login ask which year to work in.
                   Ui.Exec("update Working_dates set wrk_dts='2017/18', wrk_Enable='Enabled' where User_Id=1")
                   ' Answer queues one reply for the next frmSelectDate. Cancel keeps the stored
                   ' year, as the asserts below show.
                   ui.Answer(Of frmSelectDate)(Sub(d) d.btnCancel.PerformClick())
                   Dim main = ui.Login()
                   ' The year question is the only modal dialog raised by this login.
                   Assert.Equal({"frmSelectDate"}, ui.Dialogs.ToArray())
                   ' The stored "2017/18" is shown as its two full years.
                   Assert.Equal("Working On : 2017 to 2018", main.lblWorkYr.Text)
                   Assert.Equal("2017/18", Ui.Value("select wrk_dts from Working_dates where User_Id=1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub S3_StockListSearchesAndMarksLowStock()
        Ui.Run(Sub(ui)
                   ' Bolt's Opening_Stock of 3 is below its WQty of 5, while Nut's 40 is above it.
                   ' Only Bolt should be marked.
                   Ui.Exec("insert into Product_Details_tb (Product_Name, Product_size1, Opening_Stock, WQty, Product_Price) values ('Bolt', 'M8', 3, 5, 2)")
                   Ui.Exec("insert into Product_Details_tb (Product_Name, Product_size1, Opening_Stock, WQty, Product_Price) values ('Nut', 'M8', 40, 5, 1)")
                   Dim main = ui.Login()
                   ' Both products are listed as soon as the main window opens.
                   Assert.Equal(2, main.dgvLiveLst.Rows.Count)
                   main.txtSearch.Text = "bol"
                   ' Press focuses the button and then raises its click. The search "bol" finds
                   ' "Bolt", so case is ignored.
                   Ui.Press(main.btnShow)
                   Assert.Equal(1, main.dgvLiveLst.Rows.Count)
                   Dim row = main.dgvLiveLst.Rows(0)
                   Assert.Equal("Bolt", row.Cells(1).Value)
                   ' Column 1 holds the product name and column 7 its stock, here the opening 3.
                   Assert.Equal(3, CInt(row.Cells(7).Value))
                   ' Low stock shows as pure red text. Colors are compared by ToArgb because Color
                   ' equality also compares how the color was named.
                   Assert.Equal(Drawing.Color.FromArgb(255, 0, 0).ToArgb(), row.DefaultCellStyle.ForeColor.ToArgb())
                   main.txtSearch.Text = "nut"
                   Ui.Press(main.btnShow)
                   ' Nut is above its WQty, so its row is not red.
                   Assert.NotEqual(Drawing.Color.FromArgb(255, 0, 0).ToArgb(), main.dgvLiveLst.Rows(0).DefaultCellStyle.ForeColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub S4_TrialCountsOneUseARunAndBuyOpensRegistration()
        Ui.Run(Sub(ui)
                   ' Logging in again in the same run counts no further use.
                   Dim main As frmNewMain = Nothing
                   ' The loop logs in three times in one run. From the second pass on, the
                   ' previous main window is logged off through its menu first.
                   For i = 1 To 3
                       If main IsNot Nothing Then ui.Click(main.LogOffToolStripMenuItem)
                       main = ui.Login()
                       ' The trial label fills in after Login returns, so messages are pumped for
                       ' up to 10 seconds. If the text never appears, the assertion after the loop
                       ' fails.
                       Dim deadline = Date.Now.AddSeconds(10)
                       Do While main.lblTrialDaysLeft.Text <> "29 Times Left" AndAlso Date.Now < deadline
                           ui.Pump()
                       Loop
                       ' Each login shows 29 left, so only the first start of the run was counted.
                       Assert.Equal("29 Times Left", main.lblTrialDaysLeft.Text)
                   Next
                   ' The counter row with ID=1 holds a single use for the whole run.
                   Assert.Equal(1, CInt(Ui.Value("select TotalPendTime from TotalCntNumber_tb where ID=1")))
                   Assert.Equal("Trial", mdlConnect.strModeDtls)
                   ' btnRegister opens frmRegistration modally. The watcher records it and closes
                   ' it by default.
                   main.btnRegister.PerformClick()
                   Assert.Contains("frmRegistration", ui.Dialogs)
               End Sub)
    End Sub

    <Fact>
    Public Sub S4_TheThirtiethStartEndsTheTrial()
        Ui.Run(Sub(ui)
                   ' The counter starts at 29, so this start is the thirtieth.
                   Ui.Exec("update TotalCntNumber_tb set TotalPendTime=29")
                   Dim main = ui.Login()
                   Dim deadline = Date.Now.AddSeconds(10)
                   ' The wait compares against the label text exactly as the program spells it.
                   Do While main.lblTrialDaysLeft.Text <> "Trail Period Expired" AndAlso Date.Now < deadline
                       ui.Pump()
                   Loop
                   Assert.Equal("Trail Period Expired", main.lblTrialDaysLeft.Text)
                   Assert.Equal("TExp", mdlConnect.strModeDtls)
                   ' A later log-in of the same run finds the trial still expired.
                   ui.Click(main.LogOffToolStripMenuItem)
                   ' The value is cleared so that the wait below sees it set again by the new
                   ' login, not left over from the first one.
                   mdlConnect.strModeDtls = ""
                   main = ui.Login()
                   deadline = Date.Now.AddSeconds(10)
                   ' This wait is on the module value rather than the label.
                   Do While mdlConnect.strModeDtls <> "TExp" AndAlso Date.Now < deadline
                       ui.Pump()
                   Loop
                   Assert.Equal("TExp", mdlConnect.strModeDtls)
               End Sub)
    End Sub

    <Fact>
    Public Sub S5_LogOffReturnsToTheLoginAndExitClosesAll()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' Log off hides the main window and brings back a visible frmLogin.
                   ui.Click(main.LogOffToolStripMenuItem)
                   Dim login = ui.Open(Of frmLogin)()
                   Assert.NotNull(login)
                   Assert.False(main.Visible)
                   ' Logging in again makes the same default main instance visible.
                   main = ui.Login()
                   Assert.True(main.Visible)
                   ui.Click(main.ExitToolStripMenuItem)
                   ' Exit leaves no visible form of the application open.
                   Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
               End Sub)
    End Sub

    <Fact>
    Public Sub S5_TheClosePictureLogsOffAndExitsAsTheSettingMenuDoes()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' picClose opens frmLogOff modally, and the queued answer presses its picLogOff
                   ' picture.
                   ui.Answer(Of frmLogOff)(Sub(d) Ui.Press(d.picLogOff))
                   Ui.Press(main.picClose)
                   ' Pumping lets the log-off finish before the visible forms are listed.
                   ui.Pump()
                   ' Only the login form is still visible, identified by its Name.
                   Assert.Equal({"frmLogin"}, Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name).ToArray())
                   main = ui.Login()
                   ' The second round answers with picExit, which closes every form just as the
                   ' Exit menu does.
                   ui.Answer(Of frmLogOff)(Sub(d) Ui.Press(d.picExit))
                   Ui.Press(main.picClose)
                   ui.Pump()
                   Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
               End Sub)
    End Sub

    <Fact>
    Public Sub S6_ScheduledBackupCopiesTheDatabase()
        Ui.Run(Sub(ui)
                   ' A folder unique to this run receives the backup. It is removed in Finally
                   ' even when the test fails.
                   Dim dir = Path.Combine(Path.GetTempPath(), "briteLioBackup_" & Guid.NewGuid().ToString("N"))
                   Directory.CreateDirectory(dir)
                   Try
                       ' Day 'All' and the current hour, as text, make the schedule due now. OleDb
                       ' binds by position, so dir fills the first ? and the hour the second.
                       Ui.Exec("insert into AutoBackUp_db (BackUp_Day, BackUp_Path, BackUp_Time) values ('All', ?, ?)", dir, CStr(Date.Now.Hour))
                       ui.Login()
                       Dim deadline = Date.Now.AddSeconds(15)
                       ' The backup is written later than the login returns. The loop waits up to
                       ' 15 seconds for the AutoBackUP subfolder to hold a file, and fails with a
                       ' message when time runs out.
                       Do While Not Directory.Exists(Path.Combine(dir, "AutoBackUP")) OrElse Directory.GetFiles(Path.Combine(dir, "AutoBackUP")).Length = 0
                           Assert.True(Date.Now < deadline, "no backup was made")
                           ui.Pump()
                       Loop
                       ' Single also asserts that exactly one copy was made.
                       Dim copy = Directory.GetFiles(Path.Combine(dir, "AutoBackUP")).Single()
                       ' Only the end of the file name is fixed; its start is not checked.
                       Assert.EndsWith(",MasterbriteLioBackUP.mdb", copy)
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from UserLog_BackUp_dtls")))
                       ' The logged path is stored with backslashes, which are turned into forward
                       ' slashes to compare with the path GetFiles returns on the runner.
                       Assert.Equal(copy, CStr(Ui.Value("select BackupPath from UserLog_BackUp_dtls")).Replace("\", "/"))
                   Finally
                       ' The recursive delete also removes the AutoBackUP subfolder and the copy
                       ' inside it.
                       Directory.Delete(dir, True)
                   End Try
               End Sub)
    End Sub
End Class

Imports System.Windows.Forms
Imports briteLio

''' <summary>Settings and utilities (jobs T1–T6), from the main menu on the shipped database.</summary>
Public Class SettingsJobTests

    ''' <summary>The settings' year list text of the working year, e.g. "2026/27" gives "2026 to 2027".</summary>
    Private Shared Function YearText() As String
        ' Only the first four characters are read. The second year is the first plus one, so it
        ' has four digits, not the two after the slash.
        Return mdlConnect.strInvYear.Substring(0, 4) & " to " & (CInt(mdlConnect.strInvYear.Substring(0, 4)) + 1)
    End Function

    ''' <summary>Opens the tabs that hold the button, as the user does, then clicks it.</summary>
    Private Shared Sub Apply(button As Button)
        ' c climbs from the button through its parents. The form has no parent, and that ends the
        ' loop.
        Dim c As Control = button
        Do While c IsNot Nothing
            ' Each TabPage met on the way is made the selected tab of its TabControl, so tabs
            ' nested inside tabs all open.
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        Loop
        ' DoEvents lets the tab changes be handled before the click. PerformClick clicks only a
        ' button that can be selected, and a button on a page that is not shown is not visible.
        Application.DoEvents()
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub T1_EachNumberTabSavesAndLoadsBackForTheWorkingYear()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 ' Every year box opens on the working year.
                                                 For Each cmb In {f.cmbPOyear, f.cmbChlyear, f.cmbISYear, f.cmbIyear, f.cmbCrdyear, f.cmbDbtyear}
                                                     Assert.Equal(YearText(), cmb.Text)
                                                 Next
                                                 ' Each tab gets a different start number, so each
                                                 ' check below can tell which tab wrote its row.
                                                 f.txtPOStart.Text = "5" : f.txtPOPrefix.Text = "PUR" : Apply(f.btnPOSave)
                                                 f.txtChlStart.Text = "7" : Apply(f.btnChlSave)
                                                 f.txtISStart.Text = "9" : Apply(f.btnISerSave)
                                                 f.txtIStart.Text = "11" : Apply(f.btnInvSave)
                                                 f.txtCrdStart.Text = "13" : Apply(f.btnCrdSave)
                                                 f.txtDbtStart.Text = "15" : Apply(f.btnDbtSave)
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   ' Settings are kept per year, so each row is looked up by the working year.
                   Dim y = mdlConnect.strInvYear
                   Assert.Equal("PUR", Ui.Value("select PO_Prefix from PO_No_Setting where PO_Setting_Year=? and PO_StartId=5", y))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Chl_No_Setting where Chl_Setting_Year=? and Chl_StartId=7", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from GRN_No_Setting where GRN_Setting_Year=? and GRN_StartId=9", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_No_Setting where Inv_Setting_Year=? and Inv_StartId=11", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from CreditNote_No_Setting where Crd_Setting_Year=? and Crd_StartId=13", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from DebitNote_No_Setting where Dbt_Setting_Year=? and Dbt_StartId=15", y)))
                   ' No message at all means none of the six saves was refused.
                   Assert.Empty(ui.Messages)

                   ui.Answer(Of frmSettings)(Sub(f)
                                                 ' Reopening loads every saved value back into its
                                                 ' field.
                                                 Assert.Equal({"5", "PUR", "7", "9", "11", "13", "15"}, {f.txtPOStart.Text, f.txtPOPrefix.Text, f.txtChlStart.Text, f.txtISStart.Text, f.txtIStart.Text, f.txtCrdStart.Text, f.txtDbtStart.Text})
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
               End Sub)
    End Sub

    <Fact>
    Public Sub T1_TheInvoiceTabKeepsItsNumberingModeWhenTheCreditNoteIsManual()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 ' Only the credit note tab is set to manual and
                                                 ' saved.
                                                 f.rdCrdMan.Checked = True : Apply(f.btnCrdSave)
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 ' The invoice tab still shows automatic numbering
                                                 ' after the credit note was made manual.
                                                 Assert.True(f.rdIAuto.Checked)
                                                 Apply(f.btnInvSave)
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   Dim y = mdlConnect.strInvYear
                   ' After the invoice tab is saved, the invoice keeps auto while the credit note
                   ' keeps manual.
                   Assert.Equal("auto", Ui.Value("select Inv_IDSett from Inv_No_Setting where Inv_Setting_Year=?", y))
                   Assert.Equal("manual", Ui.Value("select Crd_IDSett from CreditNote_No_Setting where Crd_Setting_Year=?", y))
               End Sub)
    End Sub

    <Fact>
    Public Sub T1_CompanyGeneralAutoLogOffBillingAndRightsSaveAndLoadBack()
        Ui.Run(Sub(ui)
                   ' A second user, ID 2, whose rights are set below.
                   Ui.Exec("insert into User_List_tb (UserID, User_Name, User_Password, User_Status, User_Type) values (2, 'clerk', 'pw', 'Active', 'User')")
                   Dim main = ui.Login()
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 f.txtCmpName.Text = "Acme Works" : Apply(f.btnCompSave)
                                                 ' The check box is flipped from the value it loaded,
                                                 ' so the test holds for either stored value.
                                                 f.chkSv.Checked = Not f.chkSv.Checked : Apply(f.btnGenSave)
                                                 ' Two auto log-off saves are made with different
                                                 ' list items. The check after the second shows that
                                                 ' it replaced the first: the fifth item is stored as
                                                 ' 5.
                                                 f.rdnYes.Checked = True : f.txtMinute.SelectedIndex = 2 : Apply(f.btnAutoLogOffSave)
                                                 f.txtMinute.SelectedIndex = 4 : Apply(f.btnAutoLogOffSave)
                                                 Assert.Equal(5, CInt(Ui.Value("select IdealTimeMin from IdealTime_tb where UserID=1")))
                                                 ' A minute typed into the box is the one saved.
                                                 f.txtMinute.Text = "7" : Apply(f.btnAutoLogOffSave)
                                                 f.chkGrn.Checked = Not f.chkGrn.Checked : Apply(f.btnBillingSave)
                                                 ' Choosing clerk loads that user's rights into the
                                                 ' list.
                                                 f.cmbUserNM.Text = "clerk"
                                                 ' Every right is cleared, and then only Invoice is
                                                 ' checked, so the save holds exactly one right.
                                                 For i = 0 To f.CheckedListBox1.Items.Count - 1
                                                     f.CheckedListBox1.SetItemChecked(i, False)
                                                 Next
                                                 f.CheckedListBox1.SetItemChecked(f.CheckedListBox1.Items.IndexOf("Invoice"), True)
                                                 Apply(f.btnUserRightSave)
                                                 f.Close()
                                             End Sub)
                   ' These two reads run before the Click below shows the form, so sv and grn hold
                   ' the stored values from before the toggles.
                   Dim sv = CBool(Ui.Value("select SaveAllow from Comapany_General_Setting_tb where CompId=1"))
                   Dim grn = CBool(Ui.Value("select GRNRequire from Company_Details_tb where CompId=1"))
                   ui.Click(main.SettingToolStripMenuItem1)
                   Assert.Equal((Not sv).ToString, Ui.Value("select SaveAllow from Comapany_General_Setting_tb where CompId=1"))
                   Assert.Equal("Acme Works", Ui.Value("select Company_Name from Company_Details_tb where CompId=1"))
                   Assert.Equal("Yes", Ui.Value("select Status from IdealTime_tb where UserID=1 and IdealTimeMin=7"))
                   ' Three log-off saves still leave one row for the user.
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from IdealTime_tb where UserID=1")))
                   ' Rights are stored with User_Name holding the user's ID, so '2' is clerk.
                   Assert.Equal("Invoice", Ui.Value("select Form_Name from User_Control where User_Name='2' and Desc_Control='Form'"))
                   ' The GRN choice also reaches the module's strGRNRequired, not only the table.
                   Assert.Equal((Not grn).ToString, mdlConnect.strGRNRequired)

                   ui.Answer(Of frmSettings)(Sub(f)
                                                 Assert.Equal("Acme Works", f.txtCmpName.Text)
                                                 Assert.Equal(Not sv, f.chkSv.Checked)
                                                 Assert.True(f.rdnYes.Checked)
                                                 Assert.Equal("7", f.txtMinute.Text)
                                                 Assert.Equal(Not grn, f.chkGrn.Checked)
                                                 ' Choosing clerk again must load back exactly the
                                                 ' one right saved.
                                                 f.cmbUserNM.Text = "clerk"
                                                 Assert.Equal({"Invoice"}, f.CheckedListBox1.CheckedItems.Cast(Of Object).Select(Function(o) o.ToString))
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
               End Sub)
    End Sub

    <Fact>
    Public Sub T1_AutoLogOffReturnsAnIdleMainWindowToTheLogin()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 ' The first list item sets the one-minute idle time
                                                 ' that the timing below relies on.
                                                 f.rdnYes.Checked = True : f.txtMinute.SelectedIndex = 0 : Apply(f.btnAutoLogOffSave)
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   ' The move at 20 s restarts the minute, so the log-off falls near 80 s. The
                   ' window is checked at 70 s, while still open, and given until 95 s to close.
                   Dim t0 = Date.Now
                   ' A mouse move after 20 s starts the minute again, so the window is still open past the first minute.
                   Do While Date.Now < t0.AddSeconds(20) : ui.Pump() : Loop
                   ' Moving the real cursor 20 pixels each way stands for the user's activity.
                   Cursor.Position = New Drawing.Point(Cursor.Position.X + 20, Cursor.Position.Y + 20)
                   ' Pump keeps the form's timers running while the test waits.
                   Do While Date.Now < t0.AddSeconds(70) : ui.Pump() : Loop
                   Assert.True(main.Visible)
                   Do While main.Visible AndAlso Date.Now < t0.AddSeconds(95) : ui.Pump() : Loop
                   Assert.False(main.Visible)
                   ' The main window is hidden and the login form is open again.
                   Assert.NotNull(ui.Open(Of frmLogin)())
               End Sub)
    End Sub

    <Fact>
    Public Sub T1_BackupNowLeavesACopyAndTheScheduleIsSaved()
        ' A GUID in the folder name keeps each run's folder separate. The Finally deletes it with
        ' its contents even when an assertion fails.
        Dim dir = Path.Combine(Path.GetTempPath(), "briteLioBackupNow_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Try
            Ui.Run(Sub(ui)
                       Dim main = ui.Login()
                       ui.Answer(Of frmSettings)(Sub(f)
                                                     ' A chosen folder that is gone (the stick taken out): the failed copy is said.
                                                     f.fld.SelectedPath = Path.Combine(dir, "gone")
                                                     Apply(f.btnBackupNow)
                                                     ' The failed copy is reported in the program's own
                                                     ' message form.
                                                     Assert.Equal("frmMessgage", ui.Dialogs.Last())
                                                     ' An existing folder gets a real copy.
                                                     f.fld.SelectedPath = dir
                                                     Apply(f.btnBackupNow)
                                                     ' The test sets the schedule's path through lblPath,
                                                     ' and the check below finds that path stored.
                                                     f.lblPath.Text = dir
                                                     f.cmbDays.Text = "All"
                                                     ' An hour typed that is not one of the list's is refused.
                                                     f.txtTime.Text = "2pm"
                                                     Apply(f.btnBackupSave)
                                                     Assert.Equal("Please Select Valid Backup Time", ui.Messages.Last())
                                                     ' "5" is accepted where "2pm" was refused.
                                                     f.txtTime.Text = "5"
                                                     Apply(f.btnBackupSave)
                                                     ' Saved again, the schedule is changed, not added to.
                                                     f.cmbDays.Text = "Monday"
                                                     Apply(f.btnBackupSave)
                                                     f.Close()
                                                 End Sub)
                       ui.Click(main.SettingToolStripMenuItem1)
                       ' Single throws unless there is exactly one file, so the failed copy left
                       ' nothing and only one copy was made.
                       Dim copy = Directory.GetFiles(dir).Single()
                       Assert.StartsWith("ZennotroBackUP", Path.GetFileName(copy))
                       ' The copy has the same length as the database file it was taken from.
                       Assert.Equal(New FileInfo(Path.Combine(Ui.Folder, "plugins", "jar", "bin", "com", "techEInvent_db.mdb")).Length, New FileInfo(copy).Length)
                       ' The second schedule save changed the day to Monday and kept the time and
                       ' path.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from AutoBackUp_db where BackUp_Day='Monday' and BackUp_Time='5' and BackUp_Path=?", dir)))
                       ' There is one schedule row after two saves.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from AutoBackUp_db")))
                       ' Only the copy that was made is logged.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from UserLog_BackUp_dtls")))
                   End Sub)
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub T1_ANumberTabRefusesAYearOffTheListAndKeepsTheNumberOnceDocumentsExist()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' A purchase order in the working year makes its numbering count as in use.
                   Ui.Exec("insert into PO_Details_tb (PO_No, InvYear) values ('PO1', ?)", mdlConnect.strInvYear)
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 ' A year that is not in the list is refused for the
                                                 ' challan tab.
                                                 f.cmbChlyear.Text = "2040 to 2041"
                                                 Apply(f.btnChlSave)
                                                 ' With a purchase order on file, the PO start field
                                                 ' is locked.
                                                 Assert.False(f.txtPOStart.Enabled)
                                                 f.txtPOStart.Text = "50"
                                                 ' Saving the PO tab anyway leaves the start at 1.
                                                 Apply(f.btnPOSave)
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   ' This is the only message, so the PO save said nothing.
                   Assert.Equal({"Please Select Valid Challan Financial Year"}, ui.Messages)
                   Assert.Equal(1, CInt(Ui.Value("select PO_StartId from PO_No_Setting where PO_Setting_Year=?", mdlConnect.strInvYear)))

                   ' The database folder cannot be reached: each save fails without a crash and says so, and
                   ' Save shows no success. The form's 5-second backup check, which would find it gone too, is held.
                   Dim before = ui.Dialogs.Count
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 ' The timer is stopped first, so its periodic check
                                                 ' adds no dialog to the count below.
                                                 f.timAutoBk.Stop()
                                                 ' con is private, so it is read through reflection.
                                                 ' It comes back as an Object, and its members are
                                                 ' called late bound.
                                                 Dim con = GetType(frmSettings).GetField("con", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                                 Dim cs As String = con.ConnectionString
                                                 ' The connection is closed first, since
                                                 ' OleDbConnection refuses a new connection string
                                                 ' while open. The new path points into a missing
                                                 ' folder.
                                                 con.Close() : con.ConnectionString = cs.Replace("techEInvent_db.mdb", "gone\techEInvent_db.mdb")
                                                 ' picSave and the two number saves each try to reach
                                                 ' the database.
                                                 Apply(f.picSave)
                                                 f.txtChlStart.Text = "70" : Apply(f.btnChlSave)
                                                 f.txtIStart.Text = "71" : Apply(f.btnInvSave)
                                                 ' An existing folder is given to the backup
                                                 ' schedule, so its save reaches the database like
                                                 ' the others.
                                                 f.lblPath.Text = Ui.Folder
                                                 For Each b In {f.btnCompSave, f.btnPOSave, f.btnISerSave, f.btnBackupSave, f.btnCrdSave, f.btnDbtSave, f.btnGenSave, f.btnAutoLogOffSave, f.btnBillingSave}
                                                     Apply(b)
                                                 Next
                                                 ' The real connection string is put back so closing
                                                 ' the form and later forms use the real database.
                                                 con.ConnectionString = cs
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   ' The settings form comes first, then 1 + 2 + 9 = 12 message forms: picSave,
                   ' the two number saves and the nine in the loop, one failure each.
                   Assert.Equal({"frmSettings"}.Concat(Enumerable.Repeat("frmMessgage", 12)), ui.Dialogs.Skip(before))
               End Sub)
    End Sub

    <Fact>
    Public Sub T2_ChangeWorkingYearIsSavedAndKept()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' For a working year of "2026/27", start is 2025 and chosen is "2025/26". Mod
                   ' 100 with "00" keeps two digits, so 2099 would give "2099/00".
                   Dim start = CInt(mdlConnect.strInvYear.Substring(0, 4)) - 1
                   Dim chosen = start & "/" & ((start + 1) Mod 100).ToString("00")
                   ui.Answer(Of frmSelectDate)(Sub(f)
                                                   Assert.Equal(YearText(), f.CmbFinan.Text)
                                                   ' The list text for that year, in the form YearText
                                                   ' uses.
                                                   f.CmbFinan.Text = start & " to " & (start + 1)
                                                   ' The database folder cannot be reached: the failed save is said and the dialog stays for a second try.
                                                   Dim con = GetType(frmSelectDate).GetField("con", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                                   Dim cs As String = con.ConnectionString
                                                   con.Close() : con.ConnectionString = cs.Replace("techEInvent_db.mdb", "gone\techEInvent_db.mdb")
                                                   ' The first save fails on the missing folder.
                                                   f.btnSave.PerformClick()
                                                   ' The real path is put back before the second try on
                                                   ' the same dialog.
                                                   con.ConnectionString = cs
                                                   Assert.Equal("frmMessgage", ui.Dialogs.Last())
                                                   ' The second save succeeds, and the dialog closes.
                                                   f.btnSave.PerformClick()
                                               End Sub)
                   ui.Click(main.FinaYearToolStripMenuItem)
                   ' The module's working year becomes the chosen one.
                   Assert.Equal(chosen, mdlConnect.strInvYear)
                   ' The main window's label shows the new year.
                   Assert.Equal("Working On : " & start & " to " & (start + 1), main.lblWorkYr.Text)
                   ' There is one row for user 1: the chosen year, enabled.
                   Dim row = Ui.Table("select wrk_dts, wrk_Enable from Working_dates where User_Id=1").Rows.Cast(Of DataRow).Single()
                   Assert.Equal({chosen, "Enabled"}, {row(0).ToString, row(1).ToString})
               End Sub)
    End Sub

    <Fact>
    Public Sub T2_ARefusedWorkingYearLeavesTheYearAsItWas()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   Dim was = mdlConnect.strInvYear
                   ui.Answer(Of frmSelectDate)(Sub(f)
                                                   ' A year that is not in the list.
                                                   f.CmbFinan.Text = "2090 to 2091"
                                                   f.btnSave.PerformClick()
                                                   ' The refused save leaves the year unchanged at
                                                   ' once, not only after the dialog closes.
                                                   Assert.Equal(was, mdlConnect.strInvYear)
                                                   ' Cancel closes the dialog without saving.
                                                   f.btnCancel.PerformClick()
                                               End Sub)
                   ui.Click(main.FinaYearToolStripMenuItem)
                   Assert.Equal({"Please Select Valid Working Year"}, ui.Messages)
                   Assert.Equal(was, mdlConnect.strInvYear)
               End Sub)
    End Sub

    <Fact>
    Public Sub T3_EmailSetupSavesTheRowTheProgramSendsWith()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmSMTP)(Sub(f)
                                             f.txtSMTP.Text = "localhost"
                                             f.txtPort.Text = "2525"
                                             f.txtEmail.Text = "office@example.com"
                                             f.txtPass.Text = "secret"
                                             ' Save writes the row and shows frmDone.
                                             f.btnSave.PerformClick()
                                         End Sub)
                   ui.Click(main.EmailSetupToolStripMenuItem)
                   Assert.Contains("frmDone", ui.Dialogs)
                   ' There is exactly one SMTP row, holding the four values typed.
                   Dim row = Ui.Table("select SMTP_Value, Port_No, Email_From, Email_Pass from SMTPdata_tb").Rows.Cast(Of DataRow).Single()
                   Assert.Equal({"localhost", "2525", "office@example.com", "secret"}, row.ItemArray.Select(Function(o) o.ToString))
                   ' The module variables take the same values, so a send made after this uses
                   ' them without reloading.
                   Assert.Equal({"localhost", "2525", "office@example.com", "secret"}, {mdlConnect.strSMTP, mdlConnect.strSMTPPortNo, mdlConnect.strSMTPEmail, mdlConnect.strSMTPPass})
               End Sub)
    End Sub

    <Fact>
    Public Sub T4_T5_TheMasterPasswordGuardsMergeAndApplyFormula()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ' The stored master password, taken as the first value of the table.
                   Dim master = CStr(Ui.Value("select * from MasterPassword_tb"))
                   ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                        ' A wrong password is refused, and closing the gate
                                                        ' opens nothing.
                                                        f.txtPassword.Text = "wrong"
                                                        f.btnOk.PerformClick()
                                                        f.Close()
                                                    End Sub)
                   ui.Click(main.MegeDataToolStripMenuItem)
                   ' The refusal is the only message.
                   Assert.Equal({"Invalid Master Password"}, ui.Messages)
                   ' The merger form was not shown.
                   Assert.DoesNotContain("frmDataMerger", ui.Dialogs)

                   ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                        ' The right password closes the gate and opens the
                                                        ' merger form.
                                                        f.txtPassword.Text = master
                                                        f.btnOk.PerformClick()
                                                    End Sub)
                   ui.Click(main.MegeDataToolStripMenuItem)
                   Assert.Contains("frmDataMerger", ui.Dialogs)

                   ' Apply Formula: the good password closes the gate and opens nothing more.
                   Dim before = ui.Dialogs.Count
                   ' The same gate stands before Apply Formula.
                   ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                        f.txtPassword.Text = master
                                                        f.btnOk.PerformClick()
                                                    End Sub)
                   ui.Click(main.ApplyFormulaToolStripMenuItem)
                   ' Only the password dialog was added after the count.
                   Assert.Equal({"frmPasswordProcess"}, ui.Dialogs.Skip(before))
                   ' The single message is still the earlier refusal.
                   Assert.Equal(1, ui.Messages.Count)
               End Sub)
    End Sub

    ''' <summary>The merge's source: a file of the older product, with the tables and columns that frmDataMerger reads.</summary>
    Private Shared Function MergeSource(folder As String) As String
        ' The file goes in the given folder, and its path is returned for the merge to open.
        Dim file = Path.Combine(folder, "older.mdb")
        ' Jet 4.0 with a database password. Each statement opens its own connection and closes it.
        Dim con = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file & ";Jet OLEDB:Database Password=x"
        Dim run = Sub(sql As String)
                      Using c As New System.Data.OleDb.OleDbConnection(con)
                          c.Open()
                          Dim cmd As New System.Data.OleDb.OleDbCommand(sql, c)
                          cmd.ExecuteNonQuery()
                      End Using
                  End Sub
        ' cust lists four custom columns. Replace("Cust", "Inv_Cust") turns it into
        ' "Inv_Cust1,Inv_Cust2,Inv_Cust3,Inv_Cust4".
        Dim cust = "Cust1,Cust2,Cust3,Cust4"
        ' Table name to column list. The columns have no types, and the inserts without column
        ' names give one value for each column in this order.
        Dim tables = New Dictionary(Of String, String) From {
            {"Product_Details_tb", "Prod_iD,Product_Name,Prod_Desc,Prod_HSN,TaxPer1,TaxPer2,TaxPer3"},
            {"Prod_OthDetails_tb", "Prod_iD,Unit_Id"}, {"Unit_Details_tb", "Unit_Id,Unit_Name"},
            {"Product_Sub_Rlation_tb", "Prod_Rel_Id,Prod_iD,SubHeading"}, {"Master_City_info", "Master_ID,Master_City,Master_State"},
            {"Customer_Details_tb", "Customer_ID,Customer_Name,Master_ID,Master_ID2,Customer_AddressB1,Customer_AddressB2,Customer_AddressB3,Customer_AddressS1,Customer_AddressS2,Customer_AddressS3,Customer_Tele1,Customer_Tele2,Customer_Mob,Customer_Email,Customer_Pincode,Customer_Pincode2,Customer_PAN_No,CreditLmt,TDS,Customer_GST_NO,Customer_GSTApplicable"},
            {"1_Challan_tb", "Customer_ID,Challan_No,Challan_Dt,Order_No,Ord_Dt,Challan_Tot_Amt,RepId,InvYear,Chl_Notes," & cust.Replace("Cust", "Challan_Cust")},
            {"1_Challan_Other_tb", "Challan_No,Prod_iD,Prod_Rel_Id,Qty,Unit_Id,Per,Rate,Challan_Amt,Challan_Wdth,Challan_Height,Challan_Depth,Challan_Length,Challan_Cust5," & cust.Replace("Cust", "Challan_Cust")},
            {"1_Invoice_tb", "Customer_ID,Inv_No,Inv_Dt,Challan_No,Challan_Dt,Order_No,Ord_Dt,LR_No,LR_Dt,Disp_thro,Inv_Tot_Amt,Dis_Per,Dis_Amt,P_F_Charg,Sub_Total,TaxNm,TaxPer,Tax_Amt,LBTNm,LBT_Per,LBT_Amt,Tax_Head3,Tax_Per3,Tax_Amt3,Other_ChrNm,Other_Amt,Grd_Amt,RepId,InvYear,Inv_Note,Round_Off," & cust.Replace("Cust", "Inv_Cust")},
            {"1_Inv_Other_tb", "Inv_No,Prod_iD,Prod_Rel_Id,Qty,Unit_Id,Per,Rate,Dis_Per,Dis_Amt,P_F_Charg,Ass_Value,TaxNm,TaxPer,Tax_Amt,LBTNm,LBT_Per,LBT_Amt,Other_ChrNm,Other_Amt,Inv_Amt,Inv_Wdth,Inv_Height,Inv_Depth,Inv_Length,Inv_Cust5,TaxNm3,TaxPer3,Tax_Amt3," & cust.Replace("Cust", "Inv_Cust")},
            {"Invoice_No_Setting", "Inv_Setting_Year,Inv_IDSett,Inv_StartId"}, {"ChallanNo_Setting", "Chal_Setting_Year,Inv_IDSett,Cha_StartId"}}
        ' The replacement makes the file from the script of the same name beside it.
        IO.File.WriteAllText(Path.ChangeExtension(file, ".sql"), String.Concat(tables.Select(Function(t) "create table " & t.Key & " (" & t.Value & ");" & vbLf)))
        ' Unit 3 is the one product 1 is given in Prod_OthDetails_tb.
        run("insert into Unit_Details_tb values (3, 'Box')")
        ' Product 1 with HSN 7318 and taxes 9/9/0. After the merge it is found with Product_size1
        ' 'NA'.
        run("insert into Product_Details_tb values (1, 'Hex Bolt', 'M8', '7318', 9, 9, 0)")
        run("insert into Prod_OthDetails_tb values (1, 3)")
        ' A product with no unit: it comes in with a unit of no name, as an item with no unit does.
        run("insert into Product_Details_tb values (2, 'Washer', 'M8', '7318', 9, 9, 0)")
        ' Customer 4, with a mobile number and a credit limit. The merge test finds it by name.
        run("insert into Customer_Details_tb (Customer_ID, Customer_Name, Customer_Mob, CreditLmt) values (4, 'Old Traders', '98450', 500)")
        ' 13 values for 13 columns: customer 4, number, dates, order, total 90, RepId 0, the year,
        ' empty notes and four empty custom columns.
        run("insert into 1_Challan_tb values (4, 'CH/1-19', '2019-05-04', 'PO7', '2019-05-01', 90, 0, '2019/20', '', '', '', '', '')")
        ' One line: product 1, qty 3, unit 3, rate 30, amount 90 = 3 × 30, and nine empty text
        ' columns, 17 values in all.
        run("insert into 1_Challan_Other_tb values ('CH/1-19', 1, 0, 3, 3, 1, 30, 90, '', '', '', '', '', '', '', '', '')")
        ' The invoice of that challan, grand total 106. Its date, 2019-05-06, is checked after the
        ' merge.
        run("insert into 1_Invoice_tb (Customer_ID, Inv_No, Inv_Dt, Challan_No, Challan_Dt, Ord_Dt, LR_Dt, Grd_Amt, InvYear) values (4, 'INV/1-19', '2019-05-06', 'CH/1-19', '2019-05-04', '2019-05-01', '2019-05-06', 106, '2019/20')")
        run("insert into 1_Inv_Other_tb (Inv_No, Prod_iD, Qty, Unit_Id, Rate, Inv_Amt) values ('INV/1-19', 1, 3, 3, 30, 90)")
        ' A challan with no customer in it comes in under a customer of no name, as those below do.
        run("insert into 1_Challan_tb values (NULL, 'CH/3-19', '2019-05-05', 'PO9', '2019-05-01', 30, 0, '2019/20', '', '', '', '', '')")
        ' One line of qty 1 for the challan with no customer.
        run("insert into 1_Challan_Other_tb values ('CH/3-19', 1, 0, 1, 3, 1, 30, 30, '', '', '', '', '', '', '', '', '')")
        ' A challan and an invoice whose customer the older file no longer has.
        run("insert into 1_Challan_tb values (8, 'CH/2-19', '2019-05-05', 'PO8', '2019-05-01', 30, 0, '2019/20', '', '', '', '', '')")
        ' The line of the challan whose customer 8 has no row.
        run("insert into 1_Challan_Other_tb values ('CH/2-19', 1, 0, 1, 3, 1, 30, 30, '', '', '', '', '', '', '', '', '')")
        ' An invoice of customer 8, grand total 35.
        run("insert into 1_Invoice_tb (Customer_ID, Inv_No, Inv_Dt, Challan_No, Challan_Dt, Ord_Dt, LR_Dt, Grd_Amt, InvYear) values (8, 'INV/2-19', '2019-05-07', 'CH/2-19', '2019-05-05', '2019-05-01', '2019-05-07', 35, '2019/20')")
        run("insert into 1_Inv_Other_tb (Inv_No, Prod_iD, Qty, Unit_Id, Rate, Inv_Amt) values ('INV/2-19', 1, 1, 3, 30, 30)")
        ' An invoice with no challan and no lorry receipt: it keeps its invoice date there.
        run("insert into 1_Invoice_tb (Customer_ID, Inv_No, Inv_Dt, Ord_Dt, Grd_Amt, InvYear) values (4, 'INV/3-19', '2019-05-16', '2019-05-16', 50, '2019/20')")
        ' One line: 5 × 10 = 50, matching the invoice's grand total.
        run("insert into 1_Inv_Other_tb (Inv_No, Prod_iD, Qty, Unit_Id, Rate, Inv_Amt) values ('INV/3-19', 1, 5, 3, 10, 50)")
        ' The 2019/20 invoice numbering starts at 4 and the challan numbering at 6. Both are
        ' checked after the merge.
        run("insert into Invoice_No_Setting values ('2019/20', 'INV', 4)")
        run("insert into ChallanNo_Setting values ('2019/20', 'CH', 6)")
        Return file
    End Function

    ''' <summary>
    ''' Mono's WindowsFormsSynchronizationContext posts to one control made on the process's first
    ''' UI thread; each test has a thread of its own, so the merge's completion is posted to the form.
    ''' </summary>
    Private Class FormContext
        Inherits Threading.SynchronizationContext
        ''' <summary>
        ''' The control whose thread runs the posted callbacks.
        ''' </summary>
        Private ReadOnly form As Control
        Public Sub New(form As Control)
            Me.form = form
        End Sub
        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            ' Post queues the callback on the form's thread and returns without waiting.
            form.BeginInvoke(d, state)
        End Sub
        Public Overrides Sub Send(d As Threading.SendOrPostCallback, state As Object)
            ' Send runs the callback on the form's thread and waits for it.
            form.Invoke(d, state)
        End Sub
        Public Overrides Function CreateCopy() As Threading.SynchronizationContext
            ' The context holds only the form, so one instance serves every copy.
            Return Me
        End Function
    End Class

    <Fact>
    Public Sub T4_MergeDataBehindTheMasterPasswordBringsTheOlderDatabasesRows()
        Dim dir = Path.Combine(Path.GetTempPath(), "briteLioMerge_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Try
            ' The older file is built before the program starts.
            Dim source = MergeSource(dir)
            Ui.Run(Sub(ui)
                       Dim main = ui.Login()
                       ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                            f.txtPassword.Text = "wrong"
                                                            f.btnOk.PerformClick()
                                                            ' Both presses happen in one showing: the wrong one
                                                            ' gives the message, the right one opens the merger.
                                                            f.txtPassword.Text = CStr(Ui.Value("select * from MasterPassword_tb"))
                                                            f.btnOk.PerformClick()
                                                        End Sub)
                       ' The file dialog: the user types the file's name and opens it.
                       Dim pick As Action(Of Form) = Sub(d)
                                                         ' The dialog is the merger form's opnFldg. Its
                                                         ' private fields are read through reflection.
                                                         Dim fd = ui.Open(Of frmDataMerger)().opnFldg
                                                         Dim field = Function(n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(fd)
                                                         ' The file's path goes into the name box, and then
                                                         ' the open button is clicked.
                                                         DirectCast(field("fileNameComboBox"), ComboBox).Text = source
                                                         DirectCast(field("openSaveButton"), Button).PerformClick()
                                                     End Sub
                       ' DialogForm is a non-public nested type and cannot be named in code, so
                       ' Answer is made generic for it through reflection.
                       GetType(Ui).GetMethod("Answer").MakeGenericMethod(GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)).Invoke(ui, {pick})
                       ' finished takes lblText in the handler and is read after the Click
                       ' returns.
                       Dim finished = ""
                       Dim merge As Action(Of frmDataMerger) = Sub(f)
                                                                   ' Browse shows the file dialog, and pick answers it,
                                                                   ' which fills txtPath.
                                                                   Ui.Press(f.btnBrowse)
                                                                   Assert.Equal(source, f.txtPath.Text)
                                                                   Dim previous = Threading.SynchronizationContext.Current
                                                                   ' A BackgroundWorker captures
                                                                   ' SynchronizationContext.Current when it starts, so
                                                                   ' this is set before btnLogin starts the merge. The
                                                                   ' completion then goes to the form's thread.
                                                                   Threading.SynchronizationContext.SetSynchronizationContext(New FormContext(f))
                                                                   Ui.Press(f.btnLogin)
                                                                   Dim until = Now.AddSeconds(60)
                                                                   ' Pump runs posted messages while waiting, for up to
                                                                   ' 60 s, so the completion can run on this thread.
                                                                   Do While f.BGWbackup.IsBusy AndAlso Now < until
                                                                       ui.Pump(1)
                                                                   Loop
                                                                   ' The previous context is restored once the worker
                                                                   ' is done.
                                                                   Threading.SynchronizationContext.SetSynchronizationContext(previous)
                                                                   finished = f.lblText.Text
                                                                   f.Close()
                                                               End Sub
                       ui.Answer(merge)
                       ui.Click(main.MegeDataToolStripMenuItem)
                       ' Only the wrong password's message appeared. The merge itself showed none.
                       Assert.Equal({"Invalid Master Password"}, ui.Messages)
                       Assert.Equal("All Data Imported Successfully", finished)
                       ' No error box came up on the way.
                       Assert.DoesNotContain("MessageBoxForm", ui.Dialogs)
                       ' The Washer, which has no unit, came in exactly once.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Product_Details_tb where Product_Name='Washer'")))
                       Assert.Equal("7318", Ui.Value("select Prod_HSN from Product_Details_tb where Product_Name='Hex Bolt' and Product_size1='NA'"))
                       ' The older Customer_Mob lands in Customer_Mob1.
                       Assert.Equal("98450", Ui.Value("select Customer_Mob1 from Customer_Details_tb where Customer_Name='Old Traders'"))
                       Dim cust = Ui.Value("select Customer_ID from Customer_Details_tb where Customer_Name='Old Traders'")
                       ' Chl_No is trimmed before comparing, so padding stored with it does not
                       ' matter.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Challan_Details_tb where trim(Chl_No)='CH/1-19' and Customer_ID=?", cust)))
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Challan_Oth_Details where trim(Chl_No)='CH/1-19' and Qty=3")))
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_Details_tb where Inv_No='INV/1-19' and Grd_Amt=106 and Customer_ID=?", cust)))
                       ' The invoice keeps its date from the older file.
                       Assert.Equal(#5/6/2019#, Ui.Value("select Inv_Date from Inv_Details_tb where Inv_No='INV/1-19'"))
                       ' INV/3-19 has no challan and no lorry receipt date, so both take the
                       ' invoice date.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_Details_tb where Inv_No='INV/3-19' and Challan_Dt=Inv_Date and LR_Dt=Inv_Date")))
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_Oth_Details where Inv_No='INV/3-19' and Qty=5")))
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_Oth_Details where Inv_No='INV/1-19' and Qty=3")))
                       ' Those of the customer the older file lacks come in under a customer of the name found there (none).
                       Dim gone = Ui.Value("select Customer_ID from Customer_Details_tb where Customer_Name=''")
                       ' The challan of the missing customer 8 comes in under the nameless
                       ' customer.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Challan_Details_tb where trim(Chl_No)='CH/2-19' and Customer_ID=?", gone)))
                       ' The challan with a NULL customer comes in under that same customer.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Challan_Details_tb where trim(Chl_No)='CH/3-19' and Customer_ID=?", gone)))
                       ' The invoice of customer 8 does the same.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_Details_tb where Inv_No='INV/2-19' and Customer_ID=?", gone)))
                       ' Both numbering settings came in for 2019/20 with their start numbers.
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_No_Setting where Inv_Setting_Year='2019/20' and Inv_StartId=4")))
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from Chl_No_Setting where Chl_Setting_Year='2019/20' and Chl_StartId=6")))

                       ' A file with no tables in it: the error is shown, and the end is no success.
                       source = Path.Combine(dir, "empty.mdb")
                       ' A zero-byte file. pick reads the variable source when it runs, so the
                       ' path set above is the one it types.
                       IO.File.WriteAllText(source, "")
                       ' Answers for a second pass through the gate, the file dialog and the
                       ' merge.
                       ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                            f.txtPassword.Text = CStr(Ui.Value("select * from MasterPassword_tb"))
                                                            f.btnOk.PerformClick()
                                                        End Sub)
                       GetType(Ui).GetMethod("Answer").MakeGenericMethod(GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)).Invoke(ui, {pick})
                       ui.Answer(merge)
                       ui.Click(main.MegeDataToolStripMenuItem)
                       ' The error was shown in a message box.
                       Assert.Contains("MessageBoxForm", ui.Dialogs)
                       ' lblText reports the error, not a success.
                       Assert.StartsWith("Error : ", finished)
                   End Sub)
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub T6_CheckForUpdateShowsTheVersionAndNoConnection()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmUpdateChecker)(Sub(f)
                                                      ' Pump lets the form's check run and its labels
                                                      ' update.
                                                      ui.Pump()
                                                      ' The version label shows
                                                      ' Application.ProductVersion.
                                                      Assert.Equal("Version : " & Application.ProductVersion, f.lblVersion.Text)
                                                      ' The test expects the check to find no connection.
                                                      Assert.Equal("No Internet Connection. Please try again later.", f.lblStatus.Text)
                                                      f.Close()
                                                  End Sub)
                   ui.Click(main.CheckForUpdateToolStripMenuItem)
                   ' The update form was shown from the menu.
                   Assert.Contains("frmUpdateChecker", ui.Dialogs)
               End Sub)
    End Sub
End Class

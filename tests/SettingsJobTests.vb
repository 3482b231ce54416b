Imports System.Windows.Forms
Imports briteLio

''' <summary>Settings and utilities (jobs T1–T6), from the main menu on the shipped database.</summary>
Public Class SettingsJobTests

    ''' <summary>The settings' year list text of the working year, e.g. "2026/27" gives "2026 to 2027".</summary>
    Private Shared Function YearText() As String
        Return mdlConnect.strInvYear.Substring(0, 4) & " to " & (CInt(mdlConnect.strInvYear.Substring(0, 4)) + 1)
    End Function

    ''' <summary>Opens the tabs that hold the button, as the user does, then clicks it.</summary>
    Private Shared Sub Apply(button As Button)
        Dim c As Control = button
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        Loop
        Application.DoEvents()
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub T1_EachNumberTabSavesAndLoadsBackForTheWorkingYear()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 For Each cmb In {f.cmbPOyear, f.cmbChlyear, f.cmbISYear, f.cmbIyear, f.cmbCrdyear, f.cmbDbtyear}
                                                     Assert.Equal(YearText(), cmb.Text)
                                                 Next
                                                 f.txtPOStart.Text = "5" : f.txtPOPrefix.Text = "PUR" : Apply(f.btnPOSave)
                                                 f.txtChlStart.Text = "7" : Apply(f.btnChlSave)
                                                 f.txtISStart.Text = "9" : Apply(f.btnISerSave)
                                                 f.txtIStart.Text = "11" : Apply(f.btnInvSave)
                                                 f.txtCrdStart.Text = "13" : Apply(f.btnCrdSave)
                                                 f.txtDbtStart.Text = "15" : Apply(f.btnDbtSave)
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   Dim y = mdlConnect.strInvYear
                   Assert.Equal("PUR", Ui.Value("select PO_Prefix from PO_No_Setting where PO_Setting_Year=? and PO_StartId=5", y))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Chl_No_Setting where Chl_Setting_Year=? and Chl_StartId=7", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from GRN_No_Setting where GRN_Setting_Year=? and GRN_StartId=9", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from Inv_No_Setting where Inv_Setting_Year=? and Inv_StartId=11", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from CreditNote_No_Setting where Crd_Setting_Year=? and Crd_StartId=13", y)))
                   Assert.Equal(1, CInt(Ui.Value("select count(*) from DebitNote_No_Setting where Dbt_Setting_Year=? and Dbt_StartId=15", y)))
                   Assert.Empty(ui.Messages)

                   ui.Answer(Of frmSettings)(Sub(f)
                                                 Assert.Equal({"5", "PUR", "7", "9", "11", "13", "15"}, {f.txtPOStart.Text, f.txtPOPrefix.Text, f.txtChlStart.Text, f.txtISStart.Text, f.txtIStart.Text, f.txtCrdStart.Text, f.txtDbtStart.Text})
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
               End Sub)
    End Sub

    <Fact>
    Public Sub T1_CompanyGeneralAutoLogOffBillingAndRightsSaveAndLoadBack()
        Ui.Run(Sub(ui)
                   Ui.Exec("insert into User_List_tb (UserID, User_Name, User_Password, User_Status, User_Type) values (2, 'clerk', 'pw', 'Active', 'User')")
                   Dim main = ui.Login()
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 f.txtCmpName.Text = "Acme Works" : Apply(f.btnCompSave)
                                                 f.chkSv.Checked = Not f.chkSv.Checked : Apply(f.btnGenSave)
                                                 f.rdnYes.Checked = True : f.txtMinute.SelectedIndex = 4 : Apply(f.btnAutoLogOffSave)
                                                 f.chkGrn.Checked = Not f.chkGrn.Checked : Apply(f.btnBillingSave)
                                                 f.cmbUserNM.Text = "clerk"
                                                 For i = 0 To f.CheckedListBox1.Items.Count - 1
                                                     f.CheckedListBox1.SetItemChecked(i, False)
                                                 Next
                                                 f.CheckedListBox1.SetItemChecked(f.CheckedListBox1.Items.IndexOf("Invoice"), True)
                                                 Apply(f.btnUserRightSave)
                                                 f.Close()
                                             End Sub)
                   Dim sv = CBool(Ui.Value("select SaveAllow from Comapany_General_Setting_tb where CompId=1"))
                   Dim grn = CBool(Ui.Value("select GRNRequire from Company_Details_tb where CompId=1"))
                   ui.Click(main.SettingToolStripMenuItem1)
                   Assert.Equal((Not sv).ToString, Ui.Value("select SaveAllow from Comapany_General_Setting_tb where CompId=1"))
                   Assert.Equal("Acme Works", Ui.Value("select Company_Name from Company_Details_tb where CompId=1"))
                   Assert.Equal("Yes", Ui.Value("select Status from IdealTime_tb where UserID=1 and IdealTimeMin=5"))
                   Assert.Equal("Invoice", Ui.Value("select Form_Name from User_Control where User_Name='2' and Desc_Control='Form'"))
                   Assert.Equal((Not grn).ToString, mdlConnect.strGRNRequired)

                   ui.Answer(Of frmSettings)(Sub(f)
                                                 Assert.Equal("Acme Works", f.txtCmpName.Text)
                                                 Assert.Equal(Not sv, f.chkSv.Checked)
                                                 Assert.True(f.rdnYes.Checked)
                                                 Assert.Equal("5", f.txtMinute.Text)
                                                 Assert.Equal(Not grn, f.chkGrn.Checked)
                                                 f.cmbUserNM.Text = "clerk"
                                                 Assert.Equal({"Invoice"}, f.CheckedListBox1.CheckedItems.Cast(Of Object).Select(Function(o) o.ToString))
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
               End Sub)
    End Sub

    <Fact>
    Public Sub T1_BackupNowLeavesACopyAndTheScheduleIsSaved()
        Dim dir = Path.Combine(Path.GetTempPath(), "briteLioBackupNow_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Try
            Ui.Run(Sub(ui)
                       Dim main = ui.Login()
                       ui.Answer(Of frmSettings)(Sub(f)
                                                     f.fld.SelectedPath = dir
                                                     Apply(f.btnBackupNow)
                                                     f.lblPath.Text = dir
                                                     f.cmbDays.Text = "Monday"
                                                     f.txtTime.Text = "5"
                                                     Apply(f.btnBackupSave)
                                                     f.Close()
                                                 End Sub)
                       ui.Click(main.SettingToolStripMenuItem1)
                       Dim copy = Directory.GetFiles(dir).Single()
                       Assert.StartsWith("ZennotroBackUP", Path.GetFileName(copy))
                       Assert.Equal(New FileInfo(Path.Combine(Ui.Folder, "plugins", "jar", "bin", "com", "techEInvent_db.mdb")).Length, New FileInfo(copy).Length)
                       Assert.Equal(1, CInt(Ui.Value("select count(*) from AutoBackUp_db where BackUp_Day='Monday' and BackUp_Time='5' and BackUp_Path=?", dir)))
                   End Sub)
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub T1_ANumberTabRefusesAYearOffTheListAndKeepsTheNumberOnceDocumentsExist()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   Ui.Exec("insert into PO_Details_tb (PO_No, InvYear) values ('PO1', ?)", mdlConnect.strInvYear)
                   ui.Answer(Of frmSettings)(Sub(f)
                                                 f.cmbChlyear.Text = "2040 to 2041"
                                                 Apply(f.btnChlSave)
                                                 Assert.False(f.txtPOStart.Enabled)
                                                 f.txtPOStart.Text = "50"
                                                 Apply(f.btnPOSave)
                                                 f.Close()
                                             End Sub)
                   ui.Click(main.SettingToolStripMenuItem1)
                   Assert.Equal({"Please Select Valid Challan Financial Year"}, ui.Messages)
                   Assert.Equal(1, CInt(Ui.Value("select PO_StartId from PO_No_Setting where PO_Setting_Year=?", mdlConnect.strInvYear)))
               End Sub)
    End Sub

    <Fact>
    Public Sub T2_ChangeWorkingYearIsSavedAndKept()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   Dim start = CInt(mdlConnect.strInvYear.Substring(0, 4)) - 1
                   Dim chosen = start & "/" & ((start + 1) Mod 100).ToString("00")
                   ui.Answer(Of frmSelectDate)(Sub(f)
                                                   Assert.Equal(YearText(), f.CmbFinan.Text)
                                                   f.CmbFinan.Text = start & " to " & (start + 1)
                                                   f.btnSave.PerformClick()
                                               End Sub)
                   ui.Click(main.FinaYearToolStripMenuItem)
                   Assert.Equal(chosen, mdlConnect.strInvYear)
                   Assert.Equal("Working On : " & start & " to " & (start + 1), main.lblWorkYr.Text)
                   Dim row = Ui.Table("select wrk_dts, wrk_Enable from Working_dates where User_Id=1").Rows.Cast(Of DataRow).Single()
                   Assert.Equal({chosen, "Enabled"}, {row(0).ToString, row(1).ToString})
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
                                             f.btnSave.PerformClick()
                                         End Sub)
                   ui.Click(main.EmailSetupToolStripMenuItem)
                   Assert.Contains("frmDone", ui.Dialogs)
                   Dim row = Ui.Table("select SMTP_Value, Port_No, Email_From, Email_Pass from SMTPdata_tb").Rows.Cast(Of DataRow).Single()
                   Assert.Equal({"localhost", "2525", "office@example.com", "secret"}, row.ItemArray.Select(Function(o) o.ToString))
                   Assert.Equal({"localhost", "2525", "office@example.com", "secret"}, {mdlConnect.strSMTP, mdlConnect.strSMTPPortNo, mdlConnect.strSMTPEmail, mdlConnect.strSMTPPass})
               End Sub)
    End Sub

    <Fact>
    Public Sub T4_T5_TheMasterPasswordGuardsMergeAndApplyFormula()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   Dim master = CStr(Ui.Value("select * from MasterPassword_tb"))
                   ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                        f.txtPassword.Text = "wrong"
                                                        f.btnOk.PerformClick()
                                                        f.Close()
                                                    End Sub)
                   ui.Click(main.MegeDataToolStripMenuItem)
                   Assert.Equal({"Invalid Master Password"}, ui.Messages)
                   Assert.DoesNotContain("frmDataMerger", ui.Dialogs)

                   ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                        f.txtPassword.Text = master
                                                        f.btnOk.PerformClick()
                                                    End Sub)
                   ui.Click(main.MegeDataToolStripMenuItem)
                   Assert.Contains("frmDataMerger", ui.Dialogs)

                   ' Apply Formula: the good password closes the gate and opens nothing more.
                   Dim before = ui.Dialogs.Count
                   ui.Answer(Of frmPasswordProcess)(Sub(f)
                                                        f.txtPassword.Text = master
                                                        f.btnOk.PerformClick()
                                                    End Sub)
                   ui.Click(main.ApplyFormulaToolStripMenuItem)
                   Assert.Equal({"frmPasswordProcess"}, ui.Dialogs.Skip(before))
                   Assert.Equal(1, ui.Messages.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub T6_CheckForUpdateShowsTheVersionAndNoConnection()
        Ui.Run(Sub(ui)
                   Dim main = ui.Login()
                   ui.Answer(Of frmUpdateChecker)(Sub(f)
                                                      ui.Pump()
                                                      Assert.Equal("Version : " & Application.ProductVersion, f.lblVersion.Text)
                                                      Assert.Equal("No Internet Connection. Please try again later.", f.lblStatus.Text)
                                                      f.Close()
                                                  End Sub)
                   ui.Click(main.CheckForUpdateToolStripMenuItem)
                   Assert.Contains("frmUpdateChecker", ui.Dialogs)
               End Sub)
    End Sub
End Class

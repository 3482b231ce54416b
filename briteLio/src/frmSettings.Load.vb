' Sets up a settings form when it opens and lets it be dragged by its top panel. The three mouse
' handlers share the flag IsFormBeingDragged and the press point MouseDownX/MouseDownY. The Load
' handler runs these steps in order: it shows or hides the rights tabs, opens the section named in
' strLoadValue, and fills the year, user, rights, day and hour lists. It then reads the
' auto-backup and idle-time rows, calls each section's loader, and strips the sub-tabs that are
' not used. Every database step reuses the shared connection con, adapter adp and dataset ds. Each
' step reopens con before it runs and clears ds afterward, so the next Fill starts empty.
Imports System.Data.OleDb


Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''''''''''''''''Combo Fill Code Start'''''''''''''''''''''''''''''''''''''
    Private Sub comboYearFill(ByVal cmb As ComboBox)
        ' Clearing first means a second call leaves one copy of each year, not two.
        cmb.Items.Clear()
        cmb.Items.Add("2012 to 2013")
        cmb.Items.Add("2013 to 2014")
        cmb.Items.Add("2014 to 2015")
        cmb.Items.Add("2015 to 2016")
        cmb.Items.Add("2016 to 2017")
        cmb.Items.Add("2017 to 2018")
        cmb.Items.Add("2018 to 2019")
        cmb.Items.Add("2019 to 2020")
        cmb.Items.Add("2020 to 2021")
        ' The list runs on to the working year, so each tab saves and loads for it.
        For iYr As Integer = 2021 To CInt(Val(Strings.Left(strInvYear, 4)))
            ' Suppose strInvYear is "2023/24". Val of "2023" ends the loop at 2023, so the loop
            ' adds "2021 to 2022", "2022 to 2023" and "2023 to 2024". A start year before 2021, or
            ' a non-numeric one that gives 0, makes the loop run zero times.
            cmb.Items.Add(iYr & " to " & (iYr + 1))
        Next
    End Sub
    '''''''''''''''''''''''''''''''End Of Combo Fill Code'''''''''''''''''''''''''''''''
    '~~~~~~~~~~~~~~~~~~~~~Form Move Code start~~~~~~~~~~~~~~~~~~~~~~~~~
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown
        ' Only the left button starts a drag, and the press offset inside the panel or label is
        ' saved for MouseMove.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove
        If IsFormBeingDragged Then
            Dim p As New Point()
            ' e.X is measured relative to the control, so the change from the press point is the
            ' distance moved. For example, a press at 10 and a move to 25 shifts the form 15
            ' pixels right.
            p.X = Me.Location.X + (e.X - MouseDownX)
            p.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = p
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, Label2.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Releasing the left button ends the drag, so later moves without a press leave the
            ' form where it is.
            IsFormBeingDragged = False
        End If
    End Sub
    '~~~~~~~~~~~~~~~~~~~~~Form Move Code End~~~~~~~~~~~~~~~~~~~~~~~~~~
    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comboFill(cmbGSTState, "State_Name", "GST_StateDetails_tb", "")
        timRpt.Stop()
        FontD.ShowEffects = False
        strErr = ""
        strYear = ""
        ' The rights and billing tabs are always removed, and they are put back at the end only
        ' for Admin. Because of this, the fixed indexes 1 to 6 used below point to the same pages
        ' for every login type.
        tbSetting.TabPages.Remove(tbRights)
        tbSetting.TabPages.Remove(tbBillSett)
        If strLogType = "Admin" Then
            tbSetting.TabPages.Add(tbRights)
            tbSetting.TabPages.Add(tbBillSett)
        End If
        ' Each tab control starts on its first page, and the strLoadValue checks that follow may
        ' override this.
        tbSetting.SelectedTab = tbSetting.TabPages(0)
        tbFullCmp.SelectedTab = tbFullCmp.TabPages(0)
        tbPOFull.SelectedTab = tbPOFull.TabPages(0)
        tblSOFull.SelectedTab = tblSOFull.TabPages(0)
        tblInvFull.SelectedTab = tblInvFull.TabPages(0)
        tbServiceFull.SelectedTab = tbServiceFull.TabPages(0)
        tblCrdFull.SelectedTab = tblCrdFull.TabPages(0)
        tblDbtFull.SelectedTab = tblDbtFull.TabPages(0)
        If strLoadValue = "Inv" Then
            ' The codes map to top-level pages by position: "PO" is page 1, "Chl" is 2, "GRN" is
            ' 3, "Inv" is 4, "Crd" is 5 and "Dbt" is 6. An unknown code leaves page 0 selected.
            tbSetting.SelectedTab = tbSetting.TabPages(4)
            tblInvFull.SelectedTab = tblInvFull.TabPages(0)
            txtIStart.Select()
        End If
        If strLoadValue = "Chl" Then
            tbSetting.SelectedTab = tbSetting.TabPages(2)
            tblSOFull.SelectedTab = tblSOFull.TabPages(0)
            txtChlStart.Select()
        End If
        If strLoadValue = "PO" Then
            tbSetting.SelectedTab = tbSetting.TabPages(1)
            tbPOFull.SelectedTab = tbPOFull.TabPages(0)
            txtPOStart.Select()
        End If
        If strLoadValue = "GRN" Then
            tbSetting.SelectedTab = tbSetting.TabPages(3)
            tbServiceFull.SelectedTab = tbServiceFull.TabPages(0)
            txtISStart.Select()
        End If
        If strLoadValue = "Crd" Then
            tbSetting.SelectedTab = tbSetting.TabPages(5)
            tblCrdFull.SelectedTab = tblCrdFull.TabPages(0)
            txtCrdStart.Select()
        End If
        If strLoadValue = "Dbt" Then
            tbSetting.SelectedTab = tbSetting.TabPages(6)
            tblDbtFull.SelectedTab = tblDbtFull.TabPages(0)
            txtDbtStart.Select()
        End If
        comboYearFill(cmbPOyear)
        comboYearFill(cmbChlyear)
        comboYearFill(cmbIyear)
        comboYearFill(cmbISYear)
        comboYearFill(cmbCrdyear)
        comboYearFill(cmbDbtyear)
        ' Only active users who are not Admin are listed, so rights can only be given to those
        ' users.
        comboFill(cmbUserNM, "User_Name", "User_List_tb", "User_Status='Active' and User_Type<>'Admin'")
        ' The rights lists hold the names that the login maps onto the rights flags.
        CheckedListBox1.Items.Clear()
        CheckedListBox1.Items.AddRange(frmLogin.strFormRights)
        CheckedListBox2.Items.Clear()
        CheckedListBox2.Items.AddRange(frmLogin.strReportRights)
        ' strYear was blanked earlier and is now set to today's two-digit year. The date, month
        ' and year are kept as separate formatted strings.
        yDate = Format(Date.Today, "dd/MM/yyyy")
        TodaysDay = Date.Now.DayOfWeek.ToString()
        strDate = Convert.ToString(Format(Date.Today, "dd"))
        strMonth = Convert.ToString(Format(Date.Today, "MM"))
        strYear = Convert.ToString(Format(Date.Today, "yy"))
        cmbDays.SelectedIndex = -1
        cmbDays.Items.Clear()
        cmbDays.Items.Add("All")
        cmbDays.Items.Add("Monday")
        cmbDays.Items.Add("Tuesday")
        cmbDays.Items.Add("Wednesday")
        cmbDays.Items.Add("Thursday")
        cmbDays.Items.Add("Friday")
        cmbDays.Items.Add("Saturday")
        '''''''''''''Adding Time''''''''''''''
        Dim ctr As Integer
        ' The hour list defaults to "1". If the stored backup time is found, it replaces this
        ' default.
        txtTime.Text = "1"
        For ctr = 1 To 24
            txtTime.Items.Add(ctr)
        Next ctr
        '''''''''''''End Adding Time''''''''''''''
        CurrentMinute = 0
        CurrentSecond = 0
        Dim strMin, strSec As Integer
        strMin = 0
        strSec = 1 - (strMin * 30)
        ' The auto-backup timer is started with a five-second interval, after the minute and
        ' second counters are reset to zero.
        timAutoBk.Interval = 5000
        timAutoBk.Start()
        Dim sqlValue As New OleDbCommand
        Try
            ' The shared connection is closed before it is opened, because opening a connection
            ' that is already open throws.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlValue.Connection = con
            sqlValue.CommandText = "select BackUp_Day,BackUp_Time,BackUp_Path from AutoBackUp_db"
            adp.SelectCommand = sqlValue
            adp.Fill(ds, "AutoBackUp_db")
            ' Only the first row is read. If the table has no rows, Rows(0) throws and the catch
            ' skips the rest. In that case cmbDays stays unselected, txtTime stays "1" and
            ' strDrive stays unchanged.
            If ds.Tables("AutoBackUp_db").Rows(0)("BackUp_Day").ToString() = "" Then
                cmbDays.Text = ""
            Else
                cmbDays.Text = ds.Tables("AutoBackUp_db").Rows(0)("BackUp_Day").ToString()
            End If
            If ds.Tables("AutoBackUp_db").Rows(0)("BackUp_Time").ToString() = "" Then
                txtTime.Text = ""
            Else
                txtTime.Text = ds.Tables("AutoBackUp_db").Rows(0)("BackUp_Time").ToString()
            End If
            If ds.Tables("AutoBackUp_db").Rows(0)("BackUp_Path").ToString() = "" Then
                ' An empty stored path shows the placeholder "Path" and falls back to drive D:\
                ' for backups.
                lblPath.Text = "Path"
                strDrive = "D:\"
            Else
                lblPath.Text = ds.Tables("AutoBackUp_db").Rows(0)("BackUp_Path").ToString()
                strDrive = lblPath.Text
            End If
            ' The shared dataset is emptied here so that the next Fill does not add onto this
            ' table.
            ds.Clear()
            adp.Dispose()
        Catch ex As Exception

        End Try
        Dim sqlid As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlid.Connection = con
            sqlid.CommandText = "select * from IdealTime_tb where UserID=?"
            ' OleDb matches "?" placeholders by position, not by name, so the single value is
            ' bound to UserID.
            sqlid.Parameters.AddWithValue("?", strLoginID)
            Dim strlgn As OleDbDataReader = sqlid.ExecuteReader()
            If strlgn.Read() Then
                strUid = strlgn(0)
                ' Columns are read by position. Column 1 holds a minute count stored from 1, so a
                ' stored 5 selects list index 4. Column 2 holds the "Yes"/"No" idle flag.
                txtMinute.SelectedIndex = strlgn(1) - 1
                Dim idr As String
                idr = strlgn(2)
                If idr = "Yes" Then
                    rdnYes.Checked = True
                Else
                    rdnNo.Checked = True
                End If
            Else
                ' A user with no idle-time row gets the first minute entry and "No".
                txtMinute.SelectedIndex = 0
                rdnNo.Checked = True
            End If
            strlgn.Close()
        Catch ex As Exception
            ' Any failure while reading the idle-time row leaves strUid empty.
            strUid = ""
        End Try
        ' Converts the "yyyy/yy" year into the combo's "yyyy to yyyy" form, e.g. "2015/16" becomes
        ' "2015 to 2016"; a later year is turned the same way.
        If strInvYear = "2012/13" Then
            strSelectValue = "2012 to 2013"
        ElseIf strInvYear = "2013/14" Then
            strSelectValue = "2013 to 2014"
        ElseIf strInvYear = "2014/15" Then
            strSelectValue = "2014 to 2015"
        ElseIf strInvYear = "2015/16" Then
            strSelectValue = "2015 to 2016"
        ElseIf strInvYear = "2016/17" Then
            strSelectValue = "2016 to 2017"
        ElseIf strInvYear = "2017/18" Then
            strSelectValue = "2017 to 2018"
        ElseIf strInvYear Like "####/##" Then
            strSelectValue = Strings.Left(strInvYear, 4) & " to " & (Val(Strings.Left(strInvYear, 4)) + 1)
        End If

        ' Only the PO year combo is set from the working year at this point.
        cmbPOyear.Text = strSelectValue

        Try
            ds.Clear()
        Catch ex As Exception

        End Try
        CompLoad()
        POLoad()
        GRNLoad()
        ChlLoad()
        invoiceLoad()
        genSetLoad()
        CreditLoad()
        DebitLoad()
        BillingONLoad()

        strValue = ""
        ' Each font-preview label shows the company name, so a chosen font is previewed on real
        ' text.
        lblQFont.Text = txtCmpName.Text
        lblCFont.Text = txtCmpName.Text
        lblIFont.Text = txtCmpName.Text
        lblISFont.Text = txtCmpName.Text

        ' These pages are removed after the loaders have run, so the loaders can still fill
        ' controls on them even though the user never sees them.
        tbPOFull.TabPages.Remove(tblQtPrnt)
        tbPOFull.TabPages.Remove(tbQFont)
        tbPOFull.TabPages.Remove(tblQtImp)

        tblSOFull.TabPages.Remove(tblSOImp)
        tblSOFull.TabPages.Remove(tbSOPrnt)
        tblSOFull.TabPages.Remove(tbSOFont)

        tblInvFull.TabPages.Remove(tblInvImp)
        tblInvFull.TabPages.Remove(tblInvPrnt)
        tblInvFull.TabPages.Remove(tbIFont)

        tbSetting.TabPages.Remove(tbSerRptImp)

        tbServiceFull.TabPages.Remove(tbSerRpt)
        tbServiceFull.TabPages.Remove(tbSerRptImp)
        tbServiceFull.TabPages.Remove(tbSerAD)
        tbServiceFull.TabPages.Remove(tbISFont)


        tblCrdFull.TabPages.Remove(tbCrdExport)
        tblCrdFull.TabPages.Remove(tbCrdAdvert)
        tblCrdFull.TabPages.Remove(tbCrdFont)

        tblDbtFull.TabPages.Remove(tbDbtExport)
        tblDbtFull.TabPages.Remove(tbDbtAdvert)
        tblDbtFull.TabPages.Remove(tbDbtFont)

        pnlCProcess.Visible = False
        pnlQProcess.Visible = False
        pnlIProcess.Visible = False
        pnlISProcess.Visible = False

        ' The two select-all combos start at "Unselect All".
        cmbChekFrm.Text = "Unselect All"
        cmbChekRpt.Text = "Unselect All"
        ' strGRNRequired is compared as the text "True", so any other value unchecks the box.
        If strGRNRequired = "True" Then
            chkGrn.Checked = True
        Else
            chkGrn.Checked = False
        End If

        ' A code other than DP, CO or NR leaves every barcode radio button as the designer set it.
        If strBarCodeSetting = "DP" Then
            rdBtnDp.Checked = True
        ElseIf strBarCodeSetting = "CO" Then
            rdBtnCo.Checked = True
        ElseIf strBarCodeSetting = "NR" Then
            rdBtnNr.Checked = True
        End If

    End Sub
    Private Sub CompLoad()
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlselect.Connection = con
            sqlselect.CommandText = "select * from Company_Details_tb where  CompId=?"
            ' sqlselect is a shared command, so its parameters are cleared before the company id
            ' is added. Without this, an earlier parameter would be bound first. They are cleared
            ' again after the Fill.
            sqlselect.Parameters.Clear()
            sqlselect.Parameters.AddWithValue("?", strCmpId)
            adp.SelectCommand = sqlselect
            adp.Fill(ds, "Compload")
            sqlselect.Parameters.Clear()
            ' Each field is read from the first matching company row. If no company matches
            ' strCmpId, Rows(0) throws and the catch leaves every field unchanged.
            txtCmpName.Text = ds.Tables("Compload").Rows(0).Item("Company_Name").ToString
            txtBusLn.Text = ds.Tables("Compload").Rows(0).Item("BusnLine").ToString
            txtWAdd.Text = ds.Tables("Compload").Rows(0).Item("Company_Address").ToString
            txtSecAdd.Text = ds.Tables("Compload").Rows(0).Item("Comp_SecAddress").ToString
            txtOwnerNme.Text = ds.Tables("Compload").Rows(0).Item("KindAttention").ToString
            txtTel1.Text = ds.Tables("Compload").Rows(0).Item("Owner_Telephone").ToString
            txtMob1.Text = ds.Tables("Compload").Rows(0).Item("Owner_Mobile").ToString
            txtEmail1.Text = ds.Tables("Compload").Rows(0).Item("E_Mail").ToString
            txtWebSite.Text = ds.Tables("Compload").Rows(0).Item("Web_site").ToString
            txtVat.Text = ds.Tables("Compload").Rows(0).Item("Company_VatNo").ToString
            txtCST.Text = ds.Tables("Compload").Rows(0).Item("Company_CSTNo").ToString
            txtPan.Text = ds.Tables("Compload").Rows(0).Item("Company_PANNo").ToString
            txtLBTNO.Text = ds.Tables("Compload").Rows(0).Item("Company_LBTNo").ToString
            txtServiceTx.Text = ds.Tables("Compload").Rows(0).Item("Company_ServiceTxNo").ToString
            txtGod.Text = ds.Tables("Compload").Rows(0).Item("GodNm").ToString
            txtVATLaw.Text = ds.Tables("Compload").Rows(0).Item("Condition1").ToString
            txtCmpGSTNo.Text = ds.Tables("Compload").Rows(0).Item("Company_GST_No").ToString
            cmbGSTState.Text = ds.Tables("Compload").Rows(0).Item("Company_State").ToString
            picCompLogo.ImageLocation = ""
            ' The logo is loaded from the plugins\InventImage folder under the program's startup
            ' path, using the file name stored in Company_Images.
            picCompLogo.ImageLocation = Application.StartupPath & "\plugins\InventImage\" & ds.Tables("Compload").Rows(0).Item("Company_Images").ToString
            ' strpath keeps only the stored file name, not the full path built above.
            strpath = ds.Tables("Compload").Rows(0).Item("Company_Images").ToString
            ' The "Compload" table is emptied so that the other loaders can refill the shared
            ' dataset.
            ds.Clear()
            adp.Dispose()
        Catch ex As Exception

        End Try

    End Sub
End Class

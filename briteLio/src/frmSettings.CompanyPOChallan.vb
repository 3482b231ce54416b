Imports System.Data.OleDb
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region "Company Details"
    ''' <summary>
    ''' Saves the Company Details tab into this company's row; the logo is stored as its file name
    ''' under plugins\InventImage, as CompLoad reads it back.
    ''' </summary>
    Private Sub CompSave()
        ' The dialog is set up as an info box with only an Ok button before any check runs, so
        ' whichever check fails shows it the same way.
        With frmMessgage
            .strMsgType = "Info"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        ' Company name is the only required field here. On failure the first tab and its first
        ' sub-tab are brought forward, the name box gets focus, and strErr is set to "err" so
        ' btnCompSave_Click's caller chain can tell the save did not happen.
        If Validation.isBlank(txtCmpName.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Company Name"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(0)
            tbFullCmp.SelectedTab = tbFullCmp.TabPages(0)
            txtCmpName.Select()
            strErr = "err"
            Exit Sub
        End If
        ' strErr is cleared only once validation passes. The Catch below sets it back to "err" if
        ' the database write fails.
        strErr = ""
        Dim sqlCmp As New OleDbCommand
        ts = Nothing
        Try
            ' An open connection is closed and reopened so that BeginTransaction starts on a
            ' connection with no other work pending.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            ts = con.BeginTransaction
            sqlCmp.Connection = con
            sqlCmp.Transaction = ts
            ' OleDb binds "?" by position, so the 21 AddWithValue calls below must follow the
            ' placeholder order: 19 column values, then UpdatedBy, then CompId for the Where
            ' clause. UpdationDate is not a parameter; strCurrDate is joined into the SQL text as
            ' it stands.
            sqlCmp.CommandText = "Update Company_Details_tb set Company_Name=?,BusnLine=?,Company_Address=?,Comp_SecAddress=?,KindAttention=?,Owner_Telephone=?,Owner_Mobile=?,E_Mail=?,Web_site=?," & _
                                 "Company_VatNo=?,Company_CSTNo=?,Company_PANNo=?,Company_LBTNo=?,Company_ServiceTxNo=?,GodNm=?,Condition1=?,Company_GST_No=?,Company_State=?,Company_Images=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where CompId=?"
            sqlCmp.Parameters.AddWithValue("?", Trim(txtCmpName.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtBusLn.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtWAdd.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtSecAdd.Text))
            ' The KindAttention column takes the owner name box, so the column and the field names
            ' differ here.
            sqlCmp.Parameters.AddWithValue("?", Trim(txtOwnerNme.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtTel1.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtMob1.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtEmail1.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtWebSite.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtVat.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtCST.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtPan.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtLBTNO.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtServiceTx.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtGod.Text))
            ' The Condition1 column takes the text of txtVATLaw.
            sqlCmp.Parameters.AddWithValue("?", Trim(txtVATLaw.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(txtCmpGSTNo.Text))
            sqlCmp.Parameters.AddWithValue("?", Trim(cmbGSTState.Text))
            ' strpath holds only the logo's file name, set by btnCmpBrw_Click or emptied by
            ' btnCmpClr_Click. An empty value saves an empty Company_Images.
            sqlCmp.Parameters.AddWithValue("?", strpath)
            sqlCmp.Parameters.AddWithValue("?", strLoginID)
            sqlCmp.Parameters.AddWithValue("?", strCmpId)
            sqlCmp.ExecuteNonQuery()
            ' The single update is committed before the connection is closed. Any exception goes
            ' to the Catch instead, where the transaction is rolled back.
            ts.Commit()
            con.Close()
        Catch ex As Exception
            ' ts is Nothing when the failure comes before BeginTransaction, for example when
            ' con.Open throws. The check keeps Rollback from being called on Nothing in that case.
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' ApplyChange sits after the Try, so the main window reloads company details whether the
        ' update committed or was rolled back.
        ApplyChange()
    End Sub

    Private Sub btnCompSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompSave.Click
        ' A failed validation makes CompSave exit before ApplyChange. In that case this call is
        ' the only reload; after a save, GetcmpDtls runs twice, once through ApplyChange and once
        ' here.
        CompSave()
        frmNewMain.GetcmpDtls()
    End Sub

    ''' <summary>
    ''' The chosen logo is copied into plugins\InventImage, where CompLoad and the print forms look
    ''' for it by file name.
    ''' </summary>
    Private Sub btnCmpBrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmpBrw.Click
        ' Clearing FileName first means an earlier pick cannot be read back when the dialog is
        ' cancelled.
        ofd.FileName = ""
        ofd.Filter = "Image Files|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        ' Or evaluates both sides, not just the first. The sub exits when the dialog is not
        ' confirmed or when no file name came back.
        If ofd.ShowDialog(Me) <> DialogResult.OK Or ofd.FileName = "" Then Exit Sub
        ' Only the file name of the source is kept. For example, C:\pics\logo.png becomes
        ' StartupPath\plugins\InventImage\logo.png, so two logos with the same name from different
        ' folders share one target file.
        Dim strDest As String = Application.StartupPath & "\plugins\InventImage\" & IO.Path.GetFileName(ofd.FileName)
        Try
            ' Overwrite is True, so a same-named file already in the folder is replaced. Any
            ' exception from the copy is caught, and strpath and the preview are still set below.
            IO.File.Copy(ofd.FileName, strDest, True)
        Catch ex As Exception
        End Try
        ' Only the name is kept for Company_Images. CompLoad rebuilds the full path from the
        ' plugins folder.
        strpath = IO.Path.GetFileName(ofd.FileName)
        ' The preview loads from the copied location, not from the picked file.
        picCompLogo.ImageLocation = strDest
    End Sub

    Private Sub btnCmpClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmpClr.Click
        ' Emptying strpath means the next CompSave stores an empty logo name.
        strpath = ""
        picCompLogo.ImageLocation = ""
        ' Both ImageLocation and Image are reset, so no picture stays in the box after clearing.
        picCompLogo.Image = Nothing
    End Sub

    ''' <summary>
    ''' Picking a state starts an empty GST number with that state's code, the reverse of
    ''' txtCmpGSTNo_LostFocus. Only a change made by the user counts, not one made by CompLoad.
    ''' </summary>
    Private Sub cmbGSTState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGSTState.SelectedIndexChanged
        ' When code sets the combo's selection, for example while loading, the combo does not have
        ' focus and the GST number is left alone.
        If Not cmbGSTState.Focused Then Exit Sub
        ' A GST number that is already filled in is never overwritten by a state change.
        If Validation.isBlank(txtCmpGSTNo.Text) = False Then Exit Sub
        ' The trimmed state name goes through StrQuoteReplace before it is joined into the
        ' condition text. Tin_No from GST_StateDetails_tb for that state becomes the start of the
        ' GST number.
        txtCmpGSTNo.Text = GetValuefromID("Tin_No", "GST_StateDetails_tb", "State_Name='" & StrQuoteReplace(Trim(cmbGSTState.Text)) & "'")
    End Sub
#End Region

    ''' <summary>
    ''' The year key of a year list item, e.g. "2017 to 2018" gives "2017/18"; other text gives "".
    ''' </summary>
    Private Function getSettingYear(ByVal strText As String) As String
        ' The text is trimmed and then split on single spaces. Doubled inner spaces produce empty
        ' parts: "2017  to 2018" gives four parts, so the check below returns "".
        Dim strPart() As String = Trim(strText).Split(" "c)
        ' Only the shape "xxxx to xxxx" is checked. Digits are not, so "abcd to efgh" would give
        ' "abcd/gh".
        If strPart.Length <> 3 OrElse strPart(1) <> "to" OrElse strPart(0).Length <> 4 OrElse strPart(2).Length <> 4 Then Return ""
        ' For "2024 to 2025" the parts are "2024", "to" and "2025", and the result is "2024" & "/"
        ' & "25" = "2024/25".
        Return strPart(0) & "/" & strPart(2).Substring(2)
    End Function

    ''' <summary>
    ''' Saved settings are put to use at once: the main window reloads the company, print and
    ''' number settings that every form reads from mdlConnect.
    ''' </summary>
    Private Sub ApplyChange()
        ' Every save in this file calls this after its Try block, so it runs after a commit and
        ' after a rollback alike.
        frmNewMain.GetcmpDtls()
    End Sub

#Region "PO Setting"
    ''' <summary>
    ''' Fills the PO tab from the company row and from the PO_No_Setting row for strInvYear. Both
    ''' reads share one Try, so a missing company row or a missing setting row skips the rest of
    ''' that block. The mode radios and the lock check after it still run.
    ''' </summary>
    Private Sub POLoad()
        ' This method reads strInvYear, not strYear. strYear is only cleared here so later
        ' handlers do not see a stale value.
        strYear = ""
        Dim sqlPO As New OleDbCommand
        Try
            ' Unlike the save methods, an open connection is reused here and not reopened.
            If con.State = ConnectionState.Closed Then con.Open()
            sqlPO.Connection = con
            sqlPO.CommandText = "Select * from Company_Details_tb where CompId=?"
            sqlPO.Parameters.AddWithValue("?", strCmpId)
            adp.SelectCommand = sqlPO
            ' The shared adapter fills the shared ds under the table name "POLoad". The rows are
            ' cleared at the end of the field reads so the next load does not append to them.
            adp.Fill(ds, "POLoad")
            txtPOhead.Text = ds.Tables("POLoad").Rows(0)("POHeader").ToString()
            txtPOterms.Text = ds.Tables("POLoad").Rows(0)("PO_Terms").ToString()
            txtPOSign.Text = ds.Tables("POLoad").Rows(0)("PO_SignDtls").ToString()
            txtPOCopy1.Text = ds.Tables("POLoad").Rows(0)("POCopy1").ToString()
            txtPOCopy2.Text = ds.Tables("POLoad").Rows(0)("POCopy2").ToString()
            txtPOCopy3.Text = ds.Tables("POLoad").Rows(0)("POCopy3").ToString()
            strPORepID = ds.Tables("POLoad").Rows(0)("PO_RptId").ToString()
            ' Any stored value other than "blank", including an empty one, shows printed
            ' stationery. Ticking either radio runs its CheckedChanged handler, which sets
            ' strPPrint and switches the margin and strip groups.
            If ds.Tables("POLoad").Rows(0)("PO_StationaryType").ToString() = "blank" Then
                rdPOBlank.Checked = True
            Else
                rdPOPrint.Checked = True
            End If
            ' Only the exact text "True" selects Yes; any other value, including empty, selects
            ' No.
            If ds.Tables("POLoad").Rows(0)("PO_Cmp_StrpYN").ToString() = "True" Then
                rdPOStrpYes.Checked = True
            Else
                rdPOStrpNo.Checked = True
            End If
            If ds.Tables("POLoad").Rows(0)("PO_YrPrefix").ToString() = "True" Then
                chkPOPre.Checked = True
            Else
                chkPOPre.Checked = False
            End If
            ds.Tables("POLoad").Rows.Clear()
            ' lblP starts empty and reads "Update" only if a setting row is found below. The lock
            ' check at the end sets it again unless that check throws.
            lblP.Text = ""

            ' The combo shows strSelectValue while the query below uses strInvYear. Both are set
            ' outside this method.
            cmbPOyear.Text = strSelectValue
            sqlPO.CommandText = "Select * from PO_No_Setting where PO_Setting_Year=?"
            sqlPO.Parameters.Clear()
            sqlPO.Parameters.AddWithValue("?", strInvYear)
            adp.SelectCommand = sqlPO
            adp.Fill(ds, "PO_Setting")
            ' Rows(0) throws when no row exists for the year. Start number, prefix and PONoSett
            ' then keep what they held before, and the catch ignores the error.
            txtPOStart.Text = ds.Tables("PO_Setting").Rows(0)("PO_StartId").ToString()
            txtPOPrefix.Text = ds.Tables("PO_Setting").Rows(0)("PO_Prefix").ToString()
            PONoSett = ds.Tables("PO_Setting").Rows(0)("PO_IDSett").ToString()
            lblP.Text = "Update"
            rdPOAuto.Enabled = False
            rdPOMan.Enabled = False
        Catch ex As Exception
        End Try
        Try
            ' This has its own Try because "PO_Setting" is not yet in ds when the Fill above never
            ' ran. Tables then returns Nothing, and Rows would throw.
            ds.Tables("PO_Setting").Rows.Clear()
        Catch ex As Exception
        End Try

        ' The radios follow PONoSett even when no row was read: anything but "manual" shows Auto.
        ' Ticking a radio runs its handler, which writes PONoSett again.
        If PONoSett = "manual" Then
            rdPOMan.Checked = True
            txtPOStart.Enabled = False
        Else
            rdPOAuto.Checked = True
            txtPOStart.Enabled = True
        End If
        Try
            ' Once purchase orders exist for the year, Auto/Manual and the start number stay
            ' locked; with none, the numbering row can be written again.
            If isNoPresent("PO_No", "PO_Details_tb", "InvYear='" & StrQuoteReplace(strInvYear) & "'") = False Then
                lblP.Text = "Insert"
                rdPOAuto.Enabled = True
                rdPOMan.Enabled = True
            Else
                lblP.Text = "Update"
                rdPOAuto.Enabled = False
                rdPOMan.Enabled = False
                ' The start box is disabled only in the locked branch. In the "Insert" branch it
                ' keeps the state set by the mode check above.
                txtPOStart.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the PO tab's checks in order: year given, year in the list, mode chosen, start number
    ''' for Auto, signature. It stops at the first failure with strErr = "err". Otherwise one
    ''' transaction writes the PO_No_Setting row, unless lblP reads "Update", and then the company's
    ''' PO print settings.
    ''' </summary>
    Private Sub POSave()
        With frmMessgage
            .strMsgType = "Info"
            .strMsgButton = "Diff"
            .btnClose.Visible = False
            .btnOk.Visible = True
            .btnOk.Text = "Ok"
        End With
        If Validation.isBlank(cmbPOyear.Text) Then
            frmMessgage.lblMessage.Text = "Please Select PO Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(1)
            tbPOFull.SelectedTab = tbPOFull.TabPages(0)
            cmbPOyear.Select()
            strErr = "err"
            Exit Sub
        End If
        ' The combo accepts typed text, so intCnt counts the items that equal it exactly. Zero
        ' means the typed year is not in the list.
        Dim intCnt As Integer = 0
        For intS As Integer = 0 To cmbPOyear.Items.Count - 1
            If cmbPOyear.Text = cmbPOyear.Items(intS).ToString Then
                intCnt = intCnt + 1
            End If
        Next
        If intCnt = 0 Then
            frmMessgage.lblMessage.Text = "Please Select Valid PO Financial Year"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(1)
            tbPOFull.SelectedTab = tbPOFull.TabPages(0)
            cmbPOyear.Select()
            strErr = "err"
            Exit Sub
        End If
        If rdPOAuto.Checked = False And rdPOMan.Checked = False Then
            frmMessgage.lblMessage.Text = "Please Select PO Number Category (Auto/Manual) "
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(1)
            tbPOFull.SelectedTab = tbPOFull.TabPages(0)
            ' A missing mode focuses the start box, not the radios.
            txtPOStart.Select()
            strErr = "err"
            Exit Sub
        End If
        ' This checks rdPOAuto itself, unlike ChlSave, which checks strChlNoSettin. A start number
        ' is required exactly when Auto is ticked.
        If rdPOAuto.Checked = True And Validation.isBlank(txtPOStart.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Starting PO No."
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(1)
            tbPOFull.SelectedTab = tbPOFull.TabPages(0)
            txtPOStart.Select()
            strErr = "err"
            Exit Sub
        End If
        If Validation.isBlank(txtPOSign.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter PO Signature Details"
            frmMessgage.ShowDialog(Me)
            tbSetting.SelectedTab = tbSetting.TabPages(1)
            tbPOFull.SelectedTab = tbPOFull.TabPages(0)
            txtPOSign.Select()
            strErr = "err"
            Exit Sub
        End If
        strErr = ""
        Dim sqlPOSave As New OleDbCommand
        ts = Nothing
        Try
            ' The connection is reopened fresh before the transaction so the two writes below
            ' share it.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            ts = con.BeginTransaction
            sqlPOSave.Connection = con
            sqlPOSave.Transaction = ts
            ' Since the list check above passed, the text is a list item. "2023 to 2024" gives the
            ' key "2023/24"; an item not in that shape would give "".
            strYear = getSettingYear(cmbPOyear.Text)
            ' In "Update" mode the numbering row stays as it is; only the print settings are saved.
            If lblP.Text <> "Update" Then
                ' When isNoPresent finds a PO_StartId for the year, that row is updated; otherwise
                ' a new row is inserted. The command is new, so its parameter list starts empty.
                If isNoPresent("PO_StartId", "PO_No_Setting", "PO_Setting_Year='" & strYear & "'") Then
                    sqlPOSave.CommandText = "Update PO_No_Setting set PO_StartId=?, PO_IDSett=?,PO_Prefix=? where PO_Setting_Year=?"
                    sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOStart.Text))
                    ' Joining with "" turns a PONoSett of Nothing into "", so PO_IDSett gets a
                    ' string, never a null.
                    sqlPOSave.Parameters.AddWithValue("?", CStr(PONoSett & ""))
                    sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOPrefix.Text))
                    sqlPOSave.Parameters.AddWithValue("?", strYear)
                Else
                    sqlPOSave.CommandText = "Insert into PO_No_Setting (PO_Setting_Year,PO_IDSett,PO_StartId,PO_Prefix) values (?,?,?,?)"
                    sqlPOSave.Parameters.AddWithValue("?", strYear)
                    sqlPOSave.Parameters.AddWithValue("?", CStr(PONoSett & ""))
                    sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOStart.Text))
                    sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOPrefix.Text))
                End If
                sqlPOSave.ExecuteNonQuery()
                ' The company update below adds its own 12 parameters. Four left over from this
                ' write would shift every position. When this block is skipped, the list is still
                ' empty.
                sqlPOSave.Parameters.Clear()
            End If

            If rdPOPrint.Checked = True Then
                strPPrint = "print"
            Else
                strPPrint = "blank"
            End If
            ' The strip flag is stored as the text "True" or "False", which POLoad compares
            ' against.
            Dim strStrip As String = "False"
            If rdPOStrpYes.Checked = True Then strStrip = "True"
            If chkPOPre.Checked = True Then
                strPYrPre = "True"
            Else
                strPYrPre = "False"
            End If
            ' There are 12 placeholders in order: PO_RptId through PO_YrPrefix (10 values), then
            ' UpdatedBy and CompId. UpdationDate is joined in as text from strCurrDate.
            sqlPOSave.CommandText = "Update Company_Details_tb set PO_RptId=?,POHeader=?,PO_Terms=?,PO_SignDtls=?,PO_StationaryType=?,POCopy1=?,POCopy2=?,POCopy3=?,PO_Cmp_StrpYN=?,PO_YrPrefix=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where CompId=?"
            ' Val reads leading digits and returns a Double. "3" gives 3, "12abc" gives 12, and an
            ' empty strPORepID gives 0.
            sqlPOSave.Parameters.AddWithValue("?", Val(strPORepID))
            sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOhead.Text))
            sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOterms.Text))
            sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOSign.Text))
            sqlPOSave.Parameters.AddWithValue("?", strPPrint)
            sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOCopy1.Text))
            sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOCopy2.Text))
            sqlPOSave.Parameters.AddWithValue("?", Trim(txtPOCopy3.Text))
            sqlPOSave.Parameters.AddWithValue("?", strStrip)
            sqlPOSave.Parameters.AddWithValue("?", strPYrPre)
            sqlPOSave.Parameters.AddWithValue("?", strLoginID)
            sqlPOSave.Parameters.AddWithValue("?", strCmpId)
            sqlPOSave.ExecuteNonQuery()
            ' Committing here keeps the numbering row and the print settings together. A failure
            ' in either write rolls both back in the Catch.
            ts.Commit()
            con.Close()
        Catch ex As Exception
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' ApplyChange runs after a commit or a rollback. It does not run when a validation check
        ' exits early.
        ApplyChange()
        ' strYear is shared with other handlers, so it is emptied once this save is done.
        strYear = ""
    End Sub

    Private Sub btnPOSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPOSave.Click
        ' When POSave exits on a failed check, this is the only refresh of company details.
        POSave()
        frmNewMain.GetcmpDtls()
    End Sub

    ''' <summary>
    ''' Shows the number setting of the picked year and locks or unlocks the mode. A local DataSet
    ''' is used, so each pick starts with no rows from the last one.
    ''' </summary>
    Private Sub cmbPOyear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPOyear.SelectedIndexChanged
        Dim strPOYear As String = getSettingYear(cmbPOyear.Text)
        Dim sqlYr As New OleDbCommand
        Dim dsYr As New DataSet
        Try
            If con.State = ConnectionState.Closed Then con.Open()
            sqlYr.Connection = con
            sqlYr.CommandText = "select * from PO_No_Setting where PO_Setting_Year=?"
            sqlYr.Parameters.AddWithValue("?", strPOYear)
            adp.SelectCommand = sqlYr
            adp.Fill(dsYr, "PO_YR")
            ' With no row for the year, the tab falls back to Auto with an empty start number. The
            ' prefix box keeps its earlier text.
            If dsYr.Tables("PO_YR").Rows.Count > 0 Then
                txtPOStart.Text = dsYr.Tables("PO_YR").Rows(0)("PO_StartId").ToString()
                txtPOPrefix.Text = dsYr.Tables("PO_YR").Rows(0)("PO_Prefix").ToString()
                ' Only "auto" ticks Auto here, and any other stored value ticks Manual. POLoad
                ' does the reverse: anything but "manual" shows Auto.
                If dsYr.Tables("PO_YR").Rows(0)("PO_IDSett").ToString() = "auto" Then
                    rdPOAuto.Checked = True
                Else
                    rdPOMan.Checked = True
                End If
            Else
                rdPOAuto.Checked = True
                txtPOStart.Enabled = True
                txtPOStart.Text = ""
            End If
            ' This is the same lock rule as POLoad, applied to the picked year's key rather than
            ' strInvYear.
            If isNoPresent("PO_No", "PO_Details_tb", "InvYear='" & strPOYear & "'") = False Then
                lblP.Text = "Insert"
                rdPOAuto.Enabled = True
                rdPOMan.Enabled = True
            Else
                lblP.Text = "Update"
                rdPOAuto.Enabled = False
                rdPOMan.Enabled = False
                txtPOStart.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' POSave writes PONoSett, not the radio state, into PO_IDSett, so these two handlers keep it
    ''' in step with the ticked radio.
    ''' </summary>
    Private Sub rdPOAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdPOAuto.CheckedChanged
        If rdPOAuto.Checked = True Then
            txtPOStart.Enabled = True
            PONoSett = "auto"
        End If
    End Sub

    Private Sub rdPOMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdPOMan.CheckedChanged
        If rdPOMan.Checked = True Then
            txtPOStart.Enabled = False
            PONoSett = "manual"
        End If
    End Sub

    ''' <summary>
    ''' strPPrint is set here for the tab's display, and POSave sets it again from rdPOPrint before
    ''' it writes.
    ''' </summary>
    Private Sub rdPOPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdPOPrint.CheckedChanged
        If rdPOPrint.Checked = True Then
            strPPrint = "print"
            grpQMargin.Enabled = True
            grpQStrip.Enabled = False
        End If
    End Sub

    Private Sub rdPOBlank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdPOBlank.CheckedChanged
        If rdPOBlank.Checked = True Then
            strPPrint = "blank"
            grpQStrip.Enabled = True
            grpQMargin.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a sample number for the preview label. Ticked: strInvYear &amp; "-" &amp; start, with
    ''' "1" when the start is empty. Unticked with prefix "PO-": start "" gives "PO-1", and start
    ''' "15" gives "PO-15". An empty prefix gives an empty preview.
    ''' </summary>
    Private Sub chkPOPre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPOPre.CheckedChanged
        If chkPOPre.Checked = True Then
            ' The year prefix takes the place of the typed one, so the prefix box is disabled
            ' while the box is ticked. Its text is kept for when it is unticked.
            txtPOPrefix.Enabled = False
            If txtPOStart.Text = "" Then
                lblPOPrefixPreview.Text = strInvYear & "-1"
            Else
                lblPOPrefixPreview.Text = strInvYear & "-" & txtPOStart.Text
            End If
        Else
            If txtPOPrefix.Text = "" Then
                lblPOPrefixPreview.Text = ""
            ElseIf txtPOStart.Text = "" Then
                lblPOPrefixPreview.Text = txtPOPrefix.Text & "1"
            Else
                lblPOPrefixPreview.Text = txtPOPrefix.Text & txtPOStart.Text
            End If
            txtPOPrefix.Enabled = True
        End If
    End Sub
#End Region

#Region "Challan Setting"
    ''' <summary>
    ''' Fills the challan tab from the company row and the Chl_No_Setting row for strInvYear. It
    ''' follows the same steps as POLoad. lblCh set here is what ChlSave reads: "Update" makes it
    ''' skip the numbering row.
    ''' </summary>
    Private Sub ChlLoad()
        Dim sqlChl As New OleDbCommand
        Try
            If con.State = ConnectionState.Closed Then con.Open()
            sqlChl.Connection = con
            sqlChl.CommandText = "Select * from Company_Details_tb where CompId=?"
            sqlChl.Parameters.AddWithValue("?", strCmpId)
            adp.SelectCommand = sqlChl
            adp.Fill(ds, "ChlLoad")
            txtChlHead.Text = ds.Tables("ChlLoad").Rows(0)("ChlHeader").ToString()
            txtChlTerms.Text = ds.Tables("ChlLoad").Rows(0)("Chl_Terms").ToString()
            txtChlSign.Text = ds.Tables("ChlLoad").Rows(0)("Chl_SignDtls").ToString()
            txtChlCopy1.Text = ds.Tables("ChlLoad").Rows(0)("ChlCopy1").ToString()
            txtChlCopy2.Text = ds.Tables("ChlLoad").Rows(0)("ChlCopy2").ToString()
            txtChlCopy3.Text = ds.Tables("ChlLoad").Rows(0)("ChlCopy3").ToString()
            ' ChlSave joins strChlRepID into its SQL text as it stands, so the value read here
            ' goes back unchanged.
            strChlRepID = ds.Tables("ChlLoad").Rows(0)("Chl_RptId").ToString()
            If ds.Tables("ChlLoad").Rows(0)("Chl_StationaryType").ToString() = "blank" Then
                rdChlBlank.Checked = True
            Else
                rdChlPrint.Checked = True
            End If
            If ds.Tables("ChlLoad").Rows(0)("Chl_Cmp_StrpYN").ToString() = "True" Then
                rdChlStrpYes.Checked = True
            Else
                rdChlStrpNo.Checked = True
            End If
            If ds.Tables("ChlLoad").Rows(0)("Chl_YrPrefix").ToString() = "True" Then
                chkChlPre.Checked = True
            Else
                chkChlPre.Checked = False
            End If
            ds.Tables("ChlLoad").Rows.Clear()
            lblCh.Text = ""

            cmbChlyear.Text = strSelectValue
            sqlChl.CommandText = "Select * from Chl_No_Setting where Chl_Setting_Year=?"
            sqlChl.Parameters.Clear()
            ' The setting row is looked up by strInvYear, while the combo above shows
            ' strSelectValue.
            sqlChl.Parameters.AddWithValue("?", strInvYear)
            adp.SelectCommand = sqlChl
            adp.Fill(ds, "Chl_Setting")
            ' With no row for the year, Rows(0) throws. The fields and strChlNoSettin keep their
            ' earlier values, and the catch ignores the error.
            txtChlStart.Text = ds.Tables("Chl_Setting").Rows(0)("Chl_StartId").ToString()
            txtChlPrefix.Text = ds.Tables("Chl_Setting").Rows(0)("Chl_Prefix").ToString()
            strChlNoSettin = ds.Tables("Chl_Setting").Rows(0)("Chl_IDSett").ToString()
            lblCh.Text = "Update"
            rdChlAuto.Enabled = False
            rdChlMan.Enabled = False
        Catch ex As Exception
        End Try
        Try
            ' "Chl_Setting" is not in ds if the Fill above never ran, so clearing it needs its own
            ' Try.
            ds.Tables("Chl_Setting").Rows.Clear()
        Catch ex As Exception
        End Try

        ' Anything but "manual", including an empty value, shows Auto. The radio handlers then set
        ' strChlNoSettin again.
        If strChlNoSettin = "manual" Then
            rdChlMan.Checked = True
            txtChlStart.Enabled = False
        Else
            rdChlAuto.Checked = True
            txtChlStart.Enabled = True
        End If
        Try
            ' Finding challans for strInvYear locks the mode and the start number and sets lblCh
            ' to "Update". Finding none allows "Insert".
            If isNoPresent("Chl_No", "Challan_Details_tb", "InvYear='" & StrQuoteReplace(strInvYear) & "'") = False Then
                lblCh.Text = "Insert"
                rdChlAuto.Enabled = True
                rdChlMan.Enabled = True
            Else
                lblCh.Text = "Update"
                rdChlAuto.Enabled = False
                rdChlMan.Enabled = False
                txtChlStart.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the challan number setting for the picked year with a local DataSet. A text that
    ''' getSettingYear cannot read gives the key "", which finds no row.
    ''' </summary>
    Private Sub cmbChlyear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChlyear.SelectedIndexChanged
        Dim strChlYear As String = getSettingYear(cmbChlyear.Text)
        Dim sqlYr As New OleDbCommand
        Dim dsYr As New DataSet
        Try
            If con.State = ConnectionState.Closed Then con.Open()
            sqlYr.Connection = con
            sqlYr.CommandText = "select * from Chl_No_Setting where Chl_Setting_Year=?"
            sqlYr.Parameters.AddWithValue("?", strChlYear)
            adp.SelectCommand = sqlYr
            adp.Fill(dsYr, "Chl_YR")
            If dsYr.Tables("Chl_YR").Rows.Count > 0 Then
                txtChlStart.Text = dsYr.Tables("Chl_YR").Rows(0)("Chl_StartId").ToString()
                txtChlPrefix.Text = dsYr.Tables("Chl_YR").Rows(0)("Chl_Prefix").ToString()
                ' Only "auto" ticks Auto, and any other stored value ticks Manual.
                If dsYr.Tables("Chl_YR").Rows(0)("Chl_IDSett").ToString() = "auto" Then
                    rdChlAuto.Checked = True
                Else
                    rdChlMan.Checked = True
                End If
            Else
                ' With no row for the year, the tab falls back to Auto with an empty start number.
                ' The prefix keeps its earlier text.
                rdChlAuto.Checked = True
                txtChlStart.Enabled = True
                txtChlStart.Text = ""
            End If
            If isNoPresent("Chl_No", "Challan_Details_tb", "InvYear='" & strChlYear & "'") = False Then
                lblCh.Text = "Insert"
                rdChlAuto.Enabled = True
                rdChlMan.Enabled = True
            Else
                lblCh.Text = "Update"
                rdChlAuto.Enabled = False
                rdChlMan.Enabled = False
                txtChlStart.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ChlSave decides whether a start number is required from strChlNoSettin, which these two
    ''' handlers set. The requirement follows the last radio ticked.
    ''' </summary>
    Private Sub rdChlAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdChlAuto.CheckedChanged
        If rdChlAuto.Checked = True Then
            txtChlStart.Enabled = True
            strChlNoSettin = "auto"
        End If
    End Sub

    Private Sub rdChlMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdChlMan.CheckedChanged
        If rdChlMan.Checked = True Then
            txtChlStart.Enabled = False
            strChlNoSettin = "manual"
        End If
    End Sub

    ''' <summary>
    ''' ChlSave sets strSOPrint again from rdChlPrint before writing, so this value matters only for
    ''' the group switching.
    ''' </summary>
    Private Sub rdChlPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdChlPrint.CheckedChanged
        If rdChlPrint.Checked = True Then
            strSOPrint = "print"
            grpChlMargin.Enabled = True
            grpSOStrip.Enabled = False
        End If
    End Sub

    Private Sub rdChlBlank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdChlBlank.CheckedChanged
        If rdChlBlank.Checked = True Then
            strSOPrint = "blank"
            grpSOStrip.Enabled = True
            grpChlMargin.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the same preview as chkPOPre_CheckedChanged for challans. Ticked, it shows
    ''' strInvYear, then "-", then the start number or "1".
    ''' </summary>
    Private Sub chkChlPre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChlPre.CheckedChanged
        If chkChlPre.Checked = True Then
            txtChlPrefix.Enabled = False
            If txtChlStart.Text = "" Then
                lbChlPrefixPreview.Text = strInvYear & "-1"
            Else
                lbChlPrefixPreview.Text = strInvYear & "-" & txtChlStart.Text
            End If
        Else
            If txtChlPrefix.Text = "" Then
                lbChlPrefixPreview.Text = ""
            ElseIf txtChlStart.Text = "" Then
                lbChlPrefixPreview.Text = txtChlPrefix.Text & "1"
            Else
                lbChlPrefixPreview.Text = txtChlPrefix.Text & txtChlStart.Text
            End If
            txtChlPrefix.Enabled = True
        End If
    End Sub
#End Region

#Region "User Rights"
    ''' <summary>
    ''' Ticks every item in both the form list and the report list.
    ''' </summary>
    Private Sub CheckAll()
        CheckedSelect(CheckedListBox1)
        CheckedSelect(CheckedListBox2)
    End Sub

    Private Sub CheckedSelect(ByVal chkList As CheckedListBox)
        ' For an empty list the loop runs from 0 To -1, so nothing happens.
        For iCnt As Integer = 0 To chkList.Items.Count - 1
            chkList.SetItemChecked(iCnt, True)
        Next
    End Sub

    Private Sub CheckedClear(ByVal chkList As CheckedListBox)
        For iCnt As Integer = 0 To chkList.Items.Count - 1
            chkList.SetItemChecked(iCnt, False)
        Next
    End Sub

    Private Sub cmbChekFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChekFrm.SelectedIndexChanged
        ' Any other text, such as "None", leaves the ticks as they are.
        If cmbChekFrm.Text = "Select All" Then
            CheckedSelect(CheckedListBox1)
        ElseIf cmbChekFrm.Text = "Unselect All" Then
            CheckedClear(CheckedListBox1)
        End If
    End Sub

    Private Sub cmbChekRpt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChekRpt.SelectedIndexChanged
        If cmbChekRpt.Text = "Select All" Then
            CheckedSelect(CheckedListBox2)
        ElseIf cmbChekRpt.Text = "Unselect All" Then
            CheckedClear(CheckedListBox2)
        End If
    End Sub

    ''' <summary>
    ''' A tick set by hand is no longer a whole-list choice, so the list's choice shows "None" and
    ''' "Select All"/"Unselect All" can be picked again.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        cmbChekFrm.Text = "None"
    End Sub

    Private Sub CheckedListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox2.SelectedIndexChanged
        cmbChekRpt.Text = "None"
    End Sub

    ''' <summary>
    ''' Replaces the chosen user's User_Control rows for this company with the ticked forms and
    ''' reports, in the form cmbUserNM_SelectedIndexChanged reads back: one "Select All" row when a
    ''' whole list is ticked, else a row per ticked item. Nothing is saved when no user is chosen.
    ''' </summary>
    Private Sub UserRightsSave()
        ' With no user picked, or no UserID found for the name, nothing is changed or shown and
        ' strErr is not touched.
        If Validation.isBlank(cmbUserNM.Text) Then Exit Sub
        ' The user's ID, not the name, is written into User_Control's User_Name column and used in
        ' the delete.
        strEmpID = GetValuefromID("UserID", "User_List_tb", " User_Name='" & StrQuoteReplace(Trim(cmbUserNM.Text)) & "'")
        If strEmpID = "" Then Exit Sub
        Dim sqlRights As New OleDbCommand
        Dim tsRights As OleDbTransaction = Nothing
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            tsRights = con.BeginTransaction
            sqlRights.Connection = con
            sqlRights.Transaction = tsRights
            ' Deleting and reinserting in one transaction means that a failed insert rolls back
            ' the delete too. The user's old rights then stay as they were.
            sqlRights.CommandText = "delete from User_Control where User_Name=? and Cmp_ID=?"
            sqlRights.Parameters.AddWithValue("?", strEmpID)
            sqlRights.Parameters.AddWithValue("?", strCmpId)
            sqlRights.ExecuteNonQuery()
            ' The insert text is set once. Each row below clears and re-adds its four parameters
            ' in column order.
            sqlRights.CommandText = "insert into User_Control (User_Name,Cmp_ID,Form_Name,Desc_Control) values (?,?,?,?)"
            For Each chkList As CheckedListBox In New CheckedListBox() {CheckedListBox1, CheckedListBox2}
                Dim strDesc As String = If(chkList Is CheckedListBox1, "Form", "Report")
                Dim lstNames As New List(Of String)
                ' The Count > 0 test keeps an empty list from counting as fully ticked. Five items
                ' with five ticked give one "Select All" row; three ticked give three rows; none
                ' ticked give none.
                If chkList.Items.Count > 0 And chkList.CheckedItems.Count = chkList.Items.Count Then
                    lstNames.Add("Select All")
                Else
                    For Each objItem As Object In chkList.CheckedItems
                        lstNames.Add(objItem.ToString)
                    Next
                End If
                For Each strName As String In lstNames
                    sqlRights.Parameters.Clear()
                    sqlRights.Parameters.AddWithValue("?", strEmpID)
                    sqlRights.Parameters.AddWithValue("?", strCmpId)
                    sqlRights.Parameters.AddWithValue("?", strName)
                    sqlRights.Parameters.AddWithValue("?", strDesc)
                    sqlRights.ExecuteNonQuery()
                Next
            Next
            tsRights.Commit()
            con.Close()
        Catch ex As Exception
            If tsRights IsNot Nothing Then tsRights.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' ApplyChange runs after a commit or a rollback, but not after the early exits above.
        ApplyChange()
    End Sub
#End Region

#Region "Billing"
    ''' <summary>
    ''' Saves the billing choices that GetcmpDtls reads into strCmpInvType, strGRNRequired and
    ''' strBarCodeSetting, which BillingONLoad shows.
    ''' </summary>
    Private Sub BillingSave()
        ' Item-wise is the default and changes only when the bill-wise radio is ticked. GRN is
        ' stored as "True" or "False".
        Dim strInvType As String = "Item"
        If rdBtnBillWise.Checked = True Then strInvType = "Bill"
        Dim strGRN As String = "False"
        If chkGrn.Checked = True Then strGRN = "True"
        ' When none of the three barcode radios is ticked, the current strBarCodeSetting is
        ' written back unchanged.
        Dim strBar As String = strBarCodeSetting
        If rdBtnDp.Checked = True Then
            strBar = "DP"
        ElseIf rdBtnCo.Checked = True Then
            strBar = "CO"
        ElseIf rdBtnNr.Checked = True Then
            strBar = "NR"
        End If
        Dim sqlBill As New OleDbCommand
        ts = Nothing
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            ts = con.BeginTransaction
            sqlBill.Connection = con
            sqlBill.Transaction = ts
            ' There are five positional placeholders: InvType, GRNRequire, BarCode, UpdatedBy,
            ' then CompId for the Where clause. UpdationDate is joined in as text.
            sqlBill.CommandText = "Update Company_Details_tb set InvType=?,GRNRequire=?,BarCode=?,UpdatedBy=?,UpdationDate=" & strCurrDate & " where CompId=?"
            sqlBill.Parameters.AddWithValue("?", strInvType)
            sqlBill.Parameters.AddWithValue("?", strGRN)
            sqlBill.Parameters.AddWithValue("?", strBar)
            sqlBill.Parameters.AddWithValue("?", strLoginID)
            sqlBill.Parameters.AddWithValue("?", strCmpId)
            sqlBill.ExecuteNonQuery()
            ts.Commit()
            con.Close()
        Catch ex As Exception
            If ts IsNot Nothing Then ts.Rollback()
            frmMessgage.lblMessage.Text = ex.Message
            frmMessgage.ShowDialog(Me)
            strErr = "err"
        End Try
        ' After this, GetcmpDtls reloads strCmpInvType, strGRNRequired and strBarCodeSetting from
        ' the saved row, or from the old row if the update was rolled back.
        ApplyChange()
    End Sub
#End Region

End Class

' Loads the selected company's settings and the mail-server settings from the database into shared
' variables, and uses some of them to show or hide menu items. It also checks the user's working
' financial year, lets the top panel drag the window, and stops the auto log-off timer when the
' form closes. GetcmpDtls reads the settings for strCmpId and then calls getSMTPSetting and starts
' auto log-off. WorkingDatesChecking may set strInvYear, which GetcmpDtls later uses to look up
' number prefixes. Every query closes and reopens the shared connection con. Exceptions inside
' each Try are caught and ignored, so any variable not yet reached keeps its earlier value.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Imports System.Net.Mail

Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

#Region "For Showing Form in Draggable manner"

    ''' <summary>
    ''' pnlTop and lblCompNm share these three drag handlers. e.X and e.Y are relative to whichever
    ''' control raised the event, so the stored point is the grab offset inside that control.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblCompNm.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblCompNm.MouseMove
        If IsFormBeingDragged Then
            Dim temp_Point As New Point
            ' The form moves by how far the pointer has drifted from the grab point. Example:
            ' grabbed at X=40, and the next move reports X=55, so the form shifts right by 15. The
            ' control moves with the form, so the next event reports X near 40 again and the
            ' offset does not build up.
            temp_Point.X = Me.Location.X + (e.X - MouseDownX)
            temp_Point.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp_Point
            temp_Point = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Only a left-button release ends the drag, which matches the left-button check in MouseDown.
    ''' </summary>
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblCompNm.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Reads a single joined settings row for strCmpId into the shared variables, then sets the
    ''' purchase-order and tax menus from it. Every value comes from Rows(0). If no row matches,
    ''' that access throws and the catch skips all later assignments and menu changes.
    ''' getSMTPSetting and AutoLogOffStart still run because they sit after the Try block.
    ''' </summary>
    Friend Sub GetcmpDtls()
        Dim CmDtls As New OleDbCommand
        Dim adpCmpDtls As New OleDbDataAdapter
        Dim ds As New DataSet

        Try
            ' ConnectionState.Closed is 0, so any other state counts as True here. The connection
            ' is closed first so that Open does not throw when it is already open.
            If con.State Then con.Close()
            con.Open()
            CmDtls.Connection = con
            ' Both tables are joined on CompId, so columns from each appear side by side in one
            ' row. OleDb binds "?" by position, so the single parameter fills c.CompId.
            CmDtls.CommandText = "select * from Company_Details_tb c,Comapany_General_Setting_tb cg where c.CompId= cg.CompId and c.CompId=?"
            CmDtls.Parameters.AddWithValue("?", strCmpId)
            adpCmpDtls.SelectCommand = CmDtls
            adpCmpDtls.Fill(ds, "Comp_dtls")
            strCmpName = ds.Tables("Comp_dtls").Rows(0)("Company_Name").ToString
            lblCompNm.Text = strCmpName
            strTele1 = ds.Tables("Comp_dtls").Rows(0)("Owner_Telephone").ToString
            strMob1 = ds.Tables("Comp_dtls").Rows(0)("Owner_Mobile").ToString
            strCmpAdd = ds.Tables("Comp_dtls").Rows(0)("Company_Address").ToString
            strCmpAdd2 = ds.Tables("Comp_dtls").Rows(0)("Comp_SecAddress").ToString
            strWebsite = ds.Tables("Comp_dtls").Rows(0)("Web_site").ToString
            strEmail1 = ds.Tables("Comp_dtls").Rows(0)("E_Mail").ToString
            strPath = ds.Tables("Comp_dtls").Rows(0)("Company_Images").ToString
            strCmpVat = ds.Tables("Comp_dtls").Rows(0)("Company_VatNo").ToString
            strCmpCST = ds.Tables("Comp_dtls").Rows(0)("Company_CSTNo").ToString
            strCmpLBT = ds.Tables("Comp_dtls").Rows(0)("Company_LBTNo").ToString
            strCmpPAN = ds.Tables("Comp_dtls").Rows(0)("Company_PANNo").ToString
            strCmpSerTx = ds.Tables("Comp_dtls").Rows(0)("Company_ServiceTxNo").ToString
            strCmpState = ds.Tables("Comp_dtls").Rows(0)("Company_State").ToString
            strCmpGST = ds.Tables("Comp_dtls").Rows(0)("Company_GST_No").ToString
            strCond1 = ds.Tables("Comp_dtls").Rows(0)("Condition1").ToString
            strCond2 = ds.Tables("Comp_dtls").Rows(0)("Condition2").ToString
            strBusiLn = ds.Tables("Comp_dtls").Rows(0)("BusnLine").ToString
            strGod = ds.Tables("Comp_dtls").Rows(0)("GodNm").ToString
            strCmpInvType = ds.Tables("Comp_dtls").Rows(0)("InvType").ToString

            strPORepID = ds.Tables("Comp_dtls").Rows(0)("PO_RptId").ToString
            strPOHead = ds.Tables("Comp_dtls").Rows(0)("POHeader").ToString
            strPOSignDtls = ds.Tables("Comp_dtls").Rows(0)("PO_SignDtls").ToString
            strPOStripImgYN = ds.Tables("Comp_dtls").Rows(0)("PO_Cmp_StrpYN").ToString
            strPOPrint = ds.Tables("Comp_dtls").Rows(0)("PO_StationaryType").ToString
            ' Each document type's number prefix comes from its own per-year table through
            ' GetValuefromID. The filter is text built from strInvYear, so strInvYear must hold
            ' the current working year before this method runs.
            strPOPreFix = GetValuefromID("PO_Prefix", "PO_No_Setting", "PO_Setting_Year='" & strInvYear & "'")
            strPOPreYN = ds.Tables("Comp_dtls").Rows(0)("PO_YrPrefix").ToString
            strPOCopyText1 = ds.Tables("Comp_dtls").Rows(0)("POCopy1").ToString
            strPOCopyText2 = ds.Tables("Comp_dtls").Rows(0)("POCopy2").ToString
            strPOCopyText3 = ds.Tables("Comp_dtls").Rows(0)("POCopy3").ToString
            strPOTrms = ds.Tables("Comp_dtls").Rows(0)("PO_Terms").ToString


            strInvRepID = ds.Tables("Comp_dtls").Rows(0)("Inv_RptId").ToString
            strInvHead = ds.Tables("Comp_dtls").Rows(0)("invHeader").ToString
            ' Invoice terms come from Condition2 and not from a column of their own.
            strInvTrms = strCond2
            strInvSignDtls = ds.Tables("Comp_dtls").Rows(0)("Inv_SignDtls").ToString
            strInvStripImgYN = ds.Tables("Comp_dtls").Rows(0)("Inv_Cmp_StrpYN").ToString
            strInvPrint = ds.Tables("Comp_dtls").Rows(0)("Inv_StationaryType").ToString
            strInvPreFix = GetValuefromID("Inv_Prefix", "Inv_No_Setting", "Inv_Setting_Year='" & strInvYear & "'")
            strInvPreYN = ds.Tables("Comp_dtls").Rows(0)("Inv_YrPreFix").ToString
            strInvCopyText1 = ds.Tables("Comp_dtls").Rows(0)("InvCopy1").ToString
            strInvCopyText2 = ds.Tables("Comp_dtls").Rows(0)("InvCopy2").ToString
            strInvCopyText3 = ds.Tables("Comp_dtls").Rows(0)("InvCopy3").ToString


            strGRNRepID = ds.Tables("Comp_dtls").Rows(0)("GRN_RptId").ToString
            strGRNHead = ds.Tables("Comp_dtls").Rows(0)("GRNHeader").ToString
            strGRNTrms = ds.Tables("Comp_dtls").Rows(0)("GRN_Terms").ToString
            strGRNSignDtls = ds.Tables("Comp_dtls").Rows(0)("GRN_SignDtls").ToString
            strGRNStripImgYN = ds.Tables("Comp_dtls").Rows(0)("GRN_Cmp_StrpYN").ToString
            strGRNPrint = ds.Tables("Comp_dtls").Rows(0)("GRN_StationaryType").ToString
            strGRNPreFix = GetValuefromID("GRN_Prefix", "GRN_No_Setting", "GRN_Setting_Year='" & strInvYear & "'")
            strGRNPreYN = ds.Tables("Comp_dtls").Rows(0)("GRN_YrPrefix").ToString
            strGRNCopyText1 = ds.Tables("Comp_dtls").Rows(0)("GRNCopy1").ToString
            strGRNCopyText2 = ds.Tables("Comp_dtls").Rows(0)("GRNCopy2").ToString
            strGRNCopyText3 = ds.Tables("Comp_dtls").Rows(0)("GRNCopy3").ToString

            strChlRepID = ds.Tables("Comp_dtls").Rows(0)("Chl_RptId").ToString
            strChlHead = ds.Tables("Comp_dtls").Rows(0)("ChlHeader").ToString
            strChlSignDtls = ds.Tables("Comp_dtls").Rows(0)("Chl_SignDtls").ToString
            strChlStripImgYN = ds.Tables("Comp_dtls").Rows(0)("Chl_Cmp_StrpYN").ToString
            strChlPrint = ds.Tables("Comp_dtls").Rows(0)("Chl_StationaryType").ToString
            strChlPreFix = GetValuefromID("Chl_Prefix", "Chl_No_Setting", "Chl_Setting_Year='" & strInvYear & "'")
            strChlPreYN = ds.Tables("Comp_dtls").Rows(0)("Chl_YrPrefix").ToString
            strChlCopyText1 = ds.Tables("Comp_dtls").Rows(0)("ChlCopy1").ToString
            strChlCopyText2 = ds.Tables("Comp_dtls").Rows(0)("ChlCopy2").ToString
            strChlCopyText3 = ds.Tables("Comp_dtls").Rows(0)("ChlCopy3").ToString
            strChlTrms = ds.Tables("Comp_dtls").Rows(0)("Chl_Terms").ToString

            strCrdRepID = ds.Tables("Comp_dtls").Rows(0)("Crd_RptId").ToString
            strCrdHead = ds.Tables("Comp_dtls").Rows(0)("CrdHeader").ToString
            strCrdTrms = ds.Tables("Comp_dtls").Rows(0)("Crd_Terms").ToString
            strCrdSignDtls = ds.Tables("Comp_dtls").Rows(0)("Crd_SignDtls").ToString
            strCrdStripImgYN = ds.Tables("Comp_dtls").Rows(0)("Crd_Cmp_StrpYN").ToString
            strCrdPrint = ds.Tables("Comp_dtls").Rows(0)("Crd_StationaryType").ToString
            strCrdPreFix = GetValuefromID("Crd_Prefix", "CreditNote_No_Setting", "Crd_Setting_Year='" & strInvYear & "'")
            strCrdPreYN = ds.Tables("Comp_dtls").Rows(0)("Crd_YrPreFix").ToString
            strCrdCopyText1 = ds.Tables("Comp_dtls").Rows(0)("CrdCopy1").ToString
            strCrdCopyText2 = ds.Tables("Comp_dtls").Rows(0)("CrdCopy2").ToString
            strCrdCopyText3 = ds.Tables("Comp_dtls").Rows(0)("CrdCopy3").ToString


            strDbtRepID = ds.Tables("Comp_dtls").Rows(0)("Dbt_RptId").ToString
            strDbtHead = ds.Tables("Comp_dtls").Rows(0)("DbtHeader").ToString
            strDbtTrms = ds.Tables("Comp_dtls").Rows(0)("Dbt_Terms").ToString
            strDbtSignDtls = ds.Tables("Comp_dtls").Rows(0)("Dbt_SignDtls").ToString
            strDbtStripImgYN = ds.Tables("Comp_dtls").Rows(0)("Dbt_Cmp_StrpYN").ToString
            strDbtPrint = ds.Tables("Comp_dtls").Rows(0)("Dbt_StationaryType").ToString
            strDbtPreFix = GetValuefromID("Dbt_Prefix", "DebitNote_No_Setting", "Dbt_Setting_Year='" & strInvYear & "'")
            strDbtPreYN = ds.Tables("Comp_dtls").Rows(0)("Dbt_YrPreFix").ToString
            strDbtCopyText1 = ds.Tables("Comp_dtls").Rows(0)("DbtCopy1").ToString
            strDbtCopyText2 = ds.Tables("Comp_dtls").Rows(0)("DbtCopy2").ToString
            strDbtCopyText3 = ds.Tables("Comp_dtls").Rows(0)("DbtCopy3").ToString


            ' GRNRequire is compared as text below. A Boolean column's ToString gives "True" or
            ' "False".
            strGRNRequired = ds.Tables("Comp_dtls").Rows(0)("GRNRequire").ToString
            strBarCodeSetting = ds.Tables("Comp_dtls").Rows(0)("BarCode").ToString

            ' Purchase-order menus appear only when GRN is required. Each submenu also needs its
            ' own permission flag, bPur or bPurList. When GRN is not required, the menus are
            ' hidden or disabled whatever the permissions are.
            If strGRNRequired = "True" Then

                If bPur = True Then
                    NewOrderToolStripMenuItem.Visible = True
                    NewOrderToolStripMenuItem.Enabled = True
                    PurchaseOrderToolStripMenuItem.Visible = True
                End If

                If bPurList = True Then
                    OrderListToolStripMenuItem.Visible = True
                    OrderListToolStripMenuItem.Enabled = True
                    PurchaseOrderToolStripMenuItem.Visible = True
                End If

            Else
                PurchaseOrderToolStripMenuItem.Visible = False
                NewOrderToolStripMenuItem.Enabled = False
                OrderListToolStripMenuItem.Enabled = False
            End If

            ' Tax Details is shown and enabled only when InvType is the exact text "Bill". Any
            ' other value, including empty, hides it.
            If strCmpInvType = "Bill" Then
                TaxDetailsToolStripMenuItem.Visible = True
                TaxDetailsToolStripMenuItem.Enabled = True
            Else
                TaxDetailsToolStripMenuItem.Visible = False
                TaxDetailsToolStripMenuItem.Enabled = False
            End If

            strClsOnSv = ds.Tables("Comp_dtls").Rows(0)("SaveAllow").ToString
            strAllwEsc = ds.Tables("Comp_dtls").Rows(0)("EscapAllow").ToString
            strPrintFrm = ds.Tables("Comp_dtls").Rows(0)("PrintFrmAllow").ToString
            strPrintLst = ds.Tables("Comp_dtls").Rows(0)("PrintListAllow").ToString
            strInvDef = ds.Tables("Comp_dtls").Rows(0)("InvoiceDef").ToString
            strDelAllw = ds.Tables("Comp_dtls").Rows(0)("DelAllow").ToString
            strPOCpyDef = ds.Tables("Comp_dtls").Rows(0)("POCopyDef").ToString
            strChlCpyDef = ds.Tables("Comp_dtls").Rows(0)("ChlCopyDef").ToString
            strDirctEntry = ds.Tables("Comp_dtls").Rows(0)("DirectCust").ToString

            ' The rows are cleared and the objects disposed before the connection closes. This
            ' runs only when every read above succeeded.
            ds.Tables("Comp_dtls").Rows.Clear()
            ds.Dispose()
            adpCmpDtls.Dispose()
            con.Close()


        Catch ex As Exception

        End Try
        ' These calls run even when the company query failed, so SMTP values and auto log-off are
        ' set up on every call.
        getSMTPSetting()
        frmSettings.AutoLogOffStart()
    End Sub

    ''' <summary>
    ''' Takes the server, port, sender address and password from the first row of SMTPdata_tb. If
    ''' the table is empty, the exception is swallowed and the four variables keep their earlier
    ''' values.
    ''' </summary>
    Friend Sub getSMTPSetting()
        Dim CmDtls As New OleDbCommand
        Dim adpCmpDtls As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            If con.State Then con.Close()
            con.Open()
            CmDtls.Connection = con
            CmDtls.CommandText = "select * from SMTPdata_tb"
            adpCmpDtls.SelectCommand = CmDtls
            adpCmpDtls.Fill(ds, "SMTPdata_tb")
            strSMTP = ds.Tables("SMTPdata_tb").Rows(0)("SMTP_Value").ToString
            strSMTPPortNo = ds.Tables("SMTPdata_tb").Rows(0)("Port_No").ToString

            strSMTPEmail = ds.Tables("SMTPdata_tb").Rows(0)("Email_From").ToString
            strSMTPPass = ds.Tables("SMTPdata_tb").Rows(0)("Email_Pass").ToString
            ds.Tables("SMTPdata_tb").Rows.Clear()
            con.Close()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Finds the login user's working-year row. Column 0 holds a "yyyy/yy" label and column 1 a
    ''' flag. With "Enabled", the stored year is kept, and the date-selection dialog opens if that
    ''' year is behind. With any other flag, the row is overwritten with the current April-to-March
    ''' year.
    ''' </summary>
    Sub WorkingDatesChecking()
        Dim CmDtls As New OleDbCommand
        Dim adpCmpDtls As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim strStYr As String = ""
        Dim strEndYr As String = ""
        Dim strVal As Integer = 0
        Dim strSot As String
        Dim strSplying As Integer
        Dim intYr As Integer


        Try
            If con.State Then con.Close()
            con.Open()
            CmDtls.Connection = con
            CmDtls.CommandText = "Select * from Working_dates where User_Id=? "
            CmDtls.Parameters.AddWithValue("?", strLoginID)
            adpCmpDtls.SelectCommand = CmDtls
            adpCmpDtls.Fill(ds, "Working_dates")
            ' strVal stays 0, so this only checks that at least one row exists, and only the first
            ' row is ever used.
            If strVal <= ds.Tables("Working_dates").Rows.Count - 1 Then
                ' A DBNull in column 0 fails the conversion to String, and the catch then ends the
                ' method without showing any dialog.
                strSot = ds.Tables("Working_dates").Rows(strVal)(0)
                ' A "yyyy/yy" label sets intYr. Any other value leaves it at 0 and the label
                ' unchanged, and 0 then counts as an earlier year below.
                If strSot = "2012/13" Then
                    intYr = 2012
                    lblWorkYr.Text = "Working On : 2012 to 2013"
                ElseIf strSot = "2013/14" Then
                    intYr = 2013
                    lblWorkYr.Text = "Working On : 2013 to 2014"
                ElseIf strSot = "2014/15" Then
                    intYr = 2014
                    lblWorkYr.Text = "Working On : 2014 to 2015"
                ElseIf strSot = "2015/16" Then
                    intYr = 2015
                    lblWorkYr.Text = "Working On : 2015 to 2016"
                ElseIf strSot = "2016/17" Then
                    intYr = 2016
                    lblWorkYr.Text = "Working On : 2016 to 2017"
                ElseIf strSot = "2017/18" Then
                    intYr = 2017
                    lblWorkYr.Text = "Working On : 2017 to 2018"
                ElseIf strSot = "2018/19" Then
                    intYr = 2018
                    lblWorkYr.Text = "Working On : 2018 to 2019"
                ElseIf strSot = "2019/20" Then
                    intYr = 2019
                    lblWorkYr.Text = "Working On : 2019 to 2020"
                ElseIf strSot Like "####/##" Then
                    intYr = Val(strSot.Substring(0, 4))
                    lblWorkYr.Text = "Working On : " & intYr & " to " & intYr + 1
                End If
                strStYr = ds.Tables("Working_dates").Rows(strVal)(1)
                ' Example: with the stored label "2022/23" in calendar year 2024, 2022 is less
                ' than 2024, so the dialog opens if strChkedWrkDates is still empty. A label that
                ' matched no branch leaves intYr at 0, which always counts as earlier.
                If strStYr = "Enabled" Then
                    Select Case intYr
                        Case Is < System.DateTime.Today.Year
                            If strChkedWrkDates = "" Then
                                frmSelectDate.ShowDialog(Me)
                            End If
                    End Select

                Else
                    ' January to March belong to the financial year that began the previous April.
                    ' Example: on a February 2025 date, strSplying is 2024. Characters 2 to 3 of
                    ' "2024" are "24", and 24 + 1 gives the label "2024/25".
                    If Date.Today.Month <= 3 Then
                        strSplying = Val(Date.Today.Year) - 1
                    Else
                        strSplying = Date.Today.Year
                    End If
                    strEndYr = strSplying
                    strEndYr = strEndYr & "/" & (Val(strEndYr.Substring(2, 2)) + 1)
                    ' The User_Id parameter from the SELECT is cleared so that the two new
                    ' parameters bind in order, the label to wrk_dts and the login ID to User_Id.
                    CmDtls.Parameters.Clear()
                    CmDtls.CommandText = "Update Working_dates set wrk_dts=? where User_Id=?"
                    CmDtls.Parameters.AddWithValue("?", strEndYr)
                    CmDtls.Parameters.AddWithValue("?", strLoginID)
                    CmDtls.ExecuteNonQuery()
                    ' strInvYear is set here, so prefix lookups in GetcmpDtls use this year.
                    ' strEnableWorkIng = "Updated" stops the dialog below from opening.
                    strInvYear = strEndYr
                    strEnableWorkIng = "Updated"

                End If
                ' In the "Enabled" path nothing here sets strEnableWorkIng. The dialog therefore
                ' opens again unless that flag was set before this call.
                If strEnableWorkIng = "" Then
                    frmSelectDate.ShowDialog(Me)
                End If
            Else
                ' When the user has no Working_dates row, the year must be chosen in the dialog,
                ' unless strEnableWorkIng already holds a value.
                If strEnableWorkIng = "" Then
                    frmSelectDate.ShowDialog(Me)
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Writes a closing entry to the log and stops frmSettings' auto log-off timer, so it does not
    ''' fire after the main form has closed.
    ''' </summary>
    Private Sub frmNewMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        writeinLog("briteLio Application Closed")
        frmSettings.timAutoLogOff.Stop()

    End Sub
End Class

' Sets up the invoice print-preview form and chooses which Crystal Reports layout to show. The
' Load handler attaches mouse enter and leave handlers to the controls in flwCnt and sizes the
' form and viewer from the primary screen. It then calls reportViewGST when strPrintType is "Item"
' and reportViewGSTDown otherwise. reportNm reads the Report_Details row for strInvRepID into
' class-level fields such as margins, images and alignment, creates the matching report object in
' rpt, and copies the purchase-order print settings into the order fields.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports WinJavaCompiler
Partial Public Class rptInvoice
    Inherits System.Windows.Forms.Form


    Private Sub rptInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intCnt As Integer
        Dim intScreenW, intScreenH As Integer
        Dim intFormW, intFormH As Integer

        strPrintButtonInvLst = ""
        intCnt = 0
        ' Only controls already in flwCnt at load time get the hover handlers; controls added
        ' later would not.
        For intCnt = 0 To flwCnt.Controls.Count - 1
            AddHandler flwCnt.Controls(intCnt).MouseEnter, AddressOf btn_MouseEnter
            AddHandler flwCnt.Controls(intCnt).MouseLeave, AddressOf btn_MouseLeave
        Next intCnt

        lblRpt.Text = "Invoice Details - Print Preview"

        ' On a 1920x1080 screen the form is asked for 1800x1000. If it keeps that size, X =
        ' (1800+120-1800)/2 = 60 and Y = CInt((1000+5-1000)/2) = CInt(2.5) = 2, because CInt
        ' rounds halves to even.
        intScreenW = Screen.PrimaryScreen.Bounds.Width - 120
        intScreenH = Screen.PrimaryScreen.Bounds.Height - 80
        Me.Size = New Size(intScreenW, intScreenH)
        intFormW = intScreenW + 120 - Me.Width
        intFormH = intScreenH + 5 - Me.Height
        CrystalReportViewer2.Width = Me.Width
        ' The viewer gets the form height minus the bottom panel and a 60-pixel allowance.
        CrystalReportViewer2.Height = Me.Height - (pnlBottom.Height + 60)
        Me.Location = New Point(CInt(intFormW / 2), CInt(intFormH / 2))

        flwCnt.Width = Me.Width
        frmCopyPrint.strClsValue = ""
        If strPrintType = "Item" Then
            reportViewGST()
        Else
            reportViewGSTDown()
        End If

    End Sub
    Private Sub reportNm()
        Dim cmdRepo As New OleDbCommand
        Dim adpRepo As New OleDbDataAdapter
        Dim dsRepo As New DataSet
        Dim intCnt As Integer
        Dim strCrystalNm As String
        Dim strReportNm As String

        intCnt = 0
        strCrystalNm = ""
        strReportNm = ""
        Try
            ' Closing first lets Open work whatever state the shared connection was left in.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmdRepo.Connection = con
            cmdRepo.CommandText = "select Align_Format,LeftMargin,RightMargin,img1,img2,img3,img4,Cmp_StripImg,TopMargin,BottomMargin,RepID,Crystal_Name from Report_Details where RepID=?"
            cmdRepo.Parameters.AddWithValue("?", strInvRepID)
            adpRepo.SelectCommand = cmdRepo
            adpRepo.Fill(dsRepo, "Report_tb")
            ' Because intCnt is 0, this only checks that at least one row came back. With no rows,
            ' strCrystalNm stays empty, no case below matches and rpt is not reassigned.
            If intCnt <= dsRepo.Tables("Report_tb").Rows.Count - 1 Then
                strRptId = dsRepo.Tables("Report_tb").Rows(0).Item("RepID").ToString
                strCrystalNm = dsRepo.Tables("Report_tb").Rows(0).Item("Crystal_Name").ToString
                strAdv1 = dsRepo.Tables("Report_tb").Rows(0).Item("img1").ToString
                strAdv2 = dsRepo.Tables("Report_tb").Rows(0).Item("img2").ToString
                strAdv3 = dsRepo.Tables("Report_tb").Rows(0).Item("img3").ToString
                strAdv4 = dsRepo.Tables("Report_tb").Rows(0).Item("img4").ToString
                strStripImag = dsRepo.Tables("Report_tb").Rows(0).Item("Cmp_StripImg").ToString
                strTopMarg = dsRepo.Tables("Report_tb").Rows(0).Item("TopMargin").ToString
                strBtmMarg = dsRepo.Tables("Report_tb").Rows(0).Item("BottomMargin").ToString
                strRhtMarg = dsRepo.Tables("Report_tb").Rows(0).Item("RightMargin").ToString
                strLftMarg = dsRepo.Tables("Report_tb").Rows(0).Item("LeftMargin").ToString
                strRptType = dsRepo.Tables("Report_tb").Rows(0).Item("Align_Format").ToString
            End If
            dsRepo.Tables("Report_tb").Rows.Clear()

            ' The value is reset so that layouts other than the two Tally ones leave strFormat
            ' empty.
            Me.strFormat = ""

            Select Case strCrystalNm
                Case "crystlInvGSTHardware"
                    Me.strFormat = "Tally"
                    rpt = New crystlInvGSTHardware()
                Case "crystlIGSTformat_Tally"
                    Me.strFormat = "Tally"
                    rpt = New crystlIGSTformat_Tally()
                Case "crystlGSTformat"
                    rpt = New crystlGSTformat()
                Case "crystlInvoiceGSTDown"
                    rpt = New crystlInvoiceGSTDown()
            End Select

        Catch ex As Exception
            ' After the message, execution still continues to the purchase-order assignments
            ' below.
            MsgBox("Unable to load the invoice report settings: " & ex.Message, MsgBoxStyle.Critical)
        End Try

        strCopy1 = strPOCopyText1
        strCopy2 = strPOCopyText2
        strCopy3 = strPOCopyText3
        strOrderPreYN = strPOPreYN
        strOrdPreFix = strPOPreFix
        strOrdPrint = strPOPrint
        strOrdStripImgYN = strPOStripImgYN
        strOrdCopDef = strPOCpyDef

        ' The first copy caption becomes the default text for printed copies.
        strPrintCopy = strCopy1
    End Sub

End Class

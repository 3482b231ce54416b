' Sets up a full-screen print preview for purchase orders and picks a Crystal report layout from
' database settings. On load, the form sizes itself to the primary screen, centres itself, and
' wires hover handlers to each control in flwCnt. It then branches on strPrintType to one of two
' report routines. reportNm reads one Report_Details row by strReptID into shared variables,
' creates the report object named by Crystal_Name, and copies PO-specific print settings into the
' order-level variables when strType is "PO".
Imports System
Imports System.Data
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.net.Mail
Imports System.Drawing.Printing
Imports System.Drawing.Graphics
Imports excel = Microsoft.Office.Interop.Excel
Partial Public Class rptPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the report instance created in reportNm; it stays unassigned when Crystal_Name matches
    ''' none of the four cases or the query fails.
    ''' </summary>
    Dim rpt As Object
    Private Sub rptPurchase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, wdth, hght, hdiff, wdiff As Integer
        strPrintButtonInvLst = ""
        For i = 0 To flwCnt.Controls.Count - 1
            AddHandler flwCnt.Controls(i).MouseEnter, AddressOf btn_MouseEnter
            AddHandler flwCnt.Controls(i).MouseLeave, AddressOf btn_MouseLeave
        Next
        lblRpt.Text = "Purchase Order - Print Preview"
        ' On a 1920x1080 screen the form asks for 1800x1000; if accepted, wdiff=120 and hdiff=85,
        ' giving location (60,42).
        wdth = Screen.PrimaryScreen.Bounds.Width - 120
        hght = Screen.PrimaryScreen.Bounds.Height - 80
        Size = New Size(wdth, hght)
        wdiff = (wdth + 120) - Width
        hdiff = (hght + 5) - Height
        CrystalReportViewer2.Width = Width
        ' The viewer height leaves room for the bottom panel plus 60 pixels.
        CrystalReportViewer2.Height = Height - (pnlBottom.Height + 60)
        Location = New Point(wdiff / 2, hdiff / 2)
        flwCnt.Width = Width

        frmCopyPrint.strClsValue = ""

        ' Only the exact value "Item" selects reportViewGST; any other value, including empty,
        ' goes to reportViewGSTDown.
        If strPrintType = "Item" Then
            reportViewGST()
        Else
            reportViewGSTDown()
        End If

    End Sub
    Private Sub reportNm()
        Dim cmd As New OleDbCommand
        Dim adpt As New OleDbDataAdapter
        Dim dst As New DataSet
        Dim int As Integer = 0
        Dim strNm, strSC As String
        strNm = ""
        strSC = ""

        Try
            ' The shared connection is closed first so that Open does not throw on an already-open
            ' connection.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Align_Format,LeftMargin,RightMargin,img1,img2,img3,img4,Cmp_StripImg,TopMargin,BottomMargin,RepID,Crystal_Name from Report_Details where RepID=?"
            ' OleDb binds "?" placeholders by position, so the parameter name is ignored and the
            ' order matters.
            cmd.Parameters.AddWithValue("@RepID", strReptID)
            adpt.SelectCommand = cmd
            adpt.Fill(dst, "Report_tb")
            ' Because int is 0, this only checks that at least one row came back; only the first
            ' row is read, and with no rows the shared values keep their earlier contents.
            If int <= dst.Tables("Report_tb").Rows.Count - 1 Then
                strRptId = dst.Tables("Report_tb").Rows(0)("RepID").ToString
                strNm = dst.Tables("Report_tb").Rows(0)("Crystal_Name").ToString
                strAdv1 = dst.Tables("Report_tb").Rows(0)("img1").ToString
                strAdv2 = dst.Tables("Report_tb").Rows(0)("img2").ToString
                strAdv3 = dst.Tables("Report_tb").Rows(0)("img3").ToString
                strAdv4 = dst.Tables("Report_tb").Rows(0)("img4").ToString
                strStripImag = dst.Tables("Report_tb").Rows(0)("Cmp_StripImg").ToString
                strTopMarg = dst.Tables("Report_tb").Rows(0)("TopMargin").ToString
                strBtmMarg = dst.Tables("Report_tb").Rows(0)("BottomMargin").ToString
                strRhtMarg = dst.Tables("Report_tb").Rows(0)("RightMargin").ToString
                strLftMarg = dst.Tables("Report_tb").Rows(0)("LeftMargin").ToString
                strRptType = dst.Tables("Report_tb").Rows(0)("Align_Format").ToString
            End If
            dst.Tables("Report_tb").Rows.Clear()
            strFormat = ""


            ' strFormat is "Tally" only for the two Tally-style names and stays empty for the
            ' others.
            Select Case strNm
                Case "crystlPurGSTHardware"
                    strFormat = "Tally"
                    rpt = New crystlPurGSTHardware
                Case "crystlPurGSTformat_Tally"
                    strFormat = "Tally"
                    rpt = New crystlPurGSTformat_Tally
                Case "crystlPurGSTFormat"
                    rpt = New crystlPurGSTFormat
                Case "crystlPurGSTDown"
                    rpt = New crystlPurGSTDown
            End Select

        Catch ex As Exception
        End Try
        ' Any exception above is discarded, so this block runs even if the lookup failed.
        If strType = "PO" Then
            lblRpt.Text = "Print Preview -  Purchase Order Details"
            strCopy1 = strPOCopyText1
            strCopy2 = strPOCopyText2
            strCopy3 = strPOCopyText3
            strOrderPreYN = strPOPreYN
            strOrdPreFix = strPOPreFix
            strOrdPrint = strPOPrint
            strOrdStripImgYN = strPOStripImgYN
            strOrdCopDef = strPOCpyDef
        End If

        strPrintCopy = strCopy1


    End Sub


End Class

' Loads the debit-note print preview: on load it attaches hover handlers to the button strip,
' sizes and centres the form and viewer on the primary screen, and picks a report builder by print
' type. reportNm reads one Report_Details row for strDbtRepID into layout fields (margins, images,
' alignment) and maps its Crystal_Name to a Crystal report class. It then copies the
' purchase-order copy and prefix settings into the order print fields.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports getValueYearPreID.clsPreIDYear
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Partial Public Class rptDebitNote
    Inherits System.Windows.Forms.Form

    Private Sub rptDebitNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strPrintButtonInvLst = ""
        Dim i As Integer
        ' Handlers are attached only to controls already in flwCnt when the form loads; controls
        ' added later get no hover handling.
        For i = 0 To flwCnt.Controls.Count - 1
            AddHandler flwCnt.Controls(i).MouseEnter, AddressOf btn_MouseEnter
            AddHandler flwCnt.Controls(i).MouseLeave, AddressOf btn_MouseLeave
        Next
        lblRpt.Text = "Debit Note - Print Preview"
        Dim intNewWt As Integer = Screen.PrimaryScreen.Bounds.Width - 120
        Dim intNewHt As Integer = Screen.PrimaryScreen.Bounds.Height - 80
        Me.Size = New Size(intNewWt, intNewHt)
        ' The gap uses the actual Me.Width, which may differ from the requested width. For a
        ' 1920x1080 screen the request is 1800x1000, and if honoured the gaps are 120 and 5,
        ' placing the form at about (60, 2).
        Dim intGapWt As Integer = intNewWt + 120 - Me.Width
        Dim intGapHt As Integer = intNewHt + 5 - Me.Height
        CrystalReportViewer2.Width = Me.Width
        ' The viewer leaves room for pnlBottom plus a 60-pixel margin.
        CrystalReportViewer2.Height = Me.Height - (pnlBottom.Height + 60)
        Me.Location = New Point(intGapWt / 2, intGapHt / 2)
        flwCnt.Width = Me.Width
        frmCopyPrint.strClsValue = ""
        ' Only the exact value "Item" runs reportViewGST; any other value, including empty, runs
        ' reportViewGSTDown.
        If strPrintType = "Item" Then
            reportViewGST()
        Else
            reportViewGSTDown()
        End If


    End Sub
    Private Sub reportNm()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim i As Integer = 0
        Dim strFrmCap As String = ""
        Dim strSrReq As String = ""
        Try
            ' State 0 is Closed, so any open connection is closed and then reopened.
            If con.State <> 0 Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Align_Format,LeftMargin,RightMargin,img1,img2,img3,img4,Cmp_StripImg,TopMargin,BottomMargin,RepID,Crystal_Name from Report_Details where RepID=?"
            cmd.Parameters.AddWithValue("?", strDbtRepID)
            da.SelectCommand = cmd
            da.Fill(ds, "Report_tb")
            ' With i fixed at 0, this holds only when a row exists, and only the first row is
            ' read; with no row the fields keep their earlier values.
            If i <= ds.Tables("Report_tb").Rows.Count - 1 Then
                strRptId = ds.Tables("Report_tb").Rows(0)("RepID").ToString
                strFrmCap = ds.Tables("Report_tb").Rows(0)("Crystal_Name").ToString
                strAdv1 = ds.Tables("Report_tb").Rows(0)("img1").ToString
                strAdv2 = ds.Tables("Report_tb").Rows(0)("img2").ToString
                strAdv3 = ds.Tables("Report_tb").Rows(0)("img3").ToString
                strAdv4 = ds.Tables("Report_tb").Rows(0)("img4").ToString
                strStripImag = ds.Tables("Report_tb").Rows(0)("Cmp_StripImg").ToString
                strTopMarg = ds.Tables("Report_tb").Rows(0)("TopMargin").ToString
                strBtmMarg = ds.Tables("Report_tb").Rows(0)("BottomMargin").ToString
                strRhtMarg = ds.Tables("Report_tb").Rows(0)("RightMargin").ToString
                strLftMarg = ds.Tables("Report_tb").Rows(0)("LeftMargin").ToString
                strRptType = ds.Tables("Report_tb").Rows(0)("Align_Format").ToString
            End If
            ds.Tables("Report_tb").Rows.Clear()
            ' Only the two Tally layouts set strFormat. An unmatched or empty caption leaves rpt
            ' unchanged.
            strFormat = ""
            Select Case strFrmCap
            Case "crystlDBInvGSTHardware"
            strFormat = "Tally"
            rpt = New crystlDBInvGSTHardware
            Case "crystlDBIGSTformat_Tally"
            strFormat = "Tally"
            rpt = New crystlDBIGSTformat_Tally
            Case "crystDBlGSTformat"
            rpt = New crystDBlGSTformat
            Case "crystlDBInvoiceGSTDown"
            rpt = New crystlDBInvoiceGSTDown
            End Select
        Catch ex As Exception
            ' After the message, execution continues.
            MessageBox.Show("The report layout could not be loaded: " & ex.Message, lblRpt.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' These assignments run even when the lookup failed.
        strCopy1 = strPOCopyText1
        strCopy2 = strPOCopyText2
        strCopy3 = strPOCopyText3

        strOrderPreYN = strPOPreYN
        strOrdPreFix = strPOPreFix
        strOrdPrint = strPOPrint
        strOrdStripImgYN = strPOStripImgYN
        strOrdCopDef = strPOCpyDef
        strPrintCopy = strCopy1
    End Sub
 
End Class

' Prepares the credit note print preview. On load, the form wires hover handlers to its button
' strip, sizes itself to the primary screen and hands off to one of two report routines chosen by
' strPrintType. reportNm reads the Report_Details row for strCrdRepID into shared margin, image
' and alignment variables and picks the Crystal report class named in that row. It then copies the
' purchase-order copy settings into the order print variables.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.OleDb


Partial Public Class rptCreditNote
    Inherits System.Windows.Forms.Form


    Private Sub rptCreditNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        strPrintButtonInvLst = ""
        ' Every control in flwCnt gets the same enter and leave handlers, so a button added to the
        ' panel needs no extra wiring.
        For inti As Integer = 0 To flwCnt.Controls.Count - 1
            AddHandler flwCnt.Controls(inti).MouseEnter, AddressOf btn_MouseEnter
            AddHandler flwCnt.Controls(inti).MouseLeave, AddressOf btn_MouseLeave
        Next
        lblRpt.Text = "Credit Note - Print Preview"

        Dim intSW, intSH, intX, intY As Integer
        ' Example for a 1920x1080 screen, if the form accepts that size: the form becomes
        ' 1800x1000, with intX = 120 and intY = 5, so its location is about (60, 2).
        intSW = Screen.PrimaryScreen.Bounds.Width - 120
        intSH = Screen.PrimaryScreen.Bounds.Height - 80
        Me.Size = New Size(intSW, intSH)
        intX = intSW + 120 - Me.Width
        intY = intSH + 5 - Me.Height
        Me.CrystalReportViewer2.Width = Me.Width
        ' Leaves room below the viewer for pnlBottom plus 60 pixels.
        Me.CrystalReportViewer2.Height = Me.Height - (pnlBottom.Height + 60)
        Me.Location = New Point(intX / 2, intY / 2)
        Me.flwCnt.Width = Me.Width

        frmCopyPrint.strClsValue = ""

        ' Any value other than "Item" takes the GSTDown route.
        If strPrintType = "Item" Then
            reportViewGST()
        Else
            Call reportViewGSTDown()
        End If
    End Sub
#Region "Function_Loading"
    Private Sub reportNm()

        Dim cmd As New OleDbCommand 'sqlcommand to perform select and insert operations on database
        Dim da As New OleDbDataAdapter 'sqladapter for DataSet
        Dim ds As New DataSet  'dataset for the table
        Dim inti As Integer = 0
        Dim strRpt, strNm As String
        strRpt = ""
        strNm = ""
        Try
            ' Closing first keeps Open from failing on a connection that is already open.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con

            cmd.CommandText = "select Align_Format,LeftMargin,RightMargin,img1," & _
            "img2,img3,img4,Cmp_StripImg,TopMargin,BottomMargin,RepID,Crystal_Name from Report_Details where" & _
            " RepID=?"
            cmd.Parameters.AddWithValue("@RepID", strCrdRepID)
            da.SelectCommand = cmd
            da.Fill(ds, "Report_tb")
            ' Because inti is 0, this only checks that a row came back. With no rows, the shared
            ' layout values and strNm keep their old values, so no report class is chosen.
            If inti <= ds.Tables("Report_tb").Rows.Count - 1 Then
                strRptId = ds.Tables("Report_tb").Rows(0).Item("RepID").ToString
                strNm = ds.Tables("Report_tb").Rows(0).Item("Crystal_Name").ToString
                strAdv1 = ds.Tables("Report_tb").Rows(0).Item("img1").ToString
                strAdv2 = ds.Tables("Report_tb").Rows(0).Item("img2").ToString
                strAdv3 = ds.Tables("Report_tb").Rows(0).Item("img3").ToString
                strAdv4 = ds.Tables("Report_tb").Rows(0).Item("img4").ToString

                strStripImag = ds.Tables("Report_tb").Rows(0).Item("Cmp_StripImg").ToString

                strTopMarg = ds.Tables("Report_tb").Rows(0).Item("TopMargin").ToString
                strBtmMarg = ds.Tables("Report_tb").Rows(0).Item("BottomMargin").ToString
                strRhtMarg = ds.Tables("Report_tb").Rows(0).Item("RightMargin").ToString
                strLftMarg = ds.Tables("Report_tb").Rows(0).Item("LeftMargin").ToString
                strRptType = ds.Tables("Report_tb").Rows(0).Item("Align_Format").ToString
            End If
            ds.Tables("Report_tb").Rows.Clear()

            ' Reset here so that only the two Tally layouts set "Tally". An unmatched name leaves
            ' rpt as it was.
            strFormat = ""
            Select Case strNm
                Case "crystlCRDInvGSTHardware"
                    strFormat = "Tally"
                    rpt = New crystlCRDInvGSTHardware
                Case "crystlCRDIGSTformat_Tally"
                    strFormat = "Tally"
                    rpt = New crystlCRDIGSTformat_Tally
                Case "crystCRDlGSTformat"
                    rpt = New crystCRDlGSTformat
                Case "crystlCRDInvoiceGSTDown"
                    rpt = New crystlCRDInvoiceGSTDown
            End Select


        Catch myerror As Exception
            MsgBox(myerror.Message, MsgBoxStyle.Critical, "Credit Note")
        End Try
        ' Placed after the Try block, so these copies run even when the query fails.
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

#End Region

End Class

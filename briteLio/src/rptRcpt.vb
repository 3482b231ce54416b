' Loads one voucher row from an OleDb database, copies its fields into the parameters of a Crystal
' Reports document, and shows that document in a viewer on a form the user can drag by its top
' panel or title label. The Load handler attaches hover handlers to the controls in flwCnt and
' then calls SupReportView. SupReportView reads iRcptNo and strDataFrom, so the caller must set
' both before the form loads. Print, export and email all act on the single report object rpt,
' with the parameters SupReportView last set.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Public Class rptRcpt
    ''' <summary>
    ''' Built once per form from constr. SupReportView closes it if it is open, reopens it, and
    ''' closes it again in its Finally block.
    ''' </summary>
    Private con As New OleDbConnection(constr)
    ''' <summary>
    ''' Friend so the caller can set it. It is concatenated into the WHERE clause as the ReciptId to
    ''' load.
    ''' </summary>
    Friend iRcptNo As Integer = 1
    ''' <summary>
    ''' "Sup" selects the supplier tables and the payment wording. Any other value, including the
    ''' default empty string, takes the customer and receipt branch.
    ''' </summary>
    Friend strDataFrom As String = ""
    Private rpt As New crystRecpt()
    Private strPrinterName As String = ""
    ''' <summary>
    ''' Holds the last page number that getTotalPageDetails read from the viewer.
    ''' </summary>
    Private TotalPage As Integer = 0
    ''' <summary>
    ''' The cursor's X and Y position inside pnlTop or lblRpt when the left button was pressed, used
    ''' as the drag anchor.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    ''' <summary>
    ''' True only between a left-button press and its release on pnlTop or lblRpt.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private Sub rptRcpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblRpt.Text = "Receipt Voucher - Print Preview"
        ' Every control in flwCnt gets both handlers. The handlers pick an image by the sender's
        ' Name, so a control whose name they don't list is left unchanged.
        For intBtn As Integer = 0 To flwCnt.Controls.Count - 1
            AddHandler flwCnt.Controls(intBtn).MouseEnter, AddressOf btn_MouseEnter
            AddHandler flwCnt.Controls(intBtn).MouseLeave, AddressOf btn_MouseLeave
        Next
        SupReportView()
    End Sub

    Friend Sub SupReportView()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim strDBDt As String = ""
        Dim objBankname As TextObject
        Try
            ' Open throws on a connection that is already open. Closing first lets this Friend
            ' method run again on the same form.
            If Not con.State = ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con

            ' Both queries put their result into the DataTable name "Sup_Voucher", so the code
            ' below reads one table name in either branch. Only the first returned row is used.
            If strDataFrom = "Sup" Then
                cmd.CommandText = "select * from Sup_ReceptVoucher_Dtls so,Supplier_Details_tb s where s.Supplier_Id=so.Supplier_Id and so.ReciptId=" & iRcptNo
            Else
                cmd.CommandText = "select * from Cust_ReceptVoucher_Dtls so,Customer_Details_tb s where s.Customer_ID=so.Customer_ID and so.ReciptId=" & iRcptNo
            End If

            da.SelectCommand = cmd
            da.Fill(ds, "Sup_Voucher")
            ' The row-based parameters are set only when at least one row matched. With no match,
            ' the code still sets the title, wording and company parameters and assigns the report
            ' to the viewer.
            If ds.Tables("Sup_Voucher").Rows.Count - 1 >= 0 Then
                rpt.SetParameterValue("Param_VouchNo", iRcptNo)
                rpt.SetParameterValue("paramDtText", Format(ds.Tables("Sup_Voucher").Rows(0).Item("Recpt_Date"), "dd/MM/yyyy"))
                If strDataFrom = "Sup" Then
                    rpt.SetParameterValue("paramAgainstInv", ds.Tables("Sup_Voucher").Rows(0).Item("Bill_No"))
                    ' The bill date comes from a second lookup keyed on the voucher's bill number.
                    ' Single quotes in that number are doubled so the literal stays intact; for
                    ' example, B'12 becomes 'B''12'.
                    strDBDt = GetValuefromID("Bill_Date", "GRN_Details_tb", "Bill_No='" & Replace(ds.Tables("Sup_Voucher").Rows(0).Item("Bill_No").ToString(), "'", "''") & "'")
                    rpt.SetParameterValue("paramLendName", ds.Tables("Sup_Voucher").Rows(0).Item("Supplier_Name"))
                Else
                    rpt.SetParameterValue("paramAgainstInv", ds.Tables("Sup_Voucher").Rows(0).Item("Inv_No"))
                    strDBDt = GetValuefromID("Inv_Date", "Inv_Details_tb", "Inv_No='" & Replace(ds.Tables("Sup_Voucher").Rows(0).Item("Inv_No").ToString(), "'", "''") & "'")
                    rpt.SetParameterValue("paramLendName", ds.Tables("Sup_Voucher").Rows(0).Item("Customer_Name"))
                End If
                ' If the lookup returns text DateTime.Parse cannot read, it throws, and the
                ' remaining parameters and ReportSource are skipped; the Catch hides the
                ' loading picture and shows the error message.
                rpt.SetParameterValue("paramBillDate", Format(DateTime.Parse(strDBDt), "dd/MM/yyyy"))
                ' Val reads the leading number in the text, so "1500.50abc" gives 1500.5. The same
                ' conversion feeds the amount-in-words parameter here and paramRs below.
                rpt.SetParameterValue("paramAmt", AmtInWord(Val(ds.Tables("Sup_Voucher").Rows(0).Item("Receipt_Amt"))))
                rpt.SetParameterValue("paramMode", ds.Tables("Sup_Voucher").Rows(0).Item("Payment_Type"))
                rpt.SetParameterValue("paramNewbank", ds.Tables("Sup_Voucher").Rows(0).Item("Bank_Name"))
                rpt.SetParameterValue("paramBranch", ds.Tables("Sup_Voucher").Rows(0).Item("Branch_Name"))

                ' The payment type is trimmed before comparing, so "NEFT " still matches. For
                ' these two types the UTR_No fills the cheque-number slot. Every other type uses
                ' Cheque_No.
                If Trim(ds.Tables("Sup_Voucher").Rows(0).Item("Payment_Type").ToString) = "Bank Transfer" Or Trim(ds.Tables("Sup_Voucher").Rows(0).Item("Payment_Type").ToString) = "NEFT" Then
                    rpt.SetParameterValue("paramChqNo", ds.Tables("Sup_Voucher").Rows(0).Item("UTR_No"))
                Else
                    rpt.SetParameterValue("paramChqNo", ds.Tables("Sup_Voucher").Rows(0).Item("Cheque_No"))
                End If

                rpt.SetParameterValue("paramRs", applyRuppeesformat(Val(ds.Tables("Sup_Voucher").Rows(0).Item("Receipt_Amt"))))

            End If
            ' The row values now live in report parameters, so the rows are cleared once they have
            ' been copied.
            ds.Tables("Sup_Voucher").Rows.Clear()
            ' The report definition must contain a text object named "Text1". Its caption is set
            ' to match the branch.
            objBankname = CType(rpt.ReportDefinition.ReportObjects("Text1"), TextObject)
            If strDataFrom = "Sup" Then
                objBankname.Text = "Payment Voucher"
            Else
                objBankname.Text = "Receipt Voucher"
            End If
            If strDataFrom = "Sup" Then
                rpt.SetParameterValue("paramLendText", "Paid to M/s.")
            Else
                rpt.SetParameterValue("paramLendText", "Received With thanks from ")
            End If
            rpt.SetParameterValue("paramCompanyName", strCmpName)
            rpt.SetParameterValue("paramCmpAdd", strCmpAdd)
            CrystalReportViewer2.ReportSource = rpt
            ' The page-navigation buttons are disabled and given their _DL images. The hover
            ' handlers check Enabled, so hovering keeps these images.
            btnNxt.Enabled = False
            btnLst.Enabled = False
            btnPrivious.Enabled = False
            btnFirst.Enabled = False

            btnNxt.BackgroundImage = My.Resources.P_Next_DL
            btnLst.BackgroundImage = My.Resources.P_Last_DL
            btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
            btnFirst.BackgroundImage = My.Resources.P_First_DL

            ' The loading picture on frmVoucherCancelList's default instance is hidden both here
            ' and in the Catch, so it goes away on success and on error.
            frmVoucherCancelList.picLoading.Visible = False
        Catch ex As Exception
            frmVoucherCancelList.picLoading.Visible = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, lblRpt.Text)
        Finally
            ' Runs after an error too, so the connection is not left open.
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Jumps the viewer to its last page to read the page count, then back to page 1. With a 3-page
    ''' report it returns "Page 1 of 3" and leaves the viewer on page 1.
    ''' </summary>
    Private Function getTotalPageDetails()
        CrystalReportViewer2.ShowLastPage()
        TotalPage = CrystalReportViewer2.GetCurrentPageNumber.ToString
        CrystalReportViewer2.ShowFirstPage()
        Return "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString & " of " & TotalPage.ToString
    End Function
    ''' <summary>
    ''' Button1 and picClose both close the form.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        CrystalReportViewer2.ExportReport()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The printer chosen in the dialog is set on the report before printing. The four
        ' arguments are copies, collate, start page and end page, passed here as 1, True, 0 and 1.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strPrinterName = PrintDialog1.PrinterSettings.PrinterName
            rpt.PrintOptions.PrinterName = strPrinterName
            rpt.PrintToPrinter(1, True, 0, 1)
        End If
    End Sub

    ''' <summary>
    ''' sender is an Object, so Name and Enabled are resolved at run time. Print and Export always
    ''' switch to their _O image. The navigation buttons switch to _O only while enabled, and
    ''' otherwise keep their _DL image.
    ''' </summary>
    Private Sub btn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.Name.ToString = "btnPrint" Then
            flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_O
        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_O
        ElseIf sender.Name.ToString = "btnFirst" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_First_O
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If
        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_O
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If
        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_O
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If
        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_O
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the MouseEnter handler and restores the _N images. Disabled navigation buttons keep
    ''' _DL.
    ''' </summary>
    Private Sub btn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.Name.ToString = "btnPrint" Then
            flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_N

        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_N

        ElseIf sender.Name.ToString = "btnFirst" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_First_N
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If
        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_N
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If

        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_N
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If

        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_N
            Else
                flwCnt.Controls.Item(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If

        End If

    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to whichever control received the press, pnlTop or lblRpt.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblRpt.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblRpt.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            ' The form moves by the cursor's offset from the press point. For example, pressed at
            ' X=40 and now at X=55, the form moves 15 pixels right. The control moves with the
            ' form, so the offset stays measured from the same anchor.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Only a left-button release ends the drag, matching the left-button check on press.
    ''' </summary>
    Private Sub pnlTop_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblRpt.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub picClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes rpt and the form caption to SendOutLookEmail. The report carries whatever parameters
    ''' SupReportView last set.
    ''' </summary>
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        SendOutLookEmail(rpt, lblRpt.Text)
    End Sub
End Class

Partial Public Class rptInvoice
    Inherits System.Windows.Forms.Form

    ' The handlers of the form's buttons, in the shape of those of rptChallans and rptReporting.

    ''' <summary>
    ''' Builds the report again in the view that Load chose (strPrintType "Item" or not).
    ''' </summary>
    Private Sub printView()
        ' reportViewGST and reportViewGSTDown read strPrintDefault and strPrintButtonInvLst, so
        ' callers set those first. reportViewGST then chooses between preview, a copy loop and a
        ' single print, and ends by refreshing the page counter.
        If strPrintType = "Item" Then
            reportViewGST()
        Else
            reportViewGSTDown()
        End If
    End Sub

    ''' <summary>
    ''' Button1 is the form's CancelButton, so Esc closes the form too.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        Me.Close()
    End Sub
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' This exports the report currently shown in the viewer, which is the one reportViewGST
        ' sets as ReportSource on its preview path.
        CrystalReportViewer2.ExportReport()
    End Sub
    ''' <summary>
    ''' strOrdCopDef "False" prints once through the print dialog with no copy choice. Otherwise
    ''' frmCopyPrint sets strClsValue: "Cancel" aborts, and any other value prints each chosen copy.
    ''' </summary>
    Friend Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' strOrdCopDef is copied from strPOCpyDef in reportNm. "PrintFireWithNoAsk" is not
        ' "PrintFire", so reportViewGST skips the copy loop, builds the report, and then shows its
        ' own print dialog for a single copy.
        If strOrdCopDef = "False" Then
            strPrintDefault = False
            strPrintButtonInvLst = "PrintFireWithNoAsk"
            printView()
        Else
            ' The dialog leaves strClsValue in the "count#label,label" form that reportViewGST
            ' splits. With "PrintFire", reportViewGST asks for the printer once before building,
            ' then rebuilds and prints the report once per copy.
            frmCopyPrint.ShowDialog(Me)
            If frmCopyPrint.strClsValue = "Cancel" Then
                Exit Sub
            Else
                ' strPrintDefault False steers reportViewGST away from the preview path to the
                ' printing path, and it stays False afterwards.
                strPrintDefault = False
                strPrintButtonInvLst = "PrintFire"
                printView()
            End If
        End If
    End Sub
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        ' rpt is the report object that reportNm created from the Crystal_Name setting. The form
        ' title is passed along with it.
        SendOutLookEmail(rpt, lblRpt.Text)
    End Sub

#Region " Code for Moving Form "
    ''' <summary>
    ''' pnlTop and lblRpt both act as a drag handle. e.X and e.Y are relative to the control that
    ''' was pressed, so this records where inside it the left button went down.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblRpt.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblRpt.MouseMove
        ' The form moves by the cursor's offset from the press point. Example: pressed at (10, 5),
        ' the next move reports (14, 5), so the form shifts 4 pixels right. Because the control
        ' moves with the form, the cursor is back near (10, 5) relative to it, and the next offset
        ' starts from there.
        If IsFormBeingDragged Then
            Dim tmp As Point = Location
            tmp.X += (e.X - MouseDownX)
            tmp.Y += (e.Y - MouseDownY)
            Location = tmp
            tmp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblRpt.MouseUp
        ' Only a left-button release ends the drag, matching the left-only start in MouseDown.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
#End Region

#Region " Code for Display Total No. Of Page "
    ''' <summary>
    ''' Jumps to the last page to read its number as the total, then back to page 1.
    ''' </summary>
    Private Function getTotalPageDetails()
        ' The viewer must already have a ReportSource. TotalPage keeps the last page number, and
        ' the navigation handlers compare against it to tell when the end is reached. Example: a
        ' 3-page report returns "Page 1 of 3".
        CrystalReportViewer2.ShowLastPage()
        TotalPage = CrystalReportViewer2.GetCurrentPageNumber.ToString
        ' The view is left on page 1, which is why reportViewGST disables First and Previous after
        ' calling this.
        CrystalReportViewer2.ShowFirstPage()
        Return "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " of " & TotalPage.ToString
    End Function
#End Region

#Region " First ,Previous ,Next & last Button's in Report "
    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        CrystalReportViewer2.ShowFirstPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        ' The _DL images give disabled buttons their dimmed look, and the _N images the normal
        ' one. On page 1, First and Previous are disabled. Otherwise only Next and Last are
        ' re-enabled, and First and Previous keep their state.
        If CrystalReportViewer2.GetCurrentPageNumber() = 1 Then
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnPrivious.Enabled = False
            btnFirst.Enabled = False
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
            btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
            btnFirst.BackgroundImage = My.Resources.P_First_DL
        Else
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
        End If
    End Sub
    Private Sub btnPrivious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrivious.Click
        CrystalReportViewer2.ShowPreviousPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        ' Stepping back from page 2 lands on page 1, so First and Previous are disabled here, just
        ' as in btnFirst_Click.
        If CrystalReportViewer2.GetCurrentPageNumber() = 1 Then
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnPrivious.Enabled = False
            btnFirst.Enabled = False
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
            btnPrivious.BackgroundImage = My.Resources.P_Previous_DL
            btnFirst.BackgroundImage = My.Resources.P_First_DL
        Else
            btnNxt.Enabled = True
            btnLst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_N
            btnLst.BackgroundImage = My.Resources.P_Last_N
        End If
    End Sub
    Private Sub btnLst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLst.Click
        CrystalReportViewer2.ShowLastPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        ' When the current page equals TotalPage, Next and Last are disabled and First and
        ' Previous are enabled. Otherwise only First and Previous are re-enabled.
        If TotalPage = CrystalReportViewer2.GetCurrentPageNumber() Then
            btnNxt.Enabled = False
            btnLst.Enabled = False
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_DL
            btnLst.BackgroundImage = My.Resources.P_Last_DL
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        Else
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        End If
    End Sub
    Private Sub btnNxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxt.Click
        CrystalReportViewer2.ShowNextPage()
        lblPageNo.Text = "Page " & CrystalReportViewer2.GetCurrentPageNumber.ToString() & " Of " & TotalPage
        ' Example: on page 2 of 3, Next shows page 3, which equals TotalPage, so Next and Last
        ' become disabled.
        If TotalPage = CrystalReportViewer2.GetCurrentPageNumber() Then
            btnNxt.Enabled = False
            btnLst.Enabled = False
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnNxt.BackgroundImage = My.Resources.P_Next_DL
            btnLst.BackgroundImage = My.Resources.P_Last_DL
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        Else
            btnPrivious.Enabled = True
            btnFirst.Enabled = True
            btnPrivious.BackgroundImage = My.Resources.P_Previous_N
            btnFirst.BackgroundImage = My.Resources.P_First_N
        End If
    End Sub
    ''' <summary>
    ''' Load attaches this to every control in flwCnt. sender is read late-bound for Name and
    ''' Enabled. Enabled navigation buttons get the _O hover image, while disabled ones keep _DL so
    ''' they do not look clickable on hover. Print and Export always switch, and controls with other
    ''' names are left unchanged.
    ''' </summary>
    Private Sub btn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.Name.ToString = "btnPrint" Then
            ' The lookup by name in flwCnt finds the sender itself, so the sender must be a direct
            ' child of flwCnt.
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_O
        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_O
        ElseIf sender.Name.ToString = "btnFirst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If
        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If
        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If
        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_O
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If
        End If
    End Sub
    Private Sub btn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Leaving restores _N for an enabled button and _DL for a disabled one, the same pairs the
        ' navigation handlers set. A button's look therefore stays in line with whatever Enabled
        ' state it was given while hovered.
        If sender.Name.ToString = "btnPrint" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Print_N
        ElseIf sender.Name.ToString = "btnExport" Then
            flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Export_N
        ElseIf sender.Name.ToString = "btnFirst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_First_DL
            End If
        ElseIf sender.Name.ToString = "btnPrivious" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Previous_DL
            End If
        ElseIf sender.Name.ToString = "btnNxt" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Next_DL
            End If
        ElseIf sender.Name.ToString = "btnLst" Then
            If sender.Enabled = True Then
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_N
            Else
                flwCnt.Controls(sender.Name.ToString).BackgroundImage = My.Resources.P_Last_DL
            End If
        End If
    End Sub
#End Region
End Class

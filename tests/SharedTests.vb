''' <summary>
''' The shared pieces the documents rest on: the rounding of totals, the amount in words of the
''' printed documents, the message box's answer as a caller reads it, and the copy choice of the
''' challan print.
''' </summary>
<Collection("Forms")>
Public Class SharedTests

    <Theory>
    <InlineData(1234.5, 0, 1235.0)>
    <InlineData(1234.49, 0, 1234.0)>
    <InlineData(-2.5, 0, -3.0)>
    <InlineData(2.675, 2, 2.68)>
    Public Sub RoundTakesHalvesAwayFromZero(value As Double, digits As Integer, expected As Double)
        Assert.Equal(expected, briteLio.mdlRoundOff.Round(value, digits))
    End Sub

    <Theory>
    <InlineData(0.0, "Rupees Zero Only")>
    <InlineData(0.5, "Rupees Zero and Fifty Paise Only")>
    <InlineData(1234.567, "Rupees One Thousand Two Hundred Thirty Four and Fifty Seven Paise Only")>
    <InlineData(123456.78, "Rupees One Lakh Twenty Three Thousand Four Hundred Fifty Six and Seventy Eight Paise Only")>
    <InlineData(1234500000.0, "Rupees One Hundred Twenty Three Crore Forty Five Lakh Only")>
    Public Sub AmountInWordsCountsLakhsCroresAndPaise(amount As Double, expected As String)
        Assert.Equal(expected, briteLio.mdlFunctions.AmtInWord(amount))
    End Sub

    ''' <summary>Answers the next showing of a modal dialog, the way a user would.</summary>
    Private Shared Sub Answer(f As System.Windows.Forms.Form, answer As Action)
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                RemoveHandler f.Shown, h
                f.BeginInvoke(answer)
            End Sub
        AddHandler f.Shown, h
    End Sub

    <Fact>
    Public Sub ClosingAsksFirstAndGoesOnlyOnOk()
        Dim forms = briteLio.My.MyProject.Forms
        briteLio.mdlConnect.strAllwEsc = "True"
        Try
            Dim f = forms.frmChangePassWord
            f.Show()
            ' Cancel keeps the form open; the question had two buttons.
            Dim twoButtons As Boolean = False
            Answer(forms.frmMessgage, Sub()
                                          twoButtons = forms.frmMessgage.btnOk.Visible AndAlso forms.frmMessgage.btnClose.Visible
                                          forms.frmMessgage.btnClose.PerformClick()
                                      End Sub)
            f.btnClos.PerformClick()
            Assert.True(twoButtons)
            Assert.NotEqual("Ok", forms.frmMessgage.strClickbtn)
            Assert.True(f.Visible)
            ' Ok closes it.
            Answer(forms.frmMessgage, Sub() forms.frmMessgage.btnOk.PerformClick())
            f.btnClos.PerformClick()
            Assert.Equal("Ok", forms.frmMessgage.strClickbtn)
            Assert.False(f.Visible)
            ' The next caller that sets only the text gets the single Ok button again.
            Dim oneButton As Boolean = False
            Answer(forms.frmMessgage, Sub()
                                          oneButton = forms.frmMessgage.btnOk.Visible AndAlso Not forms.frmMessgage.btnClose.Visible
                                          forms.frmMessgage.btnOk.PerformClick()
                                      End Sub)
            forms.frmMessgage.lblMessage.Text = "Please Enter Starting PO No."
            forms.frmMessgage.ShowDialog()
            Assert.True(oneButton)
        Finally
            briteLio.mdlConnect.strAllwEsc = ""
        End Try
    End Sub

    <Fact>
    Public Sub ChallanPrintStopsWhenTheCopyChoiceIsCancelled()
        Dim forms = briteLio.My.MyProject.Forms
        ' The copy choice of the challan print is on in the settings.
        briteLio.mdlConnect.strChlCpyDef = "True"
        Try
            Dim rpt As New briteLio.rptChallans
            Answer(forms.frmCopyPrint, Sub() forms.frmCopyPrint.btnCancel.PerformClick())
            rpt.btnPrint_Click(Nothing, Nothing)
            Assert.Equal("Cancel", forms.frmCopyPrint.strClsValue)
            Assert.Equal("", rpt.strPrintFrom)
            rpt.Dispose()
        Finally
            briteLio.mdlConnect.strChlCpyDef = ""
        End Try
    End Sub

End Class

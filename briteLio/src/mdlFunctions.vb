Module mdlFunctions

    Dim strOnes() As String = {"Zero", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", _
                               "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
    Dim strTens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

    ''' <summary>
    ''' The amount in words for the printed documents, with Indian grouping (thousand, lakh,
    ''' crore) and paise, e.g. 123456.78 gives "Rupees One Lakh Twenty Three Thousand Four Hundred
    ''' Fifty Six and Seventy Eight Paise Only", 0 gives "Rupees Zero Only". The amount is first
    ''' rounded to whole paise.
    ''' </summary>
    Public Function AmtInWord(ByVal dAmt As Double) As String
        Dim decAmt As Decimal = Math.Round(CDec(dAmt), 2, MidpointRounding.AwayFromZero)
        Dim strMinus As String = ""
        If decAmt < 0 Then
            strMinus = "Minus "
            decAmt = -decAmt
        End If
        Dim lRupees As Long = Decimal.Truncate(decAmt)
        Dim iPaise As Integer = (decAmt - lRupees) * 100
        Dim strWords As String = strMinus & "Rupees " & NumInWord(lRupees)
        If iPaise > 0 Then
            strWords = strWords & " and " & NumInWord(iPaise) & " Paise"
        End If
        Return strWords & " Only"
    End Function

    ''' <summary>
    ''' A whole number in words with Indian grouping; a number of crores above 99 is itself
    ''' written in words before "Crore".
    ''' </summary>
    Private Function NumInWord(ByVal lNum As Long) As String
        If lNum < 20 Then
            Return strOnes(lNum)
        ElseIf lNum < 100 Then
            Return strTens(lNum \ 10) & If(lNum Mod 10 > 0, " " & strOnes(lNum Mod 10), "")
        End If
        Dim lDivisor As Long
        Dim strUnit As String
        If lNum < 1000 Then
            lDivisor = 100
            strUnit = " Hundred"
        ElseIf lNum < 100000 Then
            lDivisor = 1000
            strUnit = " Thousand"
        ElseIf lNum < 10000000 Then
            lDivisor = 100000
            strUnit = " Lakh"
        Else
            lDivisor = 10000000
            strUnit = " Crore"
        End If
        Dim strWords As String = NumInWord(lNum \ lDivisor) & strUnit
        If lNum Mod lDivisor > 0 Then
            strWords = strWords & " " & NumInWord(lNum Mod lDivisor)
        End If
        Return strWords
    End Function

    ''' <summary>
    ''' Appends one line, "dd/MM/yyyy HH:mm:ss message", to briteLio.log in the program's folder.
    ''' A log that cannot be written is skipped, so logging never stops the caller.
    ''' </summary>
    Public Sub writeinLog(ByVal strLogMsg As String)
        Try
            IO.File.AppendAllText(Application.StartupPath & "\briteLio.log", Format(Now, "dd/MM/yyyy HH:mm:ss") & " " & strLogMsg & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects the whole text of a text box, so typing on entry replaces it.
    ''' </summary>
    Public Sub selectionText(ByVal txt As TextBox)
        txt.SelectAll()
    End Sub

End Module

''' <summary>
''' Validation and input helpers for Windows Forms screens. GetJpegBpp walks a JPEG file's marker
''' segments and returns its bits per pixel. The KeyPress handlers pass each key's character code to
''' a blocklist check (IsAlphaNumeric, IsNumeric) and cancel keys that fail. The remaining helpers
''' check combo box entries, blank text and e-mail syntax, format amounts, and work out the next
''' serial number from the rows of a DataGridView.
''' </summary>
Module Validation
    Friend Function GetJpegBpp(ByVal FileName As String) As Integer
        Dim fs As System.IO.FileStream = Nothing
        Dim type As Byte() = New Byte(1) {}
        Dim yDim As Byte() = New Byte(15) {}
        Dim xDim As Integer
        Dim bit As Byte = 0
        ' The result is -2 if the file cannot be opened and -1 once it is open but its structure
        ' is rejected. The Catch keeps whichever value was reached.
        Dim retVal As Integer = -2

        Try
            fs = New System.IO.FileStream(FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            retVal = -1

            ' A JPEG must start with the start-of-image marker bytes FF D8.
            If (fs.Read(type, 0, 2) < 2) OrElse (type(0) <> &HFF) OrElse (type(1) <> &HD8) Then
                Return retVal
            End If

            Do

                ' Each marker must begin with FF. Codes 02 to BF are rejected.
                If (fs.Read(type, 0, 2) < 2) OrElse (type(0) <> &HFF) OrElse ((type(1) > 1) And (type(1) < &HC0)) Then
                    Return retVal
                End If

                ' Codes 00, 01 and D0 to D9 have no length field. Continue Do goes straight to the
                ' loop test, so D9 (end of image) ends the loop here.
                If ((type(1) >= &HD0) AndAlso (type(1) <= &HD9)) OrElse (type(1) <= 1) Then
                    Continue Do
                End If

                If fs.Read(yDim, 0, 2) < 2 Then
                    Return retVal
                End If

                ' The segment length is big-endian and counts its own 2 bytes. For example, bytes
                ' 00 11 give 17, which leaves 15 bytes of payload.
                xDim = (CInt(yDim(0)) << 8) Or CInt(yDim(1))
                xDim -= 2

                If xDim < 0 Then
                    Return retVal
                End If

                ' For frame headers C0 to C3, byte 5 of the header is the component count.
                If (type(1) >= &HC0) AndAlso (type(1) <= &HC3) Then
                    If (xDim < 9) OrElse (fs.Read(yDim, 0, 6) < 6) Then
                        Return retVal
                    End If

                    bit = yDim(5)

                    ' The component count must be 1, 3 or 4, and the payload must be exactly 6
                    ' plus 3 per component. For example, 3 components need 15 bytes.
                    If Not ((bit <> 0) AndAlso (bit <> 2) AndAlso (bit <= 4) AndAlso ((bit * 3) + 6 = xDim)) Then
                        Return retVal
                    End If

                    xDim -= 6

                ElseIf type(1) = &HDA Then
                    ' A scan header must follow a frame header and repeat its component count.
                    ' Because it uses Or, ReadByte is called even when the length test already
                    ' fails.
                    If (xDim < (4 + (2 * bit))) Or (fs.ReadByte <> bit) Then
                        Return retVal
                    End If

                    xDim -= 1
                End If

                ' Skips whatever is left of the segment, so the next read lands on a marker.
                fs.Position += xDim

            Loop While (type(1) <> &HDA) And (type(1) <> &HD9)

            ' The file fails if no frame header was seen, if the image ended before a scan, or if
            ' fewer than 3 bytes follow the scan header.
            If bit = 0 OrElse type(1) = &HD9 OrElse fs.Length - fs.Position < 3 Then
                Return retVal
            End If

            ' For example, 3 components give 24 and 1 component gives 8.
            retVal = bit * 8
        Catch
            Return retVal
        Finally

            If fs IsNot Nothing Then
                fs.Close()
            End If

        End Try

        Return retVal
    End Function
    Friend Sub CmbAutoCompleteMode(ByVal cmb As ComboBox)
        ' Typed text is suggested and completed from the combo's own items.
        cmb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        cmb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    End Sub
    Friend Function equalsIgnoreCase(ByVal strValue As String)

    End Function
    Public Function applyRuppeesformat(ByVal dVal As Double)
        ' Uses the format string in strRsSign under the culture named by strFormatRs.
        ' CreateSpecificCulture throws if that name is unknown.
        Return dVal.ToString(strRsSign, System.Globalization.CultureInfo.CreateSpecificCulture(strFormatRs))
    End Function
    Public Sub txt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackColor = System.Drawing.ColorTranslator.FromHtml("250,250,250")
    End Sub
    Public Sub txt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackColor = System.Drawing.Color.White
    End Sub
    Public Sub txtValidationAlpha_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        ' Setting KeyChar to ChrW(0) cancels the key. The ByRef zeroing inside the check does not
        ' reach e, because Asc is passed as an expression.
        If Not IsAlphaNumeric(Asc(e.KeyChar)) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub
    Public Sub txtValidationNum_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not IsNumeric(Asc(e.KeyChar)) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Public Function IsNumeric(ByRef iKeyascii As Integer) As Boolean
        ' This is a blocklist, so any character not listed, including control keys such as
        ' backspace, is accepted.
        Dim strTemp As String = "~-!#$%^'*_+{}[]""=|\:;<>?/abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ "
        Dim strData As Char
        strData = Chr(iKeyascii)
        If InStr(strTemp, strData) Then
            iKeyascii = 0
            IsNumeric = False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            IsNumeric = True
        End If
    End Function
    Public Function IsWithoutDecimalNumeric(ByRef iKeyascii As Integer) As Boolean
        ' Same as IsNumeric, except that the full stop is blocked and the hyphen is allowed.
        Dim strTemp As String = "~.!#$%^'*_+{}[]""=|\:;<>?/abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ "
        Dim strData As Char
        strData = Chr(iKeyascii)
        If InStr(strTemp, strData) Then
            iKeyascii = 0
            IsWithoutDecimalNumeric = False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            IsWithoutDecimalNumeric = True
        End If
    End Function
    Public Function IsAlpha(ByRef iKeyascii As Integer) As Boolean
        Dim strTemp As String = "~'!#$%^*()_+{}[]|\:;<=>?/""1234569870"
        Dim strNo As String

        strNo = Chr(iKeyascii)
        If InStr(strTemp, strNo) Then
            iKeyascii = 0
            IsAlpha = False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            IsAlpha = True
        End If
    End Function
    Public Function IsAlphaNumeric(ByRef iKeyascii As Integer) As Boolean
        Dim strTemp As String = "\/~!#$%^*_+|:?><*-+='""`[];"
        Dim strNo As String

        strNo = Chr(iKeyascii)

        If InStr(strTemp, strNo) Then
            iKeyascii = 0
            IsAlphaNumeric = False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            IsAlphaNumeric = True
        End If
    End Function
    Public Function isBlank(ByVal descript As String) As Boolean
        If Trim(descript) = "" Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        ' The local part and domain each need at least 2 characters, starting and ending as the
        ' pattern requires. The final part must be letters and dots, beginning and ending with a
        ' letter.
        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(emailAddress, pattern)
        If emailAddressMatch.Success Then
            EmailAddressCheck = True
        Else
            EmailAddressCheck = False
        End If
    End Function
    Friend Function chkCombo(ByVal cmb As ComboBox, ByVal strMsg As String) As Integer
        Dim iCount As Integer = 0
        Dim iTot As Integer = 0
        ' The result is 0 for empty text with no check made, -1 when no item matches, and
        ' otherwise one less than the number of matches. For example, 2 matching items give 1.
        If cmb.Text <> "" Then
            iCount = -1
            For iTot = 0 To cmb.Items.Count - 1
                If cmb.Text = cmb.Items(iTot).ToString() Then
                    iCount = iCount + 1
                End If
            Next
            If iCount = -1 Then
                frmMessgage.lblMessage.Text = "Please Select Valid " & strMsg & ""
                frmMessgage.ShowDialog()
                ' Focus returns to the combo so the user can correct the entry.
                cmb.Select()
            Else
            End If

        Else
        End If
        Return iCount
    End Function

    Friend Function gridSerialNo(ByVal dgv As DataGridView, ByVal colIndex As Integer) As String
        If dgv Is Nothing = False Then
            Dim iLastValue As Integer = 0
            Try
                ' Any read or conversion failure, such as an empty grid or a non-numeric cell,
                ' counts as 0, so the result becomes "1". If the last value is 7, the result is
                ' "8".
                iLastValue = CType(dgv.Item(colIndex, dgv.Rows.Count - 1).Value, Integer)
            Catch ex As Exception
                iLastValue = 0
            End Try
            gridSerialNo = iLastValue + 1
        End If
    End Function
    Friend Function gridnewSerialNo(ByVal dgv As DataGridView, ByVal iNoCol As Integer, ByVal strStarNo As String) As String
        If dgv Is Nothing = False Then
            Dim iLastValue As Integer = 0
            Try
                ' The starting number is the row count plus one, before any clash with an existing
                ' value is checked.
                iLastValue = dgv.Rows.Count
            Catch ex As Exception
                iLastValue = 0
            End Try
            gridnewSerialNo = iLastValue + 1
            ' The number is bumped each time a row holds it and the rows are scanned again: with
            ' prefix "A" and 2 rows it starts at "A/3", and becomes "A/4" if a row holds "A/3".
            For iCnt As Integer = 0 To dgv.Rows.Count - 1
                If strStarNo & "/" & gridnewSerialNo = dgv.Item(iNoCol, iCnt).Value Then
                    gridnewSerialNo = gridnewSerialNo + 1
                    ' Setting iCnt to -1 makes Next restart the loop at row 0.
                    iCnt = -1
                End If
            Next
            gridnewSerialNo = strStarNo & "/" & gridnewSerialNo

        End If
    End Function
End Module

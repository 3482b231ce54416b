' Stand-in for the licence-key component WinJavaCompiler.JKeyCompWin, which these machines cannot
' have. It never accepts a licence: it makes no key and knows no key scheme. The licence key it
' "calculates" is a fresh random value on every call, so it never equals a stored key, and every
' licence it is asked about counts as expired. No key, date, setting or file makes frmNewMain's
' licence check pass; the program's own trial counting goes on as written.

Namespace Global.WinJavaCompiler

    Public Class JKeyCompWin

        ''' <summary>The check code inside a product code: none is known (a character no product code holds).</summary>
        Public Function ProductCodeCalc(ByVal productCode As String) As String
            Return ControlChars.NullChar
        End Function

        ''' <summary>No control code is known.</summary>
        Public ReadOnly Property controlProdctcode() As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>No system key is made.</summary>
        Public Function getSystemKeyValue(ByVal productCode As String, ByVal licensee As String, ByVal controlValue As String) As String
            Return ""
        End Function

        ''' <summary>No serial key is made.</summary>
        Public Function getSerialKey(ByVal systemKey As String) As String
            Return ""
        End Function

        ''' <summary>A fresh random value, never a licence key: it matches no stored key.</summary>
        Public Function getLicenceKey(ByVal serialKey As String, ByVal productCode As String, ByVal licensee As String) As String
            Return "refused-" & Guid.NewGuid().ToString("N")
        End Function

        ''' <summary>"E": every licence counts as expired.</summary>
        Public Function getExpireDtlsEssent(ByVal buyDate As Date, ByVal compId As String, ByVal versionCode As String) As String
            Return "E"
        End Function

        ''' <summary>The trial's end is kept by the program itself (TotalCntNumber_tb); nothing more is recorded.</summary>
        Public Sub getExpiredTrialPrd(ByVal compId As String, ByVal mode As String)
        End Sub

    End Class

End Namespace

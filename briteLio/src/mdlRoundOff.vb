Module mdlRoundOff

    ''' <summary>
    ''' Rounds an amount to the given number of decimal places, halves away from zero, so 1234.5
    ''' gives 1235 and -2.5 gives -3 (Math.Round alone would round halves to even). The amount is
    ''' taken as Decimal first, so 2.675 to two places gives 2.68 and not 2.67.
    ''' </summary>
    Public Function Round(ByVal value As Double, ByVal digits As Integer) As Double
        Return Math.Round(CDec(value), digits, MidpointRounding.AwayFromZero)
    End Function

End Module

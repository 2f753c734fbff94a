''' <summary>
''' Checks on the identifiers of the Greek tax administration.
''' </summary>
Public Class TaxisTools

    ''' <summary>
    ''' True for a valid Greek VAT number (ΑΦΜ): nine digits, not all zero, whose last digit is the check digit: the
    ''' sum of each of the first eight digits times 2 to the power of its distance from the ninth, modulo 11, modulo 10.
    ''' </summary>
    Public Shared Function CheckAFM(afm As String) As Boolean
        If afm Is Nothing OrElse afm.Length <> 9 OrElse Not afm.All(Function(c) c >= "0"c AndAlso c <= "9"c) OrElse afm = "000000000" Then Return False
        Dim sum As Integer = 0
        For i = 0 To 7
            sum += (AscW(afm(i)) - AscW("0"c)) << (8 - i)
        Next
        Return (sum Mod 11) Mod 10 = AscW(afm(8)) - AscW("0"c)
    End Function

End Class

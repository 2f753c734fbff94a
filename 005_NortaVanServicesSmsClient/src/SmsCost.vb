' Estimates how many SMS parts a text needs. The 7-bit case allows 160 characters in one part or
' 153 per part when split, and other text allows 70 or 67. CalculateSmsLength picks the case by
' script through IsGreekText and IsEnglishText. CalculatePagePerSms picks it through GSMChar, a
' check against the default GSM alphabet table. The two can disagree: lowercase Greek passes
' IsGreekText but fails GSMChar.
Imports System.Text.RegularExpressions
Imports System.Text

Public Class SmsCost

    Public Shared Function CalculateSmsLength(text As String) As Integer
        If IsGreekText(text) Then
            ' Example: 161 characters give Ceiling(161 / 153) = 2 parts, and 320 give 3.
            Return If(text.Length <= 160, 1, CInt(Math.Ceiling(CDbl(text.Length) / 153)))
        Else
            If (IsEnglishText(text)) Then
                Return If(text.Length <= 160, 1, CInt(Math.Ceiling(CDbl(text.Length) / 153)))
            Else
                ' Empty text matches neither regex, lands here and counts as 1 part.
                Return If(text.Length <= 70, 1, CInt(Math.Ceiling(CDbl(text.Length) / 67)))
            End If
        End If
    End Function

    Public Shared Function IsEnglishText(text As String) As Boolean
        Dim isEnglish As Boolean = Regex.IsMatch(text, "^[\u0000-\u007F]+$") ' check if all characters are in the ASCII range
        Return isEnglish
    End Function

    Public Shared Function IsGreekText(text As String) As Boolean
        ' The pattern is anchored only at the start, so just the first character must be Greek:
        ' "Α1x" matches and "xΑ" does not.
        Dim isGreek As Boolean = Regex.IsMatch(text, "^[\u0370-\u03ff\u1f00-\u1fff]+")
        Return isGreek
    End Function

    Public Shared Function CalculatePagePerSms(text As String) As Integer

        Dim PagePerSms As Integer = 0
        If GSMChar(text) Then
            ' Example: 306 GSM characters give 2 parts and 307 give 3; text that fails GSMChar
            ' gives Ceiling(71 / 67) = 2 parts at 71 characters.
            PagePerSms = If(text.Length <= 160, 1, CInt(Math.Ceiling(text.Length / 153.0F)))
        Else
            PagePerSms = If(text.Length <= 70, 1, CInt(Math.Ceiling(text.Length / 67.0F)))
        End If
        Return PagePerSms

    End Function

    Private Shared Function IsLatin(text As String) As Boolean

        Dim isLatinText As Boolean = False
        Dim asciiBytes As Byte() = Encoding.ASCII.GetBytes(text)

        isLatinText = CBool(If(text.Length <> asciiBytes.Length, 0, 1))

        Return isLatinText

    End Function
    Public Shared Function GSMChar(PlainText As String) As Boolean               ' 'False προσοχή!!! κείμενο Unicode

        Dim GSMDefults = ""
        GSMDefults = GSMDefults +
              "@£$¥èéùìòÇ`Øø`Åå" +
              "Δ_ΦΓΛΩΠΨΣΘΞ`ÆæßÉ" +
              " !""#¤%&'()*=,-./" +
              "0123456789:;<=>?" +
              "¡ABCDEFGHIJKLMNO" +
              "PQRSTUVWXYZÄÖÑÜ`" +
              "¿abcdefghijklmno" +
              "pqrstuvwxyzäöñüà"

        Dim GSMExtD = ""
        GSMExtD = GSMExtD +
             "````````````````" +
             "````^```````````" +
             "````````{}`````\" +
             "````````````[~]`" +
             "|```````````````" +
             "````````````````" +
             "`````€``````````" +
             "````````````````"

        Dim OutputTextD = ""
        Dim i As Char
        ' Returns False at the first character missing from GSMDefults. Empty text has no
        ' characters and so counts as GSM, and the backtick placeholders in the table make ` count
        ' as GSM too.
        For Each i In PlainText.ToCharArray
            Dim NowIsAt = GSMDefults.IndexOf(i)
            If NowIsAt = -1 Then
                Return False
            End If
        Next
        Return True
    End Function

End Class

' Translates a Countries value into a two-letter code: Greece, Cyprus and Germany get codes, and
' every other value gets two spaces.
Imports NortaVan.Core.General

Namespace Simply
    Public Module Helper
        Private Function CountryCode(Country As Countries) As String
            Select Case Country
                Case Countries.Greece
                    Return "GR"
                Case Countries.Cyprus
                    Return "CY"
                Case Countries.Germany
                    Return "DE"
                ' Unmatched values still return two characters.
                Case Else
                    Return "  "
            End Select
        End Function

    End Module
End Namespace

''' <summary>
''' Pairs a signing author name with its signature as plain strings.
''' </summary>
Public Class ECRTokenType
    Public Property SigningAuthor As String
    Public Property Signature As String
End Class

''' <summary>
''' Holds a signing author and its signature as two plain strings.
''' </summary>
Public Class ProviderSignatureType
    Public Property SigningAuthor As String
    Public Property Signature As String
End Class

Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Requests
''' <summary>
''' A refresh request is an operation that allows resetting the expiration period only when the initial JWT token is still valid.
''' </summary>
Public Class refreshRequest

    ''' <summary>
    ''' token (string) - The expired JWT token generated previously.
    ''' </summary>
    Public Property token As String

    ''' <summary>
    ''' refreshToken (string) - The unique refresh token corresponding to the token owner.
    ''' </summary>
    Public Property refreshToken As String

End Class
End Namespace

Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Responses
''' <summary>
''' The refreshResponse class is a data structure used to store the main response therefore phaos responses, that will be sent back by the system to the calling party.
''' </summary>
Public Class refreshResponse

    ''' <summary>
    ''' Same token fields as loginResponse without url1; a missing expiration becomes
    ''' DateTime.MinValue.
    ''' </summary>
    Public Property jwt As String
    Public Property jwtExpiration As DateTime
    Public Property jwtRefreshToken As String
    Public Property jwtRefreshTokenExpiration As DateTime
End Class
End Namespace

Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Responses
''' <summary>
''' The loginResponse class is a data structure used to store the main response therefore phaos responses, that will be sent back by the system to the calling party.
''' </summary>
Public Class loginResponse

    Public Property jwt As String
    ''' <summary>
    ''' Not nullable, so a reply without this value deserializes to DateTime.MinValue instead of
    ''' failing.
    ''' </summary>
    Public Property jwtExpiration As DateTime
    Public Property jwtRefreshToken As String
    Public Property jwtRefreshTokenExpiration As DateTime
    Public Property url1 As String

End Class
End Namespace

Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Requests
''' <summary>
''' The loginRequest class is a data structure used to store the input parameters required to login by Parochos
''' </summary>
Public Class loginRequest
    ''' <summary>
    ''' subscriptionKey (string): The unique identifier of the MyData Partner's account for a specific service connection.
    ''' </summary>
    Public Property subscriptionKey As String
    ''' <summary>
    ''' Email (string): The user's registered email address.
    ''' </summary>
    Public Property Email As String

    ''' <summary>
    ''' password (string): The user's password.
    ''' </summary>
    Public Property password As String
End Class

End Namespace

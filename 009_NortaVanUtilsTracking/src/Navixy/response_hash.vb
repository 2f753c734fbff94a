Namespace Navixy
''' <summary>
''' Reply of the login: the session key that the other calls send as hash.
''' </summary>
Public Class response_hash
    Public Property success As Boolean
    Public Property hash As String
End Class
End Namespace

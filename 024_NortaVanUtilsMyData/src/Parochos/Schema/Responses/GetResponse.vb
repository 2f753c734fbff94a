Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Responses
''' <summary>
''' The GetResponse class is a data structure used to store the main response therefore phaos responses, that will be sent back by the system to the calling party.
''' </summary>
Public Class GetResponse
    Inherits sendResponse
End Class
End Namespace

' Holds the tracker list reply: a success value plus tracker entries.
Namespace Navixy
Public Class response_data
    Public Property success As String
    Public Property list As List(Of response_data_list)
End Class
End Namespace

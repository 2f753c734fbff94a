' Holds one entry of the tracker list reply, whose source is a nested object carrying an integer
' id.
Namespace Navixy
Public Class response_data_list
    Public Property id As String
    Public Property label As String
    Public Property group_id As String
    Public Property source As response_data_list_source
    Public Property tag_bindings As List(Of String)
    Public Property clone As String
End Class

Public Class response_data_list_source
    Public Property id As Integer
End Class
End Namespace

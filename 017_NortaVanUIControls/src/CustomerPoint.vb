''' <summary>
''' One stop of OptimizePoints' route: a customer (or the branch, the start and end) with its place and its order in
''' the trip (Sort); the customers grid and the route report show these rows.
''' </summary>
Public Class CustomerPoint

    Public Property OID As Guid
    Public Property FullName As String
    Public Property Sort As Integer
    Public Property Lat As String
    Public Property Lon As String
    Public Property Address As String
    Public Property Area As String
    Public Property AreaCode As String
    Public Property Region As String
    Public Property Year As Short
    Public Property Distance As Double

End Class

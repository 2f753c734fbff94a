' Sector data contract extending Auxiliary with two text members, Lat and Lon, both serialized.
Imports System.Runtime.Serialization

Namespace Tables
<DataContract>
Public Class Sector
    Inherits Auxiliary
#Region "Properties"

    <DataMember>
    Public Property Lat As String
    <DataMember>
    Public Property Lon As String

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub


#End Region

End Class
End Namespace

' Records one position reading for a Truck. Lat, Lon, Speed and Bearing are all Strings, so this
' class does no numeric parsing or range checking.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class TruckLocation
    Inherits GuidBase

    <DataMember()> Public Property Truck As Truck

    <DataMember()> Public Property Lat As String
    <DataMember()> Public Property Lon As String
    <DataMember()> Public Property Speed As String
    <DataMember()> Public Property Bearing As String
End Class
End Namespace

' Describes a region record that extends Auxiliary with references to City, Municipality, Sector
' and Warehouse, which are serialized as nested data members.
Imports System.Runtime.Serialization

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Region
        Inherits Auxiliary
        <DataMember> Public Property City As City
        <DataMember> Public Property Discount As Decimal
        <DataMember> Public Property FoundAs As String
        <DataMember> Public Property Municipality As Municipality
        ''' <summary>
        ''' Coordinates are kept as text, so no numeric parsing or range check happens here.
        ''' </summary>
        <DataMember> Public Property Lat As String
        <DataMember> Public Property Lon As String
        <DataMember> Public Property PolygonID As Integer
        <DataMember> Public Property Sector As Sector
        <DataMember> Public Property Warehouse As Warehouse
    End Class
End Namespace

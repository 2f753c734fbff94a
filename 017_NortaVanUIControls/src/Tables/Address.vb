' Data-contract address row that links a Customer, Region and Floor by reference. It also stores a
' name, area code, coordinates and a FoundAs text.
Imports System.Runtime.Serialization

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Address
        Inherits GuidBase

        <DataMember> Public Property Customer As Customer
        <DataMember> Public Property DESCRIPTION As String
        <DataMember> Public Property Name As String
        <DataMember> Public Property Region As Region
        <DataMember> Public Property AreaCode As String
        ''' <summary>
        ''' Lat and Lon are String, so any numeric use must parse them first.
        ''' </summary>
        <DataMember> Public Property Lat As String
        <DataMember> Public Property Lon As String
        <DataMember> Public Property FoundAs As String
        <DataMember> Public Property Floor As Floor
    End Class
End Namespace

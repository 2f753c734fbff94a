' Serializable storage shelf placed in a warehouse and floor, optionally tied to a category and
' marked temporary, with its physical dimensions and level.
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Orbit
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class Shelf
    Inherits Auxiliary

    <DataMember> Public Property Warehouse As Warehouse
    <DataMember> Public Property Floor As Floor
    <DataMember> Public Property Temporary As Boolean
    <DataMember> Public Property Category As Categorie

    <DataMember> Public Property Height As Decimal
    <DataMember> Public Property Width As Decimal
    <DataMember> Public Property Depth As Decimal
    ''' <summary>
    ''' UInt16 keeps the level between 0 and 65535, so it can never be negative.
    ''' </summary>
    <DataMember> Public Property Level As UInt16

    Public Sub New()
    End Sub
End Class
End Namespace

' Describes a roll record that extends Auxiliary with a year, a Starts-to-Ends range of Long
' values, and the Collaborator, Truck and Warehouse it is tied to.
Imports System.Runtime.Serialization

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Roll
        Inherits Auxiliary
        <DataMember> Public Property Year As Short
        <DataMember> Public Property Collaborator As Collaborator
        ''' <summary>
        ''' This class enforces no ordering between Starts and Ends.
        ''' </summary>
        <DataMember> Public Property Starts As Long
        <DataMember> Public Property Ends As Long
        <DataMember> Public Property Remarks As String
        <DataMember> Public Property Truck As Truck
        <DataMember> Public Property Warehouse As Warehouse
        <DataMember> Public Property AllowedCategories As String
    End Class
End Namespace

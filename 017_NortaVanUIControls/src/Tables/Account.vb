' Data-contract account row that adds a description, user name, password and enabled flag to what
' GuidBase supplies.
Imports System.Runtime.Serialization

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Account
        Inherits GuidBase

        <DataMember> Public Property DESCRIPTION As String
        <DataMember> Public Property UserName As String
        <DataMember> Public Property Password As String
        <DataMember> Public Property Enabled As Boolean
    End Class
End Namespace

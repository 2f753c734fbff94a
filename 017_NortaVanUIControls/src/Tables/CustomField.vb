' Describes an extra field as its table name, type and caption text, all exchanged as named
' members through data contract serialization.
Imports System.Runtime.Serialization

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
    Public Class CustomField
        Inherits Auxiliary
        <DataMember>
        Public Property Table As String
        <DataMember>
        Public Property [Type] As String
        <DataMember>
        Public Property Caption As String
    End Class
End Namespace

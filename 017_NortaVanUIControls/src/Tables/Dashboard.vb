' Stores a dashboard as a description plus two raw byte arrays, content and layout, which the
' serializer writes as encoded binary data members.
Imports System.Runtime.Serialization

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
    Public Class Dashboard
        Inherits GuidBase
        <DataMember>
        Public Property Content As Byte()
        <DataMember>
        Public Property Description As String
        <DataMember>
        Public Property Layout As Byte()
    End Class
End Namespace

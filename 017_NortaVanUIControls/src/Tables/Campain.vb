' Holds a Campain record made of Title and Query strings, both serialized; nothing here runs or
' validates Query.
Imports DevExpress.Xpo
Imports System.Runtime.Serialization

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Campain
        Inherits GuidBase
        <DataMember>
        Public Property Title As String
        <DataMember>
        Public Property Query As String
    End Class
End Namespace

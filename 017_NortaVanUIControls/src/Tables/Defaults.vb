' Pairs a table name with a Guid value for data contract serialization, without any base class.
Imports System.Runtime.Serialization

Namespace Tables

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract>
Public Class Defaults
    <DataMember>
    Public Property Table As String
    <DataMember>
    Public Property Value As Guid
End Class
End Namespace

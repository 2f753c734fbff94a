' Attaches an opaque byte array to a User. Content stays Nothing until it is assigned.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class UserLayout
    Inherits GuidBase

    <DataMember()> Public Property User As User
    <DataMember()> Public Property Content As Byte()
End Class
End Namespace

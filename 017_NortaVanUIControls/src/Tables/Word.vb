' Stores a described block of bytes on top of GuidBase; Content is a raw byte array whose format
' this class does not fix.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports System.Runtime.Serialization



Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
Public Class Word
        Inherits GuidBase


        <DataMember> Public Property Description As String
        <DataMember> Public Property Content As Byte()

    End Class

End Namespace

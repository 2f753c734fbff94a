' Adds a Path string and an integer RunEvery value to Auxiliary, both serialized; neither is
' validated here.
Imports System.Runtime.Serialization

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
Public Class WebAddress
        Inherits Auxiliary


        <DataMember> Public Property Path As String
        <DataMember> Public Property RunEvery As Integer

    End Class

End Namespace

' Describes one database connection as a description, server name, database name, a Security flag,
' a user name and a password, all exchanged as named data contract members.
Imports System.Runtime.Serialization

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
    Public Class dbConnection
        Inherits GuidBase

        <DataMember>
        Public Property Description As String
        <DataMember>
        Public Property ServerName As String
        <DataMember>
        Public Property Security As Boolean
        <DataMember>
        Public Property UserName As String
        <DataMember>
        Public Property Password As String
        <DataMember>
        Public Property [Database] As String

    End Class
End Namespace

' Stores per-table permissions for a User, with the table identified only by a name string. The
' six Allow flags are independent Booleans, so a new instance permits none of these actions until
' each flag is set.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class UserTableRight
    Inherits GuidBase

    <DataMember()> Public Property User As User
    <DataMember()> Public Property TableName As String

    <DataMember()> Public Property AllowAdd As Boolean
    <DataMember()> Public Property AllowEdit As Boolean
    <DataMember()> Public Property AllowDelete As Boolean
    <DataMember()> Public Property AllowPrint As Boolean
    <DataMember()> Public Property AllowExport As Boolean
    <DataMember()> Public Property AllowImport As Boolean
End Class
End Namespace

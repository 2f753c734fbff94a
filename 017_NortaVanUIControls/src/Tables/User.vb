' Holds a user account with its role, sign-in fields and profile data. Enabled and OnFirstLogon
' are False on a new instance.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class User
    Inherits GuidBase

    <DataMember()> Public Property Role As UserRole
    <DataMember()> Public Property Name As String
    <DataMember()> Public Property Password As String
    <DataMember()> Public Property OnFirstLogon As Boolean
    <DataMember()> Public Property FirstName As String
    <DataMember()> Public Property LastName As String
    ''' <summary>
    ''' Because Photo is a DataMember, its type must itself be serializable by the contract
    ''' serializer, or serialization fails.
    ''' </summary>
    <DataMember()> Public Property Photo As Image
    <DataMember()> Public Property eMail As String
    <DataMember()> Public Property Enabled As Boolean

End Class
End Namespace

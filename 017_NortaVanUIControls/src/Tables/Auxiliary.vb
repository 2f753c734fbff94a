' Declares serializable record types for sizes and for sign, SIP and SMS logs, SMS accounts and
' SMS campaigns. Every class carries the DataContract attribute and marks each of its properties
' as a DataMember, so a DataContract serializer reads and writes exactly these properties. Size
' adds two members to what it inherits from Auxiliary. Each other class repeats the same OID,
' Counter, Created and Updated members. SmsLog holds whole SmsAccount and SmsMessage objects, so
' serializing a log entry also serializes both of them.
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.UI.BaseObjects.Grid.Auxiliary
Imports System.Runtime.Serialization

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Size
        Inherits Auxiliary

        ''' <summary>
        ''' MobileID is a Short, so only values from -32768 to 32767 fit.
        ''' </summary>
        <DataMember>
        Public Property MobileID As Short
        <DataMember>
        Public Property RequiresDims As Boolean
    End Class

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class SignLog
        <DataMember> Public Property Port As String
        <DataMember> Public Property Invoice As String
        <DataMember> Public Property InvoiceType As String
        <DataMember> Public Property SignText As String
        <DataMember> Public Property Status As String
        <DataMember> Public Property Result As String
        ''' <summary>
        ''' OID is a Guid, and Counter is a separate Long beside it; a copy being deserialized needs
        ''' both set to match the stored record.
        ''' </summary>
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As DateTime
        <DataMember> Public Property Updated As DateTime
    End Class

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class SipLog
        <DataMember> Public Property Content As String
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As DateTime
        <DataMember> Public Property Updated As DateTime
    End Class

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class SmsAccount
        ''' <summary>
        ''' Provider and Channel use types from Core.General, so the receiving side needs the same
        ''' types to deserialize an account.
        ''' </summary>
        <DataMember> Public Property Provider As Core.General.SmsProvider
        <DataMember> Public Property Sender As String
        <DataMember> Public Property DemoMode As Boolean
        <DataMember> Public Property DemoPhones As String
        <DataMember> Public Property ApiKey As String
        <DataMember> Public Property Channel As Core.General.SmsChannel
        <DataMember> Public Property ViberSender As String
        <DataMember> Public Property DESCRIPTION As String
        <DataMember> Public Property UserName As String
        <DataMember> Public Property Password As String
        <DataMember> Public Property Enabled As Boolean
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As DateTime
        <DataMember> Public Property Updated As DateTime
    End Class

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class SmsCampain
        ''' <summary>
        ''' Channel uses the same Core.General type as SmsAccount.Channel, so a campaign and an
        ''' account can be compared directly.
        ''' </summary>
        <DataMember> Public Property Channel As Core.General.SmsChannel
        <DataMember> Public Property SmsSender As Core.General.SmsSender
        <DataMember> Public Property Message As String
        <DataMember> Public Property vMessage As String
        <DataMember> Public Property Fallback As Boolean
        <DataMember> Public Property Title As String
        <DataMember> Public Property Query As String
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As DateTime
        <DataMember> Public Property Updated As DateTime
    End Class

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class SmsLog
        ''' <summary>
        ''' Account holds the full SmsAccount rather than its OID, so every member of that account
        ''' is serialized inside each log entry.
        ''' </summary>
        <DataMember> Public Property Account As SmsAccount
        <DataMember> Public Property Request As String
        <DataMember> Public Property Result As String
        <DataMember> Public Property Message As SmsMessage
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As DateTime
        <DataMember> Public Property Updated As DateTime
    End Class

End Namespace

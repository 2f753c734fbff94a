' Data-contract record of a message tied to an appointment and customer. It carries sender, phone,
' status, account, channel and campaign references. Since it has no base class, it declares OID,
' Counter, Created and Updated itself.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class AppMessage
        <DataMember> Public Property Appointment As Appointment
        <DataMember> Public Property Sender As String
        <DataMember> Public Property Phone As String
        <DataMember> Public Property Status As SmsMsgStatus
        <DataMember> Public Property Account As SmsAccount
        <DataMember> Public Property Content As String
        ''' <summary>
        ''' vContent is a second text field beside Content, and both are serialized.
        ''' </summary>
        <DataMember> Public Property vContent As String
        <DataMember> Public Property Channel As SmsChannel
        <DataMember> Public Property Campain As Campain
        <DataMember> Public Property MessageID As String
        <DataMember> Public Property Customer As Customer
        ''' <summary>
        ''' SendDay is a DateTime, so it keeps a time part unless callers clear it.
        ''' </summary>
        <DataMember> Public Property SendDay As DateTime
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Int64
        <DataMember> Public Property Created As DateTime
        <DataMember> Public Property Updated As DateTime
    End Class
End Namespace

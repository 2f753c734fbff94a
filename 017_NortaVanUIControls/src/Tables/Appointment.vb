' Data-contract row for a customer appointment. It is placed on a Route within an HourGroup and
' ordered by Sort. It holds timing, distance, priority and delivery-address data, and cancellation
' is recorded by the Canceled flag.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Appointment
        Inherits GuidBase

        <DataMember> Public Property DoDate As DateTime
        <DataMember> Public Property Start As DateTime
        <DataMember> Public Property Finish As DateTime
        <DataMember> Public Property Customer As Customer
        <DataMember> Public Property Description As String
        <DataMember> Public Property Priority As Priorities
        <DataMember> Public Property HourGroup As HourGroup
        <DataMember> Public Property Route As Route
        <DataMember> Public Property ExtraWork As Boolean
        ''' <summary>
        ''' Sort, Group and Quantity are Int16, so each holds only -32768 to 32767.
        ''' </summary>
        <DataMember> Public Property Sort As Int16
        <DataMember> Public Property Arrival As DateTime
        <DataMember> Public Property ExtraTime As DateTime
        <DataMember> Public Property Distance As Decimal
        ''' <summary>
        ''' Duration is a DateTime, not a TimeSpan, so a length is stored as a point in time.
        ''' </summary>
        <DataMember> Public Property Duration As DateTime
        ''' <summary>
        ''' Brackets escape Group, which is also a Visual Basic query keyword.
        ''' </summary>
        <DataMember> Public Property [Group] As Int16
        <DataMember> Public Property CallBefore As Boolean
        <DataMember> Public Property Quantity As Int16
        <DataMember> Public Property Deadline As DateTime
        <DataMember> Public Property Tasks As String
        <DataMember> Public Property DeliveryAddress As Address
        <DataMember> Public Property Canceled As Boolean
    End Class

End Namespace

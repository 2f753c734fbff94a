' Serializable record tying an ATM to a Customer with a commission, start and agreement dates,
' remarks, location and a DocumentType. Every property carries DataMember, so
' DataContractSerializer writes and reads each of them, along with whatever the GuidBase contract
' adds.
Imports System.Runtime.Serialization

Namespace Tables
<CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class DeviceOwner
    Inherits GuidBase

#Region "Class Fields and Properties"
    <DataMember()>
    Public Property ATM As ATM

    <DataMember()>
    Public Property Customer As Customer

    <DataMember()>
    Public Property Commision As Decimal

    <DataMember()>
    Public Property StartDate As Date

    <DataMember()>
    Public Property AgreementDate As Date

    <DataMember()>
    Public Property Remarks As String

    ''' <summary>
    ''' Coordinates are kept as text, so any parsing or range check happens in the code that reads
    ''' them.
    ''' </summary>
    <DataMember()>
    Public Property Lat As String

    <DataMember()>
    Public Property Lon As String

    <DataMember()>
    Public Property FoundAs As String

    <DataMember()>
    Public Property xType As DocumentType

    <DataMember()>
    Public Property IncludesTax As Boolean
#End Region

#Region "Construstor and Initialization"

#End Region

End Class
End Namespace

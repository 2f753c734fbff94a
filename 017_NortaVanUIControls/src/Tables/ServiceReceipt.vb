' Serializable header of a service receipt: the accepting customer, series, number and type,
' branch, truck, payment and shipping details, tax fields and an optional parent Invoice. Unlike
' the detail classes, it declares its own OID, counter and timestamps rather than inheriting them
' from a base class.
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Orbit
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class ServiceReceipt

    <DataMember> Public Property PUBLISHED As DateTime
    <DataMember> Public Property ACCEPTER As Customer
    <DataMember> Public Property SERIE As DocumentSerie
    <DataMember> Public Property NUMBER As Long
    <DataMember> Public Property TYPE As DocumentType
    <DataMember> Public Property PRINTED As Boolean
    <DataMember> Public Property Branch As Branch
    <DataMember> Public Property eline As String
    <DataMember> Public Property InvSign As String
    <DataMember> Public Property InvText As String

    <DataMember> Public Property TaxStatus As TaxStatuses

    <DataMember> Public Property Truck As Truck
    ''' <summary>
    ''' Parent links a receipt to an Invoice, and as a reference property it may be Nothing when no
    ''' invoice applies.
    ''' </summary>
    <DataMember> Public Property Parent As Invoice
    <DataMember> Public Property PaymentMethod As PaymentMethod
    <DataMember> Public Property TaxMark As String
    <DataMember> Public Property Remarks As String
    <DataMember> Public Property ShippingMethod As ShippingMethod
    <DataMember> Public Property ShippingPurpose As ShippingPurpose

    <DataMember> Public Property OID As Guid
    <DataMember> Public Property Counter As Long
    <DataMember> Public Property Created As DateTime
    <DataMember> Public Property Updated As DateTime

    Public Sub New()
    End Sub
End Class
End Namespace

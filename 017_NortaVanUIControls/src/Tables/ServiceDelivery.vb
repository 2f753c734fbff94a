' Holds a service delivery document as a plain data contract: money amounts, document identity,
' parties and record-keeping fields. Unlike Service it extends nothing. Every property is a
' DataMember, so each is serialized under its exact name, upper-case ones included.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> <DataContract()> Public Class ServiceDelivery

    ''' <summary>
    ''' Amounts are Decimal, so sums of currency values avoid binary floating-point rounding. No
    ''' relation between them is computed or checked here, such as NetAmount being GrossAmount less
    ''' Discount, so whatever fills them must keep them consistent.
    ''' </summary>
    <DataMember()> Public Property GrossAmount As Decimal
    <DataMember()> Public Property DiscountRate As Decimal
    <DataMember()> Public Property Discount As Decimal
    <DataMember()> Public Property NetAmount As Decimal
    <DataMember()> Public Property TransFee As Decimal
    <DataMember()> Public Property OtherCharges As Decimal
    <DataMember()> Public Property PreTaxAmount As Decimal
    <DataMember()> Public Property Tax As Decimal
    <DataMember()> Public Property PayableAmount As Decimal
    <DataMember()> Public Property Deposit As Decimal
    <DataMember()> Public Property Total As Decimal

    <DataMember()> Public Property PUBLISHED As Date
    <DataMember()> Public Property ACCEPTER As Customer
    <DataMember()> Public Property SERIE As DocumentSerie
    <DataMember()> Public Property NUMBER As Long
    <DataMember()> Public Property TYPE As DocumentType
    <DataMember()> Public Property PRINTED As Boolean
    <DataMember()> Public Property Branch As Branch
    <DataMember()> Public Property eline As String
    <DataMember()> Public Property InvSign As String
    <DataMember()> Public Property InvText As String
    <DataMember()> Public Property TaxStatus As TaxStatuses
    <DataMember()> Public Property Truck As Truck
    <DataMember()> Public Property Parent As Invoice
    <DataMember()> Public Property PaymentMethod As PaymentMethod
    <DataMember()> Public Property TaxMark As String
    <DataMember()> Public Property Remarks As String
    <DataMember()> Public Property ShippingMethod As ShippingMethod
    <DataMember()> Public Property ShippingPurpose As ShippingPurpose
    <DataMember()> Public Property OID As Guid
    <DataMember()> Public Property Counter As Long
    ''' <summary>
    ''' Created and Updated are Date values, a value type, so when never assigned they hold
    ''' Date.MinValue rather than Nothing.
    ''' </summary>
    <DataMember()> Public Property Created As Date
    <DataMember()> Public Property Updated As Date

End Class
End Namespace

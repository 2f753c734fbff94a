' Holds a receipt record as a serializable data contract with no behaviour of its own. Every
' property carries DataMember, so a DataContractSerializer writes and reads each one by name.
' Properties typed as other table classes, such as Pricelist, Customer and Invoice, travel as
' nested objects inside the receipt.
Imports System.Runtime.Serialization

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Receipt
        ''' <summary>
        ''' The Decimal amounts here serialize exactly, with no floating-point rounding on the way
        ''' through.
        ''' </summary>
        <DataMember> Public Property ADVANCE As Decimal
        <DataMember> Public Property Discount As Decimal
        <DataMember> Public Property Pricelist As Pricelist
        <DataMember> Public Property AgreedPrice As Decimal
        ''' <summary>
        ''' Byte arrays are written as base64 text in XML, and a Nothing array comes out as a nil
        ''' element.
        ''' </summary>
        <DataMember> Public Property Photo As Byte()
        <DataMember> Public Property Urgent As Boolean
        <DataMember> Public Property UltraSummaries As String
        <DataMember> Public Property DeliveryAddress As Address
        ''' <summary>
        ''' Date is a value type, so an unset date is still serialized, as Date.MinValue, rather
        ''' than being left out.
        ''' </summary>
        <DataMember> Public Property AgreedDate As Date
        <DataMember> Public Property MonthOfDelivery As Short
        <DataMember> Public Property xmlDetails As Byte()
        <DataMember> Public Property PreNumbered As Boolean
        <DataMember> Public Property PUBLISHED As Date
        <DataMember> Public Property ACCEPTER As Customer
        <DataMember> Public Property SERIE As DocumentSerie
        <DataMember> Public Property NUMBER As Long
        <DataMember> Public Property TYPE As DocumentType
        <DataMember> Public Property PRINTED As Boolean
        <DataMember> Public Property Branch As Branch
        <DataMember> Public Property eline As String
        <DataMember> Public Property InvSign As String
        <DataMember> Public Property InvText As String
        <DataMember> Public Property TaxStatus As NortaVan.Core.General.TaxStatuses
        <DataMember> Public Property Truck As Truck
        <DataMember> Public Property Parent As Invoice
        <DataMember> Public Property PaymentMethod As PaymentMethod
        <DataMember> Public Property TaxMark As String
        <DataMember> Public Property Remarks As String
        <DataMember> Public Property ShippingMethod As ShippingMethod
        <DataMember> Public Property ShippingPurpose As ShippingPurpose
        ''' <summary>
        ''' Receipt inherits no base class, so it declares its own identity, counter and timestamp
        ''' members here.
        ''' </summary>
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As Date
        <DataMember> Public Property Updated As Date
    End Class
End Namespace

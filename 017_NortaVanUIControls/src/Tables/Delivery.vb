' Holds the amounts, numbering, parties, shipping details and bookkeeping fields of a single
' delivery document so they can be passed as a data contract. Every property is an auto-property
' marked DataMember, so DataContractSerializer carries each one under its property name. No value
' is computed or checked here, so related amounts such as GrossAmount, NetAmount and Total stay
' exactly as the caller set them.
#Region " Imports "

Imports System.Runtime.Serialization
Imports NortaVan.Data.PersistentObjects

#End Region

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Delivery

#Region "Properties"

        ''' <summary>
        ''' Decimal amounts start at zero until assigned, so an unset amount is serialized as 0
        ''' rather than left out.
        ''' </summary>
        <DataMember>
        Public Property GrossAmount As Decimal

        <DataMember>
        Public Property DiscountRate As Decimal

        <DataMember>
        Public Property Discount As Decimal

        <DataMember>
        Public Property NetAmount As Decimal

        <DataMember>
        Public Property TransFee As Decimal

        <DataMember>
        Public Property OtherCharges As Decimal

        <DataMember>
        Public Property PreTaxAmount As Decimal

        <DataMember>
        Public Property Tax As Decimal

        <DataMember>
        Public Property PayableAmount As Decimal

        <DataMember>
        Public Property Deposit As Decimal

        <DataMember>
        Public Property Total As Decimal

        ''' <summary>
        ''' Reference-typed members such as Address and Customer are serialized as nested objects,
        ''' so their types must themselves be serializable by the data contract serializer.
        ''' </summary>
        <DataMember>
        Public Property [DeliveryAddress] As Address

        ''' <summary>
        ''' The square brackets only escape the identifier, so the data member name is PUBLISHED
        ''' without them; an unassigned value is serialized as DateTime.MinValue.
        ''' </summary>
        <DataMember>
        Public Property [PUBLISHED] As DateTime 'Date and time accepted the order

        <DataMember>
        Public Property [ACCEPTER] As Customer

        <DataMember>
        Public Property [SERIE] As DocumentSerie

        <DataMember>
        Public Property [NUMBER] As Long

        <DataMember>
        Public Property [TYPE] As DocumentType

        <DataMember>
        Public Property [PRINTED] As Boolean

        <DataMember>
        Public Property Branch As Branch

        <DataMember>
        Public Property [eline] As String

        <DataMember>
        Public Property [InvSign] As String

        <DataMember>
        Public Property [InvText] As String

        <DataMember>
        Public Property [TaxStatus] As NortaVan.Core.General.TaxStatuses

        <DataMember>
        Public Property [Truck] As Truck

        <DataMember>
        Public Property [Parent] As Invoice

        <DataMember>
        Public Property [PaymentMethod] As PaymentMethod

        <DataMember>
        Public Property [TaxMark] As String

        <DataMember>
        Public Property [Remarks] As String

        <DataMember>
        Public Property [ShippingMethod] As ShippingMethod

        <DataMember>
        Public Property [ShippingPurpose] As ShippingPurpose

        <DataMember>
        Public Property [OID] As Guid

        <DataMember>
        Public Property [Counter] As Long

        <DataMember>
        Public Property [Created] As DateTime

        <DataMember>
        Public Property [Updated] As DateTime

#End Region

    End Class

End Namespace

' Defines data-contract shapes for a sale document, its line items and a stored exported file. The
' classes hold only auto-implemented properties, with no behaviour, so DataContractSerializer
' reads and writes them as plain records. Sale and SaleItem reference other objects such as a
' customer, branch, invoice or item. Serializing them therefore also writes those referenced
' objects' data members.
Imports System.Runtime.Serialization
Imports DevExpress.XtraPrinting
Imports NortaVan.Core.General

Namespace Tables


    ''' <summary>
    ''' Only members marked DataMember belong to the contract, so a new property added without that
    ''' attribute will not survive serialization.
    ''' </summary>
    <DataContract()>
    Public Class Sale
        ''' <summary>
        ''' The amount fields are independent auto properties: nothing here recomputes Discount,
        ''' NetAmount, Tax or Total, so changing one leaves the others as they were.
        ''' </summary>
        <DataMember()> Public Property GrossAmount As Decimal
        <DataMember()> Public Property DiscountRate As Decimal
        <DataMember()> Public Property Discount As Decimal
        <DataMember()> Public Property NetAmount As Decimal
        <DataMember()> Public Property OtherCharges As Decimal
        <DataMember()> Public Property TransFee As Decimal
        <DataMember()> Public Property PreTaxAmount As Decimal
        <DataMember()> Public Property Tax As Decimal
        <DataMember()> Public Property PayableAmount As Decimal
        <DataMember()> Public Property Deposit As Decimal
        <DataMember()> Public Property Total As Decimal
        <DataMember()> Public Property Terms As String
        <DataMember()> Public Property DeliveryAddress As Address
        <DataMember()> Public Property PUBLISHED As Date
        <DataMember()> Public Property ACCEPTER As Customer
        <DataMember()> Public Property SERIE As DocumentSerie
        <DataMember()> Public Property NUMBER As Long
        <DataMember()> Public Property TYPE As DocumentType
        <DataMember()> Public Property PRINTED As Boolean
        <DataMember()> Public Property Branch As Branch
        <DataMember()> Public Property [eline] As String
        <DataMember()> Public Property InvSign As String
        <DataMember()> Public Property InvText As String
        <DataMember()> Public Property TaxStatus As TaxStatuses
        <DataMember()> Public Property Truck As Truck

        ''' <summary>
        ''' Parent holds an Invoice object, so a serialized Sale carries that invoice's data members
        ''' along with it.
        ''' </summary>
        <DataMember()> Public Property Parent As Invoice
        <DataMember()> Public Property PaymentMethod As PaymentMethod
        <DataMember()> Public Property TaxMark As String
        <DataMember()> Public Property Remarks As String
        <DataMember()> Public Property ShippingMethod As ShippingMethod
        <DataMember()> Public Property ShippingPurpose As ShippingPurpose
        ''' <summary>
        ''' Sale does not inherit GuidBase, so it declares its own identifier, counter and
        ''' timestamps, unlike SaleItem.
        ''' </summary>
        <DataMember()> Public Property OID As Guid
        <DataMember()> Public Property Counter As Long
        <DataMember()> Public Property Created As DateTime
        <DataMember()> Public Property Updated As DateTime

    End Class

    <DataContract()>
    Public Class SaleItem
        Inherits GuidBase

        ''' <summary>
        ''' Reference from the item to its sale; by default each serialized item writes its own copy
        ''' of the sale's data.
        ''' </summary>
        <DataMember()> Public Property Sale As Sale
        <DataMember()> Public Property Item As Item
        <DataMember()> Public Property Unit As Units
        <DataMember()> Public Property Quantity As Decimal
        <DataMember()> Public Property Price As Decimal
        <DataMember()> Public Property GrossValue As Decimal
        <DataMember()> Public Property DiscountRate As Decimal
        <DataMember()> Public Property Discount As Decimal
        <DataMember()> Public Property NetValue As Decimal
        <DataMember()> Public Property Remarks As String
        <DataMember()> Public Property Licenses As Short

    End Class

#Region "OLD Classes"
    <DataContract()>
    Public Class SavedDoc 'Αποθηκευμένο Έγγραφο
        <DataMember()> Public Property OID As Guid 'Αναγνωριστικό Εγγραφου που αποθηκεύτηκε αρχικά 
        ''' <summary>
        ''' ExportFormat comes from the DevExpress printing library and tells how the bytes in
        ''' Content are to be read.
        ''' </summary>
        <DataMember()> Public Property Format As ExportFormat 'Τύπος αρχείου
        <DataMember()> Public Property Content As Byte() 'Περιεχόμενο αρχείου

    End Class

#End Region

End Namespace

' Declares three serializable data-contract classes, each deriving from GuidBase, for invoice
' records. xxInvoice is a header holding a customer, series, number, amounts and print state.
' xxInvoiceDetail links one xxInvoice to one xInvoiceDetails entry and carries its own commission,
' remarks and tax flag. xInvoiceDetails in turn refers to an xInvoice and an Exchange.
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.BaseObjects
Imports System.Runtime.Serialization

Namespace Tables
<DataContract()>
Public Class xInvoiceDetails
    Inherits GuidBase


    <DataMember>
    Public Property xInvoice As xInvoice

    <DataMember>
    Public Property Exchange As Exchange

    <DataMember>
    Public Property CommisionPercent As Decimal
    ''' <summary>
    ''' Stored alongside CommisionPercent; no code here derives one from the other.
    ''' </summary>
    <DataMember>
    Public Property Commision As Decimal
    <DataMember>
    Public Property Remarks As String
    <DataMember>
    Public Property IncludesTax As Boolean


End Class

<DataContract()>
Public Class xxInvoice
    Inherits GuidBase

    <DataMember>
    Public Property Customer As Customer
    <DataMember>
    Public Property Published As DateTime
    <DataMember>
    Public Property PrintTime As DateTime
    <DataMember>
    Public Property Serie As DocumentSerie
    <DataMember>
    Public Property Number As Long
    <DataMember>
    Public Property Remarks As String

    <DataMember>
    Public Property Amount As Decimal
    <DataMember>
    Public Property Vat As Decimal
    <DataMember>
    Public Property Total As Decimal
    ''' <summary>
    ''' Kept as a separate flag from PrintTime, so the two are not tied together here.
    ''' </summary>
    <DataMember>
    Public Property PRINTED As Boolean

End Class

<DataContract()>
Public Class xxInvoiceDetail
    Inherits GuidBase

    <DataMember>
    Public Property xxInvoice As xxInvoice

    <DataMember>
    Public Property xInvoiceDetails As xInvoiceDetails

    <DataMember>
    Public Property CommisionPercent As Decimal
    <DataMember>
    Public Property Commision As Decimal
    <DataMember>
    Public Property Remarks As String
    <DataMember>
    Public Property IncludesTax As Boolean

End Class

End Namespace

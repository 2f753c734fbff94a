' A serializable purchase document header that holds the accepting customer, the series and
' number, the document type, tax, payment and shipping settings, and a Parent reference to an
' Invoice. Unlike the other records here, it inherits no base class, so it declares its own
' identity and timestamp members.
#Region " Imports "

Imports System.Runtime.Serialization

Imports NortaVan.Core.General

#End Region

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Purchase

#Region " Purchase "

#Region " Extra Properties "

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

#End Region

#End Region

#Region " System "

        ''' <summary>
        ''' Because Purchase has no base class, its key, counter and created and updated times are
        ''' declared here. PurchaseItem rows point back to a Purchase through their Purchase
        ''' property.
        ''' </summary>
        <DataMember()> Public Property OID As Guid

        <DataMember()> Public Property Counter As Long
        <DataMember()> Public Property Created As Date
        <DataMember()> Public Property Updated As Date

#End Region

    End Class

End Namespace

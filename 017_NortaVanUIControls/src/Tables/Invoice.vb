' Describes one invoice as a data contract record inheriting GuidBase, linking the customer,
' branch, truck, payment method, shipping choices and tax fields of a single document. Only
' properties marked DataMember are written or read by data contract serialization.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General
Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated> _
    <DataContract> _
    Public Class Invoice
        Inherits GuidBase

#Region "Public Properties"
        <DataMember> Public Property PUBLISHED As Date
        <DataMember> Public Property ACCEPTER As Customer
        <DataMember> Public Property SERIE As DocumentSerie
        ''' <summary>
        ''' NUMBER is Int64, so values beyond the Int32 range are stored without overflow.
        ''' </summary>
        <DataMember> Public Property NUMBER As Int64
        <DataMember> Public Property TYPE As DocumentType
        <DataMember> Public Property PRINTED As Boolean
        <DataMember> Public Property Branch As Branch
        <DataMember> Public Property eline As String
        <DataMember> Public Property InvSign As String
        <DataMember> Public Property InvText As String
        <DataMember> Public Property TaxStatus As TaxStatuses
        <DataMember> Public Property Truck As Truck
        ''' <summary>
        ''' Parent refers to another Invoice, so invoices can form a chain, and serializing one also
        ''' writes the invoice it points to as a nested member.
        ''' </summary>
        <DataMember> Public Property Parent As Invoice
        <DataMember> Public Property PaymentMethod As PaymentMethod
        <DataMember> Public Property TaxMark As String
        <DataMember> Public Property Remarks As String
        <DataMember> Public Property ShippingMethod As ShippingMethod
        <DataMember> Public Property ShippingPurpose As ShippingPurpose
#End Region

#Region "Constructors"
#End Region

    End Class
End Namespace

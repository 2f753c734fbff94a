' A serializable price list record. It adds a list type, a transportation charge, a discount-rules
' switch and a linked Collaborator to the members inherited from Auxiliary.
#Region " Imports "

Imports System.Runtime.Serialization
Imports NortaVan.Core.General

#End Region

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Pricelist : Inherits Auxiliary

#Region " Properties "

#Region " Configuration "

        <DataMember()> Public Property Type As PriceListType
        <DataMember()> Public Property TransportationCharge As Decimal
        <DataMember()> Public Property UseDiscountRules As Boolean
        <DataMember()> Public Property Collaborator As Collaborator

#End Region

#End Region

    End Class

End Namespace

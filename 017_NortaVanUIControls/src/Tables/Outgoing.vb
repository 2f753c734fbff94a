' Data contract pairing a Delivery with a Carpet and carrying pricing amounts: gross value,
' discount rate, discount, net value and tax scale.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class Outgoing
    Inherits GuidBase

    <DataMember>
    Public Property Delivery As NortaVan.UI.Controls.Tables.Delivery

    <DataMember>
    Public Property Carpet As NortaVan.UI.Controls.Tables.Carpet

    <DataMember>
    Public Property GrossValue As Decimal

    <DataMember>
    Public Property DiscountRate As Decimal

    <DataMember>
    Public Property Discount As Decimal

    ''' <summary>
    ''' Held as its own value; nothing in this class derives it from GrossValue and Discount.
    ''' </summary>
    <DataMember>
    Public Property NetValue As Decimal

    <DataMember>
    Public Property TaxScale As NortaVan.Core.General.TaxScales

End Class
End Namespace

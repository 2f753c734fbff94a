' Serializable line of a service delivery. It ties one service and category back to its parent
' ServiceDelivery, with pieces, quantity, unit, price, discount figures and a tax scale; its
' identity comes from GuidBase.
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Orbit
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class ServiceDeliveryDetail
    Inherits GuidBase

    <DataMember> Public Property ServiceDelivery As ServiceDelivery
    <DataMember> Public Property Category As Categorie
    <DataMember> Public Property Service As Service
    <DataMember> Public Property Pieces As Integer
    <DataMember> Public Property Quantity As Decimal
    <DataMember> Public Property Unit As Units
    <DataMember> Public Property Price As Decimal
    ''' <summary>
    ''' Gross, discount and net values are stored as given, and nothing here derives one from
    ''' another or checks that they agree.
    ''' </summary>
    <DataMember> Public Property GrossValue As Decimal
    <DataMember> Public Property DiscountRate As Decimal
    <DataMember> Public Property Discount As Decimal
    <DataMember> Public Property NetValue As Decimal
    <DataMember> Public Property Remarks As String
    <DataMember> Public Property TaxScale As TaxScales
    <DataMember> Public Property Associated As String

    Public Sub New()
    End Sub
End Class
End Namespace

' A serializable purchase line that points back to its Purchase and records the item, unit,
' quantity and price. The quantity and price are Decimal, so line amounts stay exact.
#Region " Imports "

Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Imports NortaVan.Data.BaseObjects

#End Region

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class PurchaseItem : Inherits GuidBase

#Region " Properties "

        <DataMember()> Public Property Purchase As Purchase
        <DataMember()> Public Property Item As Item
        <DataMember()> Public Property Unit As Units
        <DataMember()> Public Property Quantity As Decimal
        <DataMember()> Public Property Price As Decimal

#End Region

    End Class

End Namespace

' A serializable price entry that ties a Pricelist and a year to the criteria it applies to and
' the amounts it uses. It only carries data and has no logic of its own.
#Region " Imports "

Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Imports NortaVan.Data.BaseObjects

#End Region

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Price : Inherits GuidBase

#Region " Properties "

        <DataMember()> Public Property Pricelist As Pricelist
        <DataMember()> Public Property Year As Short

#Region " Criteria "

        ''' <summary>
        ''' The criteria are object references, so serializing a Price also writes out the
        ''' Categorie, Quality, Size and Service it points to as nested members.
        ''' </summary>
        <DataMember()> Public Property Categorie As Categorie
        <DataMember()> Public Property Quality As Quality
        <DataMember()> Public Property Size As Size
        <DataMember()> Public Property Service As Service

#End Region

#Region " General "

        <DataMember()> Public Property Unit As Units
        <DataMember()> Public Property Currency As Currencies

#End Region

#Region " Calculations "

        ''' <summary>
        ''' The Decimal type keeps exact base-10 amounts, so prices and quantities round-trip
        ''' without binary floating-point error.
        ''' </summary>
        <DataMember()> Public Property Quantity As Decimal
        <DataMember()> Public Property Value As Decimal
        <DataMember()> Public Property KeepingValue As Decimal
        <DataMember()> Public Property MinCharge As Decimal
        <DataMember()> Public Property IncludeVat As Boolean
#End Region

#End Region

    End Class

End Namespace

' Holds the settings of one service as a plain data contract extending Auxiliary, with no
' behaviour of its own. Every property carries DataMember, so DataContractSerializer writes and
' reads each one under its property name; the empty regions add nothing.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> <DataContract()> Public Class Service
    Inherits Auxiliary

#Region " Constructors "

#End Region

#Region " Public Properties "
    <DataMember()> Public Property Shortcut As String
    <DataMember()> Public Property Cleaning As Boolean
    <DataMember()> Public Property Keeping As Boolean
    <DataMember()> Public Property Repairing As Boolean
    <DataMember()> Public Property FreeOfCharge As Boolean
    <DataMember()> Public Property Replaces As String
    <DataMember()> Public Property RequiresQuantity As Boolean
    <DataMember()> Public Property ShowInLine As Boolean
    <DataMember()> Public Property TaxScale As TaxScales
    ''' <summary>
    ''' Relative has the same type as its owner, so a serialized Service carries the related Service
    ''' nested inside it, and that one may carry its own.
    ''' </summary>
    <DataMember()> Public Property Relative As Service
    <DataMember()> Public Property PlcCode As Short
    <DataMember()> Public Property ShowInBeakMenu As Boolean
    <DataMember()> Public Property MobileID As UltraServices
    <DataMember()> Public Property CategoryTypes As String
    <DataMember()> Public Property ServiceType As ServiceTypes
    <DataMember()> Public Property RequiresCategory As Boolean
    <DataMember()> Public Property UpdatePriority As UpdatePriority
    ''' <summary>
    ''' DataMemberAttribute is the full name of the same attribute as DataMember, so this property
    ''' serializes like the others.
    ''' </summary>
    <DataMemberAttribute()> Public Property CalcOrderDiscount As Boolean
    <DataMember()> Public Property exGacc_s_Code As String
    <DataMember()> Public Property exGacc_s_Description As String
    <DataMember()> Public Property exGacc_vat_Code As String
    <DataMember()> Public Property exGacc_vat_Description As String
    <DataMember()> Public Property incomeClassification As MyData.incomeClassification

#End Region

#Region " Public Functions "


#End Region

#Region " Private Functions "


#End Region


End Class

End Namespace

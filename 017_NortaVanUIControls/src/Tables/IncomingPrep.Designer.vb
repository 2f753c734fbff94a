Imports System.Runtime.Serialization
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated> _
    <DataContract> _
    Public Class IncomingPrep
#Region "Public Properies"
        <DataMember> Public Property Categorie As Categorie
        <DataMember> Public Property Size As Size
        <DataMember> Public Property Service As Service
        <DataMember> Public Property Receipt As Receipt
        <DataMember> Public Property Carpet As Carpet
        <DataMember> Public Property Discount As Decimal
        <DataMember> Public Property FixedPrice As Decimal
        <DataMember> Public Property Remarks As String
        <DataMember> Public Property TaxScale As TaxScales
#End Region

#Region "inherits SimpleNonPersistentObject"
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Int64
        <DataMember> Public Property Created As Date
        <DataMember> Public Property Updated As Date
#End Region
#Region " Constructors "

#End Region

#Region " Destructors "

#End Region


    End Class
End Namespace

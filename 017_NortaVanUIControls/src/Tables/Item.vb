' Defines Item, a data contract record inheriting GuidBase that holds an item code and description
' with its unit, price, subcategory, tax scale and MyData income and expense classifications.
Imports System.Runtime.Serialization
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Core.General

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated> _
    <DataContract> _
    Public Class Item
        Inherits GuidBase

#Region "Public Properies"
        <DataMember> Public Property Code As String
        <DataMember> Public Property Description As String
        <DataMember> Public Property Unit As Units
        ''' <summary>
        ''' Price is Decimal, so base-10 amounts such as 0.10 are held exactly rather than as binary
        ''' approximations.
        ''' </summary>
        <DataMember> Public Property Price As Decimal
        <DataMember> Public Property Terms As String
        <DataMember> Public Property ItemSubCategory As ItemSubCategory
        <DataMember> Public Property incomeClassification As MyData.incomeClassification
        <DataMember> Public Property expensesClassification As MyData.expensesClassification
        <DataMember> Public Property TaxScale As TaxScales
#End Region

#Region " Constructors "

#End Region

#Region " Destructors "

#End Region


    End Class
End Namespace

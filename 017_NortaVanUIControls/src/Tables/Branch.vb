' Declares a serializable Branch record: a data contract in which every property is marked
' DataMember, so a DataContractSerializer writes and reads all of them. It declares no logic of
' its own and adds these fields to what Auxiliary provides. Company, City, Collaborator and
' DocumentSerie are held as object references, and the remaining values are strings, a Boolean and
' a TaxStatuses value.
Imports DevExpress.Xpo
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core.General

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Branch
        Inherits Auxiliary
        <DataMember>
        Public Property Company As Company
        <DataMember()>
        Public Property Title As String
        <DataMember()>
        Public Property City As City
        <DataMember()>
        Public Property Address As String
        <DataMember()>
        Public Property AreaCode As String
        ''' <summary>
        ''' Lat and Lon are typed as String rather than a numeric type, so any parsing or range
        ''' check is left to whoever reads them.
        ''' </summary>
        <DataMember()>
        Public Property Lat As String
        <DataMember()>
        Public Property Lon As String
        <DataMember()>
        Public Property FoundAs As String
        <DataMember()>
        Public Property Phone As String
        <DataMember()>
        Public Property Fax As String
        <DataMember()>
        Public Property Collaborator As Collaborator
        <DataMember()>
        Public Property TaxStatus As TaxStatuses
        <DataMember()>
        Public Property SmsSender As String
        <DataMember()>
        Public Property ViberSender As String
        <DataMember()>
        Public Property Phone2 As String
        <DataMember()>
        Public Property Phone3 As String
        <DataMember()>
        Public Property Phone4 As String
        <DataMember()>
        Public Property UseSpecificForm As Boolean
        <DataMember()>
        Public Property DefaultSerie As DocumentSerie
    End Class
End Namespace

' Defines AppType as a data contract extending Auxiliary. It adds a related string, separate
' service document types for traders and retail, a message template, and three Boolean flags named
' for sending on insert, update or button click.
Imports NortaVan.Core.General
Imports System.Runtime.Serialization
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Namespace Tables

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract>
Public Class AppType
    Inherits Auxiliary
       
    <DataMember>
    Public Property Related As String
    <DataMember>
    Public Property ServiceDocForTraders As DocumentType
    <DataMember>
    Public Property ServiceDocForRetail As DocumentType
    <DataMember>
    Public Property Campain As MessageTemplate
    <DataMember>
    Public Property SendOnInsert As Boolean
    <DataMember>
    Public Property SendOnUpdate As Boolean
    <DataMember>
    Public Property SendOnButtonClick As Boolean
End Class
End Namespace

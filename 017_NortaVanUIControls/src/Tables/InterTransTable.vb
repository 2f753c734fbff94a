' Defines two serializable records for an internal transfer between warehouses: InterTrans holds
' the header, and each InterTransDetail points back to its InterTrans and names one Carpet. Both
' inherit GuidBase, and only members marked DataMember take part in data contract serialization.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General
Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated> _
    <DataContract> _
    Public Class InterTrans
        Inherits GuidBase
#Region "Public Properties"
        <DataMember> Public Property Published As Date
        <DataMember> Public Property Type As DocumentType
        <DataMember> Public Property Serie As DocumentSerie
        <DataMember> Public Property Number As Int64
        ''' <summary>
        ''' Source and Target are separate Warehouse references, and nothing in this class requires
        ''' them to differ.
        ''' </summary>
        <DataMember> Public Property Source As Warehouse
        <DataMember> Public Property Target As Warehouse
        <DataMember> Public Property Remarks As String
        <DataMember> Public Property PRINTED As Boolean
        <DataMember> Public Property ShippingMethod As ShippingMethod
        <DataMember> Public Property ShippingPurpose As ShippingPurpose

#End Region

    End Class

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated> _
    <DataContract> _
    Public Class InterTransDetail
        Inherits GuidBase
#Region "Public Properties"
        <DataMember> Public Property InterTrans As InterTrans
        <DataMember> Public Property Carpet As Carpet
        <DataMember> Public Property Remarks As String

#End Region

    End Class
End Namespace

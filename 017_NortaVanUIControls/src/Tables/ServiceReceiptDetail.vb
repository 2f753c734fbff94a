' Serializable line of a service receipt, naming a category, service, quantity in a unit and
' agreed price, and pointing back to its header.
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Orbit
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class ServiceReceiptDetail
    Inherits GuidBase

    ''' <summary>
    ''' Despite its name, this property holds the ServiceReceipt header, not a ServiceDelivery.
    ''' </summary>
    <DataMember> Public Property ServiceDelivery As ServiceReceipt
    <DataMember> Public Property Category As Categorie
    <DataMember> Public Property Service As Service
    <DataMember> Public Property Quantity As Decimal
    <DataMember> Public Property Unit As Units
    <DataMember> Public Property AgreededPrice As Decimal
    <DataMember> Public Property Remarks As String

    Public Sub New()
    End Sub

End Class
End Namespace

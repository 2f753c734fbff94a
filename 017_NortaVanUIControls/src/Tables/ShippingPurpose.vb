' Serializable lookup entry for a shipping purpose, adding to Auxiliary one serialized
' MyData.movePurpose code.
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Orbit
Imports NortaVan.Core.General
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class ShippingPurpose
    Inherits Auxiliary
    <DataMember> Public Property MyDataCode As MyData.movePurpose
    Public Sub New()
    End Sub
End Class
End Namespace

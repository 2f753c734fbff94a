' Serializable lookup entry for a shipping method that adds no members, so all its data comes from
' Auxiliary.
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Orbit
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class ShippingMethod
    Inherits Auxiliary

    Public Sub New()
    End Sub
End Class
End Namespace

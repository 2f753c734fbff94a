' Serializable shipment record that joins a route to a day and a string of items, with its Guid
' identity from GuidBase.
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Orbit
Imports NortaVan.Core.General

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class Shipment
    Inherits GuidBase

    <DataMember> Public Property Route As Route
    <DataMember> Public Property Day As DateTime
    ''' <summary>
    ''' Items is held as one string, not as a list of detail objects.
    ''' </summary>
    <DataMember> Public Property Items As String

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(Shipment As Guid, AppDay As Date, Items As String)
        MyBase.New()
    End Sub

End Class
End Namespace

' Partial user control that releases its designer component container on disposal and declares a
' filter-changed event plus fields for a date, an XPO collection of AppDocs, a route list and a
' unit of work.
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uc_BulkPrint
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal; during finalization managed objects
        ' are left alone, and the container can be Nothing when no designer components exist.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public Event onFilterChanged As onFilterChangedEventHandler

    Protected Day As Date
    Protected Friend Data As DevExpress.Xpo.XPCollection(Of AppDocs)

    Private Route As Route

    Private _uow As oUnitOfWork

    Private Routes As List(Of Route)

End Class

' Persists rows of the DependentItems table, each linking an owning Item to a ChildItem, where
' both are of type Item.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<oEntryMethod(EntryMethod.Item, "ChildItem", True)> _
<Persistent("DependentItems")> _
Public Class DependentItem
    Inherits GuidBase

    Private fItem As Item
    ''' <summary>
    ''' Only the owning Item takes part in the named association. ChildItem is a plain reference, so
    ''' the two links are kept separately.
    ''' </summary>
    <Association("DependentItemReferencesItem")> _
    Public Property Item() As Item
        Get
            Return fItem
        End Get
        Set(ByVal value As Item)
            SetPropertyValue("Item", fItem, value)
        End Set
    End Property

    Private fChildItem As Item
    Public Property ChildItem() As Item
        Get
            Return fChildItem
        End Get
        Set(ByVal value As Item)
            SetPropertyValue("ChildItem", fChildItem, value)
        End Set
    End Property

    ''' <summary>
    ''' The parameterless constructor binds the object to Session.DefaultSession rather than to a
    ''' session supplied by the caller.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


End Class

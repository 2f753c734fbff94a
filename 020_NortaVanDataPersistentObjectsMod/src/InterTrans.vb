' Models a transfer between two warehouses as a kind of Invoice, listing the transferred carpets
' as InterTransItem rows that belong to the transfer.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<oTableCategorie(TableCategorie.Transactional, True, False), oAllowBarCodeReader(True)> _
Public Class InterTrans
    Inherits Invoice
#Region "Declarations"
    Private fSource As Warehouse
    Private fTarget As Warehouse
#End Region
#Region "Properties"
    ''' <summary>
    ''' Source and Target are independent references, and this class does not require them to be set
    ''' or to differ.
    ''' </summary>
    Public Property Source As Warehouse
        Get
            Return fSource
        End Get
        Set(ByVal value As Warehouse)
            SetPropertyValue(Of Warehouse)("Source", fSource, value)
        End Set
    End Property

    Public Property Target As Warehouse
        Get
            Return fTarget
        End Get
        Set(ByVal value As Warehouse)
            SetPropertyValue(Of Warehouse)("Target", fTarget, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the items part of this transfer, so deleting the transfer also deletes its
    ''' items. GetCollection loads them on first access, and adding an item to the collection sets
    ''' that item's InterTrans.
    ''' </summary>
    <Association("InterTransItemReferencesInterTrans"), Aggregated>
    Public ReadOnly Property InterTransItems As XPCollection(Of InterTransItem)
        Get
            Return GetCollection(Of InterTransItem)("InterTransItems")
        End Get
    End Property
#End Region
#Region "DevExpress Generator"

    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region
End Class

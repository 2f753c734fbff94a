' Base class for helpers attached to an oIndex. It keeps only the index passed to the constructor,
' and reads everything else through that index on each access: the class metadata, the grid view,
' the page and the unit of work. Nothing else is cached.
Imports DevExpress.XtraGrid.Views.Grid

Public MustInherit Class IndexHelper
    Implements iIndexHelper

    Protected _Index As oIndex

    Public Sub New(ByVal Index As oIndex)
        _Index = Index
    End Sub

    Public ReadOnly Property Index As oIndex Implements iIndexHelper.Index
        Get
            Return _Index
        End Get
    End Property
    Public ReadOnly Property infos As DevExpress.Xpo.Metadata.XPClassInfo Implements iIndexHelper.infos
        Get
            Return Index.Infos
        End Get
    End Property

    Public ReadOnly Property View As GridView Implements iIndexHelper.View
        Get
            Return Index.GridView
        End Get
    End Property

    Public ReadOnly Property Page As IndexPage
        Get
            ' The page is cast to IndexPage, so an index whose page is of another type raises
            ' InvalidCastException here. The uow property depends on this cast as well.
            Return CType(Index.Page, IndexPage)
        End Get
    End Property

    Public ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            Return Page.uow
        End Get
    End Property

End Class

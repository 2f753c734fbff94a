' Stand-in for DevExpress.XtraEditors.GridLookUpEdit and SearchLookUpEdit: lookups whose popup lists the DataSource rows (the grid
' view of the popup, Properties.View/PopupView, is XtraGrid's GridView in its own GridControl, both made by name).
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemGridLookUpEditBase
        Inherits RepositoryItemLookUpEditBase

        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' PopupFilterMode is a plain Integer in this stub, where DevExpress declares an enum of
        ''' popup filter modes.
        ''' </summary>
        Public Property PopupFilterMode As Integer
        Public Property ShowAddNewButton As Boolean

        ''' The popup's grid view in the popup's grid control (XtraGrid's, made by name since Utils cannot reference XtraGrid).
        Private _View As Object
        Public Property View As Object
            Get
                If _View Is Nothing Then _View = Activator.CreateInstance(Type.GetType("DevExpress.XtraGrid.Views.Grid.GridView, DevExpress.XtraGrid", True))
                If _View.GridControl Is Nothing Then
                    Dim popupGrid As Object = Activator.CreateInstance(Type.GetType("DevExpress.XtraGrid.GridControl, DevExpress.XtraGrid", True))
                    popupGrid.MainView = _View
                End If
                Return _View
            End Get
            Set(value As Object)
                _View = value
            End Set
        End Property
        Public Property PopupView As Object
            Get
                Return View
            End Get
            Set(value As Object)
                View = value
            End Set
        End Property

        ''' The grid view's columns come from the data source (the view itself is XtraGrid's).
        Public Sub PopulateViewColumns()
        End Sub
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New GridLookUpEdit()
        End Function
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
        Public Property ShowClearButton As Boolean = True
        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New SearchLookUpEdit()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class GridLookUpEditBase
        Inherits LookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEditBase()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEditBase
            Get
                Return CType(MyBase.Properties, RepositoryItemGridLookUpEditBase)
            End Get
        End Property
    End Class

    Public Class GridLookUpEdit
        Inherits GridLookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
    End Class

    Public Class SearchLookUpEdit
        Inherits GridLookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSearchLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSearchLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSearchLookUpEdit)
            End Get
        End Property
    End Class

End Namespace

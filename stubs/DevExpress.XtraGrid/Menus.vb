' Stand-in for the XtraGrid menus, texts and find panel: a view's popup menu, the localizer the grid reads its texts from, and the find box.
Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Menu

    ''' A popup menu of a view.
    Public Class ViewMenu
        Inherits DXPopupMenu

        Public Sub New(view As BaseView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As BaseView

        ''' Closes the menu: the plain context menu closes by itself once an item is clicked or the user clicks away.
        Public Sub HidePopup()
        End Sub
    End Class

    ''' A popup menu of a GridView, such as the column header menu that PopupMenuShowing hands on.
    Public Class GridViewMenu
        Inherits ViewMenu

        Public Sub New(view As GridView)
            MyBase.New(view)
        End Sub

        Public Shadows ReadOnly Property View As GridView
            Get
                Return CType(MyBase.View, GridView)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Localization

    ''' The texts the stand-in shows by itself.
    Public Enum GridStringId
        FindControlFindButton
        FindControlClearButton
    End Enum

    ''' Gives the grid's texts; an application sets Active to its own subclass to translate them.
    Public Class GridLocalizer

        Private Shared _active As GridLocalizer

        Public Shared Property Active As GridLocalizer
            Get
                If _active Is Nothing Then _active = New GridLocalizer()
                Return _active
            End Get
            Set(value As GridLocalizer)
                _active = value
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As GridStringId) As String
            Select Case id
                Case GridStringId.FindControlFindButton : Return "Find"
                Case GridStringId.FindControlClearButton : Return "Clear"
            End Select
            Return id.ToString()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Controls

    ''' The find box over the rows: the text typed keeps the rows that hold it in a shown column.
    Public Class FindControl
        Inherits Panel

        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
            Dock = DockStyle.Top
            Height = 28
            FindEdit = New DevExpress.XtraEditors.TextEdit() With {.Dock = DockStyle.Fill}
            Dim clear As New Button() With {.Dock = DockStyle.Right, .AutoSize = True,
                .Text = Localization.GridLocalizer.Active.GetLocalizedString(Localization.GridStringId.FindControlClearButton)}
            AddHandler clear.Click, Sub() FindEdit.Text = ""
            AddHandler FindEdit.TextChanged, Sub() _view.FindFilterText = FindEdit.Text
            Controls.Add(FindEdit)
            Controls.Add(clear)
        End Sub

        Public ReadOnly Property FindEdit As DevExpress.XtraEditors.TextEdit
    End Class

End Namespace

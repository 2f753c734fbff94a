' Stand-in for the XtraGrid TileView and WinExplorerView: their tile settings are kept, the rows are shown plainly.
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TableLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Tile

    Public Enum TileViewLayoutMode
        [Default]
        List
        Kanban
        MultiColumn
    End Enum

    ''' One tile: the row it shows.
    Public Class TileViewItem
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub TileViewItemClickEventHandler(sender As Object, e As TileViewItemClickEventArgs)

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileViewItem
    End Class

    Public Class TileViewItemElementImageOptions
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageIndex As Integer = -1
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageSize As Size
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property Image As Image
    End Class

    ''' A text or image of the tile template, bound to a column.
    Public Class TileViewItemElement
        Public Property Column As GridColumn
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextLocation As Point
        Public Property TextVisible As Boolean = True
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public Property MaxWidth As Integer
        Public Property Width As Integer
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public ReadOnly Property Appearance As New StateAppearances()
        Public ReadOnly Property ImageOptions As New TileViewItemElementImageOptions()
    End Class

    Public Class TileViewItemElementCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileViewItemElement)

        Public Sub AddRange(elements As IEnumerable(Of TileViewItemElement))
            For Each el In elements
                Add(el)
            Next
        End Sub
    End Class

    Public Class TileViewAppearances
        Public ReadOnly Property ItemNormal As New AppearanceObject()
        Public ReadOnly Property ItemFocused As New AppearanceObject()
        Public ReadOnly Property ItemSelected As New AppearanceObject()
        Public ReadOnly Property ItemHovered As New AppearanceObject()
        Public ReadOnly Property GroupText As New AppearanceObject()
    End Class

    Public Class TileViewColumns
        Public Property GroupColumn As GridColumn
        Public Property CheckedColumn As GridColumn
        Public Property BackgroundImageColumn As GridColumn
        Public Property EnabledColumn As GridColumn
    End Class

    Public Class TileViewOptionsTiles
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property GroupTextPadding As Padding
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property HorizontalContentAlignment As HorzAlignment
        Public Property ItemBorderVisibility As TileItemBorderVisibility
        Public Property ItemPadding As Padding
        Public Property Padding As Padding
        Public Property ItemSize As Size = New Size(248, 120)
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation = Orientation.Horizontal
    End Class

    Public Class TileViewColumnDefinitions
        Inherits System.Collections.ObjectModel.Collection(Of TableColumnDefinition)
    End Class

    Public Class TileViewRowDefinitions
        Inherits System.Collections.ObjectModel.Collection(Of TableRowDefinition)
    End Class

    Public Class TileViewSpans
        Inherits System.Collections.ObjectModel.Collection(Of TableSpan)
    End Class

    ''' Rows as tiles; the stand-in keeps the tile template and shows each row as a line of its columns.
    Public Class TileView
        Inherits ColumnView
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>
        ''' These do nothing in this stub, whereas XtraGrid views defer their updates from BeginInit
        ''' until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' The tile template, table definitions, ColumnSet, OptionsTiles and Appearance are only
        ''' stored and never read in this class.
        ''' </summary>
        Public ReadOnly Property TileTemplate As New TileViewItemElementCollection()
        Public ReadOnly Property TileColumns As New TileViewColumnDefinitions()
        Public ReadOnly Property TileRows As New TileViewRowDefinitions()
        Public ReadOnly Property TileSpans As New TileViewSpans()
        Public ReadOnly Property ColumnSet As New TileViewColumns()
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles()
        Public ReadOnly Property Appearance As New TileViewAppearances()

        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemDoubleClick As TileViewItemClickEventHandler

        Protected Friend Overrides Function CreateColumn() As GridColumn
            Return New TileViewColumn()
        End Function

        Friend Overrides ReadOnly Property ShowIndicator As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overrides Function CanEdit(column As GridColumn) As Boolean
            Return False
        End Function

        Friend Overrides Sub OnUserCellClick(e As MouseEventArgs, rowHandle As Integer, column As GridColumn)
            ' Only a left click raises ItemClick here, and each click builds a fresh TileViewItem,
            ' so items from two clicks are never the same object even for one row.
            If e.Button = MouseButtons.Left Then RaiseEvent ItemClick(Me, New TileViewItemClickEventArgs(New TileViewItem(rowHandle)))
        End Sub

        Friend Overrides Sub OnUserRowDoubleClick(rowHandle As Integer)
            If IsValidRowHandle(rowHandle) Then RaiseEvent ItemDoubleClick(Me, New TileViewItemClickEventArgs(New TileViewItem(rowHandle)))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.WinExplorer

    Public Class WinExplorerViewOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class WinExplorerViewOptionsNavigation
        Public Property UseTabKey As Boolean = True
    End Class

    Public Class WinExplorerViewOptionsHtmlTemplate
        Public Property AllowContentSelection As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class WinExplorerViewStyleOptions
        Public Property ImageSize As Size
        Public Property ItemWidth As Integer
    End Class

    Public Class WinExplorerViewOptionsViewStyles
        Public ReadOnly Property Small As New WinExplorerViewStyleOptions()
        Public ReadOnly Property Medium As New WinExplorerViewStyleOptions()
        Public ReadOnly Property Large As New WinExplorerViewStyleOptions()
    End Class

    ''' Rows as explorer items; the stand-in shows them as plain rows.
    Public Class WinExplorerView
        Inherits ColumnView

        Public Shadows ReadOnly Property OptionsBehavior As New WinExplorerViewOptionsBehavior()
        Public ReadOnly Property OptionsNavigation As New WinExplorerViewOptionsNavigation()
        Public ReadOnly Property OptionsHtmlTemplate As New WinExplorerViewOptionsHtmlTemplate()
        Public ReadOnly Property OptionsViewStyles As New WinExplorerViewOptionsViewStyles()

        Friend Overrides Function CanEdit(column As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso MyBase.CanEdit(column)
        End Function
    End Class

End Namespace

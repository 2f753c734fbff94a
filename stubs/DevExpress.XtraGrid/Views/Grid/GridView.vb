' Stand-in for the XtraGrid GridView: rows and columns in a table, with the grid's own options, clicks, menus and details.
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Enum GridBestFitMode
        [Default]
        Fast
        Full
    End Enum

    Public Enum GridMenuType
        User
        Summary
        Column
        Group
        Row
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Enum GroupDrawMode
        [Default]
        Standard
        Office
    End Enum

    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)
    Public Delegate Sub RowCellClickEventHandler(sender As Object, e As RowCellClickEventArgs)
    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)
    Public Delegate Sub CustomRowCellEditEventHandler(sender As Object, e As CustomRowCellEditEventArgs)
    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menuType As GridMenuType, menu As GridViewMenu, hitInfo As GridHitInfo, point As Point)
            Me.MenuType = menuType
            Me.Menu = menu
            Me.HitInfo = hitInfo
            Me.Point = point
        End Sub
        Public ReadOnly Property MenuType As GridMenuType
        Public Property Menu As GridViewMenu
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property Point As Point
        Public Property Allow As Boolean = True
    End Class

    Public Class RowCellClickEventArgs
        Inherits RowClickEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer, column As GridColumn, cellValue As Object)
            MyBase.New(e, rowHandle, Nothing)
            Me.Column = column
            Me.CellValue = cellValue
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
    End Class

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer, hitInfo As GridHitInfo)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
            Me.HitInfo = hitInfo
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property HitInfo As GridHitInfo
        Public Property Handled As Boolean
    End Class

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, repositoryItem As RepositoryItem)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.RepositoryItem = repositoryItem
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property RepositoryItem As RepositoryItem
    End Class

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Class GridOptionsBehavior
        Inherits ColumnViewOptionsBehavior
    End Class

    Public Class GridOptionsSelection
        Inherits ColumnViewOptionsSelection
        Public Property MultiSelectMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect
        Public Property CheckBoxSelectorColumnWidth As Integer
        Public Property ShowCheckBoxSelectorInColumnHeader As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowCheckBoxSelectorInGroupRow As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowCheckBoxSelectorInPrintExport As DefaultBoolean = DefaultBoolean.Default
        Public Property UseIndicatorForSelection As Boolean = True
    End Class

    Public Class GridOptionsView
        Inherits ColumnViewOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property AllowHtmlDrawGroups As Boolean = True
        Public Property ShowVertLines As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowBands As Boolean = True
        Public Property GroupDrawMode As GroupDrawMode = GroupDrawMode.Default
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowPreview As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowRowSizing As Boolean
        Public Property AllowMergedGrouping As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowChangeColumnParent As Boolean
        Public Property AllowBandMoving As Boolean = True
        Public Property UseAdvancedCustomizationForm As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsDetail
        Public Property EnableMasterViewMode As Boolean = True
        Public Property EnableDetailToolTip As Boolean
        Public Property ShowDetailTabs As Boolean = True
        Public Property SmartDetailHeight As Boolean
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property EnableGroupRowMenu As Boolean
        Public Property ShowAddNewSummaryItem As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowAutoFilterRowItem As Boolean = True
        Public Property ShowDateTimeGroupIntervalItems As Boolean = True
        Public Property ShowGroupSortSummaryItems As Boolean = True
        Public Property ShowSplitItem As Boolean = True
        Public Property ShowGroupSummaryEditorItem As Boolean = True
        Public Property ShowSummaryItemMode As DefaultBoolean = DefaultBoolean.Default
        Public Property DialogFormBorderEffect As DevExpress.XtraEditors.FormBorderEffect
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoMoveRowFocus As Boolean = True
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseOfficePageNavigation As Boolean = True
        Public Property UseTabKey As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Inherits ColumnViewOptionsFilter
    End Class

    ''' A table of rows and columns; the column header menu, clicks and details of the rows raise its events.
    Public Class GridView
        Inherits ColumnView
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, whereas XtraGrid views hold back their
        ''' updates between the two calls and apply them at EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private ReadOnly _details As New Dictionary(Of Object, BaseView)

        Public Sub New()
            GroupSummary = New GridGroupSummaryItemCollection(Me)
        End Sub

        Public Sub New(ownerGrid As GridControl)
            Me.New()
            GridControl = ownerGrid
        End Sub

        Protected Overrides Function CreateOptionsBehavior() As ColumnViewOptionsBehavior
            Return New GridOptionsBehavior()
        End Function

        Protected Overrides Function CreateOptionsSelection() As ColumnViewOptionsSelection
            Return New GridOptionsSelection()
        End Function

        Protected Overrides Function CreateOptionsView() As ColumnViewOptionsView
            Return New GridOptionsView()
        End Function

        Public Shadows ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return CType(MyBase.OptionsBehavior, GridOptionsBehavior)
            End Get
        End Property

        Public Shadows ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return CType(MyBase.OptionsSelection, GridOptionsSelection)
            End Get
        End Property

        Public Shadows ReadOnly Property OptionsView As GridOptionsView
            Get
                Return CType(MyBase.OptionsView, GridOptionsView)
            End Get
        End Property

        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property RowHeight As Integer = -1
        Public Property DetailHeight As Integer = 350
        Public Property AutoFillColumn As GridColumn
        Public Property CustomizationFormBounds As Rectangle
        Public Property GroupPanelText As String = ""
        Public Property NewItemRowText As String = ""

        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event RowCellClick As RowCellClickEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
        Public Event CustomRowCellEditForEditing As CustomRowCellEditEventHandler
        Public Event InitNewRow As InitNewRowEventHandler

        Friend Overrides ReadOnly Property ShowFooter As Boolean
            Get
                Return OptionsView.ShowFooter
            End Get
        End Property

        Friend Overrides ReadOnly Property ShowIndicator As Boolean
            Get
                Return OptionsView.ShowIndicator
            End Get
        End Property

        Friend Overrides ReadOnly Property ShowColumnHeaders As Boolean
            Get
                Return OptionsView.ShowColumnHeaders
            End Get
        End Property

        Friend Overrides ReadOnly Property CellSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
            End Get
        End Property

        Friend Overrides Function CanEdit(column As GridColumn) As Boolean
            Return MyBase.CanEdit(column) AndAlso Not OptionsBehavior.ReadOnly
        End Function

        Friend Overrides Function GetCellEditor(rowHandle As Integer, column As GridColumn) As RepositoryItem
            Dim e As New CustomRowCellEditEventArgs(rowHandle, column, column.ColumnEdit)
            ' Both events fire on every editor lookup here, sharing one argument object, so a
            ' handler of the second sees the first one's choice. In XtraGrid,
            ' CustomRowCellEditForEditing is raised only when an in-place editor is about to open.
            RaiseEvent CustomRowCellEdit(Me, e)
            RaiseEvent CustomRowCellEditForEditing(Me, e)
            Return e.RepositoryItem
        End Function

        ''' The selected cells (rows and columns); with row selection, each cell of the selected rows.
        Public Function GetSelectedCells() As GridCell()
            Dim grid = DisplayGrid()
            If CellSelect AndAlso grid IsNot Nothing Then
                Return grid.SelectedCells.Cast(Of DataGridViewCell)().
                    Select(Function(c) New GridCell(c.RowIndex, TryCast(grid.Columns(c.ColumnIndex).Tag, GridColumn))).
                    OrderBy(Function(c) c.RowHandle).ToArray()
            End If
            Return GetSelectedRows().SelectMany(Function(h) VisibleColumns.Select(Function(c) New GridCell(h, c))).ToArray()
        End Function

        Friend Overrides Sub OnUserCellClick(e As MouseEventArgs, rowHandle As Integer, column As GridColumn)
            Dim pt = ToGridControl(e.Location)
            Dim moved As New MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta)
            Dim cellClick As New RowCellClickEventArgs(moved, rowHandle, column, GetRowCellValue(rowHandle, column))
            RaiseEvent RowCellClick(Me, cellClick)
            RaiseEvent RowClick(Me, New RowClickEventArgs(moved, rowHandle, CalcHitInfo(pt)))
        End Sub

        ''' A right click shows the menu that PopupMenuShowing gives, by what lies under the mouse.
        Friend Overrides Sub OnUserContextMenu(location As Point)
            Dim info = CalcHitInfo(location)
            Dim menuType = GridMenuType.User
            ' Only column headers and rows get their own menu type here, and only the column menu
            ' comes with items. XtraGrid also reports Summary for the footer and Group for the
            ' group panel, and fills menus for those areas.
            If info.HitTest = GridHitTest.Column Then
                menuType = GridMenuType.Column
            ElseIf info.InRow Then
                menuType = GridMenuType.Row
            End If
            Dim menu As GridViewMenu = If(menuType = GridMenuType.Column AndAlso OptionsMenu.EnableColumnMenu, New GridViewMenu(Me), Nothing)
            Dim e As New PopupMenuShowingEventArgs(menuType, menu, info, location)
            RaiseEvent PopupMenuShowing(Me, e)
            If e.Allow AndAlso e.Menu IsNot Nothing AndAlso e.Menu.Items.Count > 0 Then e.Menu.ShowPopup(GridControl, location)
        End Sub

        ''' Adds a new item to the data source and focuses its row.
        Public Sub AddNewRow()
            ' Only a source that is an IBindingList with AllowNew set gets a row; any other source
            ' returns silently with no event.
            Dim list = SourceList
            Dim bl = TryCast(list, System.ComponentModel.IBindingList)
            If bl IsNot Nothing AndAlso bl.AllowNew Then
                bl.AddNew()
            Else
                Return
            End If
            RefreshData()
            ' The new item takes handle RowCount - 1, and InitNewRow receives that handle.
            ' XtraGrid keeps a newly added row under GridControl.NewItemRowHandle until it is
            ' ended.
            FocusedRowHandle = RowCount - 1
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(FocusedRowHandle))
        End Sub

#Region "Details"

        ''' The level of the detail tree whose rows this view's rows hold.
        Private Function DetailLevel(relationIndex As Integer) As GridLevelNode
            If GridControl Is Nothing Then Return Nothing
            ' Only a top-level view reads the level tree, so any view opened as a detail can never
            ' expand rows of its own. XtraGrid supports nested detail levels.
            Dim nodes = If(ParentView Is Nothing, GridControl.LevelTree.Nodes, Nothing)
            If nodes Is Nothing OrElse relationIndex < 0 OrElse relationIndex >= nodes.Count Then Return Nothing
            Return nodes(relationIndex)
        End Function

        ''' The view that shows a master row's detail rows (the level template's columns over the row's relation).
        Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
            ' relationIndex is ignored, and each master row holds at most one detail view, whereas
            ' XtraGrid keeps a separate detail for each relation of the row.
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return Nothing
            Dim detail As BaseView = Nothing
            If _details.TryGetValue(row, detail) Then Return detail
            Return Nothing
        End Function

        Public Sub ExpandMasterRow(rowHandle As Integer, relationIndex As Integer)
            Dim row = GetRow(rowHandle)
            Dim level = DetailLevel(relationIndex)
            If row Is Nothing OrElse level Is Nothing OrElse _details.ContainsKey(row) Then Return
            Dim template = TryCast(level.LevelTemplate, GridView)
            If template Is Nothing Then Return
            Dim detail = CType(Activator.CreateInstance(template.GetType()), GridView)
            detail.Name = template.Name
            detail.Tag = template.Tag
            detail.LevelName = level.RelationName
            detail.ParentView = Me
            detail.SourceRow = row
            detail.SourceRowHandle = rowHandle
            For Each c In template.Columns
                Dim copy = detail.CreateColumn()
                copy.Name = c.Name
                copy.FieldName = c.FieldName
                copy.Caption = c.Caption
                copy.UnboundType = c.UnboundType
                copy.UnboundExpression = c.UnboundExpression
                copy.Width = c.Width
                copy.Tag = c.Tag
                detail.Columns.Add(copy)
                copy.VisibleIndex = c.VisibleIndex
            Next
            detail.SetDetailSource(GetFieldValue(row, level.RelationName))
            _details(row) = detail
            detail.GridControl = GridControl
            GridControl.RaiseViewRegistered(detail)
        End Sub

        Public Sub CollapseMasterRow(rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            Dim detail As BaseView = Nothing
            If row Is Nothing OrElse Not _details.TryGetValue(row, detail) Then Return
            _details.Remove(row)
            GridControl?.ViewCollection.Remove(detail)
            GridControl?.RaiseViewRemoved(detail)
        End Sub

        Public Function GetMasterRowExpanded(rowHandle As Integer) As Boolean
            Dim row = GetRow(rowHandle)
            Return row IsNot Nothing AndAlso _details.ContainsKey(row)
        End Function

#End Region

        Protected Friend Overrides Sub WriteLayout(root As XElement)
            ' Only ShowGroupPanel and ShowFooter are added to the base layout here, whereas the
            ' XtraGrid layout stores the view's options far more fully.
            MyBase.WriteLayout(root)
            root.Add(New XElement("OptionsView", New XAttribute("ShowGroupPanel", OptionsView.ShowGroupPanel),
                                  New XAttribute("ShowFooter", OptionsView.ShowFooter)))
        End Sub

        Protected Friend Overrides Sub ReadLayout(root As XElement)
            MyBase.ReadLayout(root)
            Dim ov = root.Element("OptionsView")
            If ov Is Nothing Then Return
            OptionsView.ShowGroupPanel = CBool(ov.Attribute("ShowGroupPanel"))
            OptionsView.ShowFooter = CBool(ov.Attribute("ShowFooter"))
        End Sub

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Name), MyBase.ToString(), Name)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Enum GridHitTest
        None
        Column
        ColumnButton
        ColumnEdge
        EmptyRow
        Row
        RowCell
        RowDetail
        RowEdge
        RowIndicator
        GroupPanel
        Footer
    End Enum

    Public Class GridHitInfo
        Public Property HitPoint As Point
        Public Property HitTest As GridHitTest = GridHitTest.None
        Public Property RowHandle As Integer = GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property View As GridView

        Friend Sub SetHit(hitTest As GridHitTest, rowHandle As Integer, column As GridColumn)
            Me.HitTest = hitTest
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub

        Public ReadOnly Property InRow As Boolean
            Get
                Return RowHandle <> GridControl.InvalidRowHandle AndAlso
                    (HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.Row OrElse HitTest = GridHitTest.RowIndicator OrElse HitTest = GridHitTest.RowDetail OrElse HitTest = GridHitTest.RowEdge)
            End Get
        End Property

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property

        Public ReadOnly Property InDataRow As Boolean
            Get
                Return InRow AndAlso RowHandle >= 0
            End Get
        End Property

        Public ReadOnly Property InGroupRow As Boolean
            Get
                Return InRow AndAlso RowHandle < 0
            End Get
        End Property

        Public ReadOnly Property InColumn As Boolean
            Get
                Return HitTest = GridHitTest.Column
            End Get
        End Property

        Public ReadOnly Property InColumnPanel As Boolean
            Get
                Return HitTest = GridHitTest.Column OrElse HitTest = GridHitTest.ColumnButton OrElse HitTest = GridHitTest.ColumnEdge
            End Get
        End Property

        Public ReadOnly Property IsValid As Boolean
            Get
                Return HitTest <> GridHitTest.None
            End Get
        End Property
    End Class

End Namespace

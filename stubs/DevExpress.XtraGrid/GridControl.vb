' Stand-in for the XtraGrid GridControl: a plain Windows Forms control that shows its data source through its main view.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Delegate Sub ViewOperationEventHandler(sender As Object, e As ViewOperationEventArgs)

    Public Class ViewOperationEventArgs
        Inherits EventArgs
        Public Sub New(view As ColumnView)
            Me.View = view
        End Sub
        Public ReadOnly Property View As ColumnView
    End Class

    ''' The views a GridControl owns: its main view and the level templates.
    Public Class ViewRepositoryCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)

        Private ReadOnly _owner As GridControl

        Friend Sub New(owner As GridControl)
            _owner = owner
        End Sub

        Public Sub AddRange(views As IEnumerable(Of BaseView))
            For Each v In views
                Add(v)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseView)
            If Contains(item) Then Return
            MyBase.InsertItem(index, item)
            If item.GridControl IsNot _owner Then item.GridControl = _owner
        End Sub
    End Class

    ''' The repository items that a GridControl's columns share.
    Public Class GridRepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)

        Public Sub AddRange(items As IEnumerable(Of RepositoryItem))
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' A level of the grid's detail tree: the relation of the master rows and the view its detail rows take.
    Public Class GridLevelNode
        Public Sub New()
            Nodes = New GridLevelNodeCollection()
        End Sub
        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As GridLevelNodeCollection
        Public ReadOnly Property IsRootLevel As Boolean
            Get
                Return RelationName = ""
            End Get
        End Property
    End Class

    Public Class GridLevelNodeCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As IEnumerable(Of GridLevelNode))
            For Each n In nodes
                Add(n)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(relationName As String) As GridLevelNode
            Get
                Return Me.FirstOrDefault(Function(n) n.RelationName = relationName)
            End Get
        End Property
    End Class

    ''' One button of the embedded navigator.
    Public Class NavigatorButton
        Inherits DevExpress.XtraEditors.NavigatorButtonBase
        Public Sub New(buttonType As DevExpress.XtraEditors.NavigatorButtonType)
            MyBase.New(buttonType)
        End Sub
        Public Property ImageIndex As Integer = -1
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property First As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.First)
        Public ReadOnly Property PrevPage As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.PrevPage)
        Public ReadOnly Property Prev As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Prev)
        Public ReadOnly Property [Next] As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Next)
        Public ReadOnly Property NextPage As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.NextPage)
        Public ReadOnly Property Last As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Last)
        Public ReadOnly Property Append As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Append)
        Public ReadOnly Property Remove As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Remove)
        Public ReadOnly Property Edit As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Edit)
        Public ReadOnly Property EndEdit As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.EndEdit)
        Public ReadOnly Property CancelEdit As New NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.CancelEdit)
        Public Property ImageList As Object

        Friend Function All() As NavigatorButton()
            Return {First, PrevPage, Prev, [Next], NextPage, Last, Append, Remove, Edit, EndEdit, CancelEdit}
        End Function
    End Class

    ''' The navigator under the grid: a strip of buttons that move the focus or add and remove rows.
    Public Class GridControlNavigator
        Inherits FlowLayoutPanel

        Private ReadOnly _owner As GridControl

        Friend Sub New(owner As GridControl)
            _owner = owner
            Dock = DockStyle.Bottom
            Height = 26
            Visible = False
        End Sub

        Public ReadOnly Property Buttons As New NavigatorButtons()

        Public Event ButtonClick As DevExpress.XtraEditors.NavigatorButtonClickEventHandler

        ''' Makes the buttons that are visible.
        Friend Sub Build()
            Controls.Clear()
            For Each b In Buttons.All().Where(Function(x) x.Visible)
                Dim nb = b
                Dim btn As New Button() With {.Text = b.ButtonType.ToString(), .AutoSize = True, .Enabled = b.Enabled, .Tag = b}
                AddHandler btn.Click, Sub() PerformClick(nb)
                Controls.Add(btn)
            Next
        End Sub

        ''' Raises ButtonClick; unless a handler marks it handled, the button moves the focus or adds or removes the focused row.
        Public Sub PerformClick(button As NavigatorButton)
            Dim e As New DevExpress.XtraEditors.NavigatorButtonClickEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            If e.Handled Then Return
            Dim view = _owner.FocusedView
            If view Is Nothing Then Return
            ' Only the First, Prev, Next, Last and Remove buttons act here. Append, PrevPage,
            ' NextPage, Edit, EndEdit and CancelEdit do nothing unless a ButtonClick handler deals
            ' with them. The XtraGrid navigator, by contrast, appends a row, moves by a page, and
            ' starts, ends or cancels editing.
            Select Case button.ButtonType
                Case DevExpress.XtraEditors.NavigatorButtonType.First : view.FocusedRowHandle = 0
                Case DevExpress.XtraEditors.NavigatorButtonType.Prev : view.FocusedRowHandle = Math.Max(0, view.FocusedRowHandle - 1)
                Case DevExpress.XtraEditors.NavigatorButtonType.Next : view.FocusedRowHandle = view.FocusedRowHandle + 1
                Case DevExpress.XtraEditors.NavigatorButtonType.Last : view.FocusedRowHandle = view.RowCount - 1
                Case DevExpress.XtraEditors.NavigatorButtonType.Remove : view.DeleteRow(view.FocusedRowHandle)
            End Select
        End Sub
    End Class

    ''' Shows its DataSource through its MainView, which paints the rows in a plain DataGridView.
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As ColumnView
        Private _initializing As Boolean
        Private _updateCount As Integer
        Private _useEmbeddedNavigator As Boolean

        Public Sub New()
            ViewCollection = New ViewRepositoryCollection(Me)
            EmbeddedNavigator = New GridControlNavigator(Me)
            Controls.Add(EmbeddedNavigator)
            Size = New Size(400, 200)
        End Sub

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
        Public ReadOnly Property LevelTree As New GridLevelNode()
        Public ReadOnly Property RepositoryItems As New GridRepositoryItemCollection()
        Public ReadOnly Property EmbeddedNavigator As GridControlNavigator
        Public Property MenuManager As Object
        ''' <summary>
        ''' This stub only stores the value and paints the same way whatever it holds, unlike
        ''' XtraGrid, where it switches the grid to DirectX rendering.
        ''' </summary>
        Public Property UseDirectXPaint As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        Public Event DataSourceChanged As EventHandler
        Public Event ViewRegistered As ViewOperationEventHandler
        Public Event ViewRemoved As ViewOperationEventHandler
        Public Event ProcessGridKey As KeyEventHandler

        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return _useEmbeddedNavigator
            End Get
            Set(value As Boolean)
                _useEmbeddedNavigator = value
                EmbeddedNavigator.Build()
                EmbeddedNavigator.Visible = value
            End Set
        End Property

        <AttributeProvider(GetType(IListSource))>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If value Is _dataSource Then Return
                _dataSource = value
                OnDataChanged()
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                OnDataChanged()
            End Set
        End Property

        Private Sub OnDataChanged()
            For Each v In ViewCollection.OfType(Of ColumnView)()
                If v.ParentView Is Nothing Then v.InvalidateData()
            Next
            If Not _initializing AndAlso _updateCount = 0 Then _mainView?.RefreshData()
        End Sub

        ''' The view that shows the rows (every view of the stand-in is a column view).
        Public Property MainView As ColumnView
            Get
                Return _mainView
            End Get
            Set(value As ColumnView)
                If value Is _mainView Then Return
                If _mainView IsNot Nothing Then
                    Dim old = _mainView.GetDisplayControl()
                    If old IsNot Nothing Then Controls.Remove(old)
                End If
                _mainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    If value.GridControl IsNot Me Then value.GridControl = Me
                    Dim ctl = value.GetDisplayControl()
                    If ctl IsNot Nothing Then
                        Controls.Add(ctl)
                        ctl.BringToFront()
                    End If
                    value.InvalidateData()
                End If
            End Set
        End Property

        ''' The view that has the focus: the main view (detail views are not shown apart).
        Public ReadOnly Property FocusedView As ColumnView
            Get
                Return _mainView
            End Get
        End Property

        ''' <summary>
        ''' This stub always returns the main view, whereas XtraGrid's DefaultView is the view
        ''' currently shown, which can be a zoomed detail view.
        ''' </summary>
        Public ReadOnly Property DefaultView As ColumnView
            Get
                Return _mainView
            End Get
        End Property

        ''' <summary>
        ''' This stub ignores pt and returns the main view, whereas XtraGrid returns the view under
        ''' the given point, which can be a detail view.
        ''' </summary>
        Public Function GetViewAt(pt As Point) As ColumnView
            Return _mainView
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            RefreshDataSource()
        End Sub

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then RefreshDataSource()
        End Sub

        ''' Reads the data source again in every view.
        Public Sub RefreshDataSource()
            For Each v In ViewCollection.OfType(Of ColumnView)()
                v.InvalidateData()
            Next
            _mainView?.RefreshData()
        End Sub

        ''' Makes the main view read its rows and columns now, before the control is shown.
        Public Sub ForceInitialize()
            Dim v = _mainView
            If v Is Nothing Then Return
            v.EnsureData()
            v.UpdateDisplay()
        End Sub

        Public Sub Initialize()
            ForceInitialize()
        End Sub

        ''' Raised by a view when it makes a detail view for a master row.
        Friend Sub RaiseViewRegistered(view As ColumnView)
            RaiseEvent ViewRegistered(Me, New ViewOperationEventArgs(view))
        End Sub

        Friend Sub RaiseViewRemoved(view As ColumnView)
            RaiseEvent ViewRemoved(Me, New ViewOperationEventArgs(view))
        End Sub

        Friend Sub RaiseProcessGridKey(e As KeyEventArgs)
            RaiseEvent ProcessGridKey(Me, e)
            If Not e.Handled Then OnKeyDown(e)
        End Sub

        Friend Sub RaiseDoubleClickFromView(e As EventArgs)
            OnDoubleClick(e)
        End Sub

        Friend Sub RaiseClickFromView(e As EventArgs)
            OnClick(e)
        End Sub

        Friend Sub RaiseGotFocusFromView(e As EventArgs)
            OnGotFocus(e)
        End Sub

        Friend Sub RaiseMouseFromView(e As MouseEventArgs, kind As MouseEventKind)
            Select Case kind
                Case MouseEventKind.Down : OnMouseDown(e)
                Case MouseEventKind.Move : OnMouseMove(e)
                Case MouseEventKind.Up : OnMouseUp(e)
            End Select
        End Sub

        Friend Sub RaiseDragFromView(e As DragEventArgs, kind As MouseEventKind)
            Select Case kind
                Case MouseEventKind.DragEnter : OnDragEnter(e)
                Case MouseEventKind.DragOver : OnDragOver(e)
                Case MouseEventKind.DragDrop : OnDragDrop(e)
            End Select
        End Sub

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                Dim ctl = _mainView?.DisplayGrid()
                If ctl IsNot Nothing Then ctl.AllowDrop = value
            End Set
        End Property

        ''' Shows the find box over the rows when the main view asks for it always to be visible.
        Protected Overrides Sub OnLoad(e As EventArgs)
            Dim view = _mainView
            If view IsNot Nothing AndAlso view.OptionsFind.AlwaysVisible AndAlso view.OptionsFind.AllowFindPanel AndAlso
               Not Controls.OfType(Of Controls.FindControl)().Any() Then
                Dim find As New Controls.FindControl(view)
                Controls.Add(find)
                find.SendToBack()
            End If
            MyBase.OnLoad(e)
        End Sub

        ''' Writes the main view's rows to an Excel workbook.
        Public Sub ExportToXlsx(filePath As String)
            Dim v = _mainView
            If v IsNot Nothing Then v.ExportToXlsx(filePath)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each v In ViewCollection.ToList()
                    v.Dispose()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

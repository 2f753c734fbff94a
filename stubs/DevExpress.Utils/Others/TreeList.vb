' Stand-in for DevExpress.XtraTreeList and DevExpress.XtraVerticalGrid.PropertyGridControl: a Windows Forms TreeView whose
' nodes keep their cell values and tags, and a Windows Forms PropertyGrid.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListColumn
        Inherits Component
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 100
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
    End Class

    Public Class TreeListBand
        Inherits Component
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property Width As Integer = 100
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
    End Class

    Public Class TreeListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListColumn)
        Public Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    Public Class TreeListNode
        Friend ReadOnly View As TreeNode

        Friend Sub New(values As Object(), tree As TreeList)
            Me.Values = values
            Me.TreeList = tree
            ' Only the first cell value becomes the visible node text. The other values are kept
            ' but no column cells are drawn, and Columns, Bands, Appearance and the Options
            ' objects change nothing on screen. DevExpress, by contrast, draws a cell for each
            ' visible column.
            View = New TreeNode(If(values IsNot Nothing AndAlso values.Length > 0, Convert.ToString(values(0)), "")) With {.Tag = Me}
        End Sub

        Public ReadOnly Property TreeList As TreeList
        Public ReadOnly Property Values As Object()
        Public Property Tag As Object

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return TryCast(View.Parent?.Tag, TreeListNode)
            End Get
        End Property

        Public ReadOnly Property Nodes As List(Of TreeListNode)
            Get
                ' A new list is built on each call, so adding to it or removing from it leaves the
                ' tree unchanged. In DevExpress, Nodes is the live child collection.
                Return View.Nodes.Cast(Of TreeNode)().Select(Function(n) CType(n.Tag, TreeListNode)).ToList()
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return View.Nodes.Count > 0
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return View.IsExpanded
            End Get
            Set(value As Boolean)
                If value Then View.Expand() Else View.Collapse()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return TreeList.Selection.Contains(Me)
            End Get
            Set(value As Boolean)
                TreeList.SetSelected(Me, value)
            End Set
        End Property

        Public Function GetValue(columnIndex As Integer) As Object
            Return If(Values IsNot Nothing AndAlso columnIndex < Values.Length, Values(columnIndex), Nothing)
        End Function

        Public Sub SetValue(columnIndex As Integer, value As Object)
            Values(columnIndex) = value
            If columnIndex = 0 Then View.Text = Convert.ToString(value)
        End Sub

        Public Function GetDisplayText(columnIndex As Integer) As String
            Return Convert.ToString(GetValue(columnIndex))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTreeList

    Public Class TreeListMultiSelection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListNode)
    End Class

    Public Class TreeListAppearanceCollection
        Public ReadOnly Property FocusedCell As New AppearanceObject()
        Public ReadOnly Property FocusedRow As New AppearanceObject()
        Public ReadOnly Property SelectedRow As New AppearanceObject()
        Public ReadOnly Property HideSelectionRow As New AppearanceObject()
        Public ReadOnly Property Row As New AppearanceObject()
        Public ReadOnly Property HeaderPanel As New AppearanceObject()
    End Class

    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class TreeListOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class TreeListOptionsView
        Public Property ShowColumns As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowRoot As Boolean = True
    End Class

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldNode As TreeListNode, node As TreeListNode)
            Me.OldNode = oldNode
            Me.Node = node
        End Sub
        Public ReadOnly Property OldNode As TreeListNode
        Public ReadOnly Property Node As TreeListNode
    End Class

    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)

    ''' A tree of nodes with cell values; a click selects (Ctrl+click adds with MultiSelect) and raises SelectionChanged.
    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize

        Private ReadOnly _selection As New TreeListMultiSelection()

        Public Sub New()
            HideSelection = False
            FullRowSelect = True
        End Sub

        Public ReadOnly Property Columns As New TreeListColumnCollection()
        Public ReadOnly Property Bands As New List(Of TreeListBand)
        Public ReadOnly Property Appearance As New TreeListAppearanceCollection()
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior()
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection()
        Public ReadOnly Property OptionsView As New TreeListOptionsView()
        Public Property KeyFieldName As String
        Public Property ParentFieldName As String
        ''' <summary>
        ''' DataSource, KeyFieldName and ParentFieldName are only stored here, and no nodes are
        ''' built from them. DevExpress fills the tree from the bound data.
        ''' </summary>
        Public Property DataSource As Object

        Public Event SelectionChanged As EventHandler
        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler

        Public ReadOnly Property Selection As TreeListMultiSelection
            Get
                Return _selection
            End Get
        End Property

        ''' <summary>
        ''' As with TreeListNode.Nodes, each call returns a fresh copy of the root nodes rather than
        ''' the live collection.
        ''' </summary>
        Public Shadows ReadOnly Property Nodes As List(Of TreeListNode)
            Get
                Return MyBase.Nodes.Cast(Of TreeNode)().Select(Function(n) CType(n.Tag, TreeListNode)).ToList()
            End Get
        End Property

        Public Property FocusedNode As TreeListNode
            Get
                Return TryCast(SelectedNode?.Tag, TreeListNode)
            End Get
            Set(value As TreeListNode)
                SelectedNode = value?.View
            End Set
        End Property

        Public Function AppendNode(nodeData As Object, parentNodeId As Integer) As TreeListNode
            ' parentNodeId is ignored and the node always goes to the root level. DevExpress
            ' appends it under the node with that id, or at the root for -1.
            Return AppendNode(nodeData, CType(Nothing, TreeListNode))
        End Function

        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode) As TreeListNode
            Dim values = TryCast(nodeData, Object())
            If values Is Nothing Then values = New Object() {nodeData}
            Dim node As New TreeListNode(values, Me)
            If parentNode Is Nothing Then MyBase.Nodes.Add(node.View) Else parentNode.View.Nodes.Add(node.View)
            Return node
        End Function

        Public Sub ClearNodes()
            MyBase.Nodes.Clear()
            _selection.Clear()
        End Sub

        Public Sub BeginUnboundLoad()
            BeginUpdate()
        End Sub

        Public Sub EndUnboundLoad()
            EndUpdate()
        End Sub

        Friend Sub SetSelected(node As TreeListNode, value As Boolean)
            If value AndAlso Not _selection.Contains(node) Then
                If Not OptionsSelection.MultiSelect Then _selection.Clear()
                _selection.Add(node)
            ElseIf Not value Then
                _selection.Remove(node)
            End If
            PaintSelection()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub PaintSelection()
            For Each n In AllNodes(MyBase.Nodes)
                Dim tn = CType(n.Tag, TreeListNode)
                n.BackColor = If(_selection.Contains(tn) AndAlso tn IsNot FocusedNode, SystemColors.Highlight, Color.Empty)
                n.ForeColor = If(_selection.Contains(tn) AndAlso tn IsNot FocusedNode, SystemColors.HighlightText, Color.Empty)
            Next
        End Sub

        Private Iterator Function AllNodes(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
            For Each n As TreeNode In nodes
                Yield n
                For Each c In AllNodes(n.Nodes)
                    Yield c
                Next
            Next
        End Function

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            Dim node = TryCast(e.Node?.Tag, TreeListNode)
            If node Is Nothing Then Return
            If Not (OptionsSelection.MultiSelect AndAlso (ModifierKeys And Keys.Control) = Keys.Control) Then _selection.Clear()
            If Not _selection.Contains(node) Then _selection.Add(node)
            PaintSelection()
            ' OldNode is always Nothing here, while DevExpress passes the node that was focused
            ' before.
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(Nothing, node))
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid

    Public Class PropertyGridControl
        Inherits PropertyGrid
        Implements ISupportInitialize

        ''' <summary>
        ''' This value is only stored. The underlying Windows Forms PropertyGrid lists the
        ''' properties of SelectedObject whatever this holds.
        ''' </summary>
        Public Property AutoGenerateRows As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

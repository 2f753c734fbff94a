' Shows a grid view's structure as a tree and lets the user edit each part in a PropertyGrid. Tree
' nodes are built from one view, or from every view of a GridControl. Each node's Tag holds the
' live grid object it stands for, so property edits apply straight to the grid. Selecting nodes
' passes their tags to the PropertyGrid. The bar buttons add bands or unbound columns, or remove a
' column, and append matching tree nodes, while caption edits are written back to the node text.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Public Class frmGridProperties

    ''' <summary>
    ''' The view given to the constructor, typed Object; its type decides whether the add button
    ''' creates bands, and Delete removes columns from it through late binding.
    ''' </summary>
    Private view As Object

#Region " Constructor "

    Public Sub New(ByVal view As Object, ByVal parent As Form)
        InitializeComponent()

        Me.view = view

        ' Initailizing the PropertyTree
        InitializeTree(view)
    End Sub

#End Region

#Region " Initialize "

    ''' <summary>
    ''' Builds a root node for the view's grid control and one node for the view. A banded view then
    ''' gets band nodes with their column nodes, and a plain grid view gets column nodes directly;
    ''' other view types get only the view node. GridControl and ViewCaption are read late-bound
    ''' because the parameter is Object.
    ''' </summary>
    Private Sub InitializeTree(ByVal View As Object)
        Dim rootNode As TreeListNode = Me.dx_tree.AppendNode(New Object() {"Πίνακας"}, -1)
        rootNode.Tag = View.GridControl
        Dim node As TreeListNode = Nothing
        Dim bandNode As TreeListNode = Nothing
        Dim colNode As TreeListNode = Nothing

        node = Me.dx_tree.AppendNode(New Object() {View.ViewCaption}, rootNode)
        node.Tag = View


        If TypeOf View Is BandedGridView Then
            ' A banded view with no bands gets a band named "MainBand" added to the view itself,
            ' so the tree has a band node to add columns under.
            If DirectCast(View, BandedGridView).Bands.Count = 0 Then
                With (CType(View, BandedGridView))
                    .Bands.Add(New GridBand() With {.Name = "MainBand"})
                End With
            End If

            'ADD BANDS
            For Each band As GridBand In DirectCast(View, BandedGridView).Bands
                bandNode = Me.dx_tree.AppendNode(New Object() {band.Caption}, node)
                bandNode.Tag = band

                'ADD COLUMNS
                For Each col As BandedGridColumn In band.Columns

                    colNode = Me.dx_tree.AppendNode(New Object() {col.Caption}, bandNode)
                    colNode.Tag = col

                Next
            Next

        ElseIf TypeOf View Is GridView Then

            'ADD COLUMNS
            For Each col As GridColumn In DirectCast(View, GridView).Columns

                ' Plain columns show as "FieldName <Caption>", e.g. field Price with caption Total
                ' gives "Price <Total>"; banded columns show only their caption.
                colNode = Me.dx_tree.AppendNode(New Object() {String.Format("{0} <{1}>", col.FieldName, col.Caption)}, node)
                colNode.Tag = col

            Next

        End If


    End Sub

    ''' <summary>
    ''' Same layout as the Object overload, but it walks each view in the control's ViewCollection,
    ''' all under the one root node.
    ''' </summary>
    Private Sub InitializeTree(ByVal GridControl As GridControl)
        Dim rootNode As TreeListNode = Me.dx_tree.AppendNode(New Object() {"Πίνακας"}, -1)
        rootNode.Tag = GridControl
        Dim node As TreeListNode = Nothing
        Dim bandNode As TreeListNode = Nothing
        Dim colNode As TreeListNode = Nothing


        For Each v As DevExpress.XtraGrid.Views.Base.BaseView In GridControl.ViewCollection
            node = Me.dx_tree.AppendNode(New Object() {v.ViewCaption}, rootNode)
            node.Tag = v

            If TypeOf v Is BandedGridView Then
                If DirectCast(v, BandedGridView).Bands.Count = 0 Then
                    With (CType(v, BandedGridView))
                        .Bands.Add(New GridBand() With {.Name = "MainBand"})
                    End With
                End If

                'ADD BANDS
                For Each band As GridBand In DirectCast(v, BandedGridView).Bands
                    bandNode = Me.dx_tree.AppendNode(New Object() {band.Caption}, node)
                    bandNode.Tag = band

                    'ADD COLUMNS
                    For Each col As BandedGridColumn In band.Columns

                        colNode = Me.dx_tree.AppendNode(New Object() {col.Caption}, bandNode)
                        colNode.Tag = col

                    Next
                Next

            ElseIf TypeOf v Is GridView Then

                'ADD COLUMNS
                For Each col As GridColumn In DirectCast(v, GridView).Columns

                    colNode = Me.dx_tree.AppendNode(New Object() {String.Format("{0} <{1}>", col.FieldName, col.Caption)}, node)
                    colNode.Tag = col

                Next

            End If
        Next

    End Sub

#End Region

#Region " Private Procedures "

    Private Sub dx_tree_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dx_tree.SelectionChanged
        Try
            ' With nothing selected, the PropertyGrid keeps its previous objects; any exception
            ' during the update is caught and ignored.
            If Me.dx_tree.Selection.Count > 0 Then
                Me.PropertyGrid1.SelectedObjects = Me.SelectedObject(Me.dx_tree.Selection)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Private Properties "
    ''' <summary>
    ''' Returns the Tag of each selected node so that several selected objects can be edited
    ''' together in the PropertyGrid.
    ''' </summary>
    Private ReadOnly Property SelectedObject(ByVal RelObject As TreeListMultiSelection) As Object()
        Get
            Dim objects As ArrayList = New ArrayList()
            For Each node As TreeListNode In RelObject

                Dim o As Object = node.Tag()
                Dim w As Object = o

                'Objects Add.
                objects.Add(w)

            Next

            Return objects.ToArray()
        End Get
    End Property
#End Region

#Region " Properties "

#Region " BarButtons "

    Private Sub dx_bmi_NewColumn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles dx_bmi_NewColumn.ItemClick
        ' Branches are tried in order: a banded view's node gets a new band, a band node gets a
        ' new column, and any other single selected view node gets a plain column. Selecting each
        ' new node moves the PropertyGrid to the new object.
        If TypeOf Me.view Is BandedGridView AndAlso TypeOf Me.dx_tree.Selection(0).Tag Is BandedGridView Then
            Dim BandView As BandedGridView = DirectCast(Me.dx_tree.Selection(0).Tag, BandedGridView)
            Dim band As New GridBand
            BandView.Bands.Add(band)

            If Not band Is Nothing Then
                Dim node As TreeListNode = Me.dx_tree.AppendNode(New Object() {band.Caption}, Me.dx_tree.Selection(0))
                node.Tag = band
                node.Selected = True
            End If

        ElseIf TypeOf Me.view Is BandedGridView AndAlso TypeOf Me.dx_tree.Selection(0).Tag Is GridBand Then
            Dim band As GridBand = DirectCast(Me.dx_tree.Selection(0).Tag, GridBand)

            ' A fresh GUID as field name will not match an existing column, so a String unbound
            ' column is created; it is then placed in the selected band.
            Dim col As BandedGridColumn = Me.CreateUnboundColumn(DirectCast(Me.view, BandedGridView), Guid.NewGuid.ToString, DevExpress.Data.UnboundColumnType.String)
            band.Columns.Add(col)
            If Not col Is Nothing Then
                Dim node As TreeListNode = Me.dx_tree.AppendNode(New Object() {col.Caption}, Me.dx_tree.Selection(0))
                node.Tag = col
                node.Selected = True
            End If

        ElseIf Me.dx_tree.Selection.Count = 1 AndAlso TypeOf Me.dx_tree.Selection(0).Tag Is DevExpress.XtraGrid.Views.Base.BaseView Then
            ' Any BaseView tag reaching this branch is cast to GridView.
            Dim gridView As GridView = DirectCast(Me.dx_tree.Selection(0).Tag, GridView)
            Dim col As GridColumn = Me.CreateUnboundColumn(gridView, Guid.NewGuid.ToString, DevExpress.Data.UnboundColumnType.String)
            If Not col Is Nothing Then
                Dim node As TreeListNode = Me.dx_tree.AppendNode(New Object() {col.Caption}, Me.dx_tree.Selection(0))
                node.Tag = col
                node.Selected = True
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Adds an unbound column with the given field name and type, or returns Nothing when that
    ''' field name already exists; callers check for Nothing before adding a node.
    ''' </summary>
    Public Function CreateUnboundColumn(ByVal View As GridView, ByVal Field As String, ByVal ColumnType As DevExpress.Data.UnboundColumnType) As GridColumn
        Dim col As GridColumn = Nothing
        If View.Columns.ColumnByFieldName(Field) Is Nothing Then
            col = View.Columns.AddField(Field)
            With col
                .UnboundType = ColumnType
            End With
        End If
        Return col
    End Function
    ''' <summary>
    ''' Banded counterpart: the column comes from the banded view's collection and is cast back to
    ''' BandedGridColumn, with the same Nothing result on a duplicate name.
    ''' </summary>
    Public Function CreateUnboundColumn(ByVal View As BandedGridView, ByVal Field As String, ByVal ColumnType As DevExpress.Data.UnboundColumnType) As BandedGridColumn
        Dim col As GridColumn = Nothing
        If View.Columns.ColumnByFieldName(Field) Is Nothing Then
            col = View.Columns.AddField(Field)
            With CType(col, BandedGridColumn)
                .UnboundType = ColumnType
            End With
        End If
        Return CType(col, BandedGridColumn)
    End Function

    Private Sub PropertyGrid1_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrid1.PropertyValueChanged
        ' Only caption changes are mirrored into the tree. BandedGridColumn derives from
        ' GridColumn, so an edited banded column's node also switches to the "FieldName <Caption>"
        ' form.
        Select Case e.ChangedItem.Label
            Case "Caption"
                If TypeOf Me.PropertyGrid1.SelectedObject Is GridColumn Then
                    Dim Column As GridColumn = DirectCast(Me.PropertyGrid1.SelectedObject, GridColumn)
                    ' The focused node is the one whose text is updated.
                    Me.dx_tree.FocusedNode.SetValue(0, String.Format("{0} <{1}>", Column.FieldName, Column.Caption))
                End If
        End Select
    End Sub

    Private Sub dx_bmi_Delete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles dx_bmi_Delete.ItemClick
        If Me.dx_tree.Selection.Count = 1 AndAlso TypeOf Me.dx_tree.Selection(0).Tag Is GridColumn Then
            Dim col As GridColumn = DirectCast(Me.dx_tree.Selection(0).Tag, GridColumn)
            ' The column is removed from the stored view; its node is then dropped from the
            ' selection but stays in the tree.
            Me.view.Columns.Remove(col)
            Me.dx_tree.Selection.Remove(Me.dx_tree.Selection(0))
        End If

    End Sub

#End Region

End Class

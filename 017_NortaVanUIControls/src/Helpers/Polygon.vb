' Lets a polygon record be drawn and edited on a map inside its record editor, as a helper tied to
' the Polygon model. The constructor finds the first map control in the editor's layout and turns
' on its editor panel. It then subscribes the handlers, but only when a map was found. Once
' bindings are applied, the record's WKT Shape is parsed as a SRID 4326 geography and placed in
' the storage behind the active layer. A second layer is added that shows every other polygon
' greyed out and not selectable. Creating and editing shapes on the map writes title, colours and
' the exported WKT back to the record.
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects

Namespace Helpers

    <oHelperInfos(GetType(Model.Polygon))>
    Public Class Polygon
        Inherits RecordEditorHelper

        ''' <summary>
        ''' Set by the constructor; stays Nothing when the layout hosts no map control, in which
        ''' case no handlers are attached.
        ''' </summary>
        Private map As oMapControl = Nothing
        ''' <summary>
        ''' Holds at most one item, the shape of the record being edited; declared WithEvents so its
        ''' DataChanged event reaches adapter_DataChanged.
        ''' </summary>
        Private WithEvents adapter As New DevExpress.XtraMap.SqlGeometryItemStorage

        Public Sub New(ByVal Editor As oRecordEditor)
            MyBase.New(Editor)

            ' Walks the layout items and takes the control of the first LayoutControlItem hosting
            ' an oMapControl; FirstOrDefault yields Nothing when there is none.
            map = CType(Editor.LayoutControl.Items.Where(Function(o) TypeOf o Is DevExpress.XtraLayout.LayoutControlItem AndAlso TypeOf CType(o, DevExpress.XtraLayout.LayoutControlItem).Control Is oMapControl).Select(Function(o) CType(o, DevExpress.XtraLayout.LayoutControlItem).Control).FirstOrDefault(), oMapControl)

            If Not Equals(map, Nothing) Then

                With map
                    .Initialize(False)
                    Dim dir As DevExpress.XtraMap.ElementSelectionMode

                    dir = DevExpress.XtraMap.ElementSelectionMode.Extended

                    .SelectionMode = dir
                    With .MapEditor
                        ' The editor panel is what lets the user draw and reshape items on the
                        ' map.
                        .ShowEditorPanel = True
                        With .PanelOptions

                        End With
                    End With
                End With

                ' Creating gives a new shape its title and colours, editing copies the geometry
                ' back into Shape, and the two DataLoaded handlers style the loaded items.
                AddHandler map.MapEditor.MapItemCreating, AddressOf OnMapItemCreating
                AddHandler map.MapEditor.MapItemEditing, AddressOf OnMapItemEditing
                AddHandler map.MapEditor.MapItemEdited, AddressOf OnMapItemEdited
                AddHandler Editor.OnBindingsApplied, AddressOf OnBindingsApplied
                ' Fires after OnBindingsApplied assigns the adapter as the active layer's data,
                ' which is when the edited shape gets its colours and caption.
                AddHandler map.MapEditor.ActiveLayer.DataLoaded, AddressOf Polygons_DataLoaded

            End If

        End Sub

        ''' <summary>
        ''' Runs once the editor has bound its record. If the parsed geography is Null, no item is
        ''' added and the active layer starts empty, ready for a new shape. The other polygons'
        ''' layer is appended after the record's own layer is set up.
        ''' </summary>
        Public Sub OnBindingsApplied()

            Dim tmp As String = CType(Editor.Datasource, Model.Polygon).Shape

            ' Id 0 is passed for the current record, while the other polygons use their Counter;
            ' the text is read as WKT in SRID 4326.
            Dim data = New Data(0, Microsoft.SqlServer.Types.SqlGeography.STGeomFromText(New System.Data.SqlTypes.SqlChars(New System.Data.SqlTypes.SqlString(tmp)), 4326))

            If Not data.Geo1.IsNull Then Dim key = adapter.Items.Add(data.Geo1Item)

            With CType(map.MapEditor.ActiveLayer, DevExpress.XtraMap.VectorItemsLayer)
                .ShapeTitlesPattern = "{NAME}"
                .Data = adapter
            End With

            ' OtherPolygons is built lazily, so the query for the neighbouring polygons runs on
            ' the first call here.
            map.Layers.Add(OtherPolygons)

        End Sub

        ''' <summary>
        ''' Cache for the lazily built layer of the other polygons.
        ''' </summary>
        Private _OtherPolygons As DevExpress.XtraMap.VectorItemsLayer
        Public ReadOnly Property OtherPolygons As DevExpress.XtraMap.VectorItemsLayer
            Get
                If _OtherPolygons Is Nothing Then
                    _OtherPolygons = New DevExpress.XtraMap.VectorItemsLayer
                    With _OtherPolygons
                        .ZIndex = 80
                        .ShapeTitlesPattern = "{NAME}"
                        ' Neighbours are shown for reference only: they cannot be selected or
                        ' highlighted, so they cannot be confused with the shape being edited.
                        .EnableSelection = False
                        .EnableHighlighting = False
                    End With
                    Dim Adapter As New DevExpress.XtraMap.SqlGeometryItemStorage

                    ' Loads every Polygon through XPO in UoW and materialises them with ToList.
                    ' Records whose OID equals the default value are left out, and so is the
                    ' record in the editor, so it is not drawn twice.
                    For Each utl In (From o In New DevExpress.Xpo.XPQuery(Of Model.Polygon)(UoW) Where o.OID <> Nothing AndAlso o.OID <> CType(Editor.Datasource, Model.Polygon).OID Select o).ToList

                        Dim tmp As String = utl.Shape
                        Dim data = New Data(utl.Counter, Microsoft.SqlServer.Types.SqlGeography.STGeomFromText(New System.Data.SqlTypes.SqlChars(New System.Data.SqlTypes.SqlString(tmp)), 4326))

                        If Not data.Geo1.IsNull Then Dim key = Adapter.Items.Add(data.Geo1Item)

                    Next

                    ' The storage is attached only after all items are added, so the layer loads
                    ' them in one pass and raises DataLoaded.
                    _OtherPolygons.Data = Adapter

                    AddHandler _OtherPolygons.DataLoaded, AddressOf OtherPolygons_DataLoaded

                End If

                Return _OtherPolygons

            End Get
        End Property

        ''' <summary>
        ''' Alpha 80 of 255 gives the fill about 31% opacity; stroke alpha 0 makes the outline
        ''' invisible, so the width of 2 does not show.
        ''' </summary>
        Private Sub OtherPolygons_DataLoaded(ByVal sender As Object, ByVal e As DevExpress.XtraMap.DataLoadedEventArgs)

            With CType(e, DevExpress.XtraMap.MapItemsLoadedEventArgs)

                If .Items.Count > 0 Then
                    For Each i In .Items
                        i.Fill = Color.FromArgb(80, Color.Gray)
                        i.Stroke = Color.FromArgb(0, Color.Black)
                        i.StrokeWidth = 2
                    Next
                End If

            End With

        End Sub

        ''' <summary>
        ''' Only the first item is styled, because the storage holds at most the one shape of the
        ''' edited record.
        ''' </summary>
        Private Sub Polygons_DataLoaded(ByVal sender As Object, ByVal e As DevExpress.XtraMap.DataLoadedEventArgs)
            With CType(e, DevExpress.XtraMap.MapItemsLoadedEventArgs)

                If .Items.Count > 0 Then
                    ApplyColors(.Items(0))
                    ApplyCaption(.Items(0))
                End If

            End With
        End Sub

        ''' <summary>
        ''' Pairs an id with a geography. Geo1Item turns Geo1 into a map item on demand.
        ''' </summary>
        Public Class Data
            Public Sub New(ByVal id As Integer, ByVal geo As Microsoft.SqlServer.Types.SqlGeography)
                Me.Id = id
                Geo1 = geo
            End Sub
            Public Property Tag As Object
            Public Property Id As Integer
            Public Property Geo1 As Microsoft.SqlServer.Types.SqlGeography
            Public Property Geo1Item As DevExpress.XtraMap.SqlGeometryItem
                Get
                    ' Builds a new item on every read from the WKT that SqlGeography.ToString
                    ' returns, again in SRID 4326.
                    Return New DevExpress.XtraMap.SqlGeometryItem(Geo1.ToString, 4326)
                End Get
                Set(value As DevExpress.XtraMap.SqlGeometryItem)

                End Set
            End Property
            Public Property Geo2 As Microsoft.SqlServer.Types.SqlGeography
        End Class

        ''' <summary>
        ''' Gives a freshly drawn shape the record's DESCRIPTION as its title and the record's
        ''' colours before it appears.
        ''' </summary>
        Private Sub OnMapItemCreating(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemCreatingEventArgs)

            With CType(e.Item, DevExpress.XtraMap.MapShape)

                ' {Title} resolves to the attribute named Title added just below.
                .TitleOptions.Pattern = "{Title}"

                With .Attributes
                    Dim at As New DevExpress.XtraMap.MapItemAttribute
                    With at
                        .Name = "Title"
                        .Value = CType(Editor.Datasource, Model.Polygon).DESCRIPTION
                    End With
                    .Add(at)
                End With

            End With

            ApplyColors(e.Item)

        End Sub

        Private Sub OnMapItemEditing(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemEditingEventArgs)

            ' The hit item must be a MapPath, since any other item type makes the cast throw; its
            ' WKT export replaces the record's Shape, so the edited outline is what gets saved.
            CType(Editor.Datasource, Model.Polygon).Shape = CType(CType(e.AdditionalInfo, DevExpress.XtraMap.EditableItemHitInfo).Item, DevExpress.XtraMap.MapPath).ExportToWkt

        End Sub

        Private Sub OnMapItemEdited(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemEditedEventArgs)

            Select Case e.Action
                Case DevExpress.XtraMap.MapEditorAction.Modify

            End Select

        End Sub

        ''' <summary>
        ''' COLOR is read as a packed ARGB integer; for example &amp;H80FF0000 gives alpha 128 and
        ''' pure red, i.e. half-transparent red. The stroke is always grey at alpha 120.
        ''' </summary>
        Private Sub ApplyColors(ByVal item As DevExpress.XtraMap.MapItem)

            If Not Equals(Editor.Datasource, Nothing) AndAlso Not Equals(CType(Editor.Datasource, Model.Polygon).COLOR, Nothing) Then
                item.Fill = System.Drawing.Color.FromArgb(CType(Editor.Datasource, Model.Polygon).COLOR)
                item.Stroke = System.Drawing.Color.FromArgb(120, Color.Gray)
            End If

        End Sub

        ''' <summary>
        ''' Sets the same Title attribute as OnMapItemCreating, but only when the record has a
        ''' DESCRIPTION.
        ''' </summary>
        Private Sub ApplyCaption(ByVal item As DevExpress.XtraMap.MapItem)

            If Not Equals(Editor.Datasource, Nothing) AndAlso Not Equals(CType(Editor.Datasource, Model.Polygon).DESCRIPTION, Nothing) Then
                With CType(item, DevExpress.XtraMap.MapShape)

                    .TitleOptions.Pattern = "{Title}"

                    With .Attributes
                        Dim at As New DevExpress.XtraMap.MapItemAttribute
                        With at
                            .Name = "Title"
                            .Value = CType(Editor.Datasource, Model.Polygon).DESCRIPTION
                        End With
                        .Add(at)
                    End With

                End With
            End If
        End Sub

        Private Sub adapter_DataChanged(ByVal sender As Object, ByVal e As DevExpress.XtraMap.DataAdapterChangedEventArgs) Handles adapter.DataChanged

            Select Case e.UpdateType

                Case DevExpress.XtraMap.MapUpdateType.Insert

            End Select

        End Sub

    End Class

End Namespace

' Hosts a DevExpress map page where the user opens a .shp file, views its polygons in one vector
' layer and saves chosen polygons as Polygon records. The constructor reads the Map property,
' which builds the map control, registers the open-file action and hooks shape drawing.
' OpenShapeFileFunction stores the path and z-index, ReloadShapeFile and ShapeFile build the layer
' and its adapter, and the layer is then added to the map. Polygons are saved by double-clicking
' an item, or through the EpilogiPoligonwn button for every selected item. Each save goes through
' the shared lazily created unit of work. FindCentroid and PolygonArea are standalone geometry
' helpers.
Imports System.Runtime.InteropServices.WindowsRuntime
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraBars.Ribbon.Customization
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.ButtonPanel
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.Base
Imports DevExpress.XtraMap
Imports MapControl = DevExpress.XtraMap.MapControl


Public Class FindPolygons
    Inherits Page

    Dim SourceRow As Object
    Public OnSaveRecord As EditorPage.DoAfter
    Public OnCancel As EditorPage.DoAfter
    Private _uow As Data.BaseObjects.oUnitOfWork
    ''' <summary>
    ''' Created on first access and then reused, so every save on this page goes through the same
    ''' unit of work.
    ''' </summary>
    Protected Friend ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then
                _uow = Data.Controler.dbHelper.NewUnitOfWork()
            End If
            Return _uow
        End Get
    End Property

    Public Sub New()
        MyBase.New(UIHelper.Manager.Container)

        Name = "FindPolygons"
        Subtitle = "Εύρεση πολυγώνου"
        ' Reading Me.Map here builds the map control and adds the load-file action, so the map
        ' becomes this document's content.
        Document = UIHelper.Manager.View.AddDocument(Me.Map)
        InitializeButtons()
        ' The page registers itself as a content container so the view can navigate to it.
        CType(UIHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)

    End Sub



    Private WithEvents _Map As oMapControl
    Public ReadOnly Property Map() As oMapControl
        Get
            If _Map Is Nothing Then
                _Map = New oMapControl()
                ' Runs only inside the Nothing check, so the action is added once per page.
                Actions.Add(LoadFileAction)
                ' BeginInit and EndInit bracket all configuration so the control applies the
                ' settings together.
                _Map.BeginInit()

                With _Map
                    .Dock = DockStyle.Fill
                    .SelectionMode = DevExpress.XtraMap.ElementSelectionMode.Multiple
                    .Initialize(False)
                    ' Shapes drawn with the map editor pass through OnMapItemCreating before they
                    ' are added.
                    AddHandler _Map.MapEditor.MapItemCreating, AddressOf Me.OnMapItemCreating
                End With

                Dim editor As DevExpress.XtraMap.MapEditor
                With _Map
                    .SelectionMode = DevExpress.XtraMap.ElementSelectionMode.Multiple
                    editor = .MapEditor
                    ' Showing the editor panel is what lets the user draw the shapes handled
                    ' above.
                    editor.ShowEditorPanel = True
                    With editor.PanelOptions
                    End With
                End With

                _Map.EndInit()


            End If
            Return _Map
        End Get
    End Property


    Private Sub OnMapItemCreating(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemCreatingEventArgs)
        ' DirectCast throws InvalidCastException if the editor creates an item that is not a
        ' MapShape.
        Dim shape As MapShape = DirectCast(e.Item, MapShape)
        ' The pattern shows the value of the attribute named Title, which is added just below.
        shape.TitleOptions.Pattern = "{Title}"
        With shape.Attributes
            Dim attribute As New MapItemAttribute()
            attribute.Name = "Title"
            attribute.Value = "ΠΑΠΑΔΑΚΗΣ ΓΙΩΡΓΟΣ"
            .Add(attribute)
        End With
        ApplyColors(e.Item)
    End Sub

    Private Sub ApplyColors(ByVal item As DevExpress.XtraMap.MapItem)
        ' Alpha 100 on the fill and 120 on the stroke keep drawn shapes semi-transparent over the
        ' map.
        item.Fill = Color.FromArgb(100, Color.Gray)
        item.Stroke = Color.FromArgb(120, Color.Gray)
    End Sub

    Public Function FindCentroid(points() As PointF) As PointF
        ' Η προσθήκη του τελευταίου σημείου είναι κατά σύμβαση
        ReDim Preserve points(points.Length)
        points(points.Length - 1) = New PointF(points(0).X, points(0).Y)

        Dim cx As Single = 0, cy As Single = 0
        Dim temp As Single, area As Single

        ' Υπολογισμός, μέσω ολοκλήρωσης, των άξονων Χ και Y για την εύρεση του κέντρου βάρους
        For i = 0 To points.Length - 2
            temp = points(i).X * points(i + 1).Y - points(i + 1).X * points(i).Y
            cx += (points(i).X + points(i + 1).X) * temp
            cy += (points(i).Y + points(i + 1).Y) * temp
        Next

        ' Υπολογισμός του μεγέθους του εμβαδόν του πολυγώνου
        area = PolygonArea(points)

        ' 24/(6*4)=1 for both axes, giving (1,1). A zero area yields Infinity or NaN rather than
        ' an exception, because these are Single values.
        cx = cx / (6 * area)
        cy = cy / (6 * area)

        ' The area is unsigned, so the opposite winding leaves both sums negated; flipping both
        ' restores the sign whenever the true centroid has positive X.
        If cx < 0 Then
            cx = -cx
            cy = -cy
        End If

        FindCentroid = New PointF(cx, cy)
    End Function
    Public Function PolygonArea(ByVal points() As PointF) As Single
        ' The signed value depends on point order: the square above gives -4, and Abs makes it 4.
        PolygonArea = Math.Abs(SignedPolygonArea(points))
    End Function
    Private Function SignedPolygonArea(ByVal points() As PointF) As Single
        ' Add the first point to the end.
        ReDim Preserve points(points.Length)
        ' PointF is a structure, so the first point is copied into the new last slot.
        points(points.Length - 1) = points(0)

        ' Get the areas.
        Dim area As Single = 0
        ' Trapezoid rule: each edge adds its X span times the mean of its two Y values; vertical
        ' edges add nothing.
        For i = 0 To points.Length - 2
            area +=
                (points(i + 1).X - points(i).X) *
                (points(i + 1).Y + points(i).Y) / 2
        Next i

        ' Return the result.
        Return area
    End Function

    Private Sub InitializeButtons()
        Dim BL As NortaVan.Core.General.Buttons() = {}

        BL = {NortaVan.Core.General.Buttons.EpilogiPoligonwn, NortaVan.Core.General.Buttons.Kleise}
        For Each Button In BL
            Dim btn As New WindowsUIButton
            With btn

                ' The caption and image are looked up by the enum member's name, so every button
                ' enum needs matching resource entries.
                .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(Button.ToString)
                .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(Button.ToString)
                ' The enum in Tag is what FindPolygons_ButtonClick reads back to pick the action.
                .Tag = Button
                .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
            End With

            Buttons.Add(btn)

        Next


    End Sub
    Public Sub Map_MapItemDoubleClick(sender As Object, e As MapItemClickEventArgs) Handles _Map.MapItemDoubleClick
        Try

            ' When the parent container is named optimizepoints, in any letter case, a
            ' double-click saves nothing. A Nothing parent throws here and is reported by the
            ' Catch below.
            If (CType(MyBase.Parent, DevExpress.XtraBars.Docking2010.Base.INamed).Name.ToUpper() = "optimizepoints".ToUpper()) Then

            Else
                AddPolygon(uow, e.Item)

            End If
            Exit Sub

        Catch ex As Exception

            UIHelper.ShowMessageBox("Εισαγωγή πολυγώνου", ex.Message, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)


        Finally
            If Not Object.Equals(MyBase.Parent, Nothing) Then
                ' Finally also runs after Exit Sub, so the parent container is reactivated whether
                ' or not the save succeeded.
                CType(UIHelper.Manager.View, WindowsUIView).ActivateContainer(MyBase.Parent)
            End If

        End Try

    End Sub
    Private Shadows Sub AddPolygon(nuow As Data.BaseObjects.oUnitOfWork, item As DevExpress.XtraMap.MapItem)
        Try

            ' Only MapPath items are saved; other item types pass through without any effect.
            If TypeOf (item) Is MapPath Then
                Dim wkt As String = CType(item, MapPath).ExportToWkt()
                Dim Code As String = "000"
                Dim Descr As String = "Νέο πολύγωνο"
                ' The attribute names come from the loaded shapefile. Missing ones leave the
                ' defaults "000" and the default description in place.
                Dim selected = (From i In item.Attributes Where i.Name = "NAME_EDRA_")
                Dim first = (From i In selected Select i).FirstOrDefault()
                If Not Object.Equals(first, Nothing) Then
                    Descr = CStr(first.Value)

                End If
                Dim selected1 = (From i In item.Attributes Where i.Name = "OBJECTID")
                Dim first1 = (From i In selected1 Select i).FirstOrDefault()
                If Not Object.Equals(first1, Nothing) Then
                    Code = CStr(first1.Value)

                End If
                ' The record is created against nuow and not referenced again. The CommitChanges
                ' that follows on the same unit of work is the only save step here.
                Dim pp As New Data.PersistentObjects.Model.Polygon(nuow) With {
                    .CODE = Code,
                    .DESCRIPTION = Descr,
                    .Shape = wkt,
                    .COLOR = "1727113957",
                    .ENABLED = True
                }

                nuow.CommitChanges()

            End If

        Catch ex As Exception
            ' Rethrowing passes the failure to the caller, which shows a message or ignores it.
            Throw ex

        End Try


    End Sub

    Public Sub FindPolygons_ButtonClick(sender As Object, e As ButtonEventArgs) Handles MyBase.ButtonClick
        Dim path As DevExpress.XtraMap.MapPath = Nothing
        Dim item As Object = Nothing
        Select Case CType(CType(e.Button, WindowsUIButton).Tag, NortaVan.Core.General.Buttons)

            Case NortaVan.Core.General.Buttons.EpilogiPoligonwn
                ' ShapeFile returns Nothing until an existing file has been chosen, which is the
                ' only case this check catches.
                If Object.Equals(ShapeFile, Nothing) Then
                    UIHelper.ShowMessageBox("Επιλογή πολυγώνων", "Δεν έχετε επιλέξει κανένα πολύγωνο", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    Exit Sub
                End If
                For Each it As MapItem In ShapeFile.SelectedItems


                    ' Each item is saved in its own Try, so a failing polygon is skipped silently
                    ' and the rest are still attempted.
                    Try

                        AddPolygon(uow, it)


                    Catch ex As Exception
                    Finally
                        If Not Object.Equals(MyBase.Parent, Nothing) Then
                            CType(UIHelper.Manager.View, WindowsUIView).ActivateContainer(MyBase.Parent)
                        End If

                    End Try


                Next
            ' Kleise has no handling in this method.
            Case NortaVan.Core.General.Buttons.Kleise


        End Select

    End Sub
    Private _LoadFileAction As DelegateAction

    Private ReadOnly Property LoadFileAction() As DelegateAction
        Get
            If Object.Equals(_LoadFileAction, Nothing) Then
                ' canExecuteFunction always returns True, so the action is always enabled.
                _LoadFileAction = New DelegateAction(AddressOf canExecuteFunction, AddressOf OpenShapeFileFunction)
                With _LoadFileAction
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Open
                    .Caption = "Αναζήτηση"
                End With


            End If
            Return _LoadFileAction
        End Get
    End Property

    Function canExecuteFunction() As Boolean
        Return True
    End Function
    Dim CurrentFile As String
    ''' <summary>
    ''' Used as the ZIndex of the shapefile layer.
    ''' </summary>
    Dim CurrentIdx As Short

    Public Sub OpenShapeFileFunction()
        Dim openFileDialog As New DevExpress.XtraEditors.XtraOpenFileDialog()
        Dim result As String
        With openFileDialog
            .Title = "Επιλογή αρχείου"
            .Filter = "Αρχεία πολυγώνων (*.shp)|*.shp"
            .RestoreDirectory = True
            .InitialDirectory = System.Windows.Forms.Application.StartupPath
        End With
        result = Nothing
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            CurrentFile = openFileDialog.FileName()

            ' The layer is drawn at z-index 101.
            CurrentIdx = 101

            ' On the first open this creates the layer. On later opens the cached layer only gets
            ' a new adapter for the new path.
            ReloadShapeFile()
            ' The same cached layer object is passed to the map on every successful open.
            Map.Layers.Add(ShapeFile)
        Else
        End If
    End Sub


    Private Sub _Map_MapItemClick(sender As Object, e As DevExpress.XtraMap.MapItemClickEventArgs) Handles _Map.MapItemClick
        Dim idx = Map.Layers.IndexOf(CType(e.Item.Layer, LayerBase))

    End Sub
    Private WithEvents _ShapeFile As VectorItemsLayer

    ''' <summary>
    ''' Builds the layer only once a path to an existing file is stored; until then it returns
    ''' Nothing.
    ''' </summary>
    Public Function ShapeFile() As VectorItemsLayer
        If Object.Equals(_ShapeFile, Nothing) AndAlso System.IO.File.Exists(CurrentFile) Then


            _ShapeFile = New VectorItemsLayer With {
                .ZIndex = CurrentIdx,
                .ToolTipPattern =
                "<size=18><b>{NAME_EDRA_}</b></size>" & vbCrLf & "{NAME_OTA}" & vbCrLf & "{NAME_DIAM}" & vbCrLf
                }
            With _ShapeFile
                .Data = CreateShapefileDataAdapter()

                .ItemStyle.StrokeWidth = 2
                .ItemStyle.Stroke = Color.FromArgb(110, Color.Gray)
                .ItemStyle.Fill = Color.FromArgb(60, Color.Gray)


                ' Stroke color of a focused shape = DarkOrange
                ' Fill Color of a focused shape = semi-transparent (alpha=45) Orange
                .HighlightedItemStyle.StrokeWidth = 2
                .HighlightedItemStyle.Stroke = Color.DarkOrange
                .HighlightedItemStyle.Fill = Color.FromArgb(45, Color.Orange)
                .HighlightedItemStyle.TextColor = Color.Red

                ' Stroke color of a selected shape = MidnightBlue
                ' Fill Color of a selected shape = semi-transparent (alpha=45) MidnightBlue
                .SelectedItemStyle.StrokeWidth = 2
                .SelectedItemStyle.Stroke = Color.MidnightBlue
                .SelectedItemStyle.Fill = Color.FromArgb(45, Color.MidnightBlue)
                .SelectedItemStyle.TextColor = Color.White
                .ZIndex = CurrentIdx

            End With


        End If
        Return _ShapeFile
    End Function
    Public Sub ReloadShapeFile()
        ' Calling ShapeFile in this condition already builds the layer when the file exists, so
        ' this branch also runs on the first load and replaces the adapter assigned during
        ' creation.
        If Not Object.Equals(ShapeFile, Nothing) AndAlso System.IO.File.Exists(CurrentFile) Then
            With ShapeFile()
                .Data = CreateShapefileDataAdapter()

            End With

        ElseIf Object.Equals(ShapeFile, Nothing) AndAlso System.IO.File.Exists(CurrentFile) Then
            With ShapeFile()

                .Data = CreateShapefileDataAdapter()
            End With

        End If

    End Sub

    Private Function CreateShapefileDataAdapter() As ShapefileDataAdapter


        Dim shapefileAdapter As New ShapefileDataAdapter()
        Try
            ' Load a shape file

            Dim path = CurrentFile
            ' UriKind.Absolute needs a full path, which the file dialog supplies; a relative or
            ' empty path throws and is caught below.
            shapefileAdapter.FileUri = New Uri(path, UriKind.Absolute)

            ' Load its projection information
            shapefileAdapter.SourceCoordinateSystem = shapefileAdapter.LoadPrjFile()
        Catch ex As Exception
            ' After a failure the message is shown and the adapter is still returned, possibly
            ' without a file or coordinate system.
            UIHelper.ShowMessageBox("Φόρτωση αρχείου ", ex)
        End Try

        Return shapefileAdapter
    End Function

End Class

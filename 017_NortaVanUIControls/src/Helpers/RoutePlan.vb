' Supports the route plan record editor with map-editing handlers that tie DevExpress map shapes
' to polygon data. These handlers cast the editor's datasource to a Polygon. They colour shapes
' from its COLOR value, title them from DESCRIPTION through a "Title" attribute, and write an
' edited path back into Shape as WKT. A nested Data class pairs an id with SqlGeography values and
' exposes one of them as a map geometry item. A Design button is built lazily, with its caption
' and image taken from resources keyed by the button enum's name.
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Runtime.CompilerServices
Imports NortaVan.Data.UltraMobile
Imports Message = NortaVan.Data.PersistentObjects.Model.Message
Imports Polygon = NortaVan.Data.PersistentObjects.Model.Polygon
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraMap
Imports System.Xml.Serialization
Imports System.Data.SqlTypes
Imports Microsoft.SqlServer.Types
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Compression
Imports NortaVan.Data.MyData.Model
Imports NortaVan.Data.Tables
Imports NortaVan.Core.Common
Imports DevExpress.Data.Filtering
Imports NortaVan.UI.BaseObjects.oCalculatedProperty
Imports System.ComponentModel
Imports NortaVan.Data.RalvoRix.Model.Common
Namespace Helpers
#Region "Polygon"
    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.RoutePlan))>
    Public Class RoutePlan
        Inherits RecordEditorHelper
        Private map As oMapControl = Nothing
        Public Sub New(ByVal Editor As oRecordEditor)
            MyBase.New(Editor)
        End Sub
        ''' <summary>
        ''' Declared WithEvents so that adapter_DataChanged can bind to it through Handles.
        ''' </summary>
        Private WithEvents adapter As SqlGeometryItemStorage = New SqlGeometryItemStorage

        Private Sub Polygons_DataLoaded(ByVal sender As Object, ByVal e As DevExpress.XtraMap.DataLoadedEventArgs)
            With CType(e, DevExpress.XtraMap.MapItemsLoadedEventArgs)
                ' Only the first loaded item receives the colour and caption.
                ApplyColors(.Items(0))
                ApplyCaption(.Items(0))
            End With
        End Sub

#Region "OTAN ADD SHAPE"
        'ADDED NEW SHAPE
        Private Sub OnMapItemCreating(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemCreatingEventArgs)
            With CType(e.Item, DevExpress.XtraMap.MapShape)
                ' The pattern substitutes the Title attribute added below, so the shape shows the
                ' polygon's description.
                .TitleOptions.Pattern = "{Title}"
                Dim attribute As New DevExpress.XtraMap.MapItemAttribute()
                attribute.Name = "Title"
                attribute.Value = CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.Polygon).DESCRIPTION
                .Attributes.Add(attribute)
            End With
            ' Styles a newly drawn shape the same way as loaded ones.
            ApplyColors(e.Item)
        End Sub
#End Region

#Region "OTAN EDIT SHAPE"
        Private Sub OnMapItemEditing(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemEditingEventArgs)
            ' Exporting on every editing event keeps Shape in step with the path while it changes.
            ' The casts require AdditionalInfo to be an EditableItemHitInfo whose item is a
            ' MapPath.
            CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.Polygon).Shape = CType(CType(e.AdditionalInfo, DevExpress.XtraMap.EditableItemHitInfo).Item, DevExpress.XtraMap.MapPath).ExportToWkt()
        End Sub

        Private Sub OnMapItemEdited(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemEditedEventArgs)
            Select Case e.Action
                Case CType(7, DevExpress.XtraMap.MapEditorAction)

                Case Else

            End Select
        End Sub
#End Region

        Private Sub ApplyColors(ByVal item As DevExpress.XtraMap.MapItem)
            If Not Equals(Editor.datasource, Nothing) Then
                If Not Equals(CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.Polygon).COLOR, Nothing) Then
                    ' COLOR is converted to Integer and read as packed ARGB. For example, a value
                    ' whose top byte is 255 gives an opaque fill.
                    item.Fill = System.Drawing.Color.FromArgb(CInt(CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.Polygon).COLOR))
                    ' Every coloured shape gets a gray stroke with alpha 120 of 255, which is
                    ' about 47% opaque.
                    item.Stroke = System.Drawing.Color.FromArgb(120, System.Drawing.Color.Gray)
                End If
            End If
        End Sub
        Private Sub ApplyCaption(ByVal item As DevExpress.XtraMap.MapItem)
            ' With no datasource or no description, the shape is left without a title.
            If Not Equals(Editor.datasource, Nothing) Then
                If Not Equals(CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.Polygon).DESCRIPTION, Nothing) Then
                    With CType(item, DevExpress.XtraMap.MapShape)
                        .TitleOptions.Pattern = "{Title}"
                        Dim attribute As New DevExpress.XtraMap.MapItemAttribute()
                        attribute.Name = "Title"
                        attribute.Value = CType(Editor.datasource, NortaVan.Data.PersistentObjects.Model.Polygon).DESCRIPTION
                        .Attributes.Add(attribute)
                    End With
                End If
            End If
        End Sub


        Private Sub adapter_DataChanged(sender As Object, e As DataAdapterChangedEventArgs) Handles adapter.DataChanged
            If e.UpdateType = CType(1, MapUpdateType) Then
            End If
        End Sub

        ''' <summary>
        ''' Holds an id, a Tag and two SqlGeography values for feeding geometry to the map.
        ''' </summary>
        Public Class Data
            Public Sub New(ByVal id As Integer, ByVal geo As SqlGeography)
                Me.Id = id
                Geo1 = geo
            End Sub
            Public Property Tag As Object
            Public Property Id As Integer
            Public Property Geo1 As SqlGeography
            Public Property Geo1Item As SqlGeometryItem
                Get
                    ' Rebuilt on every read from Geo1's text form with SRID 4326 (WGS 84), so Geo1
                    ' must be set before reading.
                    Return New SqlGeometryItem(Geo1.ToString(), 4326)
                End Get
                Set(value As SqlGeometryItem)

                End Set
            End Property
            Public Property Geo2 As SqlGeography
        End Class

        Private _DesignButton As WindowsUIButton
        Private ReadOnly Property DesignButton As WindowsUIButton
            Get
                ' Created on first access, then cached in _DesignButton.
                If Equals(_DesignButton, Nothing) Then
                    Dim button As Buttons = Buttons.Design
                    _DesignButton = New WindowsUIButton
                    With _DesignButton
                        ' Caption and image are looked up by the enum name, so the resource
                        ' entries must be keyed by names such as "Design".
                        .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(button.ToString)
                        .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(button.ToString)
                        ' The enum value stored in Tag lets a click handler tell which button was
                        ' pressed.
                        .Tag = button
                        .ImageLocation = CType(3, DevExpress.XtraBars.Docking2010.ImageLocation)
                    End With
                End If
                Return _DesignButton
            End Get
        End Property


    End Class
#End Region
End Namespace

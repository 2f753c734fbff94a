' Shows the polygons of a route plan as a map layer. Assign(Day) picks the plan whose Start to
' Finish range covers the date and passes it to Assign(Plan). Assign(Plan) loads the matching
' Polygon records through a lazily created unit of work and parses their WKT shapes in SRID 4326.
' It then replaces the storage contents with one geometry item per polygon, each carrying Tag,
' Title and PolygonID attributes that point back to its record. A null plan just empties the
' layer.
Imports System.Data.SqlTypes
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.Native
Imports DXMap = DevExpress.XtraMap
Imports Microsoft.SqlServer.Types
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects


Namespace Layers
    Public Class RoutePlans
        Inherits DXMap.VectorItemsLayer

        Public Property map As oMapControl

        Private WithEvents adapter As SqlGeometryItemStorage

        Private _uow As oUnitOfWork

        Private ReadOnly Property uow As oUnitOfWork
            Get
                ' Created on first use and then reused, so every query of this layer reads through
                ' the same unit of work.
                If Equals(_uow, Nothing) Then _uow = NewUnitOfWork
                Return _uow
            End Get
        End Property


        Public Sub New(Map As oMapControl)
            adapter = New SqlGeometryItemStorage
            Me.map = Map
            Name = "RoutePlans"
            _map = Map
            ZIndex = 125
            ' The storage is the layer's data source, so whatever Assign puts into adapter.Items
            ' is what the layer draws.
            Data = adapter
            EnableSelection = False
            EnableHighlighting = False
        End Sub

        Public Sub Assign(Plan As RoutePlan)
            If Not Equals(Plan, Nothing) Then
                Dim Lista As New List(Of PlanItem)

                ' Only polygons that have a stored shape and whose OID, as text, appears in the
                ' plan's Polygons collection are loaded.
                Dim ruas = (From qi In New XPQuery(Of Data.PersistentObjects.Model.Polygon)(uow) Where qi.Shape IsNot Nothing AndAlso Plan.Polygons.Contains(qi.OID.ToString)).ToList()
                For Each r In ruas
                    ' Id is the polygon's position in ruas, so the first polygon gets 0 and the
                    ' second gets 1.
                    Dim n As New PlanItem(ruas.IndexOf(r), SqlGeography.STGeomFromText(New SqlChars(New SqlString(r.Shape)), 4326)) With {.Tag = r, .Color = r.COLOR}
                    Lista.Add(n)
                Next

                ' Clearing first means each call replaces the previous plan's items rather than
                ' adding to them.
                adapter.Items.Clear()
                For Each ponto In Lista
                    Try
                        Dim n1 As Integer = adapter.Items.Add(ponto.Geo1Item)
                        Dim s = adapter.Items(n1)
                        s.Attributes.Add(New DXMap.MapItemAttribute() With {.Name = "Tag", .Value = ponto.Tag})
                        s.Attributes.Add(New DXMap.MapItemAttribute() With {.Name = "Title", .Value = CType(ponto.Tag, Data.PersistentObjects.Model.Polygon).DESCRIPTION})
                        s.Attributes.Add(New DXMap.MapItemAttribute() With {.Name = "PolygonID", .Value = CType(ponto.Tag, Data.PersistentObjects.Model.Polygon).OID.ToString})
                        s = Nothing

                    Catch ex As Exception

                    End Try
                Next
            Else
                adapter.Items.Clear()
            End If
        End Sub

        Public Sub Assign(Day As Date)
            Dim P As RoutePlan = GetRoutePlan(Day)
            Me.Assign(P)
        End Sub

        Public Function GetRoutePlan(Day As Date) As RoutePlan
            ' Both ends of the range are inclusive, so a plan from the 1st to the 10th matches a
            ' Day of the 10th. If no plan covers the day, Nothing is returned and Assign(Plan)
            ' clears the layer.
            Return (From o As RoutePlan In New XPQuery(Of RoutePlan)(uow) Where o.Start <= Day AndAlso Day <= o.Finish).FirstOrDefault
        End Function

        ''' <summary>
        ''' This constructor only creates the storage and sets no map, name or data source.
        ''' </summary>
        Public Sub New()
            adapter = New SqlGeometryItemStorage
        End Sub

        Public Class PlanItem
            Public Property Tag As Object

            Public Sub New(id As Integer, geo As SqlGeography)
                Me.Id = id
                Geo1 = geo
            End Sub

            Public Property Id As Integer

            Public Property Geo1 As SqlGeography

            Public Property Color As String

            Public Property Geo1Item As SqlGeometryItem
                Get
                    ' A new item is built on every read from the geography's WKT text, keeping
                    ' SRID 4326.
                    Return New DevExpress.XtraMap.SqlGeometryItem(Geo1.ToString(), 4326)
                End Get

                Set(value As SqlGeometryItem)

                End Set
            End Property

            Public Property Geo2 As SqlGeography

        End Class


    End Class

End Namespace

' Web API controller for shipments keyed by route and day. Add creates or updates the stored
' shipment, while Get looks one up with a SQL query. Both return a transfer object built by
' ObjectFromModel.
Imports System.Web.Http
Imports NortaVan.Data
Imports NortaVan.Data.Tables
Imports NortaVan.Data.BaseObjects

Public Class ShipmentsController 
	Inherits ApiController

	''' <summary>
	''' Each access opens a new unit of work only to read the class metadata for Shipment.
	''' </summary>
	Private ReadOnly Property ci As DevExpress.Xpo.Metadata.XPClassInfo
		Get
			Return databaseHelper.NewUnitOfWork().GetClassInfo(GetType(PersistentObjects.Model.Shipment))
		End Get
	End Property
	Private ReadOnly Property cr As DevExpress.Xpo.Metadata.XPClassInfo
		Get
			Return databaseHelper.NewUnitOfWork().GetClassInfo(GetType(PersistentObjects.Model.Route))
		End Get
	End Property

	''' <summary>
	''' Copies the key, day, items and timestamps; the route is not carried over to the transfer
	''' object.
	''' </summary>
	Private Function ObjectFromModel(Data As PersistentObjects.Model.Shipment) As NortaVan.Data.Tables.Shipment
		Dim d As New NortaVan.Data.Tables.Shipment
		With d
			.OID = Data.OID
			.Day = Data.Day
			.Items = Data.Items
			.Created = Data.Created
			.Updated = Data.Updated
		End With
		Return d
	End Function

	<AcceptVerbs("POST", "PUT")>
	Function Add(Data As Data.Tables.Shipment) As IHttpActionResult
		' One shipment a route and day: the first call makes it, a later one replaces its items.
		Dim uow = databaseHelper.NewUnitOfWork()
		' The route is loaded by its key so that the lookup below can compare against the
		' persistent object.
		Dim route = uow.GetObjectByKey(Of PersistentObjects.Model.Route)(Data.Route)
		Dim shipment = uow.FindObject(Of PersistentObjects.Model.Shipment)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Route = ? And Day = ?", route, Data.Day))
		If shipment Is Nothing Then shipment = New PersistentObjects.Model.Shipment(uow) With {.Route = route, .Day = Data.Day}
		shipment.Items = Data.Items
		' Commits a new or changed shipment in a single step, after which OID and the timestamps
		' can be read back.
		uow.CommitChanges()
		Return Ok(ObjectFromModel(shipment))
	End Function

	Function [Get](Route As Guid, Day As Date) As Data.Tables.Shipment
		Dim expression As String = $"select * from Shipments where Route='{Route}' and Day='{Day}'"
		' The selected rows are loaded as Shipment objects through the class metadata. The first
		' one is mapped and returned, or Nothing when nothing matches.
		Dim res = databaseHelper.NewUnitOfWork().GetObjectsByKeyFromQuery(ci, True, expression)
		Return (From oo As PersistentObjects.Model.Shipment In res
					Select ObjectFromModel(oo)).FirstOrDefault()
	End Function
End Class

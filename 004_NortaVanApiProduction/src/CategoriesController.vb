' Serves product categories over Web API: each request opens a fresh unit of work from
' databaseHelper, queries Model.Categorie records and wraps each one in a Categorie for the
' response.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http

Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.Tables
Imports NortaVan.Data.BaseObjects

Public Class CategoriesController
    Inherits System.Web.Http.ApiController

    ' GET: api/Categories
    Function [Get]() As IEnumerable(Of Categorie)
        ' The query is not materialized here, so it runs only when the result is enumerated during
        ' serialization.
        Dim list = New XPQuery(Of Model.Categorie)(databaseHelper.NewUnitOfWork).Select(Function(c) New Categorie(c))
        Return list
    End Function

    ' GET: api/Categories/5
    Function [Get](id As Guid) As Categorie
        Dim result = New XPQuery(Of Model.Categorie)(databaseHelper.NewUnitOfWork).Where(Function(c) c.OID = id).Select(Function(c) New Categorie(c)).FirstOrDefault()
        ' A missing OID gives Nothing from FirstOrDefault, which becomes a 404 response.
        If Equals(result, Nothing) Then

            Throw New HttpResponseException(HttpStatusCode.NotFound)
        End If

        Return result
    End Function

End Class

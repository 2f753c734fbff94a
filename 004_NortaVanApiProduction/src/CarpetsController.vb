' Serves read-only Web API queries over scanned carpet records. Most actions build a SQL string,
' run it through GetObjectsByKeyFromQuery with the ScannedCarpet class metadata from ci, and map
' each loaded object to a Data.Tables.ScannedCarpet through CarpetFromModel. The Select projection
' is deferred, so the mapping runs when the response is enumerated. The collaborator queries use
' an XPQuery instead of SQL. Each query and each read of ci calls databaseHelper.NewUnitOfWork on
' its own.
Imports System.Web.Http
Imports NortaVan.Data.Tables
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Web.Http.Routing
Imports System.Net.Http
Imports DevExpress.Xpo
Imports System.Linq.Expressions
Imports System.Web.Http.Filters
Imports DevExpress.Data.Filtering

Public Class CarpetsController
    Inherits ApiController

    ''' <summary>
    ''' The Categorie, Shelf and Services flags do not affect the result; the returned object
    ''' depends only on the constructor that takes the model.
    ''' </summary>
    Protected Friend Shared Function CarpetFromModel(ByVal Data As Data.PersistentObjects.Model.ScannedCarpet, Optional ByVal Categorie As Boolean = False, Optional ByVal Shelf As Boolean = True, Optional ByVal Services As Boolean = False) As Data.Tables.ScannedCarpet
        Dim Result As New Data.Tables.ScannedCarpet(Data)
        Return Result
    End Function

    ''' <summary>
    ''' Rows come back newest first by Updated.
    ''' </summary>
    Public Function GetAllCarpets() As IEnumerable(Of Data.Tables.ScannedCarpet)
        Dim SQL = "select * from ScannedCarpets  order by Updated desc"
        ' The query result is cast to IEnumerable and then to Object so that the typed range
        ' variable can convert each element to the model class.
        Return (From c As Data.PersistentObjects.Model.ScannedCarpet In CType(databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(ci, True, SQL), IEnumerable).Cast(Of Object)()
                Select CarpetFromModel(c))
    End Function
    Public Function GetByCollaborator(ByVal Collaborator As Int16) As IEnumerable(Of Data.Tables.ScannedCarpet)
        ' The Int16 is formatted as a zero-padded three-digit string before it is compared with
        ' the text column, so 7 matches "007".
        Dim Document As New XPQuery(Of Data.PersistentObjects.Model.ScannedCarpet)(databaseHelper.NewUnitOfWork)
        Dim Result = From c As Data.PersistentObjects.Model.ScannedCarpet In Document
                     Where c.Collaborator = Collaborator.ToString("D3")
                     Select c
        Return (From c As Data.PersistentObjects.Model.ScannedCarpet In Result
                    Select CarpetFromModel(c))
    End Function
    Public Function GetByCollaborator(ByVal Collaborator As Int16, ByVal Year As Int16) As IEnumerable(Of Data.Tables.ScannedCarpet)
        Dim Document As New XPQuery(Of Data.PersistentObjects.Model.ScannedCarpet)(databaseHelper.NewUnitOfWork)
        ' Only carpets in the given Seazon with a positive area are kept; for example, 3 x 0 is
        ' dropped. Only OID, Length, Width and the category's PLC_CODE are filled in, not the full
        ' constructor-built object.
        Dim Result = From c As Data.PersistentObjects.Model.ScannedCarpet In Document
                     Where c.Seazon = Year AndAlso c.Collaborator = Collaborator.ToString("D3") AndAlso
                         c.LengthInMeters * c.WidthInMeters > 0
                     Select New Data.Tables.ScannedCarpet() With {.OID = c.OID,
                         .Length = c.LengthInMeters,
                         .Width = c.WidthInMeters,
                         .UltraCategory = c.Categorie.PLC_CODE}
        Return Result
    End Function
    ''' <summary>
    ''' Each comma-separated part is trimmed and parsed as Long, and unparseable parts are skipped.
    ''' Each part is re-emitted from the parsed number, so " 12, x,034" becomes "12,34" in the IN
    ''' list.
    ''' </summary>
    Public Function GetByCarpetIDs(ByVal ids As String) As IEnumerable(Of Data.Tables.ScannedCarpet)
        Dim Numbers As New List(Of String)
        For Each Part As String In If(ids, String.Empty).Split(","c)
            Dim Value As Long
            If Long.TryParse(Part.Trim(), Value) Then Numbers.Add(Value.ToString())
        Next
        Dim SQL = String.Format("select * from ScannedCarpets where OID in ({0})", String.Join(",", Numbers))
        Return (From c As Data.PersistentObjects.Model.ScannedCarpet In CType(databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(ci, True, SQL), IEnumerable).Cast(Of Object)()
                Select CarpetFromModel(c))
    End Function
    ''' <summary>
    ''' Returns Nothing both when no row has that OID and when any exception is thrown.
    ''' </summary>
    Public Function [Get](ByVal id As Long) As Data.Tables.ScannedCarpet
        Try
            Dim SQL = String.Format("select * from ScannedCarpets where OID={0}", id)
            Return (From c As Data.PersistentObjects.Model.ScannedCarpet In CType(databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(ci, True, SQL), IEnumerable).Cast(Of Object)()
                Select CarpetFromModel(c)).FirstOrDefault
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Gives GetObjectsByKeyFromQuery the ScannedCarpet metadata so the SQL rows load as that type.
    ''' It is recomputed on every access.
    ''' </summary>
    Private ReadOnly Property ci As Metadata.XPClassInfo
        Get
            Return databaseHelper.NewUnitOfWork.GetClassInfo(GetType(Data.PersistentObjects.Model.ScannedCarpet))
        End Get
    End Property
    Public Function GetByDate(ByVal [Date] As Date) As IEnumerable(Of Data.Tables.ScannedCarpet)
        ' Both sides are converted to Date, so a row updated at any time on the given day matches.
        ' The parameter is formatted as yyyy-MM-dd, so the time part of the argument is ignored.
        Dim SQL = String.Format("select * from ScannedCarpets where CONVERT(Date,Updated,102)=CONVERT(Date,'{0}',102)  Order By Updated Desc", [Date].ToString("yyyy-MM-dd"))
        Return (From c As Data.PersistentObjects.Model.ScannedCarpet In CType(databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(ci, True, SQL), IEnumerable).Cast(Of Object)()
                Select CarpetFromModel(c))
    End Function
    Public Function GetByDocument(ByVal Number As Integer) As IEnumerable(Of Data.Tables.ScannedCarpet)
        Dim SQL = String.Format("select * from ScannedCarpets where DocuIn={0}", Number)
        Return (From c As Data.PersistentObjects.Model.ScannedCarpet In CType(databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(ci, True, SQL), IEnumerable).Cast(Of Object)()
                Select CarpetFromModel(c))
    End Function
    Public Function GetPackedByDate(ByVal Packed As DateTime) As IEnumerable(Of Data.Tables.ScannedCarpet)
        ' Keeps rows packed at or after the given moment. The value is inserted using DateTime's
        ' default current-culture string format.
        Dim SQL = String.Format("select * from ScannedCarpets where Packed>='{0}'", Packed)
        Return (From c As Data.PersistentObjects.Model.ScannedCarpet In CType(databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(ci, True, SQL), IEnumerable).Cast(Of Object)()
                Select CarpetFromModel(c))
    End Function
    Public Function GetPlacedByDate(ByVal Placed As DateTime) As IEnumerable(Of Data.Tables.ScannedCarpet)
        ' Same as GetPackedByDate, applied to the Placed column.
        Dim SQL = String.Format("select * from ScannedCarpets where Placed>='{0}'", Placed)
        Return (From c As Data.PersistentObjects.Model.ScannedCarpet In CType(databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(ci, True, SQL), IEnumerable).Cast(Of Object)()
        Select CarpetFromModel(c))
    End Function
End Class

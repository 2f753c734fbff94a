' Finds the carpets that belong to one customer by querying incoming records whose receipt's
' accepter has the given OID, then tags each carpet with the INCOMING state.
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General
Imports DevExpress.Xpo

Namespace Queries
  ''' <summary>
  ''' Pairs a carpet with a state for query results.
  ''' </summary>
  Public Class CarpetInfo
    Private _carpet As Carpet
    Private _state As CarpetStates

    Public Property Carpet As Carpet
      Get
        Return _carpet
      End Get
      Set(value As Carpet)
        _carpet = value
      End Set
    End Property

    Public Property State As CarpetStates
      Get
        Return _state
      End Get
      Set(value As CarpetStates)
        _state = value
      End Set
    End Property
  End Class

  Public Class Carpets
    Public Shared Function CustomerCarpets(OID As Guid) As List(Of xtraInfo)
      Dim data As New List(Of xtraInfo)
      ' The query runs over Incoming records, using a new unit of work for each call.
      Dim uow As New XPQuery(Of Incoming)(dbHelper.NewUnitOfWork)

      ' The filter follows each incoming record through its receipt to the accepter. ToList runs
      ' the query here, and a carpet that appears on several incoming records is returned once per
      ' record.
      Dim RelatedCarpets = (From r In uow
                            Where r.Receipt.ACCEPTER.OID = OID
                            Select r.Carpet).ToList

      If Not Object.Equals(RelatedCarpets, Nothing) Then
        ' All the results get INCOMING because they come from incoming records.
        data.AddRange(From c In RelatedCarpets Select New CarpetInfo With {.Carpet = c, .State = CarpetStates.INCOMING})
      End If

      Return data
    End Function
  End Class

  Public Class Customers

  End Class

End Namespace

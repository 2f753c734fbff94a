' Repeats the UltraMobile import overloads as a friend-only helper that builds
' UltraMobile.ImportDocResult objects. The list-of-collections overload runs the single-collection
' overload on each collection and joins the results in input order. As written, the Sqlite and
' single-collection overloads return new empty lists.
Imports DevExpress.Data.Internal.XlExp
Imports NortaVan.Data.Siore
Friend Class UltraMobileHelpers
    Public Shared Function ImportDocuments(File As Data.PersistentObjects.Model.Sqlite) As List(Of UltraMobile.ImportDocResult)
        Dim result As New List(Of UltraMobile.ImportDocResult)

        Return result
    End Function

    Public Shared Function ImportDocuments(Rows As List(Of DevExpress.Xpo.XPCollection(Of Data.UltraMobile.Model.Appointment))) As List(Of UltraMobile.ImportDocResult)
        Dim result As New List(Of UltraMobile.ImportDocResult)
        For Each row In Rows
            ' The argument is an XPCollection, so this calls that overload rather than this method
            ' again.
            Dim partialResult = ImportDocuments(row)
            ' AddRange keeps each collection's results together and in order.
            result.AddRange(partialResult)
        Next
        Return result
    End Function

    Public Shared Function ImportDocuments(Rows As DevExpress.Xpo.XPCollection(Of Data.UltraMobile.Model.Appointment)) As List(Of UltraMobile.ImportDocResult)
        Dim result As New List(Of UltraMobile.ImportDocResult)

        Return result
    End Function

    Public Shared Function ImportDocument(Row As Data.UltraMobile.Model.Appointment) As UltraMobile.ImportDocResult
        ' Each call creates a new result with its own empty exception list.
        Dim Res As New UltraMobile.ImportDocResult(Row)
        Return Res
    End Function

    Private Shared Function AddOrUpdateCustomer()

    End Function

    Private Shared Function AddOrUpdateAppointment()

    End Function
    Private Shared Function AddOrUpdateCarpet()

    End Function
End Class

''' <summary>
''' Produces lists of per-appointment import results. The list-of-collections overload calls the
''' single-collection overload for each collection and concatenates the results in input order. As
''' written, the Sqlite and single-collection overloads return new empty lists.
''' </summary>
Public Class UltraMobile
    Public Shared Function ImportDocuments(File As Data.PersistentObjects.Model.Sqlite) As List(Of ImportDocResult)
        Dim result As New List(Of ImportDocResult)

        Return result
    End Function

    Public Shared Function ImportDocuments(Rows As List(Of DevExpress.Xpo.XPCollection(Of Data.UltraMobile.Model.Appointment))) As List(Of ImportDocResult)
        Dim result As New List(Of ImportDocResult)
        For Each row In Rows
            ' The argument is an XPCollection, so this calls that overload rather than this method
            ' again.
            Dim partialResult = ImportDocuments(row)
            result.AddRange(partialResult)
        Next
        Return result
    End Function

    Public Shared Function ImportDocuments(Rows As DevExpress.Xpo.XPCollection(Of Data.UltraMobile.Model.Appointment)) As List(Of ImportDocResult)
        Dim result As New List(Of ImportDocResult)

        Return result
    End Function

    Public Shared Function ImportDocument(Row As Data.UltraMobile.Model.Appointment) As ImportDocResult
        ' The new result starts with an empty exception list.
        Dim Res As New ImportDocResult(Row)
        Return Res
    End Function

    Public Class ImportDocResult
        Public ReadOnly Property Row As Data.UltraMobile.Model.Appointment
        ''' <summary>
        ''' Initialized separately for each instance; the property is read-only, but items can still
        ''' be added to the list.
        ''' </summary>
        Public ReadOnly Property Exceptions As New List(Of Exception)
        Public Sub New(Row As Data.UltraMobile.Model.Appointment)
            _Row = Row
        End Sub
    End Class
End Class

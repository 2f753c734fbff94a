' Wraps XPO's callback-based async loads in Tasks. Each method creates a TaskCompletionSource,
' hands XPO a callback that completes it, and returns its Task right away. Errors reported to the
' callback surface when the task is awaited.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers

Friend Module SessionAsyncExtentions

    Public Function FindObjectAsync(Of T)(ByVal session As Session, ByVal criteriaOperator As DevExpress.Data.Filtering.CriteriaOperator) As Task(Of T)
        Dim tcs As TaskCompletionSource(Of T) = New TaskCompletionSource(Of T)()
        Dim paramCallback As AsyncFindObjectCallback = Nothing
        paramCallback = Function(o As Object, exception As Exception)
                            paramCallback = Nothing
                            If exception IsNot Nothing Then
                                tcs.SetException(exception)
                            Else
                                ' A Nothing result converts to the default of T.
                                tcs.SetResult(CType(o, T))
                            End If
                        End Function
        session.FindObjectAsync(Of T)(criteriaOperator, paramCallback)
        Return tcs.Task
    End Function

    ''' <summary>
    ''' The default top of 2147483647 equals Integer.MaxValue, so no row limit applies unless the
    ''' caller gives one.
    ''' </summary>
    Public Function GetObjectsAsync(Of T)(ByVal session As Session, Optional criteriaOperator As DevExpress.Data.Filtering.CriteriaOperator = Nothing, Optional sorting As SortingCollection = Nothing, Optional skipSelectedRecords As Integer = 0, Optional topSelectedRecords As Integer = 2147483647, Optional selectDeleted As Boolean = False, Optional force As Boolean = False) As Task(Of ICollection(Of T))
        Dim tcs As TaskCompletionSource(Of ICollection(Of T)) = New TaskCompletionSource(Of ICollection(Of T))()
        Dim paramCallback As AsyncLoadObjectsCallback = Nothing
        paramCallback = Function(collections As ICollection(), exception As Exception)
                            paramCallback = Nothing
                            If exception IsNot Nothing Then
                                tcs.SetException(exception)
                            Else
                                ' Only the first returned collection is read. OfType drops items
                                ' that are not T, including Nothing, and ToArray takes a snapshot.
                                tcs.SetResult(collections(0).OfType(Of T)().ToArray())
                            End If
                        End Function
        ' The query targets the persistent class mapped to T.
        session.GetObjectsAsync(session.GetClassInfo(Of T)(), criteriaOperator, sorting, skipSelectedRecords, topSelectedRecords, selectDeleted, force, paramCallback)
        Return tcs.Task
    End Function
End Module

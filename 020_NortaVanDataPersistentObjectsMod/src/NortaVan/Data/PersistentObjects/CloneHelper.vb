' Copies XPO persistent objects into a target session by walking their persistent properties and
' aggregated collections recursively. Every Clone overload funnels into the full one; those
' without a session argument use the session given to the constructor. A per-instance dictionary
' maps each source object to its copy, so a shared or circular reference yields one copy per
' helper. Dispose disposes that constructor session, so the helper owns it.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers

Namespace Global.NortaVan.Data.PersistentObjects
Public Class CloneHelper
    Implements IDisposable
    Private ReadOnly targetSession As Session

    ''' <summary>
    ''' Keys are source objects and values their copies, kept for the helper's whole lifetime so
    ''' repeated Clone calls reuse earlier copies.
    ''' </summary>
    Private ReadOnly clonedObjects As Dictionary(Of Object, Object) =
        New Dictionary(Of Object, Object)()

    Sub New(ByVal target As Session)
        targetSession = target
    End Sub

    Public Function Clone(Of T As IXPSimpleObject)(ByVal source As T) As T
        Return Clone(Of T)(source, targetSession, False)
    End Function

    Public Function Clone(Of T As IXPSimpleObject)(ByVal source As T, ByVal synchronize As Boolean) As T
        Return Clone(TryCast(source, IXPSimpleObject), targetSession, synchronize)
    End Function

    Public Function Clone(ByVal source As IXPSimpleObject) As Object
        Return Clone(source, targetSession, False)
    End Function

    Public Function Clone(ByVal source As IXPSimpleObject, ByVal synchronize As Boolean) As Object
        Return Clone(source, targetSession, synchronize)
    End Function

    Public Function Clone(Of T As IXPSimpleObject)(
        ByVal source As T,
        ByVal targetSession As Session,
        ByVal synchronize As Boolean _
    ) As T
        Return Clone(TryCast(source, IXPSimpleObject), targetSession, synchronize)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If targetSession IsNot Nothing Then targetSession.Dispose()
    End Sub

    Public Function Clone(
        ByVal source As IXPSimpleObject,
        ByVal targetSession As Session,
        ByVal synchronize As Boolean _
    ) As Object
        If source Is Nothing Then Return Nothing
        ' Returning the cached copy stops endless recursion when objects reference each other.
        If clonedObjects.ContainsKey(source) Then Return clonedObjects(source)
        Dim ci As XPClassInfo = targetSession.GetClassInfo(source.GetType())
        Dim copy As Object = Nothing
        ' When synchronizing, the target object with the source's key is loaded from the database
        ' (the last argument forces a reload) so it is updated in place.
        If synchronize Then copy = targetSession.GetObjectByKey(ci, source.Session.GetKeyValue(source), True)
        ' If no such object exists, or synchronize is False, a new object is created in the target
        ' session.
        If copy Is Nothing Then copy = ci.CreateNewObject(targetSession)
        ' The copy is registered before its members are filled in, so a cycle back to this source
        ' gets this copy.
        clonedObjects.Add(source, copy)
        Dim origValue, cloneValue As Object
        For Each mi As XPMemberInfo In ci.PersistentProperties
            ' Service fields and the key are skipped, so the copy keeps its own identity and
            ' locking state.
            If TypeOf mi Is ServiceField OrElse mi.IsKey Then Continue For
            If mi.ReferenceType IsNot Nothing Then
                origValue = mi.GetValue(copy)
                ' Without synchronize, a reference the copy already holds, such as one set by its
                ' constructor, is kept; otherwise the source's referenced object is cloned
                ' recursively.
                If origValue IsNot Nothing AndAlso synchronize = False Then
                    cloneValue = origValue
                Else
                    cloneValue = Clone(CType(mi.GetValue(source), IXPSimpleObject), targetSession, synchronize)
                End If
            Else
                cloneValue = mi.GetValue(source)
            End If

            mi.SetValue(copy, cloneValue)
        Next
        Dim targetCollection As XPBaseCollection
        Dim sourceCollection As XPBaseCollection
        For Each mi As XPMemberInfo In ci.CollectionProperties
            If mi.HasAttribute(GetType(AggregatedAttribute)) Then
                targetCollection = CType(mi.GetValue(copy), XPBaseCollection)
                sourceCollection = CType(mi.GetValue(source), XPBaseCollection)
                ' The loop reads a snapshot of the source collection, so changes to it made while
                ' cloning do not break the enumeration.
                For Each item As IXPSimpleObject In New ArrayList(sourceCollection)
                    targetCollection.BaseAdd(Clone(item, targetSession, synchronize))
                Next
            End If
        Next
        Return copy
    End Function
End Class
End Namespace

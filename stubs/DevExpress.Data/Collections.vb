' Stand-in for the DevExpress XPO collections, LINQ query, views and binding sources: lists of persistent objects loaded from their session.
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Class SortProperty
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String, direction As SortingDirection)
            Me.New(CriteriaOperator.Parse(propertyName), direction)
            Me.PropertyName = propertyName
        End Sub
        Public Sub New([property] As CriteriaOperator, direction As SortingDirection)
            Me.Property = [property]
            Me.Direction = direction
            Dim p = TryCast([property], OperandProperty)
            If p IsNot Nothing Then PropertyName = p.PropertyName
        End Sub
        Public Property PropertyName As String
        Public Property [Property] As CriteriaOperator
        Public Property Direction As SortingDirection
    End Class

    Public Class SortingCollection
        Inherits List(Of SortProperty)
        Public Sub New()
        End Sub
        Public Sub New(ParamArray sortProperties As SortProperty())
            AddRange(sortProperties)
        End Sub
        Public Sub New(owner As Object, ParamArray sortProperties As SortProperty())
            AddRange(sortProperties)
        End Sub
    End Class

    ''' <summary>A list of persistent objects of one class: all that fit a criteria, or the members of an association.</summary>
    Partial Public MustInherit Class XPBaseCollection
        Inherits Component
        Implements IBindingList, ITypedList

        Private _session As Session
        Private _classInfo As XPClassInfo
        Private ReadOnly _ownerObject As PersistentBase
        Private ReadOnly _ownerMember As XPMemberInfo
        Private _items As List(Of Object)
        Private _criteria As CriteriaOperator
        Private _filter As CriteriaOperator
        Private _sorting As New SortingCollection()
        Private _top As Integer

        Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged

        Protected Sub New(session As Session, classInfo As XPClassInfo, criteria As CriteriaOperator, sorting As SortProperty())
            _session = If(session, Session.DefaultSession)
            _classInfo = classInfo
            _criteria = criteria
            If sorting IsNot Nothing Then _sorting.AddRange(sorting)
        End Sub

        Protected Sub New(session As Session, owner As PersistentBase, member As XPMemberInfo)
            _session = session
            _ownerObject = owner
            _ownerMember = member
            _classInfo = member.CollectionElementType
        End Sub

        Public Property Session As Session
            Get
                Return _session
            End Get
            Set(value As Session)
                _session = value
                _items = Nothing
            End Set
        End Property

        Public Property ObjectClassInfo As XPClassInfo
            Get
                Return _classInfo
            End Get
            Set(value As XPClassInfo)
                _classInfo = value
                _items = Nothing
            End Set
        End Property

        Public Function GetObjectClassInfo() As XPClassInfo
            Return _classInfo
        End Function

        Public Property Criteria As CriteriaOperator
            Get
                Return _criteria
            End Get
            Set(value As CriteriaOperator)
                _criteria = value
                Reload()
            End Set
        End Property

        ''' <summary>Narrows the loaded objects in memory.</summary>
        Public Property Filter As CriteriaOperator
            Get
                Return _filter
            End Get
            Set(value As CriteriaOperator)
                _filter = value
                OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
            End Set
        End Property

        Public Property Sorting As SortingCollection
            Get
                Return _sorting
            End Get
            Set(value As SortingCollection)
                _sorting = If(value, New SortingCollection())
                Reload()
            End Set
        End Property

        Public Property TopReturnedObjects As Integer
            Get
                Return _top
            End Get
            Set(value As Integer)
                _top = value
                Reload()
            End Set
        End Property

        Public Property LoadingEnabled As Boolean = True
        Public Property DeleteObjectOnRemove As Boolean
        Public Property DisplayableProperties As String
        ''' <summary>
        ''' CaseSensitive and SelectDeleted are only stored in this stub: no loading, filtering or
        ''' lookup code here reads them. In XPO, CaseSensitive sets whether in-memory filtering and
        ''' sorting compare text by case, and SelectDeleted sets whether objects marked as deleted
        ''' are loaded.
        ''' </summary>
        Public Property CaseSensitive As Boolean
        Public Property SelectDeleted As Boolean

        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return _items IsNot Nothing
            End Get
        End Property

        Private ReadOnly Property Items As List(Of Object)
            Get
                If _items Is Nothing Then
                    If Not LoadingEnabled Then Return New List(Of Object)
                    _items = LoadItems()
                End If
                Return _items
            End Get
        End Property

        Private Function LoadItems() As List(Of Object)
            If _classInfo Is Nothing Then Return New List(Of Object)
            Dim condition = _criteria
            If _ownerMember IsNot Nothing Then
                Dim other = _ownerMember.GetAssociatedMember()
                If other Is Nothing OrElse other.IsCollection Then Return New List(Of Object)
                condition = GroupOperator.Combine(GroupOperatorType.And, New BinaryOperator(New OperandProperty(other.Name), New OperandValue(_ownerObject), BinaryOperatorType.Equal), _criteria)
            End If
            Return _session.Select_(_classInfo, condition, _sorting, _top)
        End Function

        ''' <summary>The visible objects: those loaded, narrowed by Filter.</summary>
        Private ReadOnly Property View As List(Of Object)
            Get
                If _filter Is Nothing Then Return Items
                Dim evaluator As New CriteriaEvaluator(_session)
                Return Items.Where(Function(o) evaluator.Fit(o, _filter)).ToList()
            End Get
        End Property

        Public Sub Load()
            If _items Is Nothing Then _items = LoadItems()
        End Sub

        Public Sub Reload()
            _items = Nothing
            OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
        End Sub

        Public Function LoadAsync() As Threading.Tasks.Task
            ' The load runs to completion on the calling thread, and the returned task is already
            ' finished. In XPO this overload loads in the background.
            Load()
            Return Threading.Tasks.Task.CompletedTask
        End Function

        ''' Loads now and hands the loaded collection to the callback; True: the load was started.
        Public Function LoadAsync(callback As AsyncLoadCollectionCallback) As Boolean
            Try
                Load()
                callback?.Invoke(New ICollection() {Me}, Nothing)
            Catch ex As Exception
                callback?.Invoke(Nothing, ex)
            End Try
            Return True
        End Function

        Public Sub LoadAsync(callback As Action(Of Exception))
            Try
                Load()
                callback?.Invoke(Nothing)
            Catch ex As Exception
                callback?.Invoke(ex)
            End Try
        End Sub

        Protected Sub OnListChanged(e As ListChangedEventArgs)
            RaiseEvent ListChanged(Me, e)
        End Sub

        Friend Sub AddLoaded(obj As Object)
            If _items Is Nothing OrElse _items.Contains(obj) Then Return
            _items.Add(obj)
            OnListChanged(New ListChangedEventArgs(ListChangedType.ItemAdded, _items.Count - 1))
        End Sub

        Friend Sub RemoveLoaded(obj As Object)
            If _items Is Nothing Then Return
            Dim i = _items.IndexOf(obj)
            If i < 0 Then Return
            _items.RemoveAt(i)
            OnListChanged(New ListChangedEventArgs(ListChangedType.ItemDeleted, i))
        End Sub

        Public Function BaseAdd(newObject As Object) As Integer
            If _ownerMember IsNot Nothing Then
                Dim other = _ownerMember.GetAssociatedMember()
                If other IsNot Nothing AndAlso Not other.IsCollection Then DirectCast(newObject, PersistentBase).SetMemberValue(other.Name, _ownerObject)
            End If
            Dim list = Items
            If Not list.Contains(newObject) Then
                list.Add(newObject)
                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemAdded, list.Count - 1))
            End If
            Return list.IndexOf(newObject)
        End Function

        Public Function BaseRemove(theObject As Object) As Boolean
            Dim list = Items
            Dim i = list.IndexOf(theObject)
            If i < 0 Then Return False
            If _ownerMember IsNot Nothing Then
                Dim other = _ownerMember.GetAssociatedMember()
                If other IsNot Nothing AndAlso Not other.IsCollection Then DirectCast(theObject, PersistentBase).SetMemberValue(other.Name, Nothing)
            End If
            If list.Contains(theObject) Then list.Remove(theObject)
            If DeleteObjectOnRemove Then _session.Delete(theObject)
            OnListChanged(New ListChangedEventArgs(ListChangedType.ItemDeleted, i))
            Return True
        End Function

        Public Function BaseIndexOf(theObject As Object) As Integer
            Return View.IndexOf(theObject)
        End Function

        Public Function Lookup(key As Object) As Object
            Dim k = Session.NormalizeKey(_classInfo, key)
            Return Items.FirstOrDefault(Function(o) Object.Equals(_session.KeyOf(DirectCast(o, PersistentBase)), k))
        End Function

        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return View.Count
            End Get
        End Property

        Default Public Property BaseItem(index As Integer) As Object Implements IList.Item
            Get
                Return View(index)
            End Get
            Set(value As Object)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return View.ToList().GetEnumerator()
        End Function

        Private Function IList_Add(value As Object) As Integer Implements IList.Add
            Return BaseAdd(value)
        End Function
        Private Sub IList_Remove(value As Object) Implements IList.Remove
            BaseRemove(value)
        End Sub
        Private Sub IList_RemoveAt(index As Integer) Implements IList.RemoveAt
            BaseRemove(View(index))
        End Sub
        Private Function IList_Contains(value As Object) As Boolean Implements IList.Contains
            Return View.Contains(value)
        End Function
        Private Function IList_IndexOf(value As Object) As Integer Implements IList.IndexOf
            Return View.IndexOf(value)
        End Function
        Private Sub IList_Insert(index As Integer, value As Object) Implements IList.Insert
            BaseAdd(value)
        End Sub
        Private Sub IList_Clear() Implements IList.Clear
            For Each o In Items.ToList()
                BaseRemove(o)
            Next
        End Sub
        Private ReadOnly Property IList_IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property IList_IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return False
            End Get
        End Property
        Private Sub ICollection_CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            DirectCast(View, ICollection).CopyTo(array, index)
        End Sub
        Private ReadOnly Property ICollection_SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property
        Private ReadOnly Property ICollection_IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Private Function AddNew() As Object Implements IBindingList.AddNew
            Dim obj = _classInfo.CreateNewObject(_session)
            BaseAdd(obj)
            Return obj
        End Function
        Public Property AllowNew As Boolean = True Implements IBindingList.AllowNew
        Public Property AllowEdit As Boolean = True Implements IBindingList.AllowEdit
        Public Property AllowRemove As Boolean = True Implements IBindingList.AllowRemove
        Private ReadOnly Property SupportsChangeNotification As Boolean Implements IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property
        Private ReadOnly Property SupportsSearching As Boolean Implements IBindingList.SupportsSearching
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property SupportsSorting As Boolean Implements IBindingList.SupportsSorting
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property IsSorted As Boolean Implements IBindingList.IsSorted
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property SortProperty As PropertyDescriptor Implements IBindingList.SortProperty
            Get
                Return Nothing
            End Get
        End Property
        Private ReadOnly Property SortDirection As ListSortDirection Implements IBindingList.SortDirection
            Get
                Return ListSortDirection.Ascending
            End Get
        End Property
        Private Sub AddIndex([property] As PropertyDescriptor) Implements IBindingList.AddIndex
        End Sub
        Private Sub ApplySort([property] As PropertyDescriptor, direction As ListSortDirection) Implements IBindingList.ApplySort
            Throw New NotSupportedException()
        End Sub
        Private Function Find([property] As PropertyDescriptor, key As Object) As Integer Implements IBindingList.Find
            Throw New NotSupportedException()
        End Function
        Private Sub RemoveIndex([property] As PropertyDescriptor) Implements IBindingList.RemoveIndex
        End Sub
        Private Sub RemoveSort() Implements IBindingList.RemoveSort
        End Sub

        Public Function GetItemProperties(listAccessors As PropertyDescriptor()) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
            If _classInfo Is Nothing Then Return New PropertyDescriptorCollection(Nothing)
            Dim all = TypeDescriptor.GetProperties(_classInfo.ClassType)
            If String.IsNullOrEmpty(DisplayableProperties) Then Return all
            Dim names = DisplayableProperties.Split(";"c)
            Return New PropertyDescriptorCollection(all.Cast(Of PropertyDescriptor)().Where(Function(p) names.Contains(p.Name)).ToArray())
        End Function

        Public Function GetListName(listAccessors As PropertyDescriptor()) As String Implements ITypedList.GetListName
            Return If(_classInfo Is Nothing, String.Empty, _classInfo.ClassName)
        End Function
    End Class

    Public Class XPCollection
        Inherits XPBaseCollection

        Public Sub New()
            MyBase.New(Nothing, Nothing, Nothing, Nothing)
        End Sub
        Public Sub New(session As Session, classInfo As XPClassInfo, criteria As CriteriaOperator, ParamArray sortProperties As SortProperty())
            MyBase.New(session, classInfo, criteria, sortProperties)
        End Sub
        Public Sub New(session As Session, classInfo As XPClassInfo)
            MyBase.New(session, classInfo, Nothing, Nothing)
        End Sub
        Public Sub New(session As Session, objType As Type, criteria As CriteriaOperator, ParamArray sortProperties As SortProperty())
            MyBase.New(session, session.GetClassInfo(objType), criteria, sortProperties)
        End Sub
        Public Sub New(session As Session, objType As Type)
            MyBase.New(session, session.GetClassInfo(objType), Nothing, Nothing)
        End Sub
        ''' <summary>
        ''' The loadingEnabled argument is ignored in this stub, so LoadingEnabled stays True and
        ''' the collection still loads from the session when read. In XPO this argument sets
        ''' LoadingEnabled, as the Type overload below does here.
        ''' </summary>
        Public Sub New(session As Session, classInfo As XPClassInfo, loadingEnabled As Boolean)
            MyBase.New(session, classInfo, Nothing, Nothing)
        End Sub
        Public Sub New(session As Session, objType As Type, loadingEnabled As Boolean)
            MyBase.New(session, session.GetClassInfo(objType), Nothing, Nothing)
            Me.LoadingEnabled = loadingEnabled
        End Sub
        Public Sub New(objType As Type)
            Me.New(Session.DefaultSession, objType)
        End Sub
        Friend Sub New(session As Session, owner As PersistentBase, member As XPMemberInfo)
            MyBase.New(session, owner, member)
        End Sub

        Public Function Add(newObject As Object) As Integer
            Return BaseAdd(newObject)
        End Function

        Public Sub Remove(theObject As Object)
            BaseRemove(theObject)
        End Sub

        Public Function IndexOf(theObject As Object) As Integer
            Return BaseIndexOf(theObject)
        End Function

        Public Property ObjectType As Type
            Get
                Return If(ObjectClassInfo Is Nothing, Nothing, ObjectClassInfo.ClassType)
            End Get
            Set(value As Type)
                ObjectClassInfo = Session.GetClassInfo(value)
            End Set
        End Property
    End Class

    Public Class XPCollection(Of T)
        Inherits XPBaseCollection
        Implements IList(Of T)

        Public Sub New(session As Session)
            MyBase.New(session, session.GetClassInfo(GetType(T)), Nothing, Nothing)
        End Sub
        Public Sub New(session As Session, criteria As CriteriaOperator, ParamArray sortProperties As SortProperty())
            MyBase.New(session, session.GetClassInfo(GetType(T)), criteria, sortProperties)
        End Sub
        Public Sub New(session As Session, loadingEnabled As Boolean)
            MyBase.New(session, session.GetClassInfo(GetType(T)), Nothing, Nothing)
            Me.LoadingEnabled = loadingEnabled
        End Sub
        Public Sub New(session As Session, original As IEnumerable(Of T))
            MyBase.New(session, session.GetClassInfo(GetType(T)), Nothing, Nothing)
            Me.LoadingEnabled = False
            Load()
            For Each o In original
                BaseAdd(o)
            Next
        End Sub
        Public Sub New()
            Me.New(Session.DefaultSession)
        End Sub
        Friend Sub New(session As Session, owner As PersistentBase, member As XPMemberInfo)
            MyBase.New(session, owner, member)
        End Sub

        Default Public Shadows Property Item(index As Integer) As T Implements IList(Of T).Item
            Get
                Return CType(BaseItem(index), T)
            End Get
            Set(value As T)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Sub Add(newObject As T) Implements ICollection(Of T).Add
            BaseAdd(newObject)
        End Sub

        Public Sub AddRange(objects As IEnumerable(Of T))
            For Each o In objects
                BaseAdd(o)
            Next
        End Sub

        Public Function Remove(theObject As T) As Boolean Implements ICollection(Of T).Remove
            Return BaseRemove(theObject)
        End Function

        Public Function IndexOf(theObject As T) As Integer Implements IList(Of T).IndexOf
            Return BaseIndexOf(theObject)
        End Function

        Public Function Contains(theObject As T) As Boolean Implements ICollection(Of T).Contains
            Return BaseIndexOf(theObject) >= 0
        End Function

        Private Sub Insert(index As Integer, item As T) Implements IList(Of T).Insert
            BaseAdd(item)
        End Sub

        Private Sub RemoveAt(index As Integer) Implements IList(Of T).RemoveAt
            BaseRemove(BaseItem(index))
        End Sub

        Private Sub Clear() Implements ICollection(Of T).Clear
            Dim items(Count - 1) As T
            CopyTo(items, 0)
            For Each o In items
                BaseRemove(o)
            Next
        End Sub

        Private Sub CopyTo(array() As T, arrayIndex As Integer) Implements ICollection(Of T).CopyTo
            DirectCast(Me, ICollection).CopyTo(array, arrayIndex)
        End Sub

        Private ReadOnly Property Count_T As Integer Implements ICollection(Of T).Count
            Get
                Return Count
            End Get
        End Property

        Private ReadOnly Property IsReadOnly_T As Boolean Implements ICollection(Of T).IsReadOnly
            Get
                Return False
            End Get
        End Property

        Public Shadows Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return DirectCast(MyBase.GetEnumerator(), IEnumerator).Cast(Of T)().GetEnumerator()
        End Function
    End Class

    Friend Module EnumeratorExtensions
        <Runtime.CompilerServices.Extension>
        Public Iterator Function Cast(Of T)(e As IEnumerator) As IEnumerable(Of T)
            While e.MoveNext()
                Yield CType(e.Current, T)
            End While
        End Function
    End Module

    ''' <summary>LINQ over the objects of a class: loads them from the session and runs the query in memory.</summary>
    Public Class XPQuery(Of T)
        Implements IOrderedQueryable(Of T)

        Private ReadOnly _provider As XPQueryProvider

        Public Sub New(session As Session)
            Me.Session = session
            _provider = New XPQueryProvider(Me)
        End Sub

        ''' <summary>
        ''' The inTransaction argument is ignored in this stub. In XPO it makes the query also see
        ''' the session's uncommitted in-memory changes.
        ''' </summary>
        Public Sub New(session As Session, inTransaction As Boolean)
            Me.New(session)
        End Sub

        Public ReadOnly Property Session As Session

        Friend Function Load() As IQueryable(Of T)
            Return Session.Select_(Session.GetClassInfo(GetType(T)), Nothing, Nothing, 0).Cast(Of T)().AsQueryable()
        End Function

        Public ReadOnly Property ElementType As Type Implements IQueryable.ElementType
            Get
                Return GetType(T)
            End Get
        End Property

        Public ReadOnly Property Expression As Expression Implements IQueryable.Expression
            Get
                Return Expression.Constant(Me)
            End Get
        End Property

        Public ReadOnly Property Provider As IQueryProvider Implements IQueryable.Provider
            Get
                Return _provider
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Load().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ''' <summary>Replaces the query root by the loaded objects and lets LINQ to Objects run the rest.</summary>
        Private Class XPQueryProvider
            Implements IQueryProvider
            Private ReadOnly _root As XPQuery(Of T)
            Public Sub New(root As XPQuery(Of T))
                _root = root
            End Sub
            Private Function Rewrite(expression As Expression, data As IQueryable(Of T)) As Expression
                Return New DatabaseRules().Visit(New RootReplacer(_root, data.Expression).Visit(expression))
            End Function
            Public Function CreateQuery(expression As Expression) As IQueryable Implements IQueryProvider.CreateQuery
                Dim data = _root.Load()
                Return data.Provider.CreateQuery(Rewrite(expression, data))
            End Function
            Public Function CreateQuery(Of TElement)(expression As Expression) As IQueryable(Of TElement) Implements IQueryProvider.CreateQuery
                Return New PendingQuery(Of TElement)(Me, expression)
            End Function
            Friend Function Run(Of TElement)(expression As Expression) As IEnumerable(Of TElement)
                Dim data = _root.Load()
                Return data.Provider.CreateQuery(Of TElement)(Rewrite(expression, data))
            End Function
            Public Function Execute(expression As Expression) As Object Implements IQueryProvider.Execute
                Dim data = _root.Load()
                Return data.Provider.Execute(Rewrite(expression, data))
            End Function
            Public Function Execute(Of TResult)(expression As Expression) As TResult Implements IQueryProvider.Execute
                Dim data = _root.Load()
                Return data.Provider.Execute(Of TResult)(Rewrite(expression, data))
            End Function
        End Class

        ''' <summary>
        ''' What the database does with a query that LINQ to Objects would not: text comparisons (VB's CompareString)
        ''' of a PersistentAlias member compare the alias's own value, so an alias computed as a number matches the
        ''' text "007" when it is 7; a member read through a missing reference is empty (an outer join), not an error.
        ''' </summary>
        Private Class DatabaseRules
            Inherits ExpressionVisitor
            Protected Overrides Function VisitMember(node As MemberExpression) As Expression
                Dim inner = Visit(node.Expression)
                If inner Is Nothing OrElse TypeOf inner Is ParameterExpression OrElse Not GetType(PersistentBase).IsAssignableFrom(inner.Type) Then Return node.Update(inner)
                Return Expression.Condition(Expression.Equal(inner, Expression.Constant(Nothing, inner.Type)), Expression.Default(node.Type), node.Update(inner))
            End Function
            Protected Overrides Function VisitMethodCall(node As MethodCallExpression) As Expression
                If node.Method.Name = "CompareString" AndAlso node.Method.DeclaringType.Name = "Operators" AndAlso
                   (AliasMember(node.Arguments(0)) IsNot Nothing OrElse AliasMember(node.Arguments(1)) IsNot Nothing) Then
                    Return Expression.Call(GetType(DatabaseRules).GetMethod("Compare"), ValueOf(Visit(node.Arguments(0))), ValueOf(Visit(node.Arguments(1))))
                End If
                Return MyBase.VisitMethodCall(node)
            End Function
            Private Shared Function AliasMember(e As Expression) As MemberExpression
                Dim m = TryCast(e, MemberExpression)
                If m Is Nothing OrElse m.Expression Is Nothing OrElse Not GetType(PersistentBase).IsAssignableFrom(m.Expression.Type) Then Return Nothing
                Return If(m.Member.GetCustomAttributes(GetType(PersistentAliasAttribute), True).Length > 0, m, Nothing)
            End Function
            Private Shared Function ValueOf(e As Expression) As Expression
                Dim m = AliasMember(e)
                If m Is Nothing Then Return Expression.Convert(e, GetType(Object))
                Return Expression.Call(GetType(DatabaseRules).GetMethod("AliasValue"), Expression.Convert(m.Expression, GetType(PersistentBase)), Expression.Constant(m.Member.Name))
            End Function
            Public Shared Function AliasValue(obj As PersistentBase, name As String) As Object
                Return If(obj Is Nothing, Nothing, obj.EvaluateAliasValue(obj.ClassInfo.GetMember(name)))
            End Function
            Public Shared Function Compare(a As Object, b As Object) As Integer
                Return CriteriaEvaluator.CompareValues(a, b)
            End Function
        End Class

        ''' <summary>A query built on XPQuery: the rest of the operators join it, and it runs when it is read.</summary>
        Private Class PendingQuery(Of TElement)
            Implements IOrderedQueryable(Of TElement)
            Private ReadOnly _provider As XPQueryProvider
            Private ReadOnly _expression As Expression
            Public Sub New(provider As XPQueryProvider, expression As Expression)
                _provider = provider
                _expression = expression
            End Sub
            Public ReadOnly Property ElementType As Type Implements IQueryable.ElementType
                Get
                    Return GetType(TElement)
                End Get
            End Property
            Public ReadOnly Property Expression As Expression Implements IQueryable.Expression
                Get
                    Return _expression
                End Get
            End Property
            Public ReadOnly Property Provider As IQueryProvider Implements IQueryable.Provider
                Get
                    Return _provider
                End Get
            End Property
            Public Function GetEnumerator() As IEnumerator(Of TElement) Implements IEnumerable(Of TElement).GetEnumerator
                Return _provider.Run(Of TElement)(_expression).GetEnumerator()
            End Function
            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return GetEnumerator()
            End Function
        End Class

        Private Class RootReplacer
            Inherits ExpressionVisitor
            Private ReadOnly _root As Object
            Private ReadOnly _replacement As Expression
            Public Sub New(root As Object, replacement As Expression)
                _root = root
                _replacement = replacement
            End Sub
            Protected Overrides Function VisitConstant(node As ConstantExpression) As Expression
                If node.Value Is _root Then Return _replacement
                Return MyBase.VisitConstant(node)
            End Function
        End Class
    End Class

    Public Module XPQueryExtensions
        <Runtime.CompilerServices.Extension>
        Public Function Query(Of T)(session As Session) As XPQuery(Of T)
            Return New XPQuery(Of T)(session)
        End Function

        <Runtime.CompilerServices.Extension>
        Public Function ToListAsync(Of T)(source As IQueryable(Of T), Optional cancellationToken As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of List(Of T))
            ' The query runs synchronously and the cancellationToken is ignored, so the returned
            ' task is already complete. In XPO the query runs asynchronously and can be cancelled.
            Return Threading.Tasks.Task.FromResult(source.ToList())
        End Function
    End Module

    Public Class ViewProperty
        ''' <summary>
        ''' The group and fetch arguments are dropped in this stub, and Records never reads Sorting.
        ''' Rows come out one per object, unsorted and ungrouped. In XPO a property with group set
        ''' to True groups the rows by that value.
        ''' </summary>
        Public Sub New(name As String, sorting As SortDirection, [property] As CriteriaOperator, group As Boolean, fetch As Boolean)
            Me.Name = name
            Me.Sorting = sorting
            Me.Property = [property]
        End Sub
        Public Property Name As String
        Public Property Sorting As SortDirection
        Public Property [Property] As CriteriaOperator
    End Class

    Public Class ViewPropertiesCollection
        Inherits List(Of ViewProperty)
        Default Public Overloads ReadOnly Property Item(name As String) As ViewProperty
            Get
                Return Me.FirstOrDefault(Function(p) p.Name = name)
            End Get
        End Property
    End Class

    Public Class ViewRecord
        Inherits Dictionary(Of String, Object)
    End Class

    ''' <summary>Rows of computed properties over the objects of a class.</summary>
    Public Class XPView
        Inherits Component
        Implements IEnumerable

        Public Sub New(session As Session, classType As Type)
            Me.Session = session
            ObjectClassInfo = session.GetClassInfo(classType)
        End Sub
        Public Sub New(session As Session, classInfo As XPClassInfo)
            Me.Session = session
            ObjectClassInfo = classInfo
        End Sub
        Public Property Session As Session
        Public Property ObjectClassInfo As XPClassInfo
        Public Property Criteria As CriteriaOperator
        Public ReadOnly Property Properties As New ViewPropertiesCollection()

        Public Sub AddProperty(name As String, [property] As String)
            AddProperty(name, CriteriaOperator.Parse([property]), False, True, SortDirection.None)
        End Sub
        Public Sub AddProperty(name As String, [property] As CriteriaOperator)
            AddProperty(name, [property], False, True, SortDirection.None)
        End Sub
        Public Sub AddProperty(name As String, [property] As String, group As Boolean)
            AddProperty(name, CriteriaOperator.Parse([property]), group, True, SortDirection.None)
        End Sub
        Public Sub AddProperty(name As String, [property] As CriteriaOperator, group As Boolean, fetch As Boolean, sorting As SortDirection)
            Properties.Add(New ViewProperty(name, sorting, [property], group, fetch))
        End Sub

        Public Function Records() As List(Of ViewRecord)
            Dim evaluator As New CriteriaEvaluator(Session)
            Return Session.Select_(ObjectClassInfo, Criteria, Nothing, 0).Select(Function(o)
                                                                                    Dim r As New ViewRecord()
                                                                                    For Each p In Properties
                                                                                        r(p.Name) = evaluator.Evaluate(o, p.Property)
                                                                                    Next
                                                                                    Return r
                                                                                End Function).ToList()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Records().GetEnumerator()
        End Function

        ''' <summary>
        ''' Nothing is loaded here. Records is evaluated again on each enumeration, while in XPO
        ''' LoadAsync fetches the view's rows in the background.
        ''' </summary>
        Public Function LoadAsync() As Threading.Tasks.Task
            Return Threading.Tasks.Task.CompletedTask
        End Function
    End Class

    ''' <summary>A grid source over all objects of a class (loaded whole here).</summary>
    Public Class XPServerCollectionSource
        Inherits XPCollection
        Public Sub New(session As Session, classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
        Public Sub New(session As Session, classInfo As XPClassInfo, criteria As CriteriaOperator)
            MyBase.New(session, classInfo, criteria)
        End Sub
        Public Sub New(session As Session, objectType As Type)
            MyBase.New(session, objectType)
        End Sub
        Public Sub New(session As Session, objectType As Type, criteria As CriteriaOperator)
            MyBase.New(session, objectType, criteria)
        End Sub
        Public Property FixedFilterCriteria As CriteriaOperator
            Get
                Return Criteria
            End Get
            Set(value As CriteriaOperator)
                Criteria = value
            End Set
        End Property
    End Class

    ''' <summary>A binding source whose data source is a persistent object or a collection of them.</summary>
    Public Delegate Sub AsyncLoadCollectionCallback(result As ICollection(), ex As Exception)

    Public Class XPBindingSource
        Inherits System.Windows.Forms.BindingSource
        Private _ObjectClassInfo As XPClassInfo
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property ObjectType As Type
        Public Property ObjectClassInfo As XPClassInfo
            Set(value As XPClassInfo)
                _ObjectClassInfo = value
            End Set
            Get
                If _ObjectClassInfo IsNot Nothing AndAlso DataSource Is Nothing Then Return _ObjectClassInfo
                Dim obj = TryCast(DataSource, PersistentBase)
                If obj IsNot Nothing Then Return obj.ClassInfo
                Dim c = TryCast(DataSource, XPBaseCollection)
                If c IsNot Nothing Then Return c.ObjectClassInfo
                If ObjectType IsNot Nothing Then Return XpoDefault.Dictionary.QueryClassInfo(ObjectType)
                Return Nothing
            End Get
        End Property
        Public Function GetMemberValue(memberName As String) As Object
            Dim obj = TryCast(Current, PersistentBase)
            Return If(obj Is Nothing, Nothing, obj.GetMemberValue(memberName))
        End Function
        Public Sub SetMemberValue(memberName As String, value As Object)
            Dim obj = TryCast(Current, PersistentBase)
            If obj IsNot Nothing Then obj.SetMemberValue(memberName, value)
        End Sub
    End Class

    ''' <summary>A data source over one class of a connection string.</summary>
    Public Class XPObjectSource
        Inherits Component
        Implements IListSource
        Private _entityType As Type
        Public Property ConnectionString As String
        Public Property Filter As CriteriaOperator
        Public Sub SetEntityType(entityType As Type)
            _entityType = entityType
        End Sub
        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property
        Public Function GetList() As IList Implements IListSource.GetList
            Dim session As New Session()
            If Not String.IsNullOrEmpty(ConnectionString) Then session.ConnectionString = ConnectionString
            Return New XPCollection(session, _entityType, Filter)
        End Function
    End Class

End Namespace

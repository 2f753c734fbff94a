' Stand-in for DevExpress.Xpo.Metadata: class and member descriptions read from the persistent classes by reflection.
Imports System.Reflection
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Namespace DevExpress.Xpo.Metadata

    ''' <summary>Something that carries attributes: a class or a member.</summary>
    Public MustInherit Class XPTypeInfo
        Private ReadOnly _added As New List(Of Attribute)

        Protected MustOverride Function NativeAttributes() As IEnumerable(Of Attribute)

        Public ReadOnly Property Attributes As Attribute()
            Get
                Return NativeAttributes().Concat(_added).ToArray()
            End Get
        End Property

        Public Sub AddAttribute(attribute As Attribute)
            _added.Add(attribute)
            OnAttributesChanged()
        End Sub

        Protected Overridable Sub OnAttributesChanged()
        End Sub

        Public Function FindAttributeInfo(attributeType As Type) As Attribute
            For Each a In _added
                If attributeType.IsInstanceOfType(a) Then Return a
            Next
            For Each a In NativeAttributes()
                If attributeType.IsInstanceOfType(a) Then Return a
            Next
            Return Nothing
        End Function

        Public Function FindAttributeInfo(attributeTypeName As String) As Attribute
            Return Attributes.FirstOrDefault(Function(a) a.GetType().Name = attributeTypeName OrElse a.GetType().FullName = attributeTypeName OrElse a.GetType().Name = attributeTypeName & "Attribute")
        End Function

        Public Function GetAttributeInfo(attributeType As Type) As Attribute
            Dim result = FindAttributeInfo(attributeType)
            If result Is Nothing Then Throw New InvalidOperationException("Attribute " & attributeType.Name & " is not set on " & ToString())
            Return result
        End Function

        Public Function HasAttribute(attributeType As Type) As Boolean
            Return FindAttributeInfo(attributeType) IsNot Nothing
        End Function

        Public Function HasAttribute(attributeTypeName As String) As Boolean
            Return FindAttributeInfo(attributeTypeName) IsNot Nothing
        End Function

        Public Function GetAttributeInfo(attributeTypeName As String) As Attribute
            Dim result = FindAttributeInfo(attributeTypeName)
            If result Is Nothing Then Throw New InvalidOperationException("Attribute " & attributeTypeName & " is not set on " & ToString())
            Return result
        End Function

        Friend Function Attr(Of T As Attribute)() As T
            Return DirectCast(FindAttributeInfo(GetType(T)), T)
        End Function
    End Class

    Public MustInherit Class XPDictionary
        Private ReadOnly _byType As New Dictionary(Of Type, XPClassInfo)
        Private ReadOnly _runtime As New List(Of XPClassInfo)
        Private ReadOnly _lock As New Object()

        Public ReadOnly Property Classes As ICollection
            Get
                SyncLock _lock
                    Return _byType.Values.Where(Function(c) Not c.IsStandInBase).Concat(_runtime).ToList()
                End SyncLock
            End Get
        End Property

        Public Function GetClassInfo(classType As Type) As XPClassInfo
            Dim result = QueryClassInfo(classType)
            If result Is Nothing Then Throw New DevExpress.Xpo.Exceptions.CannotResolveClassInfoException(If(classType Is Nothing, "", classType.FullName))
            Return result
        End Function

        Public Function GetClassInfo(source As Object) As XPClassInfo
            Dim obj = TryCast(source, XPBaseObject)
            If obj IsNot Nothing Then Return obj.ClassInfo
            Return GetClassInfo(source.GetType())
        End Function

        ''' <summary>
        ''' The assemblyName argument is ignored in this stub: the class is looked up by short or
        ''' full name across the known classes and every loaded assembly, while XPO looks for the
        ''' class in the named assembly.
        ''' </summary>
        Public Function GetClassInfo(assemblyName As String, className As String) As XPClassInfo
            Dim result = FindClassInfo(className)
            If result Is Nothing Then Throw New DevExpress.Xpo.Exceptions.CannotResolveClassInfoException(className)
            Return result
        End Function

        Public Function QueryClassInfo(classType As Type) As XPClassInfo
            If classType Is Nothing OrElse Not classType.IsClass OrElse classType Is GetType(Object) Then Return Nothing
            SyncLock _lock
                Dim info As XPClassInfo = Nothing
                If _byType.TryGetValue(classType, info) Then Return info
                If Not IsPersistentCapable(classType) Then Return Nothing
                info = New ReflectionClassInfo(classType, Me)
                _byType(classType) = info
                Return info
            End SyncLock
        End Function

        Friend Shared Function IsPersistentCapable(classType As Type) As Boolean
            If GetType(IXPSimpleObject).IsAssignableFrom(classType) Then Return True
            If classType.IsValueType Then Return False
            ' plain classes marked for persistence and struct-like keys
            Return classType.GetCustomAttributes(GetType(PersistentAttribute), False).Length > 0
        End Function

        ''' <summary>Finds a class by its short or full name (the name written in a join: [&lt;Sale&gt;]).</summary>
        Public Function FindClassInfo(className As String) As XPClassInfo
            SyncLock _lock
                For Each info In _byType.Values.Concat(_runtime)
                    If info.FullName = className OrElse info.ClassName = className Then Return info
                Next
            End SyncLock
            For Each asm In AppDomain.CurrentDomain.GetAssemblies()
                If asm.IsDynamic Then Continue For
                Dim types As Type()
                Try
                    types = asm.GetTypes()
                Catch ex As ReflectionTypeLoadException
                    types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
                End Try
                For Each t In types
                    If (t.Name = className OrElse t.FullName = className) AndAlso GetType(IXPSimpleObject).IsAssignableFrom(t) Then Return GetClassInfo(t)
                Next
            Next
            Return Nothing
        End Function

        Public Function CollectClassInfos(ParamArray assemblies As Assembly()) As XPClassInfo()
            Dim result As New List(Of XPClassInfo)
            For Each asm In assemblies
                For Each t In asm.GetTypes()
                    If t.IsClass AndAlso GetType(IXPSimpleObject).IsAssignableFrom(t) Then result.Add(GetClassInfo(t))
                Next
            Next
            Return result.ToArray()
        End Function

        Public Function CollectClassInfos(ParamArray types As Type()) As XPClassInfo()
            Return CollectClassInfos(DirectCast(types, IEnumerable(Of Type)))
        End Function

        Public Function CollectClassInfos(types As IEnumerable(Of Type)) As XPClassInfo()
            Return types.Select(Function(t) QueryClassInfo(t)).Where(Function(c) c IsNot Nothing).ToArray()
        End Function

        Public Function GetDataStoreSchema(ParamArray types As Type()) As DBTable()
            Return GetDataStoreSchema(DirectCast(types, IEnumerable(Of Type)))
        End Function

        Public Function GetDataStoreSchema(types As IEnumerable(Of Type)) As DBTable()
            Return GetDataStoreSchema(CollectClassInfos(types))
        End Function

        Public Function GetDataStoreSchema(ParamArray classes As XPClassInfo()) As DBTable()
            Return classes.Where(Function(c) c.IsPersistent).Select(Function(c) c.Table).GroupBy(Function(t) t.Name).Select(Function(g) g.First()).ToArray()
        End Function

        Public Function CreateClass(className As String, ParamArray attributes As Attribute()) As XPClassInfo
            Return CreateClass(GetClassInfo(GetType(XPLiteObject)), className, attributes)
        End Function

        Public Function CreateClass(baseClass As XPClassInfo, className As String, ParamArray attributes As Attribute()) As XPClassInfo
            Dim info As New ReflectionClassInfo(baseClass.ClassType, Me, className, baseClass)
            For Each a In attributes
                info.AddAttribute(a)
            Next
            SyncLock _lock
                _runtime.Add(info)
            End SyncLock
            Return info
        End Function
    End Class

    Public Class ReflectionDictionary
        Inherits XPDictionary
    End Class

    ''' <summary>The description of a persistent class: its table, key and members.</summary>
    Public MustInherit Class XPClassInfo
        Inherits XPTypeInfo

        Private _members As List(Of XPMemberInfo)
        Private ReadOnly _customMembers As New List(Of XPMemberInfo)
        Private _table As DBTable

        Protected Sub New(dictionary As XPDictionary, classType As Type, className As String, runtimeBase As XPClassInfo)
            Me.Dictionary = dictionary
            Me.ClassType = classType
            Me.ClassName = className
            Me.RuntimeBase = runtimeBase
        End Sub

        Public ReadOnly Property Dictionary As XPDictionary
        Public ReadOnly Property ClassType As Type
        Public ReadOnly Property ClassName As String
        Friend ReadOnly Property RuntimeBase As XPClassInfo

        Public ReadOnly Property FullName As String
            Get
                If RuntimeBase IsNot Nothing Then Return ClassName
                Return ClassType.FullName
            End Get
        End Property

        Public ReadOnly Property AssemblyName As String
            Get
                Return ClassType.Assembly.GetName().Name
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return FullName
        End Function

        Friend ReadOnly Property IsStandInBase As Boolean
            Get
                Return RuntimeBase Is Nothing AndAlso ClassType.Assembly Is GetType(XPClassInfo).Assembly
            End Get
        End Property

        Protected Overrides Function NativeAttributes() As IEnumerable(Of Attribute)
            If RuntimeBase IsNot Nothing Then Return RuntimeBase.NativeAttributesOf()
            Return ClassType.GetCustomAttributes(True).OfType(Of Attribute)()
        End Function

        Friend Function NativeAttributesOf() As IEnumerable(Of Attribute)
            Return NativeAttributes()
        End Function

        Protected Overrides Sub OnAttributesChanged()
            ' locking and deletion attributes decide the service members
            _members = Nothing
            _table = Nothing
        End Sub

        Public ReadOnly Property BaseClass As XPClassInfo
            Get
                If RuntimeBase IsNot Nothing Then Return RuntimeBase
                If ClassType.BaseType Is Nothing Then Return Nothing
                Return Dictionary.QueryClassInfo(ClassType.BaseType)
            End Get
        End Property

        Public ReadOnly Property IsAbstract As Boolean
            Get
                Return RuntimeBase Is Nothing AndAlso ClassType.IsAbstract
            End Get
        End Property

        Public ReadOnly Property IsPersistent As Boolean
            Get
                If IsStandInBase Then Return False
                If RuntimeBase IsNot Nothing Then Return Not Attributes.Skip(RuntimeBase.NativeAttributesOf().Count()).OfType(Of NonPersistentAttribute)().Any()
                Return ClassType.GetCustomAttributes(GetType(NonPersistentAttribute), False).Length = 0 AndAlso Not ClassType.IsAbstract
            End Get
        End Property

        ''' <summary>The class whose table holds this class's rows (ParentTable mapping stores a class in its parent's table).</summary>
        Friend ReadOnly Property TableOwner As XPClassInfo
            Get
                Dim map = TryCast(If(RuntimeBase Is Nothing, ClassType.GetCustomAttributes(GetType(MapInheritanceAttribute), False).FirstOrDefault(), Nothing), MapInheritanceAttribute)
                If map IsNot Nothing AndAlso map.MapType = MapInheritanceType.ParentTable AndAlso BaseClass IsNot Nothing AndAlso BaseClass.IsPersistent Then Return BaseClass.TableOwner
                Return Me
            End Get
        End Property

        Public ReadOnly Property TableName As String
            Get
                Dim owner = TableOwner
                If owner IsNot Me Then Return owner.TableName
                If RuntimeBase Is Nothing Then
                    Dim p = TryCast(ClassType.GetCustomAttributes(GetType(PersistentAttribute), False).FirstOrDefault(), PersistentAttribute)
                    If p IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.MapTo) Then Return p.MapTo
                    Return ClassType.Name
                End If
                Dim added = Attr(Of PersistentAttribute)()
                If added IsNot Nothing AndAlso Not String.IsNullOrEmpty(added.MapTo) Then Return added.MapTo
                Return ClassName
            End Get
        End Property

        Friend ReadOnly Property DeferredDeletion As Boolean
            Get
                Dim a = Attr(Of DeferredDeletionAttribute)()
                If a IsNot Nothing Then Return a.Enabled
                Return GetType(XPCustomObject).IsAssignableFrom(ClassType) AndAlso Not GetType(XPLiteObject).IsAssignableFrom(ClassType)
            End Get
        End Property

        Friend ReadOnly Property OptimisticLocking As Boolean
            Get
                Dim a = Attr(Of OptimisticLockingAttribute)()
                If a IsNot Nothing Then Return a.Enabled
                Return GetType(XPCustomObject).IsAssignableFrom(ClassType) AndAlso Not GetType(XPLiteObject).IsAssignableFrom(ClassType)
            End Get
        End Property

        Public ReadOnly Property Members As ICollection(Of XPMemberInfo)
            Get
                EnsureMembers()
                Return _members.Concat(_customMembers).ToList()
            End Get
        End Property

        Public ReadOnly Property OwnMembers As ICollection(Of XPMemberInfo)
            Get
                Return Members.Where(Function(m) m.DeclaringType Is ClassType OrElse m.IsCustom).ToList()
            End Get
        End Property

        Public ReadOnly Property PersistentProperties As ICollection
            Get
                Return Members.Where(Function(m) m.IsPersistent).ToList()
            End Get
        End Property

        Public ReadOnly Property ObjectProperties As ICollection
            Get
                Return Members.Where(Function(m) m.ReferenceType IsNot Nothing AndAlso Not m.IsCollection).ToList()
            End Get
        End Property

        Public ReadOnly Property CollectionProperties As ICollection
            Get
                Return Members.Where(Function(m) m.IsCollection).ToList()
            End Get
        End Property

        Public ReadOnly Property AssociationListProperties As ICollection
            Get
                Return Members.Where(Function(m) m.IsAssociationList).ToList()
            End Get
        End Property

        Public ReadOnly Property KeyProperty As XPMemberInfo
            Get
                Return Members.FirstOrDefault(Function(m) m.IsKey)
            End Get
        End Property

        Public Function FindMember(memberName As String) As XPMemberInfo
            If String.IsNullOrEmpty(memberName) Then Return Nothing
            Dim all = Members
            Return If(all.FirstOrDefault(Function(m) m.Name = memberName), all.FirstOrDefault(Function(m) String.Equals(m.Name, memberName, StringComparison.OrdinalIgnoreCase)))
        End Function

        Public Function GetMember(memberName As String) As XPMemberInfo
            Dim m = FindMember(memberName)
            If m Is Nothing Then Throw New DevExpress.Xpo.Exceptions.PropertyMissingException(FullName, memberName)
            Return m
        End Function

        Public Function GetPersistentMember(memberName As String) As XPMemberInfo
            Dim m = FindMember(memberName)
            If m IsNot Nothing AndAlso m.IsPersistent Then Return m
            Return Nothing
        End Function

        Public Function IsAssignableTo(other As XPClassInfo) As Boolean
            If other Is Nothing Then Return False
            Dim c = Me
            While c IsNot Nothing
                If c Is other Then Return True
                c = c.BaseClass
            End While
            Return other.RuntimeBase Is Nothing AndAlso RuntimeBase Is Nothing AndAlso other.ClassType.IsAssignableFrom(ClassType)
        End Function

        Public Sub CheckAbstractReference()
            If IsAbstract Then Throw New InvalidOperationException("The class " & FullName & " is abstract.")
        End Sub

        Public Function CreateNewObject(session As Session) As Object
            Dim obj As Object
            Dim withInfo = ClassType.GetConstructor(New Type() {GetType(Session), GetType(XPClassInfo)})
            If withInfo IsNot Nothing Then
                obj = withInfo.Invoke(New Object() {session, Me})
            Else
                obj = Activator.CreateInstance(ClassType, session)
            End If
            Dim xp = TryCast(obj, XPBaseObject)
            If xp IsNot Nothing AndAlso xp.ClassInfo IsNot Me Then xp.SetClassInfo(Me)
            Return obj
        End Function

        Public Function CreateMember(propertyName As String, propertyType As Type, ParamArray attributes As Attribute()) As XPMemberInfo
            Dim m As New XPCustomMemberInfo(Me, propertyName, propertyType, attributes)
            _customMembers.Add(m)
            _table = Nothing
            Return m
        End Function

        Private Sub EnsureMembers()
            If _members IsNot Nothing Then Return
            SyncLock Me
                If _members IsNot Nothing Then Return
                Dim list As New List(Of XPMemberInfo)
                If RuntimeBase IsNot Nothing Then
                    list.AddRange(RuntimeBase.Members.Where(Function(m) Not m.IsService))
                Else
                    list.AddRange(ReflectionPropertyInfo.Collect(Me))
                End If
                If Not IsStandInBase Then
                    If OptimisticLocking Then list.Add(New Helpers.OptimisticLockField(Me))
                    If DeferredDeletion Then list.Add(New Helpers.GCRecordField(Me))
                End If
                _members = list
            End SyncLock
        End Sub

        ''' <summary>The table that stores this class: its persistent members as columns, the key as primary key.</summary>
        Public ReadOnly Property Table As DBTable
            Get
                If _table IsNot Nothing Then Return _table
                Dim t As New DBTable(TableName)
                ' Every persistent member, inherited ones included, becomes a column of this one
                ' table in this stub, while under XPO's default OwnTable mapping the members
                ' declared in a persistent base class are kept in the base class's table.
                For Each m In Members.Where(Function(x) x.IsPersistent)
                    For Each c In m.Columns
                        Dim col As New DBColumn(c.MappingField, m.IsKey, c.MappingFieldDBType, c.MappingFieldSize, c.IsIdentity)
                        col.DbTypeName = c.DbTypeName
                        col.DbDefaultValue = c.DbDefaultValue
                        If t.GetColumn(col.Name) Is Nothing Then t.Columns.Add(col)
                    Next
                    If m.IsKey Then t.PrimaryKey = New DBPrimaryKey(m.Columns.Select(Function(c) c.MappingField))
                Next
                _table = t
                Return t
            End Get
        End Property

        Friend Function ServiceMember(name As String) As XPMemberInfo
            Return Members.FirstOrDefault(Function(m) m.IsService AndAlso m.Name = name)
        End Function
    End Class

    Public Class ReflectionClassInfo
        Inherits XPClassInfo
        Public Sub New(classType As Type, dictionary As XPDictionary)
            MyBase.New(dictionary, classType, classType.Name, Nothing)
        End Sub
        Friend Sub New(classType As Type, dictionary As XPDictionary, className As String, runtimeBase As XPClassInfo)
            MyBase.New(dictionary, classType, className, runtimeBase)
        End Sub
    End Class

    ''' <summary>A member of a persistent class: a stored column, a reference, an alias or a collection.</summary>
    Public MustInherit Class XPMemberInfo
        Inherits XPTypeInfo

        Protected Sub New(owner As XPClassInfo, name As String, memberType As Type)
            Me.Owner = owner
            Me.Name = name
            Me.MemberType = memberType
        End Sub

        Public ReadOnly Property Owner As XPClassInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MemberType As Type
        Friend Overridable ReadOnly Property DeclaringType As Type
            Get
                Return Owner.ClassType
            End Get
        End Property
        Friend Overridable ReadOnly Property IsCustom As Boolean
            Get
                Return False
            End Get
        End Property
        Friend Overridable ReadOnly Property IsService As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Owner.FullName & "." & Name
        End Function

        Public MustOverride Function GetValue(theObject As Object) As Object
        Public MustOverride Sub SetValue(theObject As Object, theValue As Object)
        Public MustOverride ReadOnly Property IsReadOnly As Boolean

        Public ReadOnly Property IsKey As Boolean
            Get
                Return HasAttribute(GetType(KeyAttribute))
            End Get
        End Property

        Public ReadOnly Property IsAutoGenerate As Boolean
            Get
                Dim k = Attr(Of KeyAttribute)()
                Return k IsNot Nothing AndAlso k.AutoGenerate
            End Get
        End Property

        Friend ReadOnly Property IsIdentity As Boolean
            Get
                Return IsAutoGenerate AndAlso (MemberType Is GetType(Integer) OrElse MemberType Is GetType(Long) OrElse MemberType Is GetType(Short))
            End Get
        End Property

        Public ReadOnly Property IsAliased As Boolean
            Get
                Return HasAttribute(GetType(PersistentAliasAttribute))
            End Get
        End Property

        Public ReadOnly Property AliasExpression As String
            Get
                Dim a = Attr(Of PersistentAliasAttribute)()
                Return If(a Is Nothing, Nothing, a.AliasExpression)
            End Get
        End Property

        Public ReadOnly Property IsDelayed As Boolean
            Get
                Return HasAttribute(GetType(DelayedAttribute))
            End Get
        End Property

        Public ReadOnly Property IsAggregated As Boolean
            Get
                Return HasAttribute(GetType(AggregatedAttribute))
            End Get
        End Property

        Public ReadOnly Property IsCollection As Boolean
            Get
                Return MemberType IsNot GetType(String) AndAlso MemberType IsNot GetType(Byte()) AndAlso
                    (GetType(XPBaseCollection).IsAssignableFrom(MemberType) OrElse (HasAttribute(GetType(AssociationAttribute)) AndAlso GetType(IEnumerable).IsAssignableFrom(MemberType)))
            End Get
        End Property

        Public ReadOnly Property IsAssociationList As Boolean
            Get
                Return IsCollection AndAlso HasAttribute(GetType(AssociationAttribute))
            End Get
        End Property

        Public ReadOnly Property IsNonAssociationList As Boolean
            Get
                Return IsCollection AndAlso Not HasAttribute(GetType(AssociationAttribute))
            End Get
        End Property

        Public ReadOnly Property IsAssociation As Boolean
            Get
                Return HasAttribute(GetType(AssociationAttribute))
            End Get
        End Property

        Public ReadOnly Property IsManyToMany As Boolean
            Get
                Dim other = GetAssociatedMember()
                Return IsAssociationList AndAlso other IsNot Nothing AndAlso other.IsAssociationList
            End Get
        End Property

        ''' <summary>The member on the other side of an association of the same name.</summary>
        Public Function GetAssociatedMember() As XPMemberInfo
            Dim a = Attr(Of AssociationAttribute)()
            If a Is Nothing Then Return Nothing
            Dim otherClass = If(IsCollection, CollectionElementType, ReferenceType)
            If otherClass Is Nothing Then Return Nothing
            Return otherClass.Members.FirstOrDefault(Function(m) m IsNot Me AndAlso m.Attr(Of AssociationAttribute)() IsNot Nothing AndAlso m.Attr(Of AssociationAttribute)().Name = a.Name)
        End Function

        Public ReadOnly Property ReferenceType As XPClassInfo
            Get
                If IsCollection Then Return Nothing
                If Not MemberType.IsClass OrElse MemberType Is GetType(String) Then Return Nothing
                If Not GetType(IXPSimpleObject).IsAssignableFrom(MemberType) Then Return Nothing
                Return Owner.Dictionary.QueryClassInfo(MemberType)
            End Get
        End Property

        Public ReadOnly Property CollectionElementType As XPClassInfo
            Get
                If Not IsCollection Then Return Nothing
                Dim a = Attr(Of AssociationAttribute)()
                If a IsNot Nothing AndAlso a.ElementType IsNot Nothing Then Return Owner.Dictionary.QueryClassInfo(a.ElementType)
                Dim t = MemberType
                While t IsNot Nothing
                    If t.IsGenericType AndAlso t.GetGenericArguments().Length = 1 Then Return Owner.Dictionary.QueryClassInfo(t.GetGenericArguments()(0))
                    t = t.BaseType
                End While
                Return Nothing
            End Get
        End Property

        Public Overridable ReadOnly Property IsPersistent As Boolean
            Get
                If HasAttribute(GetType(NonPersistentAttribute)) OrElse IsAliased OrElse IsCollection Then Return False
                If HasAttribute(GetType(PersistentAttribute)) OrElse HasAttribute(GetType(KeyAttribute)) Then Return True
                If IsReadOnly Then Return False
                Return IsStorable()
            End Get
        End Property

        Friend Function IsStorable() As Boolean
            If Converter IsNot Nothing Then Return True
            Dim t = If(Nullable.GetUnderlyingType(MemberType), MemberType)
            If t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(DateTime) OrElse
               t Is GetType(Guid) OrElse t Is GetType(TimeSpan) OrElse t Is GetType(Byte()) OrElse t Is GetType(DateTimeOffset) Then Return True
            Return ReferenceType IsNot Nothing
        End Function

        Public ReadOnly Property Converter As ValueConverter
            Get
                Dim a = Attr(Of ValueConverterAttribute)()
                If a IsNot Nothing Then Return a.Converter
                Return Nothing
            End Get
        End Property

        ''' <summary>The type of the stored value: the key type of a reference, the converter's type, else the member type.</summary>
        Public ReadOnly Property StorageType As Type
            Get
                Dim c = Converter
                If c IsNot Nothing Then Return c.StorageType
                Dim r = ReferenceType
                If r IsNot Nothing AndAlso r.KeyProperty IsNot Nothing Then Return r.KeyProperty.StorageType
                Dim t = If(Nullable.GetUnderlyingType(MemberType), MemberType)
                If t.IsEnum Then Return [Enum].GetUnderlyingType(t)
                Return t
            End Get
        End Property

        Public ReadOnly Property MappingField As String
            Get
                Dim p = Attr(Of PersistentAttribute)()
                If p IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.MapTo) Then Return p.MapTo
                Return Name
            End Get
        End Property

        Private _parts As List(Of XPMemberInfo)

        ''' <summary>The members of a Structure-typed member, each stored in a column of its own; Nothing for any other member.</summary>
        Friend ReadOnly Property Parts As List(Of XPMemberInfo)
            Get
                If _parts Is Nothing Then
                    Dim t = MemberType
                    If Not t.IsValueType OrElse Nullable.GetUnderlyingType(t) IsNot Nothing OrElse IsStorable() Then
                        _parts = New List(Of XPMemberInfo)
                    Else
                        _parts = XPStructPartInfo.Collect(Me)
                    End If
                End If
                Return If(_parts.Count = 0, Nothing, _parts)
            End Get
        End Property

        ''' <summary>The members whose values fill the columns: the parts of a Structure, else the member itself.</summary>
        Friend ReadOnly Property Columns As List(Of XPMemberInfo)
            Get
                Return If(Parts, New List(Of XPMemberInfo) From {Me})
            End Get
        End Property

        ''' <summary>A Structure value made from its parts' stored values, in the order of Parts.</summary>
        Friend Function FromParts(stored As IEnumerable(Of Object)) As Object
            ' typed ValueType, not Object: VB copies a boxed Structure on each assignment of an Object
            Dim box = DirectCast(Activator.CreateInstance(MemberType), ValueType)
            Dim values = stored.ToList()
            For i = 0 To Parts.Count - 1
                Dim part = DirectCast(Parts(i), XPStructPartInfo)
                Dim value = DevExpress.Xpo.DB.Helpers.SqliteStore.ConvertTo(values(i), part.MemberType)
                If value IsNot Nothing Then part.WriteTo(box, value)
            Next
            Return box
        End Function

        ''' <summary>The values of a Structure's parts (the member's own value for any other member).</summary>
        Friend Function PartValues(value As Object) As Object()
            If Parts Is Nothing Then Return New Object() {value}
            Return Parts.Select(Function(p) DirectCast(p, XPStructPartInfo).ReadFrom(value)).ToArray()
        End Function

        Public ReadOnly Property MappingFieldSize As Integer
            Get
                Dim s = Attr(Of SizeAttribute)()
                If s IsNot Nothing Then Return s.Size
                Return If(StorageType Is GetType(String), SizeAttribute.DefaultStringMappingFieldSize, 0)
            End Get
        End Property

        Public ReadOnly Property MappingFieldDBType As DBColumnType
            Get
                Return DBColumn.GetColumnType(StorageType)
            End Get
        End Property

        Friend ReadOnly Property DbTypeName As String
            Get
                Dim a = Attr(Of DbTypeAttribute)()
                Return If(a Is Nothing, Nothing, a.DbColumnTypeName)
            End Get
        End Property

        Friend ReadOnly Property DbDefaultValue As String
            Get
                Dim a = Attr(Of ColumnDbDefaultValueAttribute)()
                If a IsNot Nothing Then Return a.Value
                Dim d = Attr(Of ColumnDefaultValueAttribute)()
                If d IsNot Nothing Then Return DevExpress.Xpo.DB.Helpers.SqliteStore.Literal(d.DefaultValue)
                Return Nothing
            End Get
        End Property

        ''' <summary>The class whose table holds this member's column.</summary>
        Public Function GetMappingClass(branch As XPClassInfo) As XPClassInfo
            ' This stub ignores which class declares the member and returns the branch's table
            ' owner, while in XPO a member declared in a base class that has its own table maps to
            ' that base class.
            Return branch.TableOwner
        End Function

        Public Function GetOldValue(theObject As Object) As Object
            Dim obj = TryCast(theObject, XPBaseObject)
            If obj IsNot Nothing Then
                Dim old As Object = Nothing
                If obj.OldValues.TryGetValue(Name, old) Then Return old
            End If
            Return GetValue(theObject)
        End Function

        Public Function GetModified(theObject As Object) As Boolean
            Dim obj = TryCast(theObject, XPBaseObject)
            Return obj IsNot Nothing AndAlso obj.OldValues.ContainsKey(Name)
        End Function

        Public Sub ResetModified(theObject As Object)
            Dim obj = TryCast(theObject, XPBaseObject)
            If obj IsNot Nothing Then obj.OldValues.Remove(Name)
        End Sub

        Public ReadOnly Property DisplayName As String
            Get
                Dim d = Attr(Of System.ComponentModel.DisplayNameAttribute)()
                Return If(d Is Nothing, Name, d.DisplayName)
            End Get
        End Property
    End Class

    ''' <summary>A member read from a property or field of the class.</summary>
    Public Class ReflectionPropertyInfo
        Inherits XPMemberInfo
        Private ReadOnly _member As MemberInfo

        Friend Sub New(owner As XPClassInfo, member As MemberInfo)
            MyBase.New(owner, member.Name, If(TypeOf member Is PropertyInfo, DirectCast(member, PropertyInfo).PropertyType, DirectCast(member, FieldInfo).FieldType))
            _member = member
        End Sub

        Friend Overrides ReadOnly Property DeclaringType As Type
            Get
                Return _member.DeclaringType
            End Get
        End Property

        Protected Overrides Function NativeAttributes() As IEnumerable(Of Attribute)
            Return _member.GetCustomAttributes(True).OfType(Of Attribute)()
        End Function

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Dim p = TryCast(_member, PropertyInfo)
                If p IsNot Nothing Then Return Not p.CanWrite OrElse p.GetSetMethod(True) Is Nothing
                Return DirectCast(_member, FieldInfo).IsInitOnly
            End Get
        End Property

        Public Overrides Function GetValue(theObject As Object) As Object
            If theObject Is Nothing Then Return Nothing
            Dim p = TryCast(_member, PropertyInfo)
            If p IsNot Nothing Then Return p.GetValue(theObject, Nothing)
            Return DirectCast(_member, FieldInfo).GetValue(theObject)
        End Function

        Public Overrides Sub SetValue(theObject As Object, theValue As Object)
            Dim v = DevExpress.Xpo.DB.Helpers.SqliteStore.ConvertTo(theValue, MemberType)
            Dim p = TryCast(_member, PropertyInfo)
            If p IsNot Nothing Then
                Dim setter = p.GetSetMethod(True)
                If setter IsNot Nothing Then
                    setter.Invoke(theObject, New Object() {v})
                Else
                    ' a read-only persistent property: write its backing field when there is one of the same name
                    Dim f = p.DeclaringType.GetField("f" & p.Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                    If f Is Nothing Then f = p.DeclaringType.GetField("_" & p.Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                    If f IsNot Nothing AndAlso f.FieldType Is p.PropertyType Then f.SetValue(theObject, v)
                End If
                Return
            End If
            DirectCast(_member, FieldInfo).SetValue(theObject, v)
        End Sub

        Friend Shared Function Collect(owner As XPClassInfo) As List(Of XPMemberInfo)
            Dim result As New List(Of XPMemberInfo)
            Dim seen As New HashSet(Of String)
            Dim t = owner.ClassType
            Dim standIn = GetType(XPClassInfo).Assembly
            While t IsNot Nothing AndAlso t IsNot GetType(Object)
                Dim flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
                For Each p In t.GetProperties(flags)
                    If p.GetIndexParameters().Length > 0 OrElse seen.Contains(p.Name) Then Continue For
                    Dim getter = p.GetGetMethod(True)
                    If getter Is Nothing Then Continue For
                    Dim isPublic = getter.IsPublic
                    Dim marked = p.IsDefined(GetType(PersistentAttribute), True) OrElse p.IsDefined(GetType(KeyAttribute), True)
                    If Not isPublic AndAlso Not marked Then Continue For
                    If t.Assembly Is standIn AndAlso Not marked Then Continue For
                    seen.Add(p.Name)
                    result.Add(New ReflectionPropertyInfo(owner, p))
                Next
                For Each f In t.GetFields(flags)
                    If seen.Contains(f.Name) OrElse f.IsDefined(GetType(NonPersistentAttribute), True) Then Continue For
                    Dim marked = f.IsDefined(GetType(PersistentAttribute), True) OrElse f.IsDefined(GetType(KeyAttribute), True)
                    If Not marked AndAlso (Not f.IsPublic OrElse t.Assembly Is standIn) Then Continue For
                    Dim info As New ReflectionPropertyInfo(owner, f)
                    If Not marked AndAlso Not info.IsStorable() Then Continue For
                    ' a marked private field stores the column of a public property of the same name: keep the property
                    Dim mapName = info.MappingField
                    If Not f.IsPublic AndAlso result.Any(Function(r) r.Name = mapName) Then Continue For
                    seen.Add(f.Name)
                    result.Add(info)
                Next
                t = t.BaseType
            End While
            Return result
        End Function
    End Class

    ''' <summary>A field or property of a Structure-typed member: its column is named by its Persistent attribute, else by the member's name and its own.</summary>
    Friend Class XPStructPartInfo
        Inherits XPMemberInfo
        Private ReadOnly _parent As XPMemberInfo
        Private ReadOnly _member As MemberInfo

        Private Sub New(parent As XPMemberInfo, member As MemberInfo)
            MyBase.New(parent.Owner, parent.Name & member.Name, If(TypeOf member Is PropertyInfo, DirectCast(member, PropertyInfo).PropertyType, DirectCast(member, FieldInfo).FieldType))
            _parent = parent
            _member = member
        End Sub

        Protected Overrides Function NativeAttributes() As IEnumerable(Of Attribute)
            Return _member.GetCustomAttributes(True).OfType(Of Attribute)()
        End Function

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsPersistent As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Function ReadFrom(structValue As Object) As Object
            If structValue Is Nothing Then Return Nothing
            If TypeOf _member Is PropertyInfo Then Return DirectCast(_member, PropertyInfo).GetValue(structValue, Nothing)
            Return DirectCast(_member, FieldInfo).GetValue(structValue)
        End Function

        ''' <summary>Writes into a boxed Structure.</summary>
        Friend Sub WriteTo(box As ValueType, value As Object)
            If TypeOf _member Is PropertyInfo Then
                DirectCast(_member, PropertyInfo).SetValue(box, value, Nothing)
            Else
                DirectCast(_member, FieldInfo).SetValue(box, value)
            End If
        End Sub

        Public Overrides Function GetValue(theObject As Object) As Object
            Return ReadFrom(_parent.GetValue(theObject))
        End Function

        Public Overrides Sub SetValue(theObject As Object, theValue As Object)
            Dim box = DirectCast(If(_parent.GetValue(theObject), Activator.CreateInstance(_parent.MemberType)), ValueType)
            WriteTo(box, DevExpress.Xpo.DB.Helpers.SqliteStore.ConvertTo(theValue, MemberType))
            _parent.SetValue(theObject, box)
        End Sub

        ''' <summary>The Structure's public fields and properties, and those marked Persistent, less those marked NonPersistent.</summary>
        Friend Shared Function Collect(parent As XPMemberInfo) As List(Of XPMemberInfo)
            Dim flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
            Dim result As New List(Of XPMemberInfo)
            For Each f In parent.MemberType.GetFields(flags)
                If f.IsDefined(GetType(NonPersistentAttribute), True) OrElse Not (f.IsPublic OrElse f.IsDefined(GetType(PersistentAttribute), True)) Then Continue For
                result.Add(New XPStructPartInfo(parent, f))
            Next
            For Each p In parent.MemberType.GetProperties(flags)
                Dim getter = p.GetGetMethod(True)
                If p.GetIndexParameters().Length > 0 OrElse getter Is Nothing OrElse p.GetSetMethod(True) Is Nothing OrElse p.IsDefined(GetType(NonPersistentAttribute), True) Then Continue For
                If Not (getter.IsPublic OrElse p.IsDefined(GetType(PersistentAttribute), True)) Then Continue For
                result.Add(New XPStructPartInfo(parent, p))
            Next
            Return result
        End Function
    End Class

    ''' <summary>A member added at run time (CreateMember): its values live in the object.</summary>
    Public Class XPCustomMemberInfo
        Inherits XPMemberInfo
        Private ReadOnly _attributes As Attribute()

        Friend Sub New(owner As XPClassInfo, name As String, memberType As Type, attributes As Attribute())
            MyBase.New(owner, name, If(memberType, GetType(Object)))
            _attributes = If(attributes, New Attribute() {})
        End Sub

        Friend Overrides ReadOnly Property IsCustom As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NativeAttributes() As IEnumerable(Of Attribute)
            Return _attributes
        End Function

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsPersistent As Boolean
            Get
                Return Not HasAttribute(GetType(NonPersistentAttribute)) AndAlso Not IsAliased AndAlso IsStorable()
            End Get
        End Property

        Public Overrides Function GetValue(theObject As Object) As Object
            Dim obj = TryCast(theObject, XPBaseObject)
            If obj Is Nothing Then Return Nothing
            Dim v As Object = Nothing
            obj.CustomValues.TryGetValue(Name, v)
            Return v
        End Function

        Public Overrides Sub SetValue(theObject As Object, theValue As Object)
            Dim obj = TryCast(theObject, XPBaseObject)
            If obj Is Nothing Then Return
            obj.CustomValues(Name) = DevExpress.Xpo.DB.Helpers.SqliteStore.ConvertTo(theValue, MemberType)
        End Sub
    End Class

    ''' <summary>The service columns: OptimisticLockField and GCRecord.</summary>
    Public MustInherit Class XPServiceMemberInfo
        Inherits XPCustomMemberInfo
        Public Const LockFieldName As String = "OptimisticLockField"
        Public Const GCRecordName As String = "GCRecord"
        Friend Sub New(owner As XPClassInfo, name As String)
            MyBase.New(owner, name, GetType(Integer?), Nothing)
        End Sub
        Friend Overrides ReadOnly Property IsService As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property IsPersistent As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>Converts a member value to the value stored in its column and back.</summary>
    Public MustInherit Class ValueConverter
        Public MustOverride ReadOnly Property StorageType As Type
        Public MustOverride Function ConvertToStorageType(value As Object) As Object
        Public MustOverride Function ConvertFromStorageType(value As Object) As Object
    End Class

    Public Class ImageValueConverter
        Inherits ValueConverter
        Public Overrides ReadOnly Property StorageType As Type
            Get
                Return GetType(Byte())
            End Get
        End Property
        Public Overrides Function ConvertToStorageType(value As Object) As Object
            Dim img = TryCast(value, System.Drawing.Image)
            If img Is Nothing Then Return Nothing
            Using ms As New IO.MemoryStream()
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                Return ms.ToArray()
            End Using
        End Function
        Public Overrides Function ConvertFromStorageType(value As Object) As Object
            Dim bytes = TryCast(value, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Return System.Drawing.Image.FromStream(New IO.MemoryStream(bytes))
        End Function
    End Class

    Public Class UtcDateTimeConverter
        Inherits ValueConverter
        Public Overrides ReadOnly Property StorageType As Type
            Get
                Return GetType(DateTime)
            End Get
        End Property
        Public Overrides Function ConvertToStorageType(value As Object) As Object
            If value Is Nothing Then Return Nothing
            Return CDate(value).ToUniversalTime()
        End Function
        Public Overrides Function ConvertFromStorageType(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return DateTime.SpecifyKind(CDate(value), DateTimeKind.Utc).ToLocalTime()
        End Function
    End Class

End Namespace

Namespace DevExpress.Xpo.Metadata.Helpers
    ''' <summary>The OptimisticLockField column: a counter raised on every update.</summary>
    Public Class OptimisticLockField
        Inherits XPServiceMemberInfo
        Friend Sub New(owner As XPClassInfo)
            MyBase.New(owner, LockFieldName)
        End Sub
    End Class

    ''' <summary>The GCRecord column: set when an object with deferred deletion is deleted.</summary>
    Public Class GCRecordField
        Inherits XPServiceMemberInfo
        Friend Sub New(owner As XPClassInfo)
            MyBase.New(owner, GCRecordName)
        End Sub
    End Class
End Namespace

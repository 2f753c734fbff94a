' Stand-in for the DevExpress XPO mapping attributes: they shape the SQLite tables of the object store.
Namespace DevExpress.Xpo

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class KeyAttribute
        Inherits Attribute
        Public Sub New()
        End Sub
        Public Sub New(autoGenerate As Boolean)
            Me.AutoGenerate = autoGenerate
        End Sub
        Public Property AutoGenerate As Boolean
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field Or AttributeTargets.Class)>
    Public NotInheritable Class PersistentAttribute
        Inherits Attribute
        Public Sub New()
        End Sub
        Public Sub New(mapTo As String)
            Me.MapTo = mapTo
        End Sub
        Public ReadOnly Property MapTo As String
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field Or AttributeTargets.Class)>
    Public NotInheritable Class NonPersistentAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class SizeAttribute
        Inherits Attribute
        Public Const Unlimited As Integer = -1
        Public Const DefaultStringMappingFieldSize As Integer = 100
        Public Sub New(size As Integer)
            Me.Size = size
        End Sub
        Public ReadOnly Property Size As Integer
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class AssociationAttribute
        Inherits Attribute
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Sub New(name As String, elementType As Type)
            Me.Name = name
            Me.ElementType = elementType
        End Sub
        Public Sub New(elementType As Type)
            Me.ElementType = elementType
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property ElementType As Type
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class AggregatedAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class DelayedAttribute
        Inherits Attribute
        Public Sub New()
        End Sub
        Public Sub New(updateModifiedOnly As Boolean)
            Me.UpdateModifiedOnly = updateModifiedOnly
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public ReadOnly Property UpdateModifiedOnly As Boolean
        Public ReadOnly Property FieldName As String
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field Or AttributeTargets.Class, AllowMultiple:=True)>
    Public NotInheritable Class IndexedAttribute
        Inherits Attribute
        Public Sub New()
        End Sub
        Public Sub New(additionalFields As String)
            Me.AdditionalFields = additionalFields
        End Sub
        Public ReadOnly Property AdditionalFields As String
        Public Property Unique As Boolean
        Public Property Name As String
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class NoForeignKeyAttribute
        Inherits Attribute
    End Class

    ''' <summary>The value a new column takes in rows that were there before it.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class ColumnDefaultValueAttribute
        Inherits Attribute
        Public Sub New(value As Object)
            Me.DefaultValue = value
        End Sub
        Public Sub New(year As Integer, month As Integer, day As Integer, hour As Integer, minute As Integer, second As Integer, millisecond As Integer)
            Me.DefaultValue = New DateTime(year, month, day, hour, minute, second, millisecond)
        End Sub
        Public ReadOnly Property DefaultValue As Object
    End Class

    ''' <summary>The SQL default of the column, given in the server's own syntax, e.g. "((0))" or "(newid())".</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class ColumnDbDefaultValueAttribute
        Inherits Attribute
        Public Sub New(value As String)
            Me.Value = value
        End Sub
        Public ReadOnly Property Value As String
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class OptimisticLockingAttribute
        Inherits Attribute
        Public Sub New()
            Me.Enabled = True
        End Sub
        Public Sub New(enabled As Boolean)
            Me.Enabled = enabled
        End Sub
        ''' <summary>
        ''' This stub keeps only whether locking is on, so LockModified and LockAll both become a
        ''' plain True and the chosen behaviour is lost, unlike XPO's attribute, which also keeps
        ''' the locking kind it was given.
        ''' </summary>
        Public Sub New(lockingKind As OptimisticLockingBehavior)
            Me.Enabled = lockingKind <> OptimisticLockingBehavior.NoLocking
        End Sub
        Public ReadOnly Property Enabled As Boolean
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class DeferredDeletionAttribute
        Inherits Attribute
        Public Sub New()
            Me.Enabled = True
        End Sub
        Public Sub New(enabled As Boolean)
            Me.Enabled = enabled
        End Sub
        Public ReadOnly Property Enabled As Boolean
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class PersistentAliasAttribute
        Inherits Attribute
        Public Sub New(aliasExpression As String)
            Me.AliasExpression = aliasExpression
        End Sub
        Public ReadOnly Property AliasExpression As String
    End Class

    Public Enum MapInheritanceType
        OwnTable
        ParentTable
    End Enum

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class MapInheritanceAttribute
        Inherits Attribute
        Public Sub New(mapType As MapInheritanceType)
            Me.MapType = mapType
        End Sub
        Public ReadOnly Property MapType As MapInheritanceType
    End Class

    <AttributeUsage(AttributeTargets.All)>
    Public NotInheritable Class MemberDesignTimeVisibilityAttribute
        Inherits Attribute
        Public Sub New(isVisible As Boolean)
            Me.IsVisible = isVisible
        End Sub
        Public ReadOnly Property IsVisible As Boolean
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class ValueConverterAttribute
        Inherits Attribute
        Public Sub New(converterType As Type)
            Me.ConverterType = converterType
        End Sub
        Public ReadOnly Property ConverterType As Type
        Public ReadOnly Property Converter As DevExpress.Xpo.Metadata.ValueConverter
            Get
                Return DirectCast(Activator.CreateInstance(ConverterType), DevExpress.Xpo.Metadata.ValueConverter)
            End Get
        End Property
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class DbTypeAttribute
        Inherits Attribute
        Public Sub New(dbColumnTypeName As String)
            Me.DbColumnTypeName = dbColumnTypeName
        End Sub
        Public ReadOnly Property DbColumnTypeName As String
    End Class

    <AttributeUsage(AttributeTargets.All, AllowMultiple:=True)>
    Public NotInheritable Class CustomAttribute
        Inherits Attribute
        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As String
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field Or AttributeTargets.Class)>
    Public NotInheritable Class DisplayNameAttribute
        Inherits System.ComponentModel.DisplayNameAttribute
        Public Sub New(displayName As String)
            MyBase.New(displayName)
        End Sub
    End Class

    Public Enum OptimisticLockingBehavior
        NoLocking
        ConsiderOptimisticLockingField
        LockModified
        LockAll
    End Enum

    Public Enum OptimisticLockingReadBehavior
        [Default]
        Ignore
        ReloadObject
        Mixed
        ThrowException
    End Enum

    Public Enum LockingOption
        None
        Optimistic
    End Enum

    Public Enum SortDirection
        None
        Ascending
        Descending
    End Enum

End Namespace

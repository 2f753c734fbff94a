''' <summary>
''' The role of a model member, read by the UI to pick and set up its editor: Value picks the
''' editor, Type and Resource the enum or class that fills a list, Owner, ValueMember and
''' DisplayMember a lookup on another class, MinValue, MaxValue and Step a numeric range.
''' </summary>
Public Class oColumnRole
    Inherits Attribute

    Public Property SourceValues As Integer
    Private _Value As FieldRole
    Private _SecondRole As FieldRole
    Private _Type As Type
    Private _Resource As Type
    Private _ResourcePrefix As String
    Private _Filter As String
    Private _ReadOnly As Boolean
    Private _ZeroBased As Boolean
    Private _Owner As String
    Private _ValueMember As String
    Private _DisplayMember As String
    Private _MinValue As Integer
    Private _MaxValue As Integer
    Private _Step As Integer

    Public Sub New(Value As FieldRole)
        _Value = Value
    End Sub
    Public Sub New(Value As FieldRole, SecondRole As FieldRole)
        _Value = Value
        _SecondRole = SecondRole
    End Sub
    Public Sub New(Value As FieldRole, [ReadOnly] As Boolean, ZeroBased As Boolean)
        _Value = Value
        _ReadOnly = [ReadOnly]
        _ZeroBased = ZeroBased
    End Sub
    Public Sub New(Value As FieldRole, MinValue As Integer, MaxValue As Integer, [Step] As Integer)
        _Value = Value
        _MinValue = MinValue
        _MaxValue = MaxValue
        _Step = [Step]
    End Sub
    Public Sub New(Value As FieldRole, Type As Type)
        _Value = Value
        _Type = Type
    End Sub
    Public Sub New(Value As FieldRole, Type As Type, Resource As Type, ResourcePrefix As String, Filter As String, [ReadOnly] As Boolean, ZeroBased As Boolean)
        _Value = Value
        _Type = Type
        _Resource = Resource
        _ResourcePrefix = ResourcePrefix
        _Filter = Filter
        _ReadOnly = [ReadOnly]
        _ZeroBased = ZeroBased
    End Sub
    Public Sub New(Value As FieldRole, Owner As String)
        _Value = Value
        _Owner = Owner
    End Sub
    Public Sub New(Value As FieldRole, Owner As String, ValueMember As String, DisplayMember As String, Optional [ReadOnly] As Boolean = False)
        _Value = Value
        _Owner = Owner
        _ValueMember = ValueMember
        _DisplayMember = DisplayMember
        _ReadOnly = [ReadOnly]
    End Sub

    Public ReadOnly Property Value As FieldRole
        Get
            Return _Value
        End Get
    End Property
    Public ReadOnly Property Type As Type
        Get
            Return _Type
        End Get
    End Property
    ''' <summary>
    ''' The resource class whose name, under NortaVan.Core.Resources, holds the captions of Type's
    ''' members. Nothing lets the reader derive the resource from Type's own name.
    ''' </summary>
    Public ReadOnly Property Resource As Type
        Get
            Return _Resource
        End Get
    End Property
    Public ReadOnly Property ResourcePrefix As String
        Get
            Return _ResourcePrefix
        End Get
    End Property
    ''' <summary>
    ''' Criteria text that narrows the lookup collection.
    ''' </summary>
    Public ReadOnly Property Filter As String
        Get
            Return _Filter
        End Get
    End Property
    Public ReadOnly Property [ReadOnly] As Boolean
        Get
            Return _ReadOnly
        End Get
    End Property
    Public ReadOnly Property ZeroBased As Boolean
        Get
            Return _ZeroBased
        End Get
    End Property
    ''' <summary>
    ''' The full name of the class the lookup lists, or the single name given after the role.
    ''' </summary>
    Public ReadOnly Property Owner As String
        Get
            Return _Owner
        End Get
    End Property
    ''' <summary>
    ''' The same name as Owner, read where the role lists the columns of a table.
    ''' </summary>
    Public ReadOnly Property Table As String
        Get
            Return _Owner
        End Get
    End Property
    Public ReadOnly Property ValueMember As String
        Get
            Return _ValueMember
        End Get
    End Property
    Public ReadOnly Property DisplayMember As String
        Get
            Return _DisplayMember
        End Get
    End Property
    Public ReadOnly Property MinValue As Integer
        Get
            Return _MinValue
        End Get
    End Property
    Public ReadOnly Property MaxValue As Integer
        Get
            Return _MaxValue
        End Get
    End Property
    Public ReadOnly Property [Step] As Integer
        Get
            Return _Step
        End Get
    End Property
End Class

''' <summary>
''' The category a model class is listed under. Index puts the class among the index pages,
''' otherwise it is an auxiliary table; a Deprecated class is listed nowhere. Attribute equality
''' compares these three fields, so readers that use Distinct get one entry per category.
''' </summary>
Public Class oTableCategorie
    Inherits Attribute

    Private _Value As TableCategorie
    Private _Index As Boolean
    Private _Deprecated As Boolean

    Public Sub New(Value As TableCategorie, Optional Index As Boolean = False, Optional Deprecated As Boolean = False)
        _Value = Value
        _Index = Index
        _Deprecated = Deprecated
    End Sub

    Public ReadOnly Property Value As TableCategorie
        Get
            Return _Value
        End Get
    End Property
    Public ReadOnly Property Index As Boolean
        Get
            Return _Index
        End Get
    End Property
    Public ReadOnly Property Deprecated As Boolean
        Get
            Return _Deprecated
        End Get
    End Property
End Class

''' <summary>
''' How the records of a class are entered and edited. ChildFieldName names the member that links
''' a child record to the class.
''' </summary>
Public Class oEntryMethod
    Inherits Attribute

    Private _Value As EntryMethod
    Private _ChildFieldName As String
    Private _ChildFlag As Boolean

    Public Sub New(Value As EntryMethod)
        _Value = Value
    End Sub
    Public Sub New(Value As EntryMethod, ChildFieldName As String, ChildFlag As Boolean)
        _Value = Value
        _ChildFieldName = ChildFieldName
        _ChildFlag = ChildFlag
    End Sub

    Public ReadOnly Property Value As EntryMethod
        Get
            Return _Value
        End Get
    End Property
    Public ReadOnly Property ChildFieldName As String
        Get
            Return _ChildFieldName
        End Get
    End Property
End Class

''' <summary>
''' How one member is entered; its presence alone locks the member's text editor.
''' </summary>
Public Class oFieldEntryMethod
    Inherits Attribute

    Private _Value As EntryMethod
    Private _Flag As Boolean

    Public Sub New(Value As EntryMethod, Flag As Boolean)
        _Value = Value
        _Flag = Flag
    End Sub

    Public ReadOnly Property Value As EntryMethod
        Get
            Return _Value
        End Get
    End Property
End Class

''' <summary>
''' The events a member's value takes part in.
''' </summary>
Public Class oTriggerEvents
    Inherits Attribute

    Private _Events As FireEvent()

    Public Sub New(ParamArray Events As FireEvent())
        _Events = Events
    End Sub
End Class

''' <summary>
''' Marks a record editor helper class with the model class whose editor it serves.
''' </summary>
Public Class oHelperInfos
    Inherits Attribute

    Private _Value As Type

    Public Sub New(Value As Type)
        _Value = Value
    End Sub

    Public ReadOnly Property Value As Type
        Get
            Return _Value
        End Get
    End Property
End Class

''' <summary>
''' Marks an index page helper class with the model class whose index it serves.
''' </summary>
Public Class oIndexHelperInfos
    Inherits Attribute

    Private _Value As Type

    Public Sub New(Value As Type)
        _Value = Value
    End Sub

    Public ReadOnly Property Value As Type
        Get
            Return _Value
        End Get
    End Property
End Class

''' <summary>
''' The application and group that a screen class belongs to.
''' </summary>
Public Class oAppInfos
    Inherits Attribute

    Private _App As Apps
    Private _Group As AppGroups

    Public Sub New(App As Apps, Group As AppGroups)
        _App = App
        _Group = Group
    End Sub
End Class

''' <summary>
''' The caption of a settings class.
''' </summary>
Public Class oSettingClassCategory
    Inherits Attribute

    Private _Value As String

    Public Sub New(Value As String)
        _Value = Value
    End Sub
End Class

''' <summary>
''' Lets a lookup of the member be searched as the user types.
''' </summary>
Public Class oQuerable
    Inherits Attribute

    Private _Value As Boolean

    Public Sub New(Value As Boolean)
        _Value = Value
    End Sub

    Public ReadOnly Property Value As Boolean
        Get
            Return _Value
        End Get
    End Property
End Class

''' <summary>
''' Lets a scanner fill the records of the class.
''' </summary>
Public Class oAllowBarCodeReader
    Inherits Attribute

    Private _Value As Boolean

    Public Sub New(Value As Boolean)
        _Value = Value
    End Sub
End Class

''' <summary>
''' The comma-separated columns a lookup shows for the referenced record.
''' </summary>
Public Class oDisplayColumns
    Inherits Attribute

    Private _Columns As String

    Public Sub New(Columns As String)
        _Columns = Columns
    End Sub

    Public ReadOnly Property Columns As String
        Get
            Return _Columns
        End Get
    End Property
End Class

''' <summary>
''' Whether a collection member gets a grid in the record editor.
''' </summary>
Public Class oLayoutOptions
    Inherits Attribute

    Private _Create As Boolean

    Public Sub New(Create As Boolean)
        _Create = Create
    End Sub

    Public ReadOnly Property Create As Boolean
        Get
            Return _Create
        End Get
    End Property
End Class

''' <summary>
''' The layout group, by name and caption, that a member is placed in.
''' </summary>
Public Class oLayoutGroup
    Inherits Attribute

    Private _Name As String
    Private _Caption As String

    Public Sub New(Name As String, Caption As String)
        _Name = Name
        _Caption = Caption
    End Sub
End Class

''' <summary>
''' The bands of a collection's grid: comma-separated group names and their captions, in the same
''' order.
''' </summary>
Public Class oLayoutGroups
    Inherits Attribute

    Private _Values As String
    Private _Captions As String

    Public Sub New(Values As String, Captions As String)
        _Values = Values
        _Captions = Captions
    End Sub

    Public ReadOnly Property Values As String
        Get
            Return _Values
        End Get
    End Property
    Public ReadOnly Property Captions As String
        Get
            Return _Captions
        End Get
    End Property
End Class

''' <summary>
''' The wizard tile group of a member and its place: tiles run by group Index, then by Sort.
''' </summary>
Public Class oFieldGroup
    Inherits Attribute

    Private _Group As String
    Private _Index As Integer
    Private _Sort As Integer
    Private _Flag As Boolean

    Public Sub New(Group As String, Index As Integer, Sort As Integer, Flag As Boolean)
        _Group = Group
        _Index = Index
        _Sort = Sort
        _Flag = Flag
    End Sub

    Public ReadOnly Property Group As String
        Get
            Return _Group
        End Get
    End Property
    Public ReadOnly Property Index As Integer
        Get
            Return _Index
        End Get
    End Property
    Public ReadOnly Property Sort As Integer
        Get
            Return _Sort
        End Get
    End Property
End Class

''' <summary>
''' The caption of a member's wizard tile.
''' </summary>
Public Class oFieldCaption
    Inherits Attribute

    Private _Value As String

    Public Sub New(Value As String)
        _Value = Value
    End Sub

    Public ReadOnly Property Value As String
        Get
            Return _Value
        End Get
    End Property
End Class

''' <summary>
''' The size of a member's wizard tile. Size holds a tile item size value as given; it is an
''' Object so that this library needs no editor types. Title stays Nothing in this form.
''' </summary>
Public Class oTileInfo
    Inherits Attribute

    Private _Size As Object
    Private _Flag As Boolean
    Private _Title As String

    Public Sub New(Size As Object, Flag As Boolean)
        _Size = Size
        _Flag = Flag
    End Sub

    Public ReadOnly Property Size As Object
        Get
            Return _Size
        End Get
    End Property
    Public ReadOnly Property Title As String
        Get
            Return _Title
        End Get
    End Property
End Class

''' <summary>
''' The operator a member is searched with, given as a binary operator type value.
''' </summary>
Public Class oSearchBy
    Inherits Attribute

    Private _Operator As Object

    Public Sub New([Operator] As Object)
        _Operator = [Operator]
    End Sub
End Class

''' <summary>
''' Shows the member as a column of the table link form, at Index.
''' </summary>
Public Class VisibleOnTableLink
    Inherits Attribute

    Private _Visible As Boolean
    Private _Index As Integer

    Public Sub New(Visible As Boolean, Index As Integer)
        _Visible = Visible
        _Index = Index
    End Sub

    Public ReadOnly Property Index As Integer
        Get
            Return _Index
        End Get
    End Property
End Class

''' <summary>
''' Marks the member whose year filters the index, with the SQL expression of that year and the
''' table it is read from.
''' </summary>
Public Class YearFilter
    Inherits Attribute

    Private _Expression As String
    Private _Table As String

    Public Sub New(Expression As String, Table As String)
        _Expression = Expression
        _Table = Table
    End Sub
End Class

''' <summary>
''' Marks the member an index page filters on.
''' </summary>
Public Class IndexPageFilter
    Inherits Attribute
End Class

''' <summary>
''' Marks a member that gets a filter pop-up.
''' </summary>
Public Class PopupFilter
    Inherits Attribute
End Class

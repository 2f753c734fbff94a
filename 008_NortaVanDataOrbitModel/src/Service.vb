Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class Service
    Inherits XPLiteObject

    Dim fSeCode As Integer
    ''' <summary>
    ''' SeCode is generated by the database on insert, so a new object holds 0 until its first
    ''' commit.
    ''' </summary>
    <Key(True)>
    Public Property SeCode As Integer
        Get
            Return fSeCode
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SeCode), fSeCode, value)
        End Set
    End Property


    Dim fSeName As String
    ''' <summary>
    ''' SeName is limited to 60 characters by the column size.
    ''' </summary>
    <Size(60)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SeName As String
        Get
            Return fSeName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SeName), fSeName, value)
        End Set
    End Property


    Dim fSeType As Integer
    ''' <summary>
    ''' SeType and SeSubType are plain integers defaulting to zero; XPO does not link them to other
    ''' tables or check that they are compatible.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SeType As Integer
        Get
            Return fSeType
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SeType), fSeType, value)
        End Set
    End Property


    Dim fSeSubType As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property SeSubType As Integer
        Get
            Return fSeSubType
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SeSubType), fSeSubType, value)
        End Set
    End Property


    Dim fSeSave As Boolean
    ''' <summary>
    ''' SeSave and SeClean both default to false in the column; their setters do not touch SeCleanT.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SeSave As Boolean
        Get
            Return fSeSave
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(SeSave), fSeSave, value)
        End Set
    End Property


    Dim fSeClean As Boolean
    <ColumnDbDefaultValue("(0)")>
    Public Property SeClean As Boolean
        Get
            Return fSeClean
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(SeClean), fSeClean, value)
        End Set
    End Property


    Dim fSeCleanT As Integer
    ''' <summary>
    ''' SeCleanT is an integer with a zero default, separate from the SeClean flag.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SeCleanT As Integer
        Get
            Return fSeCleanT
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SeCleanT), fSeCleanT, value)
        End Set
    End Property


    Dim fSeCharge As Decimal
    ''' <summary>
    ''' The charge is a Decimal, so monetary values avoid binary floating-point rounding.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SeCharge As Decimal
        Get
            Return fSeCharge
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SeCharge), fSeCharge, value)
        End Set
    End Property


    Dim fSeMonad As Integer
    ''' <summary>
    ''' SeMonad is stored as a bare integer with no constraint in this class.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property SeMonad As Integer
        Get
            Return fSeMonad
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SeMonad), fSeMonad, value)
        End Set
    End Property


    Dim fSeSxolia As String
    ''' <summary>
    ''' SizeAttribute.Unlimited lets SeSxolia grow beyond any fixed width by mapping to the
    ''' provider's large text type.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SeSxolia As String
        Get
            Return fSeSxolia
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SeSxolia), fSeSxolia, value)
        End Set
    End Property


    Dim fLastUser As Integer
    ''' <summary>
    ''' LastUser is never set automatically; the caller assigns it along with LastUpdate and
    ''' LastTime.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property LastUser As Integer
        Get
            Return fLastUser
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(LastUser), fLastUser, value)
        End Set
    End Property


    Dim fLastUpdate As Date
    ''' <summary>
    ''' LastUpdate has no default attribute, so an unset field is Date.MinValue in memory.
    ''' </summary>
    Public Property LastUpdate As Date
        Get
            Return fLastUpdate
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(LastUpdate), fLastUpdate, value)
        End Set
    End Property


    Dim fLastTime As String
    ''' <summary>
    ''' LastTime holds at most five characters, such as "17:05", kept apart from the LastUpdate
    ''' date.
    ''' </summary>
    <Size(5)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property LastTime As String
        Get
            Return fLastTime
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(LastTime), fLastTime, value)
        End Set
    End Property


    Dim fInactive As Boolean
    ''' <summary>
    ''' Inactive defaults to false, so a new row counts as active until the flag is set.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property Inactive As Boolean
        Get
            Return fInactive
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Inactive), fInactive, value)
        End Set
    End Property


    ''' <summary>
    ''' Binding to a Session is mandatory, and loaded rows pass through this constructor as well.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    ''' <summary>
    ''' XPO invokes this only for newly created objects; it performs no extra initialisation beyond
    ''' the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

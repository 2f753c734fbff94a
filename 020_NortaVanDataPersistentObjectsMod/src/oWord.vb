Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' Stored in the Words table on top of File, with a reference to a User.
''' </summary>
<PersistentAttribute("Words")>
Public Class Word
    Inherits File

    Private fUser As User

    Public Property User As User
        Get
            Return fUser
        End Get
        Set(Value As User)
            SetPropertyValue(NameOf(User), fUser, Value)
        End Set
    End Property
    ''' <summary>
    ''' The parameterless constructor binds the object to Session.DefaultSession. XPO refuses to
    ''' link objects from different sessions, so an instance built this way cannot be assigned
    ''' to references of objects held by another session.
    ''' </summary>
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class
''' <summary>
''' Stored in the Assignments table. AssignedFrom and AssignTo are free strings, not references,
''' so the database does not check them against any other table.
''' </summary>
<PersistentAttribute("Assignments")>
Public Class Assignment
    Inherits Guidbase

    Private fAssignedFrom As String
    Private fAssignTo As String
    Private fPriority As Priorities
    Private fType As AssignmentType
    Private fDoDate As Date
    Private fCustomer As Customer
    Private fRemarks As String

    Public Property AssignedFrom As String
        Get
            Return fAssignedFrom
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(AssignedFrom), fAssignedFrom, Value)
        End Set
    End Property
    Public Property AssignTo As String
        Get
            Return fAssignTo
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(AssignTo), fAssignTo, Value)
        End Set
    End Property
    Public Property Priority As Priorities
        Get
            Return fPriority
        End Get
        Set(Value As Priorities)
            SetPropertyValue(NameOf(Priority), fPriority, Value)
        End Set
    End Property
    ''' <summary>
    ''' NoForeignKey stops XPO from creating a foreign key constraint, so a row may point to an
    ''' AssignmentType that no longer exists.
    ''' </summary>
    <NoForeignKey>
    Public Property Type As AssignmentType
        Get
            Return fType
        End Get
        Set(Value As AssignmentType)
            SetPropertyValue(NameOf(Type), fType, Value)
        End Set
    End Property
    ''' <summary>
    ''' Date is a value type, so an unset DoDate is Date.MinValue, never Nothing.
    ''' </summary>
    Public Property DoDate As Date
        Get
            Return fDoDate
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(DoDate), fDoDate, Value)
        End Set
    End Property
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(Value As Customer)
            SetPropertyValue(NameOf(Customer), fCustomer, Value)
        End Set
    End Property
    ''' <summary>
    ''' Unlimited size, so long remarks are not truncated.
    ''' </summary>
    <Size(SizeAttribute.Unlimited),
      oColumnRole(FieldRole.Notes)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

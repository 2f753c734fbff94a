' Defines XPO business objects for simple lookup records: a shared base with code, description,
' color, icon, enabled flag and sort order, a bank record built on it, and a bank account built on
' Account. Because the base is NonPersistent, XPO creates no table for it, and its columns are
' stored in each descendant's table, such as Banks. Every setter goes through SetPropertyValue, so
' the session tracks each change and writes it only when that session commits.
Imports System.Drawing

Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering

''' <summary>
''' XPO maps no table to this class, so it cannot be queried on its own; its members become columns
''' of every persistent class that inherits it.
''' </summary>
<NonPersistent>
Public Class Auxiliary
    Inherits GuidBase

#Region "Constructors"
    ''' <summary>
    ''' The session binds the object to one unit of work, and every derived constructor must pass
    ''' its own session through to here.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO calls this only for objects created in code, not for rows loaded from the database, so
    ''' defaults for new records belong here; for now it only runs the base logic.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Κωδικός"
    Private fCODE As String
    ''' <summary>
    ''' With no Size attribute, this column gets XPO's default string length.
    ''' </summary>
    <oColumnRole(FieldRole.Code)>
    <oSearchBy(BinaryOperatorType.Equal)>
    Public Property CODE As String
        Get
            Return fCODE
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CODE), fCODE, value)
        End Set
    End Property
#End Region

#Region "Περιγραφή"
    Private fDESCRIPTION As String
    ''' <summary>
    ''' Size widens the column to 300 characters.
    ''' </summary>
    <Size(300), oColumnRole(FieldRole.FullDescription), oSearchBy(BinaryOperatorType.Like)>
    <Required(True)>
    Public Property DESCRIPTION As String
        Get
            Return fDESCRIPTION
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DESCRIPTION), fDESCRIPTION, value)
        End Set
    End Property
#End Region

#Region "Χρώμα"
    Private fCOLOR As String
    ''' <summary>
    ''' The default lives in the database schema, not in the object: an Auxiliary created in code
    ''' still has COLOR = Nothing until it is set.
    ''' </summary>
    <ColumnDefaultValue("16777215"), oColumnRole(FieldRole.Color)>
    Public Property COLOR As String
        Get
            Return fCOLOR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(COLOR), fCOLOR, value)
        End Set
    End Property
#End Region

#Region "Εικονίδιο"
    Private fICON As Image
    ''' <summary>
    ''' ImageValueConverter turns the Image into storable bytes on save and back into an Image on
    ''' load, so the column holds binary data.
    ''' </summary>
    <ValueConverter(GetType(ImageValueConverter)), oColumnRole(FieldRole.Logo), MemberDesignTimeVisibility(True)>
    Public Property ICON As Image
        Get
            Return fICON
        End Get
        Set(value As Image)
            SetPropertyValue(NameOf(ICON), fICON, value)
        End Set
    End Property
#End Region

#Region "Ενεργός"
    Private fENABLED As Boolean
    <oColumnRole(FieldRole.Enabled)>
    Public Property ENABLED As Boolean
        Get
            Return fENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ENABLED), fENABLED, value)
        End Set
    End Property
#End Region

#Region "Ταξινόμηση"
    ''' <summary>
    ''' A Short, so the sort key must fit the range -32768 to 32767.
    ''' </summary>
    Private fSORT As Short
    Public Property SORT As Short
        Get
            Return fSORT
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(SORT), fSORT, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The alias lets criteria and sorting use the expression in the database, and the getter runs
    ''' the same expression in memory through EvaluateAlias. For example, CODE "01" and DESCRIPTION
    ''' "Cash" give "01  Cash", with two spaces between them.
    ''' </summary>
    <PersistentAlias("Concat([CODE], '  ', [DESCRIPTION])")>
    Public ReadOnly Property CodeAndName As String
        Get
            Return CStr(EvaluateAlias(NameOf(CodeAndName)))
        End Get
    End Property

End Class

''' <summary>
''' Stored in Banks along with every column inherited from Auxiliary, and adds IBAN and access
''' fields, all as plain string properties.
''' </summary>
<Persistent("Banks"),
oTableCategorie(TableCategorie.Banks)>
Public Class Bank
    Inherits Auxiliary
#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "IBAN"
    Private fIBAN As String
    Public Property IBAN As String
        Get
            Return fIBAN
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IBAN), fIBAN, value)
        End Set
    End Property
#End Region

#Region "Api Key"
    Private fApiKey As String
    Public Property ApiKey As String
        Get
            Return fApiKey
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ApiKey), fApiKey, value)
        End Set
    End Property
#End Region

#Region "User name"
    Private fUserName As String
    Public Property UserName As String
        Get
            Return fUserName
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(UserName), fUserName, value)
        End Set
    End Property
#End Region

#Region "Password"
    Private fPassword As String
    <oColumnRole(FieldRole.Password)>
    Public Property Password As String
        Get
            Return fPassword
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Password), fPassword, value)
        End Set
    End Property
#End Region

End Class

''' <summary>
''' Derives from Account, not from Auxiliary, so it has none of the lookup columns unless Account
''' supplies them.
''' </summary>
<Persistent("BankAccounts"),
oTableCategorie(TableCategorie.Branches)>
Public Class BankAccount
    Inherits Account

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region

#Region "IBAN"
    Private fIBAN As String
    Public Property IBAN As String
        Get
            Return fIBAN
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IBAN), fIBAN, value)
        End Set
    End Property
#End Region

#Region "Bank"
    ''' <summary>
    ''' This reference has no NoForeignKey attribute, so XPO's schema update creates a foreign key
    ''' constraint to the Banks table.
    ''' </summary>
    Private fBank As Bank
    Public Property Bank As Bank
        Get
            Return fBank
        End Get
        Set(value As Bank)
            SetPropertyValue(NameOf(Bank), fBank, value)
        End Set
    End Property
#End Region

End Class

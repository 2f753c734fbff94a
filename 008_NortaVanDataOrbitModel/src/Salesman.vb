' Persists one row per object through XPO. The row pairs a name, code, level and mobile number
' with a set of Boolean switches, a DealerID, and login and logout date-and-time pairs. Setters go
' through SetPropertyValue, so the Session passed to the constructor tracks edits and saves them
' on commit. Booleans default to false and integers to zero in the database schema. None of the
' values are derived or checked here, so callers decide what each flag and date means and must
' keep the date and time halves of each pair consistent.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class Salesman
    Inherits XPLiteObject

    Dim fBaID As Integer
    ''' <summary>
    ''' Key(True) hands id generation to the database, so the property reads 0 until the object has
    ''' been saved once.
    ''' </summary>
    <Key(True)>
    Public Property BaID As Integer
        Get
            Return fBaID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(BaID), fBaID, value)
        End Set
    End Property


    Dim fBaName As String
    ''' <summary>
    ''' BaName is capped at 15 characters and BaSCode at 8; longer text does not fit these columns.
    ''' </summary>
    <Size(15)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaName As String
        Get
            Return fBaName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaName), fBaName, value)
        End Set
    End Property


    Dim fBaSCode As String
    <Size(8)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaSCode As String
        Get
            Return fBaSCode
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaSCode), fBaSCode, value)
        End Set
    End Property


    Dim fBaSLevel As Integer
    ''' <summary>
    ''' BaSLevel is a plain integer with a zero column default; no range is enforced in this class.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property BaSLevel As Integer
        Get
            Return fBaSLevel
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(BaSLevel), fBaSLevel, value)
        End Set
    End Property


    Dim fMobile As String
    ''' <summary>
    ''' Mobile is stored as text so that leading zeros and a "+" prefix survive; it shares the
    ''' 15-character limit of BaName.
    ''' </summary>
    <Size(15)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property Mobile As String
        Get
            Return fMobile
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Mobile), fMobile, value)
        End Set
    End Property


    Dim fCanSMS As Boolean
    ''' <summary>
    ''' A Boolean column default of "(0)" means false, so CanSMS, IntSMS and SpecSMS all start off
    ''' in the schema unless set explicitly.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property CanSMS As Boolean
        Get
            Return fCanSMS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(CanSMS), fCanSMS, value)
        End Set
    End Property


    Dim fIntSMS As Boolean
    <ColumnDbDefaultValue("(0)")>
    Public Property IntSMS As Boolean
        Get
            Return fIntSMS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(IntSMS), fIntSMS, value)
        End Set
    End Property


    Dim fSpecSMS As Boolean
    <ColumnDbDefaultValue("(0)")>
    Public Property SpecSMS As Boolean
        Get
            Return fSpecSMS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(SpecSMS), fSpecSMS, value)
        End Set
    End Property


    Dim fSpecSMSMem As String
    ''' <summary>
    ''' SpecSMSMem has no length cap and is kept independently of SpecSMS, so clearing the flag
    ''' leaves this text in place.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property SpecSMSMem As String
        Get
            Return fSpecSMSMem
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SpecSMSMem), fSpecSMSMem, value)
        End Set
    End Property


    Dim fDealerID As Integer
    ''' <summary>
    ''' "((0))" is the same zero default as "(0)" with an extra pair of parentheses; DealerID is a
    ''' plain integer, not an XPO association.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property DealerID As Integer
        Get
            Return fDealerID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(DealerID), fDealerID, value)
        End Set
    End Property


    Dim fDisabled As Boolean
    ''' <summary>
    ''' Disabled and DoNotDisturb are separate flags, each false by default; neither setter changes
    ''' the other.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property Disabled As Boolean
        Get
            Return fDisabled
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Disabled), fDisabled, value)
        End Set
    End Property


    Dim fDoNotDisturb As Boolean
    <ColumnDbDefaultValue("((0))")>
    Public Property DoNotDisturb As Boolean
        Get
            Return fDoNotDisturb
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(DoNotDisturb), fDoNotDisturb, value)
        End Set
    End Property


    Dim fLogin_Date As Date
    ''' <summary>
    ''' Login_Date has no default attribute, so an unset field stays at Date.MinValue; the matching
    ''' time lives in Login_Time.
    ''' </summary>
    Public Property Login_Date As Date
        Get
            Return fLogin_Date
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(Login_Date), fLogin_Date, value)
        End Set
    End Property


    Dim fLogin_Time As String
    <Size(5)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property Login_Time As String
        Get
            Return fLogin_Time
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Login_Time), fLogin_Time, value)
        End Set
    End Property


    Dim fLogout_Date As Date
    ''' <summary>
    ''' The logout pair mirrors the login pair and is updated independently, so a row can hold a
    ''' login without a logout.
    ''' </summary>
    Public Property Logout_Date As Date
        Get
            Return fLogout_Date
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(Logout_Date), fLogout_Date, value)
        End Set
    End Property


    Dim fLogout_Time As String
    <Size(5)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property Logout_Time As String
        Get
            Return fLogout_Time
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Logout_Time), fLogout_Time, value)
        End Set
    End Property


    ''' <summary>
    ''' The Session argument is required, because XPO uses it both to load existing rows and to
    ''' track new ones.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    ''' <summary>
    ''' This runs only for objects created in code, never for loaded rows, so defaults for new
    ''' objects would go here.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

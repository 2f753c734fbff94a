' Persists one card acquirer as a row of the ACQuirers table, taking the shared columns and
' behaviour of Auxiliary. Every property below follows one pattern: a private field holds the
' value, the getter returns it, and the setter goes through XPO's SetPropertyValue, so the session
' sees the change and saves it with the object. An instance always belongs to the Session given to
' its constructor.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' A card acquirer that POS terminals pay through: its kind, demo switch, login and the addresses of its token, sale and session services.
''' </summary>
<Persistent("ACQuirers")>
Public Class ACQuirer
    Inherits Auxiliary

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only when an object is created in code, not when it is loaded
    ''' from the database. Defaults for new acquirers would belong here; for now it only runs the
    ''' base.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Type"
    Private fType As Acquirers
    Public Property Type As Acquirers
        Get
            Return fType
        End Get
        Set(value As Acquirers)
            ' NameOf keeps the name passed to SetPropertyValue in step with the property if it is
            ' renamed. A mismatched name would send the change notification for the wrong member.
            SetPropertyValue(NameOf(Type), fType, value)
        End Set
    End Property
#End Region

#Region "DemoMode"
    Private fDemoMode As Boolean
    Public Property DemoMode As Boolean
        Get
            Return fDemoMode
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DemoMode), fDemoMode, value)
        End Set
    End Property
#End Region

#Region "UserName"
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
    Public Property Password As String
        Get
            Return fPassword
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Password), fPassword, value)
        End Set
    End Property
#End Region

#Region "TokenPath"
    Private fTokenPath As String
    Public Property TokenPath As String
        Get
            Return fTokenPath
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TokenPath), fTokenPath, value)
        End Set
    End Property
#End Region

#Region "SalePath"
    Private fSalePath As String
    Public Property SalePath As String
        Get
            Return fSalePath
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SalePath), fSalePath, value)
        End Set
    End Property
#End Region

#Region "SessionsPath"
    Private fSessionsPath As String
    Public Property SessionsPath As String
        Get
            Return fSessionsPath
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SessionsPath), fSessionsPath, value)
        End Set
    End Property
#End Region

End Class

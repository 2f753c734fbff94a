' Persists rows of the dbConnections table, each holding a connection profile. A profile has a
' schema kind, description, server name, security flag, user name, password and database name,
' plus encryption and certificate-trust flags. Every setter goes through SetPropertyValue, and
' nothing in this class builds or opens a connection from these values.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<oTableCategorie(TableCategorie.TableBase)> _
<Persistent("dbConnections")> _
Public Class dbConnection
    Inherits GuidBase

    Private fSchema As dbSchema
    ''' <summary>
    ''' ColumnDefaultValue(0) makes the column default the dbSchema member whose underlying value is
    ''' 0. The in-memory field also starts at 0.
    ''' </summary>
    <ColumnDefaultValue(0)> _
    Public Property Schema() As dbSchema
        Get
            Return fSchema
        End Get
        Set(ByVal value As NortaVan.Core.General.dbSchema)
            SetPropertyValue("Schema", fSchema, value)
        End Set
    End Property

    Private fDescription As String
    Public Property Description() As String
        Get
            Return fDescription
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Description", fDescription, value)
        End Set
    End Property

    Private fServerName As String
    Public Property ServerName() As String
        Get
            Return fServerName
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ServerName", fServerName, value)
        End Set
    End Property

    Private fSecurity As Boolean
    Public Property Security() As Boolean
        Get
            Return fSecurity
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Security", fSecurity, value)
        End Set
    End Property

    Private fUserName As String
    Public Property UserName() As String
        Get
            Return fUserName
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UserName", fUserName, value)
        End Set
    End Property

    Private fPassword As String
    Public Property Password() As String
        Get
            Return fPassword
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Password", fPassword, value)
        End Set
    End Property

    Private fDatabase As String
    Public Property Database() As String
        Get
            Return fDatabase
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Database", fDatabase, value)
        End Set
    End Property

    Private fEncrypt As Boolean
    ''' <summary>
    ''' At the column level, Encrypt defaults to False and TrustServerCertificate to True. Both
    ''' in-memory fields start at False, though, so a new object has TrustServerCertificate False
    ''' until it is set.
    ''' </summary>
    <ColumnDefaultValue(False)> _
    Public Property Encrypt() As Boolean
        Get
            Return fEncrypt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Encrypt", fEncrypt, value)
        End Set
    End Property

    Private fTrustServerCertificate As Boolean
    <ColumnDefaultValue(True)> _
    Public Property TrustServerCertificate() As Boolean
        Get
            Return fTrustServerCertificate
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TrustServerCertificate", fTrustServerCertificate, value)
        End Set
    End Property

    ''' <summary>
    ''' Without an argument, the object is created in Session.DefaultSession.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' AfterConstruction runs for new objects only, not for loaded ones. It assigns no defaults
    ''' here, which is why the column defaults above do not reach new instances.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


End Class

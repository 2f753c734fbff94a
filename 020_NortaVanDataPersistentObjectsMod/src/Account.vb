' Gathers the columns common to login accounts: a description, credentials and an on/off switch.
' NonPersistent on the class means XPO creates no table for Account itself, so every persistent
' subclass gets these columns in its own table.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' Base of the login accounts (e-mail, SMS, VoIP, tracking, bank): its fields become columns in the table of each subclass, as with Auxiliary.
''' </summary>
<NonPersistent>
Public Class Account
    Inherits GuidBase

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "DESCRIPTION"
    Private fDESCRIPTION As String
    ''' <summary>
    ''' Size(300) makes a 300-character column. The oColumnRole attribute marks the field with the
    ''' FullDescription role of the application's FieldRole enum.
    ''' </summary>
    <Size(300), oColumnRole(FieldRole.FullDescription)>
    Public Property DESCRIPTION As String
        Get
            Return fDESCRIPTION
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DESCRIPTION), fDESCRIPTION, value)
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

#Region "Enabled"
    ''' <summary>
    ''' Stored as a plain flag. This class never checks it itself, so callers decide what a disabled
    ''' account means.
    ''' </summary>
    Private fEnabled As Boolean
    Public Property Enabled As Boolean
        Get
            Return fEnabled
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Enabled), fEnabled, value)
        End Set
    End Property
#End Region

End Class

' Maps a persistent XPO record with a Guid key that XPO generates, a description and two flags.
' Every setter goes through SetPropertyValue, which records a change only when the new value
' differs from the stored one. As an XPLiteObject it has no optimistic-lock or deferred-deletion
' column, so concurrent saves are not checked and a delete removes the row.
Imports DevExpress.Xpo
Imports System

Public Class APPP
    Inherits XPLiteObject

    Private fAPPP_ID As Guid
    <Key(True)>
    Public Property APPP_ID() As Guid
        Get
            Return fAPPP_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("APPP_ID", fAPPP_ID, value)
        End Set
    End Property

    Private fAPPP_GRDESC As String
    ''' <summary>
    ''' With no Size attribute, XPO gives this column its default string length of 100 characters.
    ''' </summary>
    Public Property APPP_GRDESC() As String
        Get
            Return fAPPP_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APPP_GRDESC", fAPPP_GRDESC, value)
        End Set
    End Property

    Private fAPPP_ENABLED As Boolean
    Public Property APPP_ENABLED() As Boolean
        Get
            Return fAPPP_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPP_ENABLED", fAPPP_ENABLED, value)
        End Set
    End Property

    Private fAPPP_DEFAULT As Boolean
    Public Property APPP_DEFAULT() As Boolean
        Get
            Return fAPPP_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPP_DEFAULT", fAPPP_DEFAULT, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

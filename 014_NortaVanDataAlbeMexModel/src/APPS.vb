' Stores a persistent XPO record keyed by a Guid that XPO generates, with a description of up to
' 150 characters and two flags. Setters use SetPropertyValue, so the session marks the object
' changed only when a value actually differs. Being an XPLiteObject, it has no lock column, and
' deleting it removes the row outright.
Imports DevExpress.Xpo
Imports System

Public Class APPS
    Inherits XPLiteObject

    Private fAPPS_ID As Guid
    ''' <summary>
    ''' AppointmentStatus also has an APPS_ID, but there it is an Integer the caller assigns, so the
    ''' two keys cannot be swapped for one another.
    ''' </summary>
    <Key(True)>
    Public Property APPS_ID() As Guid
        Get
            Return fAPPS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("APPS_ID", fAPPS_ID, value)
        End Set
    End Property

    Private fAPPS_GRDESC As String
    <Size(150)>
    Public Property APPS_GRDESC() As String
        Get
            Return fAPPS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APPS_GRDESC", fAPPS_GRDESC, value)
        End Set
    End Property

    Private fAPPS_ENABLED As Boolean
    Public Property APPS_ENABLED() As Boolean
        Get
            Return fAPPS_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPS_ENABLED", fAPPS_ENABLED, value)
        End Set
    End Property

    Private fAPPS_DEFAULT As Boolean
    Public Property APPS_DEFAULT() As Boolean
        Get
            Return fAPPS_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPS_DEFAULT", fAPPS_DEFAULT, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

' Holds a persistent XPO record with a Guid key that XPO generates, a description of up to 150
' characters and two flags. It has the same shape as APPS, but its table and column names are
' separate.
Imports DevExpress.Xpo
Imports System

Public Class APPT
    Inherits XPLiteObject

    Private fAPPT_ID As Guid
    <Key(True)>
    Public Property APPT_ID() As Guid
        Get
            Return fAPPT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("APPT_ID", fAPPT_ID, value)
        End Set
    End Property

    Private fAPPT_GRDESC As String
    <Size(150)>
    Public Property APPT_GRDESC() As String
        Get
            Return fAPPT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APPT_GRDESC", fAPPT_GRDESC, value)
        End Set
    End Property

    Private fAPPT_ENABLED As Boolean
    Public Property APPT_ENABLED() As Boolean
        Get
            Return fAPPT_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPT_ENABLED", fAPPT_ENABLED, value)
        End Set
    End Property

    Private fAPPT_DEFAULT As Boolean
    Public Property APPT_DEFAULT() As Boolean
        Get
            Return fAPPT_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPT_DEFAULT", fAPPT_DEFAULT, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' AfterConstruction runs only for objects created in code, not for ones loaded from the
    ''' database, so defaults for new records would go here; none are set now.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

' Maps a persistent XPO record with the same nine columns as APST, but its Integer key is supplied
' by the caller, not generated on insert. As an XPLiteObject it has no optimistic-lock or
' deferred-deletion column, so saves are not version-checked and deletes remove the row. Setters
' use SetPropertyValue, which records a change only when the value differs.
Imports DevExpress.Xpo
Imports System

Public Class AppointmentStatus
    Inherits XPLiteObject

    Private fAPPS_ID As Integer
    ''' <summary>
    ''' Key without True means XPO does not generate APPS_ID. Code that creates a record must assign
    ''' a value not yet in use, or the insert fails on the primary key.
    ''' </summary>
    <Key>
    Public Property APPS_ID() As Integer
        Get
            Return fAPPS_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("APPS_ID", fAPPS_ID, value)
        End Set
    End Property

    Private fAPPS_GRDESC As String
    <Size(50)>
    Public Property APPS_GRDESC() As String
        Get
            Return fAPPS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APPS_GRDESC", fAPPS_GRDESC, value)
        End Set
    End Property

    Private fAPPS_ICON As String
    <Size(50)>
    Public Property APPS_ICON() As String
        Get
            Return fAPPS_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APPS_ICON", fAPPS_ICON, value)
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

    Private fAPPS_NS As Integer
    ''' <summary>
    ''' APPS_NS and APPS_BS accept any Integer; nothing here limits their range.
    ''' </summary>
    Public Property APPS_NS() As Integer
        Get
            Return fAPPS_NS
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("APPS_NS", fAPPS_NS, value)
        End Set
    End Property

    Private fAPPS_BS As Integer
    Public Property APPS_BS() As Integer
        Get
            Return fAPPS_BS
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("APPS_BS", fAPPS_BS, value)
        End Set
    End Property

    Private fAPPS_IND As Boolean
    Public Property APPS_IND() As Boolean
        Get
            Return fAPPS_IND
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPS_IND", fAPPS_IND, value)
        End Set
    End Property

    Private fAPPS_FINAL As Boolean
    Public Property APPS_FINAL() As Boolean
        Get
            Return fAPPS_FINAL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPS_FINAL", fAPPS_FINAL, value)
        End Set
    End Property

    Private fAPPS_CLD As Boolean
    Public Property APPS_CLD() As Boolean
        Get
            Return fAPPS_CLD
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APPS_CLD", fAPPS_CLD, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        ' Nothing is initialised here, so a new record starts with 0 for the integers, False for
        ' the flags and Nothing for the strings until they are set.
        MyBase.AfterConstruction()
    End Sub

End Class

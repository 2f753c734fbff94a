' Persists a record with an integer key that links the ENTP record to ENFS and ENTU records. It
' carries ENTP_ID, while ENFS and ENTU carry its ENTS_ID, all as plain integers without XPO
' associations. With OptimisticLocking(False) on an XPCustomObject there is no lock column, so the
' last save wins, and deletes stay deferred.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


<OptimisticLocking(False)>
Public Class ENTS
    Inherits XPCustomObject

    Dim fENTP_ID As Integer
    Public Property ENTP_ID As Integer
        Get
            Return fENTP_ID
        End Get
        Set
            SetPropertyValue("ENTP_ID", fENTP_ID, Value)
        End Set
    End Property

    Dim fENTS_ID As Integer
    <Key> _
    Public Property ENTS_ID As Integer
        Get
            Return fENTS_ID
        End Get
        Set
            SetPropertyValue("ENTS_ID", fENTS_ID, Value)
        End Set
    End Property

    Dim fENTS_GRDESC As String
    <Size(50)> _
    Public Property ENTS_GRDESC As String
        Get
            Return fENTS_GRDESC
        End Get
        Set
            SetPropertyValue("ENTS_GRDESC", fENTS_GRDESC, Value)
        End Set
    End Property

    Dim fENTS_STORAGE As Guid
    Public Property ENTS_STORAGE As Guid
        Get
            Return fENTS_STORAGE
        End Get
        Set
            SetPropertyValue("ENTS_STORAGE", fENTS_STORAGE, Value)
        End Set
    End Property

    Dim fENTS_DEFAULT As Boolean
    ''' <summary>
    ''' ENTS_DEFAULT and ENTS_ENABLED default to False, and this class enforces no single default
    ''' row.
    ''' </summary>
    Public Property ENTS_DEFAULT As Boolean
        Get
            Return fENTS_DEFAULT
        End Get
        Set
            SetPropertyValue("ENTS_DEFAULT", fENTS_DEFAULT, Value)
        End Set
    End Property

    Dim fENTS_ENABLED As Boolean
    Public Property ENTS_ENABLED As Boolean
        Get
            Return fENTS_ENABLED
        End Get
        Set
            SetPropertyValue("ENTS_ENABLED", fENTS_ENABLED, Value)
        End Set
    End Property

    Dim fENTS_DESC As String
    <Size(50)> _
    Public Property ENTS_DESC As String
        Get
            Return fENTS_DESC
        End Get
        Set
            SetPropertyValue("ENTS_DESC", fENTS_DESC, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class

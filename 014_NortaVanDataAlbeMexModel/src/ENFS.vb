' Persists an address-like record (street, number, area, city and two descriptions) that refers to
' an ENTS row through the integer ENTS_ID. That link is a plain value, so XPO neither loads the
' ENTS object nor checks that it exists, and queries must match ENTS_ID themselves.
' OptimisticLocking(False) on an XPCustomObject removes the lock column, so the last save wins,
' while deletion stays deferred.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


<OptimisticLocking(False)>
Public Class ENFS
    Inherits XPCustomObject

    Dim fENTS_ID As Integer
    Public Property ENTS_ID As Integer
        Get
            Return fENTS_ID
        End Get
        Set
            SetPropertyValue("ENTS_ID", fENTS_ID, Value)
        End Set
    End Property

    Dim fENFS_ID As Guid
    ''' <summary>
    ''' Key(True) lets XPO generate the Guid for new objects. No newid() column default is declared
    ''' here, so rows inserted outside XPO must supply ENFS_ID themselves.
    ''' </summary>
    <Key(True)> _
    Public Property ENFS_ID As Guid
        Get
            Return fENFS_ID
        End Get
        Set
            SetPropertyValue("ENFS_ID", fENFS_ID, Value)
        End Set
    End Property

    Dim fENFS_GRDESC As String
    <Size(150)> _
    Public Property ENFS_GRDESC As String
        Get
            Return fENFS_GRDESC
        End Get
        Set
            SetPropertyValue("ENFS_GRDESC", fENFS_GRDESC, Value)
        End Set
    End Property

    Dim fENFS_STREET As String
    <Size(150)> _
    Public Property ENFS_STREET As String
        Get
            Return fENFS_STREET
        End Get
        Set
            SetPropertyValue("ENFS_STREET", fENFS_STREET, Value)
        End Set
    End Property

    Dim fENFS_NUMBER As String
    ''' <summary>
    ''' Size(15) makes the ENFS_NUMBER column only 15 characters wide when XPO creates it, much
    ''' narrower than the 150 used for the other text columns.
    ''' </summary>
    <Size(15)> _
    Public Property ENFS_NUMBER As String
        Get
            Return fENFS_NUMBER
        End Get
        Set
            SetPropertyValue("ENFS_NUMBER", fENFS_NUMBER, Value)
        End Set
    End Property

    Dim fENFS_AREA As String
    <Size(150)> _
    Public Property ENFS_AREA As String
        Get
            Return fENFS_AREA
        End Get
        Set
            SetPropertyValue("ENFS_AREA", fENFS_AREA, Value)
        End Set
    End Property

    Dim fENFS_CITY As String
    <Size(150)> _
    Public Property ENFS_CITY As String
        Get
            Return fENFS_CITY
        End Get
        Set
            SetPropertyValue("ENFS_CITY", fENFS_CITY, Value)
        End Set
    End Property

    Dim fENFS_ENABLED As Boolean
    Public Property ENFS_ENABLED As Boolean
        Get
            Return fENFS_ENABLED
        End Get
        Set
            SetPropertyValue("ENFS_ENABLED", fENFS_ENABLED, Value)
        End Set
    End Property

    ''' <summary>
    ''' ENFS_ENABLED and ENFS_DEFAULT are independent flags, and nothing here stops several rows
    ''' from having ENFS_DEFAULT set at the same time.
    ''' </summary>
    Dim fENFS_DEFAULT As Boolean
    Public Property ENFS_DEFAULT As Boolean
        Get
            Return fENFS_DEFAULT
        End Get
        Set
            SetPropertyValue("ENFS_DEFAULT", fENFS_DEFAULT, Value)
        End Set
    End Property

    Dim fENFS_DESC As String
    <Size(150)> _
    Public Property ENFS_DESC As String
        Get
            Return fENFS_DESC
        End Get
        Set
            SetPropertyValue("ENFS_DESC", fENFS_DESC, Value)
        End Set
    End Property

    ''' <summary>
    ''' XPO needs this Session constructor; the session owns the object and tracks its changes until
    ''' they are committed.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class

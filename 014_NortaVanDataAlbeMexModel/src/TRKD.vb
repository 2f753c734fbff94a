' Persists one TRKD row that references a TRCK record and a DROM record, with a 50-character
' description and an active flag, all tracked by the session through SetPropertyValue.
Imports System
Imports DevExpress.Xpo
Public Class TRKD
    Inherits XPLiteObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fTRKD_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid key for new objects. The NEWID() column default applies to inserts
    ''' that omit the column.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRKD_ID As Guid
        Get
            Return fTRKD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRKD_ID", fTRKD_ID, value)
        End Set
    End Property

    Private fTRCK_ID As Guid
    Public Property TRCK_ID As Guid
        Get
            Return fTRCK_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRCK_ID", fTRCK_ID, value)
        End Set
    End Property

    Private fDROM_ID As Guid
    Public Property DROM_ID As Guid
        Get
            Return fDROM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DROM_ID", fDROM_ID, value)
        End Set
    End Property

    Private fTRKD_GRDESC As String
    ''' <summary>
    ''' Descriptions longer than 50 characters do not fit in this column.
    ''' </summary>
    <Size(50)>
    Public Property TRKD_GRDESC As [String]
        Get
            Return fTRKD_GRDESC
        End Get
        Set(ByVal value As [String])
            SetPropertyValue("TRKD_GRDESC", fTRKD_GRDESC, value)
        End Set
    End Property

    ''' <summary>
    ''' New objects start with this flag False because AfterConstruction sets nothing, so a record
    ''' is active only once a caller sets it.
    ''' </summary>
    Private fTRKD_ACTIVE As Boolean
    Public Property TRKD_ACTIVE As Boolean
        Get
            Return fTRKD_ACTIVE
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRKD_ACTIVE", fTRKD_ACTIVE, value)
        End Set
    End Property
End Class

' Maps a row with an automatically generated Guid key, two integer ids, a CNT_ID Guid, two
' length-limited text fields and several Boolean flags. Unlike the other classes here, it derives
' from XPCustomObject, so deletions are deferred through XPO's GCRecord column.
' OptimisticLocking(False) drops the lock-field column and its concurrent-update check. Writes go
' through SetPropertyValue so the owning Session tracks changes until commit.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class TRSR
    Inherits XPCustomObject

    Private fENTP_ID As Integer
    Public Property ENTP_ID As Integer
        Get
            Return fENTP_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(ENTP_ID), fENTP_ID, value)
        End Set
    End Property

    Private fENTS_ID As Integer
    Public Property ENTS_ID As Integer
        Get
            Return fENTS_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(ENTS_ID), fENTS_ID, value)
        End Set
    End Property

    Private fTRSR_ID As Guid
    ''' <summary>
    ''' With Key(True), XPO assigns a new Guid when a new object is saved, so callers need not set
    ''' it. The newid() default only takes effect when XPO creates the column, and it covers rows
    ''' inserted outside XPO.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRSR_ID As Guid
        Get
            Return fTRSR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(TRSR_ID), fTRSR_ID, value)
        End Set
    End Property

    Private fCNT_ID As Guid
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(CNT_ID), fCNT_ID, value)
        End Set
    End Property

    Private fTRSR_DESC As String
    ''' <summary>
    ''' Size(50) sets the length of the column XPO creates. This class does not cut longer text, so
    ''' the database decides what happens to it.
    ''' </summary>
    <Size(50)>
    Public Property TRSR_DESC As String
        Get
            Return fTRSR_DESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TRSR_DESC), fTRSR_DESC, value)
        End Set
    End Property

    Private fTRSR_AC As Boolean
    Public Property TRSR_AC As Boolean
        Get
            Return fTRSR_AC
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TRSR_AC), fTRSR_AC, value)
        End Set
    End Property

    Private fTRSR_PCHAR As String
    ''' <summary>
    ''' The generated column holds at most 10 characters, with the same handling of longer text as
    ''' TRSR_DESC.
    ''' </summary>
    <Size(10)>
    Public Property TRSR_PCHAR As String
        Get
            Return fTRSR_PCHAR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TRSR_PCHAR), fTRSR_PCHAR, value)
        End Set
    End Property

    Private fTRSR_DEFAULT As Boolean
    Public Property TRSR_DEFAULT As Boolean
        Get
            Return fTRSR_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TRSR_DEFAULT), fTRSR_DEFAULT, value)
        End Set
    End Property

    Private fTRSR_ENABLED As Boolean
    Public Property TRSR_ENABLED As Boolean
        Get
            Return fTRSR_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TRSR_ENABLED), fTRSR_ENABLED, value)
        End Set
    End Property

    Private fTRSR_PrintLabels As Boolean
    Public Property TRSR_PrintLabels As Boolean
        Get
            Return fTRSR_PrintLabels
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TRSR_PrintLabels), fTRSR_PrintLabels, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

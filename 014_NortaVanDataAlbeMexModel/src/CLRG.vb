' Maps a persistent XPO record keyed by a generated Guid, holding a code, two 50-character
' descriptions and four Guid columns named after other tables' keys. CLGT_ID matches CLGT's key,
' and CLRG_ID is one half of CLGD's compound key. These links are plain values with no XPO
' associations to load related objects. Optimistic locking is off, so concurrent saves are not
' checked, while deletes still follow XPCustomObject's deferred mode.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class CLRG
    Inherits XPCustomObject

    Private fCLRG_ID As Guid
    ''' <summary>
    ''' The newid() default applies only to inserts that leave the column out; XPO assigns the Guid
    ''' itself.
    ''' </summary>
    <Key(True)> <ColumnDbDefaultValue("(newid())")>
    Public Property CLRG_ID() As Guid
        Get
            Return fCLRG_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CLRG_ID", fCLRG_ID, value)
        End Set
    End Property

    Private fCLRG_CODE As String
    <Size(20)>
    Public Property CLRG_CODE() As String
        Get
            Return fCLRG_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLRG_CODE", fCLRG_CODE, value)
        End Set
    End Property

    Private fCLRG_GRDESC As String
    <Size(50)>
    Public Property CLRG_GRDESC() As String
        Get
            Return fCLRG_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLRG_GRDESC", fCLRG_GRDESC, value)
        End Set
    End Property

    Private fCLRG_ENDESC As String
    <Size(50)>
    Public Property CLRG_ENDESC() As String
        Get
            Return fCLRG_ENDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLRG_ENDESC", fCLRG_ENDESC, value)
        End Set
    End Property

    Private fCLGT_ID As Guid
    Public Property CLGT_ID() As Guid
        Get
            Return fCLGT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CLGT_ID", fCLGT_ID, value)
        End Set
    End Property

    Private fCNT_ID As Guid
    ''' <summary>
    ''' CNT_ID, MTRL_ID and SZN_ID setters accept any Guid. Nothing in this class checks that a
    ''' value names an existing row, so the calling code must keep them consistent.
    ''' </summary>
    Public Property CNT_ID() As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    Private fMTRL_ID As Guid
    Public Property MTRL_ID() As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("MTRL_ID", fMTRL_ID, value)
        End Set
    End Property

    Private fSZN_ID As Guid
    Public Property SZN_ID() As Guid
        Get
            Return fSZN_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("SZN_ID", fSZN_ID, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

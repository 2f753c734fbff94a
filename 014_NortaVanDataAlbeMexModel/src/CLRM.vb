' Maps a persistent XPO record keyed by a generated Guid, holding a code, two 50-character
' descriptions, a seven-character sort string, a CLRM_DISCONT flag, and SZN_ID and CNT_ID Guids
' that CLRG also carries. CLRM_ID is the other half of CLGD's compound key, so CLGD rows pair CLRM
' records with CLRG records. Optimistic locking is off, and deletes follow XPCustomObject's
' deferred mode.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class CLRM
    Inherits XPCustomObject

    Private fCLRM_ID As Guid
    <Key(True)> <ColumnDbDefaultValue("(newid())")>
    Public Property CLRM_ID() As Guid
        Get
            Return fCLRM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CLRM_ID", fCLRM_ID, value)
        End Set
    End Property

    Private fCLRM_CODE As String
    <Size(20)>
    Public Property CLRM_CODE() As String
        Get
            Return fCLRM_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLRM_CODE", fCLRM_CODE, value)
        End Set
    End Property

    Private fCLRM_GRDESC As String
    <Size(50)>
    Public Property CLRM_GRDESC() As String
        Get
            Return fCLRM_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLRM_GRDESC", fCLRM_GRDESC, value)
        End Set
    End Property

    Private fCLRM_ENDESC As String
    <Size(50)>
    Public Property CLRM_ENDESC() As String
        Get
            Return fCLRM_ENDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLRM_ENDESC", fCLRM_ENDESC, value)
        End Set
    End Property

    Private fCLRM_SORT As String
    ''' <summary>
    ''' CLRM_SORT is text of at most seven characters and orders character by character, so 'A10'
    ''' sorts before 'A9'.
    ''' </summary>
    <Size(7)>
    Public Property CLRM_SORT() As String
        Get
            Return fCLRM_SORT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLRM_SORT", fCLRM_SORT, value)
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

    Private fCLRM_DISCONT As Boolean
    ''' <summary>
    ''' Setting CLRM_DISCONT changes only the stored flag. Nothing here hides the record or touches
    ''' its CLGD rows.
    ''' </summary>
    Public Property CLRM_DISCONT() As Boolean
        Get
            Return fCLRM_DISCONT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CLRM_DISCONT", fCLRM_DISCONT, value)
        End Set
    End Property

    Private fCNT_ID As Guid
    Public Property CNT_ID() As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

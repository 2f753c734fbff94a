' Persists a record tied to an ENFS row by the Guid ENFS_ID, and it also carries a TRSR_ID Guid.
' Both are plain values with no XPO association, so related rows must be found by matching them.
' XPO generates the key, and every text property maps to an unlimited-length column.
' OptimisticLocking(False) on an XPCustomObject means there is no lock column and concurrent saves
' overwrite each other.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


<OptimisticLocking(False)>
Public Class ENPC
    Inherits XPCustomObject

    Dim fENFS_ID As Guid
    ''' <summary>
    ''' An unset Guid link is Guid.Empty, never Nothing, so a missing parent must be tested against
    ''' Guid.Empty.
    ''' </summary>
    Public Property ENFS_ID As Guid
        Get
            Return fENFS_ID
        End Get
        Set
            SetPropertyValue("ENFS_ID", fENFS_ID, Value)
        End Set
    End Property

    Dim fENPC_ID As Guid
    ''' <summary>
    ''' Key(True) generates the Guid for new objects; unlike several sibling classes, no newid()
    ''' database default is declared.
    ''' </summary>
    <Key(True)> _
    Public Property ENPC_ID As Guid
        Get
            Return fENPC_ID
        End Get
        Set
            SetPropertyValue("ENPC_ID", fENPC_ID, Value)
        End Set
    End Property

    Dim fENPC_NAME As String
    <Size(-1)> _
    Public Property ENPC_NAME As String
        Get
            Return fENPC_NAME
        End Get
        Set
            SetPropertyValue("ENPC_NAME", fENPC_NAME, Value)
        End Set
    End Property

    Dim fENPC_GRDESC As String
    <Size(-1)> _
    Public Property ENPC_GRDESC As String
        Get
            Return fENPC_GRDESC
        End Get
        Set
            SetPropertyValue("ENPC_GRDESC", fENPC_GRDESC, Value)
        End Set
    End Property

    Dim fENPC_MAC As Guid
    ''' <summary>
    ''' ENPC_MAC is typed as Guid, so it defaults to Guid.Empty and accepts only Guid values, not
    ''' free text.
    ''' </summary>
    Public Property ENPC_MAC As Guid
        Get
            Return fENPC_MAC
        End Get
        Set
            SetPropertyValue("ENPC_MAC", fENPC_MAC, Value)
        End Set
    End Property

    Dim fTRSR_ID As Guid
    Public Property TRSR_ID As Guid
        Get
            Return fTRSR_ID
        End Get
        Set
            SetPropertyValue("TRSR_ID", fTRSR_ID, Value)
        End Set
    End Property

    Dim fENPC_DP As String
    <Size(-1)> _
    Public Property ENPC_DP As String
        Get
            Return fENPC_DP
        End Get
        Set
            SetPropertyValue("ENPC_DP", fENPC_DP, Value)
        End Set
    End Property

    Dim fENPC_RP As String
    <Size(-1)> _
    Public Property ENPC_RP As String
        Get
            Return fENPC_RP
        End Get
        Set
            SetPropertyValue("ENPC_RP", fENPC_RP, Value)
        End Set
    End Property

    Dim fENPC_ENABLED As Boolean
    Public Property ENPC_ENABLED As Boolean
        Get
            Return fENPC_ENABLED
        End Get
        Set
            SetPropertyValue("ENPC_ENABLED", fENPC_ENABLED, Value)
        End Set
    End Property

    ''' <summary>
    ''' ENPC_DEFAULT is not kept unique across rows by this class; callers decide which row counts
    ''' as the default.
    ''' </summary>
    Dim fENPC_DEFAULT As Boolean
    Public Property ENPC_DEFAULT As Boolean
        Get
            Return fENPC_DEFAULT
        End Get
        Set
            SetPropertyValue("ENPC_DEFAULT", fENPC_DEFAULT, Value)
        End Set
    End Property

    Dim fENPC_DESC As String
    <Size(-1)> _
    Public Property ENPC_DESC As String
        Get
            Return fENPC_DESC
        End Get
        Set
            SetPropertyValue("ENPC_DESC", fENPC_DESC, Value)
        End Set
    End Property

    ''' <summary>
    ''' ENPC_FISCAL_PRINTER is a Short, not a Boolean, so it can hold more than two states; this
    ''' class attaches no meaning to the numbers.
    ''' </summary>
    Dim fENPC_FISCAL_PRINTER As Short
    Public Property ENPC_FISCAL_PRINTER As Short
        Get
            Return fENPC_FISCAL_PRINTER
        End Get
        Set
            SetPropertyValue("ENPC_FISCAL_PRINTER", fENPC_FISCAL_PRINTER, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class

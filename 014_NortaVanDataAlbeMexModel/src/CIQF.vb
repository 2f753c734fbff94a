' Maps a persistent XPO record keyed by its own generated CIQF_ID. It stores a description, an
' unlimited-length filter text and an enabled flag for the CIQR record named by CIQR_ID. XPO
' creates non-unique indexes named IX_CIQF and IX_CIQF_VI on CIQR_ID and CIQF_VI. Optimistic
' locking is off, so concurrent edits are not detected.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class CIQF
    Inherits XPCustomObject

    Private fCIQR_ID As Guid
    ''' <summary>
    ''' CIQR_ID is declared before the key but is not part of it. It is a plain Guid with no
    ''' association, so several CIQF rows may share one value, and the related CIQR must be loaded
    ''' by query.
    ''' </summary>
    <Indexed(Name:="IX_CIQF")>
    Public Property CIQR_ID() As Guid
        Get
            Return fCIQR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CIQR_ID", fCIQR_ID, value)
        End Set
    End Property

    Private fCIQF_ID As Guid
    <Key(True)>
    Public Property CIQF_ID() As Guid
        Get
            Return fCIQF_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CIQF_ID", fCIQF_ID, value)
        End Set
    End Property

    Private fCIQF_VI As Int16
    <Indexed(Name:="IX_CIQF_VI")>
    Public Property CIQF_VI() As Int16
        Get
            Return fCIQF_VI
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue("CIQF_VI", fCIQF_VI, value)
        End Set
    End Property

    Private fCIQF_DESC As String
    <Size(50)>
    Public Property CIQF_DESC() As String
        Get
            Return fCIQF_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CIQF_DESC", fCIQF_DESC, value)
        End Set
    End Property

    Private fCIQF_FILTER As String
    ''' <summary>
    ''' The setter stores the filter text unchanged; it is neither parsed nor validated here.
    ''' </summary>
    <Size(-1)>
    Public Property CIQF_FILTER() As String
        Get
            Return fCIQF_FILTER
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CIQF_FILTER", fCIQF_FILTER, value)
        End Set
    End Property

    Private fCIQF_ENABLED As Boolean
    Public Property CIQF_ENABLED() As Boolean
        Get
            Return fCIQF_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CIQF_ENABLED", fCIQF_ENABLED, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

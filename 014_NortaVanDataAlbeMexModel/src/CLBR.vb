' Maps a persistent XPO record with a code, an unlimited-length description, a Short sort value
' and an enabled flag, keyed by a Guid that XPO does not generate. Optimistic locking is off.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class CLBR
    Inherits XPCustomObject

    Private fCLBR_ID As Guid
    ''' <summary>
    ''' Key() without True leaves the key to the caller. CLBR_ID must be set to a unique Guid before
    ''' the first save, or the insert collides with an existing row.
    ''' </summary>
    <Key()>
    Public Property CLBR_ID() As Guid
        Get
            Return fCLBR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CLBR_ID", fCLBR_ID, value)
        End Set
    End Property

    Private fCLBR_CODE As String
    Public Property CLBR_CODE() As String
        Get
            Return fCLBR_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLBR_CODE", fCLBR_CODE, value)
        End Set
    End Property

    Private fCLBR_GRDESC As String
    <Size(-1)>
    Public Property CLBR_GRDESC() As String
        Get
            Return fCLBR_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLBR_GRDESC", fCLBR_GRDESC, value)
        End Set
    End Property

    Private fCLBR_SORT As Short
    ''' <summary>
    ''' CLBR_SORT is numeric, so it orders 9 before 10, unlike the text sort columns in APTP and
    ''' AppointmentTypes.
    ''' </summary>
    Public Property CLBR_SORT() As Short
        Get
            Return fCLBR_SORT
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("CLBR_SORT", fCLBR_SORT, value)
        End Set
    End Property

    Private fCLBR_ENABLED As Boolean
    Public Property CLBR_ENABLED() As Boolean
        Get
            Return fCLBR_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CLBR_ENABLED", fCLBR_ENABLED, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

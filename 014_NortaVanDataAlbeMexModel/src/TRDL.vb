' Persists a link row that pairs a TRTD_ID with a related TRTD_ID_REL and a TRSR_ID with a
' TRSR_ID_REL. As an XPLiteObject, its rows are physically deleted and are not version-checked.
Imports System
Imports DevExpress.Xpo
Public Class TRDL
    Inherits XPLiteObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fTRDL_ID As Guid
    ''' <summary>
    ''' Key(True) lets XPO generate this Guid. Unlike the other keyed classes here, no database
    ''' column default is declared.
    ''' </summary>
    <Key(True)>
    Public Property TRDL_ID As System.Guid
        Get
            Return fTRDL_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRDL_ID", fTRDL_ID, value)
        End Set
    End Property

    Private fTRTD_ID As Guid
    ''' <summary>
    ''' This is a composite unique index over TRTD_ID and TRTD_ID_REL. Inserting a second row with
    ''' the same pair fails, while one TRTD_ID may appear with many different related values.
    ''' </summary>
    <Indexed("TRTD_ID_REL", Unique:=True, Name:="IX_TRDL_TRANFORMATION")>
    Public Property TRTD_ID As System.Guid
        Get
            Return fTRTD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRTD_ID", fTRTD_ID, value)
        End Set
    End Property

    Private fTRTD_ID_REL As Guid
    Public Property TRTD_ID_REL As System.Guid
        Get
            Return fTRTD_ID_REL
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRTD_ID_REL", fTRTD_ID_REL, value)
        End Set
    End Property

    Private fTRSR_ID As Guid
    Public Property TRSR_ID As System.Guid
        Get
            Return fTRSR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRSR_ID", fTRSR_ID, value)
        End Set
    End Property

    Private fTRSR_ID_REL As Guid
    Public Property TRSR_ID_REL As System.Guid
        Get
            Return fTRSR_ID_REL
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRSR_ID_REL", fTRSR_ID_REL, value)
        End Set
    End Property
End Class

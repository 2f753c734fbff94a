' Maps CNTF rows to an XPO persistent object keyed by a generated Guid, with optimistic locking
' off so the last commit of a row wins. Every other member is a plain identifier column: ENTP_ID
' is an Integer like CNT.ENTP_ID, and the rest are Guids that XPO stores without loading or
' checking the rows they name.
Imports System
Imports DevExpress.Xpo

<OptimisticLocking(False)> _
Partial Public Class CNTF
    Inherits XPCustomObject

    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Private fCNTF_ID As Guid
    ''' <summary>
    ''' XPO fills this key for objects created in code, so callers do not set it; the newid()
    ''' default applies only to the schema XPO creates.
    ''' </summary>
    <ColumnDbDefaultValue("(newid())")>
    <Key(True)> _
    Public Property CNTF_ID As Guid
        Get
            Return fCNTF_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTF_ID", fCNTF_ID, value)
        End Set
    End Property


    Private fENTP_ID As Integer
    Public Property ENTP_ID As Integer
        Get
            Return fENTP_ID
        End Get
        Set(value As Integer)
            SetPropertyValue("ENTP_ID", fENTP_ID, value)
        End Set
    End Property


    Private fCNTS_ID As Guid
    Public Property CNTS_ID As Guid
        Get
            Return fCNTS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTS_ID", fCNTS_ID, value)
        End Set
    End Property


    Private fTRTD_ID As Guid
    Public Property TRTD_ID As Guid
        Get
            Return fTRTD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("TRTD_ID", fTRTD_ID, value)
        End Set
    End Property


    Private fTRSR_ID As Guid
    Public Property TRSR_ID As Guid
        Get
            Return fTRSR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("TRSR_ID", fTRSR_ID, value)
        End Set
    End Property


    Private fApType_ID As Guid
    Public Property ApType_ID As Guid
        Get
            Return fApType_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("ApType_ID", fApType_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' Despite its prefix, this is a column of CNTF itself; setting it changes nothing on any CNT
    ''' object.
    ''' </summary>
    Private fCNT_STORAGE_ID As Guid
    Public Property CNT_STORAGE_ID As Guid
        Get
            Return fCNT_STORAGE_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_STORAGE_ID", fCNT_STORAGE_ID, value)
        End Set
    End Property

End Class

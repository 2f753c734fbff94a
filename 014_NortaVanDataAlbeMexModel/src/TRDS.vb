' Persists one TRDS row: a short text code, references to a TRTD record and a CNT record, and an
' Integer TRDS_LAST_NR, all written through SetPropertyValue so the session tracks changes.
Imports System
Imports DevExpress.Xpo
Public Class TRDS
    Inherits XPLiteObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fTRDS_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid for new objects. The NEWID() default only shapes the generated
    ''' schema.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRDS_ID As Guid
        Get
            Return fTRDS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRDS_ID", fTRDS_ID, value)
        End Set
    End Property

    Private fTRDS_GRDESC As String
    ''' <summary>
    ''' Size(5) sets the column length, so values longer than five characters do not fit.
    ''' </summary>
    <Size(5)>
    Public Property TRDS_GRDESC As [String]
        Get
            Return fTRDS_GRDESC
        End Get
        Set(ByVal value As [String])
            SetPropertyValue("TRDS_GRDESC", fTRDS_GRDESC, value)
        End Set
    End Property

    Private fTRTD_ID As Guid
    Public Property TRTD_ID As Guid
        Get
            Return fTRTD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRTD_ID", fTRTD_ID, value)
        End Set
    End Property

    Private fCNT_ID As Guid
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a plain Integer column; any incrementing happens in callers. Because XPLiteObject
    ''' carries no lock field, two sessions updating the same row are not detected.
    ''' </summary>
    Private fTRDS_LAST_NR As Integer
    Public Property TRDS_LAST_NR As Integer
        Get
            Return fTRDS_LAST_NR
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRDS_LAST_NR", fTRDS_LAST_NR, value)
        End Set
    End Property
End Class

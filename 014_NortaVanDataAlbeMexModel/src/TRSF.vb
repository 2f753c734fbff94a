' Persists a record that pairs two Guid values, TRTD_ID_F and TRTD_ID_T, along with a TRSR_ID Guid
' and two Boolean flags, as an XPLiteObject without lock or deferred-deletion columns. One unique
' index binds the two TRTD ids, so a given from/to combination can be stored only once. The other
' Guids are plain columns that XPO does not check against any table.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class TRSF
    Inherits XPLiteObject

    Private fTRSF_ID As Guid
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRSF_ID As Guid
        Get
            Return fTRSF_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(TRSF_ID), fTRSF_ID, value)
        End Set
    End Property

    Private fTRTD_ID_F As Guid
    ''' <summary>
    ''' Composite unique index over TRTD_ID_F then TRTD_ID_T. Storing (A, B) twice fails at the
    ''' database, while (B, A) is a different pair and is allowed. XPO creates this index only when
    ''' it builds the schema.
    ''' </summary>
    <Indexed("TRTD_ID_T", Name:="IX_TRSF", Unique:=True)>
    Public Property TRTD_ID_F As Guid
        Get
            Return fTRTD_ID_F
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(TRTD_ID_F), fTRTD_ID_F, value)
        End Set
    End Property

    Private fTRTD_ID_T As Guid
    Public Property TRTD_ID_T As Guid
        Get
            Return fTRTD_ID_T
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(TRTD_ID_T), fTRTD_ID_T, value)
        End Set
    End Property

    Private fTRSR_ID As Guid
    Public Property TRSR_ID As Guid
        Get
            Return fTRSR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(TRSR_ID), fTRSR_ID, value)
        End Set
    End Property

    Private fTRSF_UNLOCK As Boolean
    Public Property TRSF_UNLOCK As Boolean
        Get
            Return fTRSF_UNLOCK
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TRSF_UNLOCK), fTRSF_UNLOCK, value)
        End Set
    End Property

    Private fTRSF_REVS As Boolean
    Public Property TRSF_REVS As Boolean
        Get
            Return fTRSF_REVS
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TRSF_REVS), fTRSF_REVS, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

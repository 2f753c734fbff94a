' Persists one dated entry of a DRHG group, linked by copying the group's DRHG_ID key, with an
' active flag and a from/to DateTime pair. Nothing in this class compares FROM with TO or looks
' the group up.
Imports DevExpress.Xpo
Public Class DRHD
    Inherits XPLiteObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    Private fDRHD_ID As Guid
    ''' <summary>
    ''' XPO generates the Guid key on save, while the newid() column default covers rows inserted by
    ''' other SQL.
    ''' </summary>
    <Key(True), DevExpress.Xpo.ColumnDbDefaultValue("(newid())")>
    Property DRHD_ID As Guid
        Get
            Return fDRHD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DRHD_ID),fDRHD_ID, value)
        End Set
    End Property
    Private fDRHG_ID As Guid
    ''' <summary>
    ''' Stored as a bare Guid rather than an XPO reference, so reading it never loads the DRHG
    ''' object.
    ''' </summary>
    Property DRHG_ID As Guid
        Get
            Return fDRHG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DRHG_ID),fDRHG_ID,value)
        End Set
    End Property
    Private fDRHD_ACTIVE As Boolean
    Property DRHD_ACTIVE As Boolean
        Get
            Return fDRHD_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DRHD_ACTIVE),fDRHD_ACTIVE,value)
        End Set
    End Property
    Private fDRHD_FROM As DateTime
    Property DRHD_FROM As DateTime
        Get
            Return fDRHD_FROM
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRHD_FROM),fDRHD_FROM, value)
        End Set
    End Property
    Private fDRHD_TO As DateTime
    Property DRHD_TO As DateTime
        Get
            Return fDRHD_TO
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRHD_TO),fDRHD_TO,value)
        End Set
    End Property
End Class

' Persists a group record with a 50-character description, a from/to DateTime range, an enabled
' flag and a 50-character colour. DRHD rows refer to it by storing its DRHG_ID. As an
' XPCustomObject it keeps XPO's deferred deletion, so a delete marks the row rather than removing
' it. DRHD rows that still hold the key are left untouched.
Imports DevExpress.Xpo
''' <summary>
''' Turns off XPO's optimistic-lock column, so two sessions saving the same group raise no lock
''' conflict and the later save wins.
''' </summary>
<OptimisticLocking(False)>
Public Class DRHG
    Inherits XPCustomObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fDRHG_ID As Guid
    <Key(True), DevExpress.Xpo.ColumnDbDefaultValue("(newid())")>
    Property DRHG_ID As Guid
        Get
            Return fDRHG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DRHG_ID),fDRHG_ID, value)
        End Set
    End Property
    Private fDRHG_GRDESC As String
    ''' <summary>
    ''' A 51-character description does not fit the 50-character column XPO creates for this
    ''' property.
    ''' </summary>
    <Size(50)>
    Property DRHG_GRDESC As String
        Get
            Return fDRHG_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRHG_GRDESC),fDRHG_GRDESC, value)
        End Set
    End Property
    Private fDRHG_FROM As DateTime
    Property DRHG_FROM As DateTime
        Get
            Return fDRHG_FROM
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRHG_FROM),fDRHG_FROM,value)
        End Set
    End Property
    Private fDRHG_TO As DateTime
    Property DRHG_TO As DateTime
        Get
            Return fDRHG_TO
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRHG_TO),fDRHG_TO,value)
        End Set
    End Property
    Private fDRHG_ENABLED As Boolean
    Property DRHG_ENABLED As Boolean
        Get
            Return fDRHG_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DRHG_ENABLED),fDRHG_ENABLED,value)
        End Set
    End Property
    Private fDRHG_COLOR As String
    <Size(50)>
    Property DRHG_COLOR As String
        Get
            Return fDRHG_COLOR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRHG_COLOR),fDRHG_COLOR,value)
        End Set
    End Property
End Class

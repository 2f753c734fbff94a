' Persists a group record with a 50-character description and enabled and default flags, and DROD
' rows carry its DROG_ID. Optimistic locking is off, so concurrent saves overwrite each other
' without a conflict error. XPCustomObject's deferred deletion stays on.
Imports DevExpress.Xpo
<OptimisticLocking(False)>
Public Class DROG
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

    Private fDROG_ID As Guid
    ''' <summary>
    ''' The key is generated by XPO on save, and by newid() for inserts made outside XPO.
    ''' </summary>
    <Key(True), DevExpress.Xpo.ColumnDbDefaultValue("(newid())")>
    Property DROG_ID As Guid
        Get
            Return fDROG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROG_ID),fDROG_ID, value)
        End Set
    End Property
    Private fDROG_GRDESC As String
    <Size(50)>
    Property DROG_GRDESC As String
        Get
            Return fDROG_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DROG_GRDESC),fDROG_GRDESC,value)
        End Set
    End Property
    Private fDROG_ENABLED As Boolean
    Property DROG_ENABLED As Boolean
        Get
            Return fDROG_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DROG_ENABLED), fDROG_ENABLED, value)
        End Set
    End Property
    Private fDROG_DEFAULT As Boolean
    ''' <summary>
    ''' Each row keeps its own default flag, and nothing in this class clears the flag on other DROG
    ''' rows when one is set.
    ''' </summary>
    Property DROG_DEFAULT As Boolean
        Get
            Return fDROG_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DROG_DEFAULT), fDROG_DEFAULT, value)
        End Set
    End Property
End Class

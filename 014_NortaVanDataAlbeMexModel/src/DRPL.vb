' Persists a named period with a Guid key, a 150-character description, a from and to DateTime and
' an active flag. The class stores these values as given and compares nothing, so an overlap with
' other periods or a reversed range is not detected here. Optimistic locking is off and
' XPCustomObject's deferred deletion remains, so deleted periods are marked rather than dropped.
Imports DevExpress.Xpo
<OptimisticLocking(False)>
Public Class DRPL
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

    Private fDRPL_ID As Guid
    ''' <summary>
    ''' XPO creates the Guid on save, and newid() is the column default for inserts done directly in
    ''' SQL.
    ''' </summary>
    <Key(True), DevExpress.Xpo.ColumnDbDefaultValue("(newid())")>
    Property DRPL_ID As Guid
        Get
            Return fDRPL_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DRPL_ID),fDRPL_ID, value)
        End Set
    End Property
    Private fDRPL_GRDESC As String
    <Size(150)>
    Property DRPL_GRDESC As String
        Get
            Return fDRPL_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRPL_GRDESC),fDRPL_GRDESC, value)
        End Set
    End Property

    Private fDRPL_FROM As DateTime
    Property DRPL_FROM As DateTime
        Get
            Return fDRPL_FROM
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRPL_FROM),fDRPL_FROM,value)
        End Set
    End Property

    Private fDRPL_TO As DateTime
    Property DRPL_TO As DateTime
        Get
            Return fDRPL_TO
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRPL_TO),fDRPL_TO,value)
        End Set
    End Property

    Private fDRPL_ACTIVE As Boolean
    Property DRPL_ACTIVE As Boolean
        Get
            Return fDRPL_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DRPL_ACTIVE), fDRPL_ACTIVE, value)
        End Set
    End Property

End Class

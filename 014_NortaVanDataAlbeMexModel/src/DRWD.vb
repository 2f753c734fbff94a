' Persists a record keyed by an integer, with a 150-character description, a from/to DateTime
' range, an active flag and a 50-character colour. Unlike most of its sibling classes, its key is
' not generated, so code must set the value before the object is saved. Optimistic locking is
' disabled, so the last save of a row wins.
Imports DevExpress.Xpo
<OptimisticLocking(False)>
Public Class DRWD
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

    Private fDRWD_ID As Integer
    ''' <summary>
    ''' Key() without True means AutoGenerate is off. If two new objects are saved with the same
    ''' DRWD_ID, for example 3, the second insert collides on the primary key.
    ''' </summary>
    <Key()>
    Property DRWD_ID As Integer
        Get
            Return fDRWD_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(DRWD_ID),fDRWD_ID,value)
        End Set
    End Property
    Private fDRWD_GRDESC As String
    <Size(150)>
    Property DRWD_GRDESC As String
        Get
            Return fDRWD_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRWD_GRDESC),fDRWD_GRDESC,value)
        End Set
    End Property
    Private fDRWD_FROM As DateTime
    Property DRWD_FROM As DateTime
        Get
            Return fDRWD_FROM
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRWD_FROM),fDRWD_FROM,value)
        End Set
    End Property
    Private fDRWD_TO As DateTime
    Property DRWD_TO As DateTime
        Get
            Return fDRWD_TO
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DRWD_TO),fDRWD_TO,value)
        End Set
    End Property
    Private fDRWD_ACTIVE As Boolean
    Property DRWD_ACTIVE As Boolean
        Get
            Return fDRWD_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DRWD_ACTIVE),fDRWD_ACTIVE,value)
        End Set
    End Property
    Private fDRWD_COLOR As String
    <Size(50)>
    Property DRWD_COLOR As String
        Get
            Return fDRWD_COLOR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRWD_COLOR),fDRWD_COLOR,value)
        End Set
    End Property
End Class

' Persists a record keyed by an Integer the caller must supply, with a type id, a 50-character
' description, an Integer link, a decimal value and a rounding value. Locking is off, so
' concurrent saves overwrite each other.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class MTPZ
    Inherits XPCustomObject

    Private fTRTP_ID As Integer
    Public Property TRTP_ID As Integer
        Get
            Return fTRTP_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("TRTP_ID", fTRTP_ID, Value)
        End Set
    End Property

    Private fMTPZ_ID As Integer
    <Key()> Public Property MTPZ_ID As Integer
        Get
            Return fMTPZ_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("MTPZ_ID", fMTPZ_ID, Value)
        End Set
    End Property

    Private fMTPZ_GRDESC As String
    <Size(50)> Public Property MTPZ_GRDESC As String
        Get
            Return fMTPZ_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("MTPZ_GRDESC", fMTPZ_GRDESC, Value)
        End Set
    End Property

    Private fMTPZ_BASED_ON As Integer
    ''' <summary>
    ''' Held as a plain Integer, and nothing here checks that any row has this value as its key.
    ''' </summary>
    Public Property MTPZ_BASED_ON As Integer
        Get
            Return fMTPZ_BASED_ON
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("MTPZ_BASED_ON", fMTPZ_BASED_ON, Value)
        End Set
    End Property

    Private fMTPZ_REL As Decimal
    Public Property MTPZ_REL As Decimal
        Get
            Return fMTPZ_REL
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTPZ_REL", fMTPZ_REL, Value)
        End Set
    End Property

    Private fMTPZ_ROUND As Integer
    ''' <summary>
    ''' Integer here, while MTPL_ROUND is Int16, so a value such as 40000 fits here but not there.
    ''' </summary>
    Public Property MTPZ_ROUND As Integer
        Get
            Return fMTPZ_ROUND
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("MTPZ_ROUND", fMTPZ_ROUND, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

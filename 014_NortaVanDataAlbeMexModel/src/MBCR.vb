' Maps one stored row to an XPO object keyed by four columns held in a nested structure, and
' carries a decimal quantity, a cancel flag and a date. As an XPLiteObject it has no
' optimistic-lock column and no deferred deletion, so a delete removes the row at once.
Imports DevExpress.Xpo

Public Class MBCR
    Inherits XPLiteObject

    Public Structure CompoundKey1Struct
        <Persistent("SZN_ID")> Public Property SZN_ID As Guid
        <Persistent("TRNC_CODE")> Public Property TRNC_CODE As Long
        <Persistent("TRNC_COUNTER")> Public Property TRNC_COUNTER As Int16
        <Persistent("PRDT_ID")> Public Property PRDT_ID As Guid
    End Structure
    ''' <summary>
    ''' XPO treats the structure as a compound key: each member maps to its named column, and the
    ''' four values together must be unique.
    ''' </summary>
    <Key()> <Persistent> Public CompoundKey1 As CompoundKey1Struct

    Private fMBCR_QNT As Decimal
    Public Property MBCR_QNT As Decimal
        Get
            Return fMBCR_QNT
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MBCR_QNT", fMBCR_QNT, Value)
        End Set
    End Property

    Private fMBCR_CANCEL As Boolean
    Public Property MBCR_CANCEL As Boolean
        Get
            Return fMBCR_CANCEL
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MBCR_CANCEL", fMBCR_CANCEL, Value)
        End Set
    End Property

    Private fMBCR_ED As Date
    Public Property MBCR_ED As Date
        Get
            Return fMBCR_ED
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBCR_ED", fMBCR_ED, Value)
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

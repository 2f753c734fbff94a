' Keeps one PAYB row in XPO, holding a pay date, a Decimal PAYB_PRC and Guid columns whose names
' match PAYM's key and CNT_ID. The Guids are plain columns, so no PAYM row is loaded or required.
' Deleting a PAYM leaves its PAYB rows in place.
Imports DevExpress.Xpo

Public Class PAYB
    Inherits XPLiteObject

    Private fPAYM_ID As Guid
    Private fPAYB_ID As Guid
    Private fCNT_ID As Guid
    Private fPAYB_REMARKS As Integer
    Private fPAYB_PAY_DAY As Date
    Private fPAYB_PRC As Decimal

    Public Property PAYM_ID As Guid
        Get
            Return fPAYM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PAYM_ID", fPAYM_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' Key(True) combined with a newid() column default means XPO fills the Guid on save, while the
    ''' database default covers inserts made without the column. Declaring the key after PAYM_ID has
    ''' no effect, because XPO finds the key by its attribute.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property PAYB_ID As Guid
        Get
            Return fPAYB_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PAYB_ID", fPAYB_ID, value)
        End Set
    End Property

    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    Public Property PAYB_REMARKS As Integer
        Get
            Return fPAYB_REMARKS
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PAYB_REMARKS", fPAYB_REMARKS, value)
        End Set
    End Property

    Public Property PAYB_PAY_DAY As Date
        Get
            Return fPAYB_PAY_DAY
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PAYB_PAY_DAY", fPAYB_PAY_DAY, value)
        End Set
    End Property

    Public Property PAYB_PRC As Decimal
        Get
            Return fPAYB_PRC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PAYB_PRC", fPAYB_PRC, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

' Maps one PLTP row to XPO with an Integer key that XPO does not generate, two Integer codes, a
' short code, a description and four Decimal values. Every property is a plain column with no
' validation or computation here. Any relation among PLTP_BASE, PLTP_STEP, PLTP_VALUEP,
' PLTP_PROFIT and PLTP_DISCOUNT is kept by callers. Deletion removes the row outright, as for any
' XPLiteObject.
Imports DevExpress.Xpo

Public Class PLTP
    Inherits XPLiteObject

    Private fPLTP_ID As Integer
    Private fTRTP_ID As Integer
    Private fPLTP_TYPE As Integer
    Private fPLTP_CODE As String
    Private fPLTP_GRDESC As String
    Private fPLTP_BASE As Integer
    Private fPLTP_STEP As Decimal
    Private fPLTP_VALUEP As Decimal
    Private fPLTP_PROFIT As Decimal
    Private fPLTP_DISCOUNT As Decimal

    ''' <summary>
    ''' Key without True means XPO does not generate PLTP_ID, so the caller must assign a unique
    ''' value before commit. Leaving 0 on two new objects makes the second insert fail on the
    ''' duplicate key.
    ''' </summary>
    <Key>
    Public Property PLTP_ID As Integer
        Get
            Return fPLTP_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PLTP_ID", fPLTP_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' TRTP_ID is an Integer column, not an XPO reference, so no TRTP row is loaded or checked.
    ''' </summary>
    Public Property TRTP_ID As Integer
        Get
            Return fTRTP_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("TRTP_ID", fTRTP_ID, value)
        End Set
    End Property

    Public Property PLTP_TYPE As Integer
        Get
            Return fPLTP_TYPE
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PLTP_TYPE", fPLTP_TYPE, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(10) limits the column XPO creates to ten characters; nothing here trims longer codes.
    ''' </summary>
    <Size(10)>
    Public Property PLTP_CODE As String
        Get
            Return fPLTP_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PLTP_CODE", fPLTP_CODE, value)
        End Set
    End Property

    <Size(50)>
    Public Property PLTP_GRDESC As String
        Get
            Return fPLTP_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PLTP_GRDESC", fPLTP_GRDESC, value)
        End Set
    End Property

    Public Property PLTP_BASE As Integer
        Get
            Return fPLTP_BASE
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PLTP_BASE", fPLTP_BASE, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal stores values such as 0.1 exactly, where Double would round them.
    ''' </summary>
    Public Property PLTP_STEP As Decimal
        Get
            Return fPLTP_STEP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PLTP_STEP", fPLTP_STEP, value)
        End Set
    End Property

    Public Property PLTP_VALUEP As Decimal
        Get
            Return fPLTP_VALUEP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PLTP_VALUEP", fPLTP_VALUEP, value)
        End Set
    End Property

    Public Property PLTP_PROFIT As Decimal
        Get
            Return fPLTP_PROFIT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PLTP_PROFIT", fPLTP_PROFIT, value)
        End Set
    End Property

    Public Property PLTP_DISCOUNT As Decimal
        Get
            Return fPLTP_DISCOUNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PLTP_DISCOUNT", fPLTP_DISCOUNT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

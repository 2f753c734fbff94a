' Maps CNTN rows to an XPO persistent object tied to a CNT only through the CNT_ID Guid it holds.
' Loading a CNTN does not load that CNT, and XPO leaves CNTN rows untouched when the CNT is
' deleted. Optimistic locking is off.
Imports System
Imports DevExpress.Xpo

<OptimisticLocking(False)> _
Partial Public Class CNTN
    Inherits XPCustomObject

    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Private fCNTN_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid for objects created in code; the newid() default becomes part of the
    ''' column only when XPO creates the table.
    ''' </summary>
    <ColumnDbDefaultValue("(newid())")>
    <Key(True)> _
    Public Property CNTN_ID As Guid
        Get
            Return fCNTN_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTN_ID", fCNTN_ID, value)
        End Set
    End Property


    Private fCNT_ID As Guid
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property


    Private fCNTN_GRDESC As String
    <Size(500)> _
    Public Property CNTN_GRDESC As String
        Get
            Return fCNTN_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue("CNTN_GRDESC", fCNTN_GRDESC, value)
        End Set
    End Property


    ''' <summary>
    ''' This Date and the two that follow are value types, so unset ones hold the default Date; the
    ''' class fills none of them and does not check their order.
    ''' </summary>
    Private fCNTN_CDATE As Date
    Public Property CNTN_CDATE As Date
        Get
            Return fCNTN_CDATE
        End Get
        Set(value As Date)
            SetPropertyValue("CNTN_CDATE", fCNTN_CDATE, value)
        End Set
    End Property


    Private fCNTN_LDATE As Date
    Public Property CNTN_LDATE As Date
        Get
            Return fCNTN_LDATE
        End Get
        Set(value As Date)
            SetPropertyValue("CNTN_LDATE", fCNTN_LDATE, value)
        End Set
    End Property


    Private fCNTN_RDATE As Date
    Public Property CNTN_RDATE As Date
        Get
            Return fCNTN_RDATE
        End Get
        Set(value As Date)
            SetPropertyValue("CNTN_RDATE", fCNTN_RDATE, value)
        End Set
    End Property


    ''' <summary>
    ''' A 16-bit value, so it accepts -32768 to 32767, with no check on which codes are meaningful.
    ''' </summary>
    Private fCNTN_STATUS As Short
    Public Property CNTN_STATUS As Short
        Get
            Return fCNTN_STATUS
        End Get
        Set(value As Short)
            SetPropertyValue("CNTN_STATUS", fCNTN_STATUS, value)
        End Set
    End Property

End Class

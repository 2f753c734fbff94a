' Defines two persistent classes. TRCP rows carry SZN_ID, TRNC_CODE, TRNC_COUNTER and PRDT_ID with
' remarks, a date, price and value fields, and flags. TRCR rows point to a TRCP through TRCP_ID
' and to a TRNM record, each with a unit reference, quantity, price and value. Both derive from
' XPCustomObject with OptimisticLocking(False), so deletes are deferred through a GCRecord column
' and concurrent edits are not checked. The link between them is only a Guid column with no XPO
' Association, so loading a TRCP does not bring its TRCR rows; they are fetched separately with a
' criterion on TRCP_ID.
Imports System
Imports DevExpress.Xpo
<OptimisticLocking(False)>
Public Class TRCR
    Inherits XPCustomObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fTRNM_ID As Guid
    Public Property TRNM_ID As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property

    Private fTRCR_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO generate this Guid for new TRCR objects.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRCR_ID As Guid
        Get
            Return fTRCR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRCR_ID", fTRCR_ID, value)
        End Set
    End Property

    Private fTRCP_ID As Guid
    ''' <summary>
    ''' This references TRCP.TRCP_ID as a bare Guid; Guid.Empty means no TRCP has been assigned.
    ''' </summary>
    Public Property TRCP_ID As Guid
        Get
            Return fTRCP_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRCP_ID", fTRCP_ID, value)
        End Set
    End Property

    Private fSZN_ID As Guid
    ''' <summary>
    ''' SZN_ID, TRNC_CODE, TRNC_COUNTER and PRDT_ID repeat columns that TRCP also has. They are
    ''' stored independently, so changing them on a TRCP does not update its TRCR rows.
    ''' </summary>
    Public Property SZN_ID As Guid
        Get
            Return fSZN_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("SZN_ID", fSZN_ID, value)
        End Set
    End Property

    Private fTRNC_CODE As Long
    Public Property TRNC_CODE As Long
        Get
            Return fTRNC_CODE
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("TRNC_CODE", fTRNC_CODE, value)
        End Set
    End Property

    Private fTRNC_COUNTER As Short
    Public Property TRNC_COUNTER As Short
        Get
            Return fTRNC_COUNTER
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("TRNC_COUNTER", fTRNC_COUNTER, value)
        End Set
    End Property

    Private fPRDT_ID As Guid
    Public Property PRDT_ID As Guid
        Get
            Return fPRDT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("PRDT_ID", fPRDT_ID, value)
        End Set
    End Property

    Private fMTRU_ID As Guid
    Public Property MTRU_ID As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("MTRU_ID", fMTRU_ID, value)
        End Set
    End Property

    Private fTRCR_QNT As Decimal
    ''' <summary>
    ''' Quantity, price and value are separate columns with no computation here. For example, with
    ''' quantity 3 and price 2.50, the value holds 7.50 only if the caller sets it.
    ''' </summary>
    Public Property TRCR_QNT As Decimal
        Get
            Return fTRCR_QNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCR_QNT", fTRCR_QNT, value)
        End Set
    End Property

    Private fTRCR_PRICE As Decimal
    Public Property TRCR_PRICE As Decimal
        Get
            Return fTRCR_PRICE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCR_PRICE", fTRCR_PRICE, value)
        End Set
    End Property

    Private fTRCR_VALUE As Decimal
    Public Property TRCR_VALUE As Decimal
        Get
            Return fTRCR_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCR_VALUE", fTRCR_VALUE, value)
        End Set
    End Property

    Private fTRCR_REMARKS As String
    Public Property TRCR_REMARKS As String
        Get
            Return fTRCR_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCR_REMARKS", fTRCR_REMARKS, value)
        End Set
    End Property

    Private fTRCR_CANCEL As Boolean
    ''' <summary>
    ''' Cancellation is a flag, distinct from deletion. A cancelled row stays visible to queries
    ''' unless they filter on this flag, while Delete hides a row by setting GCRecord.
    ''' </summary>
    Public Property TRCR_CANCEL As Boolean
        Get
            Return fTRCR_CANCEL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCR_CANCEL", fTRCR_CANCEL, value)
        End Set
    End Property

    Private fTRCR_ED As Date
    ''' <summary>
    ''' An unset date reads as Date.MinValue.
    ''' </summary>
    Public Property TRCR_ED As Date
        Get
            Return fTRCR_ED
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRCR_ED", fTRCR_ED, value)
        End Set
    End Property
End Class
''' <summary>
''' TRCP uses the same persistence model as TRCR: deferred deletion is kept and the lock column is
''' removed.
''' </summary>
<OptimisticLocking(False)>
Public Class TRCP
    Inherits XPCustomObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fTRCP_ID As Guid
    ''' <summary>
    ''' This is a plain Key without AutoGenerate, so XPO does not create this Guid and the code
    ''' creating a TRCP sets TRCP_ID before saving. The NEWID() default only shapes the generated
    ''' schema.
    ''' </summary>
    <Key>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRCP_ID As Guid
        Get
            Return fTRCP_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRCP_ID", fTRCP_ID, value)
        End Set
    End Property

    Private fSZN_ID As Guid
    ''' <summary>
    ''' TRCR carries these same four columns with the same types (Guid, Long, Short, Guid), so
    ''' matching the two classes on them stays type-aligned.
    ''' </summary>
    Public Property SZN_ID As Guid
        Get
            Return fSZN_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("SZN_ID", fSZN_ID, value)
        End Set
    End Property

    Private fTRNC_CODE As Long
    Public Property TRNC_CODE As Long
        Get
            Return fTRNC_CODE
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("TRNC_CODE", fTRNC_CODE, value)
        End Set
    End Property

    Private fTRNC_COUNTER As Short
    Public Property TRNC_COUNTER As Short
        Get
            Return fTRNC_COUNTER
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("TRNC_COUNTER", fTRNC_COUNTER, value)
        End Set
    End Property

    Private fPRDT_ID As Guid
    Public Property PRDT_ID As Guid
        Get
            Return fPRDT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("PRDT_ID", fPRDT_ID, value)
        End Set
    End Property

    Private fTRCP_REMARKS As String
    ''' <summary>
    ''' Remarks without a Size attribute are limited to XPO's default of 100 characters; this also
    ''' applies to TRCP_REMARKS1 and TRCP_REMARKS2.
    ''' </summary>
    Public Property TRCP_REMARKS As String
        Get
            Return fTRCP_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCP_REMARKS", fTRCP_REMARKS, value)
        End Set
    End Property

    Private fTRCP_REMARKS1 As String
    Public Property TRCP_REMARKS1 As String
        Get
            Return fTRCP_REMARKS1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCP_REMARKS1", fTRCP_REMARKS1, value)
        End Set
    End Property

    Private fTRCP_REMARKS2 As String
    Public Property TRCP_REMARKS2 As String
        Get
            Return fTRCP_REMARKS2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCP_REMARKS2", fTRCP_REMARKS2, value)
        End Set
    End Property

    Private fTRCP_PR_DATE As Date
    Public Property TRCP_PR_DATE As Date
        Get
            Return fTRCP_PR_DATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRCP_PR_DATE", fTRCP_PR_DATE, value)
        End Set
    End Property

    Private fTRCP_OK As Boolean
    ''' <summary>
    ''' TRCP_OK and TRCP_CANCEL are independent flags. Both can be True at once, because nothing
    ''' here excludes it.
    ''' </summary>
    Public Property TRCP_OK As Boolean
        Get
            Return fTRCP_OK
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCP_OK", fTRCP_OK, value)
        End Set
    End Property

    Private fTRCP_PRE_VALUE As Decimal
    ''' <summary>
    ''' The pre-value and pre-price are stored as assigned and are not derived from any TRCR rows.
    ''' </summary>
    Public Property TRCP_PRE_VALUE As Decimal
        Get
            Return fTRCP_PRE_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCP_PRE_VALUE", fTRCP_PRE_VALUE, value)
        End Set
    End Property

    Private fTRCP_PRE_PRICE As Decimal
    Public Property TRCP_PRE_PRICE As Decimal
        Get
            Return fTRCP_PRE_PRICE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCP_PRE_PRICE", fTRCP_PRE_PRICE, value)
        End Set
    End Property

    Private fTRCP_CANCEL As Boolean
    Public Property TRCP_CANCEL As Boolean
        Get
            Return fTRCP_CANCEL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCP_CANCEL", fTRCP_CANCEL, value)
        End Set
    End Property
End Class

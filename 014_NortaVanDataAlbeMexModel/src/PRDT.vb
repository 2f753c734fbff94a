' Holds one PRDT row in XPO. It has a 50-character description, a four-character PRDT_SORT, a
' ten-character code, several Boolean flags, two Integer columns, and Guids named PRDT_RELATED and
' PRTP_ID. Deriving from XPCustomObject means deletion by default marks the row through GCRecord
' and XPO queries skip it. OptimisticLocking(False) removes the lock column, so concurrent commits
' overwrite each other. No property computes or validates anything; any rule linking the flags is
' kept by other code.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class PRDT
    Inherits XPCustomObject

    Private fPRDT_ID As Guid
    Private fPRDT_GRDESC As String
    Private fPRDT_SORT As String
    Private fPRDT_DEFAULT As Boolean
    Private fPRDT_IsFinal As Boolean
    Private fPRDT_INPRO As Boolean
    Private fTAXS_ID As Integer
    Private fPRDT_VP As Integer
    Private fPRDT_NV As Boolean
    Private fPRDT_CANCEL As Boolean
    Private fPRDT_CIN As Boolean
    Private fPRDT_RELATED As Guid
    Private fPRDT_QIS As Boolean
    Private fPRDT_WAC As Boolean
    Private fPRDT_CODE As String
    Private fPRTP_ID As Guid
    Private fPRDT_SHOWINLINE As Boolean

    ''' <summary>
    ''' XPO generates the Guid on first save; the newid() default serves only inserts made without
    ''' the column.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property PRDT_ID As Guid
        Get
            Return fPRDT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PRDT_ID", fPRDT_ID, value)
        End Set
    End Property

    <Size(50)>
    Public Property PRDT_GRDESC As String
        Get
            Return fPRDT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PRDT_GRDESC", fPRDT_GRDESC, value)
        End Set
    End Property

    ''' <summary>
    ''' PRDT_SORT is a four-character string, so ordering on it is textual. For example, "10" sorts
    ''' before "9" unless values are padded as "0009" and "0010".
    ''' </summary>
    <Size(4)>
    Public Property PRDT_SORT As String
        Get
            Return fPRDT_SORT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PRDT_SORT", fPRDT_SORT, value)
        End Set
    End Property

    Public Property PRDT_DEFAULT As Boolean
        Get
            Return fPRDT_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_DEFAULT", fPRDT_DEFAULT, value)
        End Set
    End Property

    ''' <summary>
    ''' The string passed to SetPropertyValue must match the property name exactly, including this
    ''' mixed case. Otherwise change notification reports the wrong member.
    ''' </summary>
    Public Property PRDT_IsFinal As Boolean
        Get
            Return fPRDT_IsFinal
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_IsFinal", fPRDT_IsFinal, value)
        End Set
    End Property

    Public Property PRDT_INPRO As Boolean
        Get
            Return fPRDT_INPRO
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_INPRO", fPRDT_INPRO, value)
        End Set
    End Property

    ''' <summary>
    ''' TAXS_ID is an Integer, not an XPO reference; 0 is stored when unset, and no TAXS row is
    ''' checked.
    ''' </summary>
    Public Property TAXS_ID As Integer
        Get
            Return fTAXS_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("TAXS_ID", fTAXS_ID, value)
        End Set
    End Property

    Public Property PRDT_VP As Integer
        Get
            Return fPRDT_VP
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PRDT_VP", fPRDT_VP, value)
        End Set
    End Property

    Public Property PRDT_NV As Boolean
        Get
            Return fPRDT_NV
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_NV", fPRDT_NV, value)
        End Set
    End Property

    Public Property PRDT_CANCEL As Boolean
        Get
            Return fPRDT_CANCEL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_CANCEL", fPRDT_CANCEL, value)
        End Set
    End Property

    Public Property PRDT_CIN As Boolean
        Get
            Return fPRDT_CIN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_CIN", fPRDT_CIN, value)
        End Set
    End Property

    ''' <summary>
    ''' PRDT_RELATED has the same type as PRDT_ID. Nothing here stops it from naming this object
    ''' itself or a row that does not exist.
    ''' </summary>
    Public Property PRDT_RELATED As Guid
        Get
            Return fPRDT_RELATED
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PRDT_RELATED", fPRDT_RELATED, value)
        End Set
    End Property

    Public Property PRDT_QIS As Boolean
        Get
            Return fPRDT_QIS
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_QIS", fPRDT_QIS, value)
        End Set
    End Property

    Public Property PRDT_WAC As Boolean
        Get
            Return fPRDT_WAC
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_WAC", fPRDT_WAC, value)
        End Set
    End Property

    ''' <summary>
    ''' PRDT_CODE allows ten characters, a limit XPO applies when it creates the column; nothing
    ''' here trims the code or checks its uniqueness.
    ''' </summary>
    <Size(10)>
    Public Property PRDT_CODE As String
        Get
            Return fPRDT_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PRDT_CODE", fPRDT_CODE, value)
        End Set
    End Property

    Public Property PRTP_ID As Guid
        Get
            Return fPRTP_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PRTP_ID", fPRTP_ID, value)
        End Set
    End Property

    Public Property PRDT_SHOWINLINE As Boolean
        Get
            Return fPRDT_SHOWINLINE
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRDT_SHOWINLINE", fPRDT_SHOWINLINE, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

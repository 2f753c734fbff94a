' Maps CNTC rows to an XPO persistent object with a generated Guid key and optimistic locking off.
' CNT rows point at a CNTC through their own CNTC_ID Guid, and both classes carry a CNTT_ID, but
' no XPO association ties them, so keeping the two consistent is left to callers.
Imports System
Imports DevExpress.Xpo

<OptimisticLocking(False)> _
Partial Public Class CNTC
    Inherits XPCustomObject

    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Private fCNTT_ID As Guid
    Public Property CNTT_ID As Guid
        Get
            Return fCNTT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTT_ID", fCNTT_ID, value)
        End Set
    End Property


    Private fCNTC_ID As Guid
    ''' <summary>
    ''' XPO assigns a new Guid to a CNTC created in code; the newid() default enters the table
    ''' definition only when XPO creates the schema.
    ''' </summary>
    <ColumnDbDefaultValue("(newid())")>
    <Key(True)> _
    Public Property CNTC_ID As Guid
        Get
            Return fCNTC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTC_ID", fCNTC_ID, value)
        End Set
    End Property


    Private fCNTC_GRDESC As String
    ''' <summary>
    ''' With no Size attribute, this column and CNTC_DESC get XPO's default length of 100
    ''' characters.
    ''' </summary>
    Public Property CNTC_GRDESC As String
        Get
            Return fCNTC_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue("CNTC_GRDESC", fCNTC_GRDESC, value)
        End Set
    End Property


    Private fCNTC_AC As String
    <Size(5)> _
    Public Property CNTC_AC As String
        Get
            Return fCNTC_AC
        End Get
        Set(value As String)
            SetPropertyValue("CNTC_AC", fCNTC_AC, value)
        End Set
    End Property


    Private fCNTC_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing here stops several CNTC rows from having this set to True at once.
    ''' </summary>
    Public Property CNTC_DEFAULT As Boolean
        Get
            Return fCNTC_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNTC_DEFAULT", fCNTC_DEFAULT, value)
        End Set
    End Property


    Private fCNTC_ICON As String
    <Size(-1)> _
    Public Property CNTC_ICON As String
        Get
            Return fCNTC_ICON
        End Get
        Set(value As String)
            SetPropertyValue("CNTC_ICON", fCNTC_ICON, value)
        End Set
    End Property


    Private fCNTC_DESC As String
    Public Property CNTC_DESC As String
        Get
            Return fCNTC_DESC
        End Get
        Set(value As String)
            SetPropertyValue("CNTC_DESC", fCNTC_DESC, value)
        End Set
    End Property

End Class

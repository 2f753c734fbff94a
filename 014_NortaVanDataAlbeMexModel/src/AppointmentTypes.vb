' Maps a persistent XPO record of display and link settings: description, two colour strings,
' icon, four-character sort text, a print-labels flag, and Guid and integer columns named after
' other tables' keys. Its properties correspond one to one with APTP's, but the names differ, so
' code written against one does not read the other. It derives from XPLiteObject, so there is no
' lock column and deletes remove rows.
Imports DevExpress.Xpo
Imports System

Public Class AppointmentTypes
    Inherits XPLiteObject

    Private fApType_id As Guid
    ''' <summary>
    ''' XPO generates this Guid key itself. The newid() default from ColumnDbDefaultValue is written
    ''' into the schema XPO creates and fills the key only for inserts that leave the column out,
    ''' such as those made outside XPO.
    ''' </summary>
    <Key(True)> <ColumnDbDefaultValue("(newid())")>
    Public Property ApType_id() As Guid
        Get
            Return fApType_id
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ApType_id", fApType_id, value)
        End Set
    End Property

    Private fApType_GrDesc As String
    <Size(50)>
    Public Property ApType_GrDesc() As String
        Get
            Return fApType_GrDesc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ApType_GrDesc", fApType_GrDesc, value)
        End Set
    End Property

    Private fApType_Color As String
    Public Property ApType_Color() As String
        Get
            Return fApType_Color
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ApType_Color", fApType_Color, value)
        End Set
    End Property

    Private fApType_FColor As String
    Public Property ApType_FColor() As String
        Get
            Return fApType_FColor
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ApType_FColor", fApType_FColor, value)
        End Set
    End Property

    Private fAPCT_ID As Guid
    Public Property APCT_ID() As Guid
        Get
            Return fAPCT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("APCT_ID", fAPCT_ID, value)
        End Set
    End Property

    Private fCNTT_ID As Guid
    Public Property CNTT_ID() As Guid
        Get
            Return fCNTT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNTT_ID", fCNTT_ID, value)
        End Set
    End Property

    Private fTRTD_ID As Guid
    Public Property TRTD_ID() As Guid
        Get
            Return fTRTD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRTD_ID", fTRTD_ID, value)
        End Set
    End Property

    Private fApType_Sort As String
    ''' <summary>
    ''' ApType_Sort holds up to four characters and compares as text, so '10' orders before '9'
    ''' unless values are padded.
    ''' </summary>
    <Size(4)>
    Public Property ApType_Sort() As String
        Get
            Return fApType_Sort
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ApType_Sort", fApType_Sort, value)
        End Set
    End Property

    Private fApType_Icon As String
    Public Property ApType_Icon() As String
        Get
            Return fApType_Icon
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ApType_Icon", fApType_Icon, value)
        End Set
    End Property

    Private fTRTP_ID As Integer
    ''' <summary>
    ''' TRTP_ID is an Integer, unlike the Guid link columns, so it cannot carry a Guid key.
    ''' </summary>
    Public Property TRTP_ID() As Integer
        Get
            Return fTRTP_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRTP_ID", fTRTP_ID, value)
        End Set
    End Property

    Private fPrintLabels As Boolean
    Public Property PrintLabels() As Boolean
        Get
            Return fPrintLabels
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PrintLabels", fPrintLabels, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

Imports DevExpress.Xpo

Public Class SMMS
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Called for new instances only; objects loaded from the database skip it.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fSMMS_ID As Guid
    Private fSMMS_DESC As String
    Private fSMAC_ID As Guid
    Private fSMPR_ID As Short
    Private fSMMS_TEXT As String
    Private fSMMS_ENABLED As Boolean
    Private fSMMS_QUERY As String
    Private fSMMS_PARAMS As String
    Private fSMMS_RD As DateTime
    Private fSMMS_CD As DateTime
    Private fSMMS_CU As String
    Private fSMMS_IMMEDIATELY As Boolean
    Private fCPNS_ID As Guid

    <Key(True)>
    Public Property SMMS_ID As Guid
        Get
            Return fSMMS_ID
        End Get
        Set(value As Guid)
            ' SetPropertyValue assigns only when the value changes, then raises the change
            ' notification and marks the object modified for the session.
            SetPropertyValue(Of Guid)("SMMS_ID", fSMMS_ID, value)
        End Set
    End Property
    <Size(-1)>
    Public Property SMMS_DESC As String
        Get
            Return fSMMS_DESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMS_DESC", fSMMS_DESC, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds a Guid of the same type as SMAC.SMAC_ID; nothing here ensures a matching SMAC row
    ''' exists.
    ''' </summary>
    Public Property SMAC_ID As Guid
        Get
            Return fSMAC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SMAC_ID", fSMAC_ID, value)
        End Set
    End Property
    Public Property SMPR_ID As Short
        Get
            Return fSMPR_ID
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("SMPR_ID", fSMPR_ID, value)
        End Set
    End Property
    <Size(-1)>
    Public Property SMMS_TEXT As String
        Get
            Return fSMMS_TEXT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMS_TEXT", fSMMS_TEXT, value)
        End Set
    End Property
    Public Property SMMS_ENABLED As Boolean
        Get
            Return fSMMS_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SMMS_ENABLED", fSMMS_ENABLED, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as unlimited-length text; nothing in this class runs or parses it.
    ''' </summary>
    <Size(-1)>
    Public Property SMMS_QUERY As String
        Get
            Return fSMMS_QUERY
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMS_QUERY", fSMMS_QUERY, value)
        End Set
    End Property
    ''' <summary>
    ''' Capped at 200 characters, far shorter than the unlimited query column above, so longer
    ''' values do not fit the generated column.
    ''' </summary>
    <Size(200)>
    Public Property SMMS_PARAMS As String
        Get
            Return fSMMS_PARAMS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMS_PARAMS", fSMMS_PARAMS, value)
        End Set
    End Property

    ''' <summary>
    ''' A DateTime left unassigned holds DateTime.MinValue.
    ''' </summary>
    Public Property SMMS_RD As DateTime
        Get
            Return fSMMS_RD
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("SMMS_RD", fSMMS_RD, value)
        End Set
    End Property
    Public Property SMMS_CD As DateTime
        Get
            Return fSMMS_CD
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("SMMS_CD", fSMMS_CD, value)
        End Set
    End Property
    <Size(150)>
    Public Property SMMS_CU As String
        Get
            Return fSMMS_CU
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMS_CU", fSMMS_CU, value)
        End Set
    End Property
    Public Property SMMS_IMMEDIATELY As Boolean
        Get
            Return fSMMS_IMMEDIATELY
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SMMS_IMMEDIATELY", fSMMS_IMMEDIATELY, value)
        End Set
    End Property
    Public Property CPNS_ID As Guid
        Get
            Return fCPNS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CPNS_ID", fCPNS_ID, value)
        End Set
    End Property
End Class

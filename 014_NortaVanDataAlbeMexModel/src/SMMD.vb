Imports DevExpress.Xpo

Public Class SMMD
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Runs only for objects created in code, not for loaded ones, so initial values set here
    ''' cannot clobber stored data.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fSMMS_ID As Guid
    Private fSMMD_ID As Guid
    Private fCNT_ID As Guid
    Private fSMMD_MOBILE As String
    Private fSMMD_TEXT As String
    Private fSMSS_ID As Short
    Private fSMPR_ID As Short
    Private fSMMD_PRID As String
    Private fSMMD_RD As Date
    Private fSMMD_CD As Date
    Private fSMMD_CU As String
    Private fSMMD_IMMEDIATELY As Boolean
    Private fCPNS_ID As Guid

    ''' <summary>
    ''' Not the key: a plain Guid column that stays Guid.Empty until assigned and has the same name
    ''' as SMMS's key.
    ''' </summary>
    Public Property SMMS_ID As Guid
        Get
            Return fSMMS_ID
        End Get
        Set(value As Guid)
            ' SetPropertyValue compares old and new values and, only when they differ, assigns the
            ' field, raises the change notification and marks the object modified.
            SetPropertyValue(Of Guid)("SMMS_ID", fSMMS_ID, value)
        End Set
    End Property
    <Key(True)>
    Public Property SMMD_ID As Guid
        Get
            Return fSMMD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SMMD_ID", fSMMD_ID, value)
        End Set
    End Property
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' The generated column holds at most 50 characters.
    ''' </summary>
    <Size(50)>
    Public Property SMMD_MOBILE As String
        Get
            Return fSMMD_MOBILE
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMD_MOBILE", fSMMD_MOBILE, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) maps to an unlimited-length column, unlike the 50-character mobile column above.
    ''' </summary>
    <Size(-1)>
    Public Property SMMD_TEXT As String
        Get
            Return fSMMD_TEXT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMD_TEXT", fSMMD_TEXT, value)
        End Set
    End Property
    Public Property SMSS_ID As Short
        Get
            Return fSMSS_ID
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("SMSS_ID", fSMSS_ID, value)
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
    <Size(150)>
    Public Property SMMD_PRID As String
        Get
            Return fSMMD_PRID
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMD_PRID", fSMMD_PRID, value)
        End Set
    End Property
    ''' <summary>
    ''' Date is the VB alias for DateTime, so this has the same type as SMMS_RD.
    ''' </summary>
    Public Property SMMD_RD As Date
        Get
            Return fSMMD_RD
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("SMMD_RD", fSMMD_RD, value)
        End Set
    End Property
    Public Property SMMD_CD As Date
        Get
            Return fSMMD_CD
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("SMMD_CD", fSMMD_CD, value)
        End Set
    End Property
    <Size(150)>
    Public Property SMMD_CU As String
        Get
            Return fSMMD_CU
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMMD_CU", fSMMD_CU, value)
        End Set
    End Property
    Public Property SMMD_IMMEDIATELY As Boolean
        Get
            Return fSMMD_IMMEDIATELY
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SMMD_IMMEDIATELY", fSMMD_IMMEDIATELY, value)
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

' Maps a task row to an XPO object with a generated Guid key. It holds a subject, start and end
' times, remarks, two more DateTime values and a 50-character text, and it refers to other records
' by plain Guids in CNT_ID and TSKS_ID. Each setter goes through SetPropertyValue, so the owning
' session records edits until it commits them.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Public Class TASK
    Inherits XPLiteObject

    Dim fTASK_ID As System.Guid
    <KeyAttribute(True), ColumnDbDefaultValueAttribute("(newid())")>
    Public Property TASK_ID() As System.Guid
        Get
            Return fTASK_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TASK_ID", fTASK_ID, value)
        End Set
    End Property
    Dim fTASK_SUBJECT As String
    ''' <summary>
    ''' SizeAttribute.Unlimited maps the column to the database's unbounded text type, so subjects
    ''' have no length limit of their own.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property TASK_SUBJECT() As String
        Get
            Return fTASK_SUBJECT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TASK_SUBJECT", fTASK_SUBJECT, value)
        End Set
    End Property
    ''' <summary>
    ''' TASK_START and TASK_END are stored as given. Nothing here requires the end to follow the
    ''' start.
    ''' </summary>
    Dim fTASK_START As System.DateTime
    Public Property TASK_START() As System.DateTime
        Get
            Return fTASK_START
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("TASK_START", fTASK_START, value)
        End Set
    End Property
    Dim fTASK_END As System.DateTime
    Public Property TASK_END() As System.DateTime
        Get
            Return fTASK_END
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("TASK_END", fTASK_END, value)
        End Set
    End Property
    Dim fCNT_ID As System.Guid
    Public Property CNT_ID() As System.Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    Dim fTASK_REMARKS As String
    <Size(SizeAttribute.Unlimited)>
    Public Property TASK_REMARKS() As String
        Get
            Return fTASK_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TASK_REMARKS", fTASK_REMARKS, value)
        End Set
    End Property
    ''' <summary>
    ''' TASK_CD and TASK_UD are plain properties, and no code in this class fills them in. Whatever
    ''' sets them must do so before the session commits.
    ''' </summary>
    Dim fTASK_CD As System.DateTime
    Public Property TASK_CD() As System.DateTime
        Get
            Return fTASK_CD
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("TASK_CD", fTASK_CD, value)
        End Set
    End Property
    Dim fTASK_UD As System.DateTime
    Public Property TASK_UD() As System.DateTime
        Get
            Return fTASK_UD
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("TASK_UD", fTASK_UD, value)
        End Set
    End Property
    Dim fTASK_CU As String
    ''' <summary>
    ''' TASK_CU is capped at 50 characters in a schema that XPO creates.
    ''' </summary>
    <Size(50)>
    Public Property TASK_CU() As String
        Get
            Return fTASK_CU
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TASK_CU", fTASK_CU, value)
        End Set
    End Property
    ''' <summary>
    ''' TSKS_ID, like CNT_ID, is a bare Guid with no XPO association, so it is Guid.Empty until
    ''' assigned and is not checked against any other table here.
    ''' </summary>
    Dim fTSKS_ID As System.Guid
    Public Property TSKS_ID() As System.Guid
        Get
            Return fTSKS_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TSKS_ID", fTSKS_ID, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

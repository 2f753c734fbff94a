' Maps one table row to an XPO persistent object with a Guid key, an indexed date, subject and
' description text, an enabled flag and three more Guid columns. Each setter goes through
' SetPropertyValue. That call stores the value and marks the object changed only when the value
' differs, so a commit writes just the changed objects. Setup for new objects belongs in
' AfterConstruction, which XPO does not run for rows loaded from storage.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' With optimistic locking off, XPO adds no lock column and cannot detect that another session
''' changed the row in the meantime, so the later save simply overwrites it.
''' </summary>
<OptimisticLocking(False)>
Public Class CNTR
    Inherits XPCustomObject

    Private fCNTR_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid for new objects. The newid() column default only helps rows inserted
    ''' outside XPO.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property CNTR_ID As Guid
        Get
            Return fCNTR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(CNTR_ID), fCNTR_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a plain Guid column with no association attribute, so XPO loads no related object,
    ''' and an unset value stays Guid.Empty.
    ''' </summary>
    Private fCNT_ID As Guid
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(CNT_ID), fCNT_ID, value)
        End Set
    End Property

    Private fCNTR_DATE As Date
    ''' <summary>
    ''' The named index is created only when XPO builds or updates the schema.
    ''' </summary>
    <Indexed(Name:="IX_CNTR_DATE")>
    Public Property CNTR_DATE As Date
        Get
            Return fCNTR_DATE
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(CNTR_DATE), fCNTR_DATE, value)
        End Set
    End Property

    Private fCNTR_SUBJECT As String
    <Size(150)>
    Public Property CNTR_SUBJECT As String
        Get
            Return fCNTR_SUBJECT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(CNTR_SUBJECT), fCNTR_SUBJECT, value)
        End Set
    End Property

    Private fCNTR_DESCRIPTION As String
    <Size(SizeAttribute.Unlimited)>
    Public Property CNTR_DESCRIPTION As String
        Get
            Return fCNTR_DESCRIPTION
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(CNTR_DESCRIPTION), fCNTR_DESCRIPTION, value)
        End Set
    End Property

    Private fCNTR_ENABLED As Boolean
    Public Property CNTR_ENABLED As Boolean
        Get
            Return fCNTR_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(CNTR_ENABLED), fCNTR_ENABLED, value)
        End Set
    End Property

    Private fRMDT_ID As Guid
    Public Property RMDT_ID As Guid
        Get
            Return fRMDT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(RMDT_ID), fRMDT_ID, value)
        End Set
    End Property

    Private fENPC_ID As Guid
    Public Property ENPC_ID As Guid
        Get
            Return fENPC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(ENPC_ID), fENPC_ID, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.

    End Sub

End Class

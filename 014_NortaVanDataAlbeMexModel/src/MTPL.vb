' Persists a record with a description, default and active flags, a decimal rate, a rounding value
' and a start and end date, keyed by a generated Guid. Optimistic locking is off, so concurrent
' saves overwrite each other. MTPL_BASE is a plain Guid, so nothing here resolves it to another
' object.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class MTPL
    Inherits XPCustomObject

    Private fMTPL_ID As Guid
    ''' <summary>
    ''' Same key setup as MTCP: XPO generates the value, and newid() is the schema default for
    ''' inserts that omit it.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")> Public Property MTPL_ID As Guid
        Get
            Return fMTPL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTPL_ID", fMTPL_ID, Value)
        End Set
    End Property

    Private fMTPL_GRDESC As String
    <Size(50)> Public Property MTPL_GRDESC As String
        Get
            Return fMTPL_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("MTPL_GRDESC", fMTPL_GRDESC, Value)
        End Set
    End Property

    Private fMTPL_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing limits MTPL_DEFAULT to a single row. Where only one default is wanted, callers must
    ''' clear the others in the same unit of work.
    ''' </summary>
    Public Property MTPL_DEFAULT As Boolean
        Get
            Return fMTPL_DEFAULT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MTPL_DEFAULT", fMTPL_DEFAULT, Value)
        End Set
    End Property

    Private fMTPL_ACTIVE As Boolean
    Public Property MTPL_ACTIVE As Boolean
        Get
            Return fMTPL_ACTIVE
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MTPL_ACTIVE", fMTPL_ACTIVE, Value)
        End Set
    End Property

    Private fMTPL_PRC As Decimal
    Public Property MTPL_PRC As Decimal
        Get
            Return fMTPL_PRC
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTPL_PRC", fMTPL_PRC, Value)
        End Set
    End Property

    ''' <summary>
    ''' Int16 limits the value to -32768 through 32767. Its meaning is applied by code that reads
    ''' it, not here.
    ''' </summary>
    Private fMTPL_ROUND As Int16
    Public Property MTPL_ROUND As Int16
        Get
            Return fMTPL_ROUND
        End Get
        Set(ByVal Value As Int16)
            SetPropertyValue("MTPL_ROUND", fMTPL_ROUND, Value)
        End Set
    End Property

    ''' <summary>
    ''' No check ties MTPL_END to MTPL_START, so an end before the start is stored as given.
    ''' </summary>
    Private fMTPL_START As Date
    Public Property MTPL_START As Date
        Get
            Return fMTPL_START
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MTPL_START", fMTPL_START, Value)
        End Set
    End Property

    Private fMTPL_END As Date
    Public Property MTPL_END As Date
        Get
            Return fMTPL_END
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MTPL_END", fMTPL_END, Value)
        End Set
    End Property

    Private fMTPL_BASE As Guid
    Public Property MTPL_BASE As Guid
        Get
            Return fMTPL_BASE
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTPL_BASE", fMTPL_BASE, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

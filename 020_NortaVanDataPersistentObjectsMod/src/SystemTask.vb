' Persists a scheduled system task in the SystemTasks table with a Guid-based key. It holds a
' numeric task type, start and end times, recurrence and reminder text, an all-day flag, and links
' to a PC and an ATM. No rule ties these fields together in this class: the times, the recurrence
' and the references are stored exactly as assigned and raise change notifications through
' SetPropertyValue.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model

<Persistent("SystemTasks")>
Public Class SystemTask
    Inherits GuidBase

    ''' <summary>
    ''' TaskType is a raw Integer rather than an enum, so any value is stored without a range check.
    ''' </summary>
    Private fTaskType As Integer
    Public Property TaskType As Integer
        Get
            Return fTaskType
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(NameOf(TaskType), fTaskType, Value)
        End Set
    End Property

    Private fPC As PC
    Public Property PC As PC
        Get
            Return fPC
        End Get
        Set(ByVal Value As PC)
            SetPropertyValue(NameOf(PC), fPC, Value)
        End Set
    End Property
    Private fStartTime As Date
    Public Property StartTime As Date
        Get
            Return fStartTime
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(NameOf(StartTime), fStartTime, Value)
        End Set
    End Property
    Private fEndTime As Date
    Public Property EndTime As Date
        Get
            Return fEndTime
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(NameOf(EndTime), fEndTime, Value)
        End Set
    End Property
    Private fRecurrence As String
    ''' <summary>
    ''' Recurrence and Reminder are unlimited text columns, and this class neither parses nor
    ''' validates the format of either string.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property Recurrence As String
        Get
            Return fRecurrence
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Recurrence), fRecurrence, Value)
        End Set
    End Property

    Private fReminder As String
    <Size(SizeAttribute.Unlimited)>
    Public Property Reminder As String
        Get
            Return fReminder
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Reminder), fReminder, Value)
        End Set
    End Property

    Private fAllDayTask As Boolean
    Public Property AllDayTask As Boolean
        Get
            Return fAllDayTask
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(NameOf(AllDayTask), fAllDayTask, Value)
        End Set
    End Property

    Private fATM As ATM
    Public Property ATM As ATM
        Get
            Return fATM
        End Get
        Set(ByVal Value As ATM)
            SetPropertyValue(NameOf(ATM), fATM, Value)
        End Set
    End Property

    ''' <summary>
    ''' The parameterless constructor uses Session.DefaultSession, so code that works with another
    ''' session must pass that session to the other constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub
End Class

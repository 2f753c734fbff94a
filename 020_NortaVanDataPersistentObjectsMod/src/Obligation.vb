' Persists an obligation as a calendar-style entry in Obligations. It holds a subject and
' description, start and finish times, an all-day flag, recurrence and reminder stored as
' unlimited text, and an integer label. The class only stores these values. It does not check that
' Finish comes after Start, and it does not parse Recurrence or Reminder.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("Obligations")>
Public Class Obligation
    Inherits GuidBase

    Private fSubject As String
    Public Property Subject As String
        Get
            Return fSubject
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Subject), fSubject, Value)
        End Set
    End Property

    Private fDescription As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Description As String
        Get
            Return fDescription
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Description), fDescription, Value)
        End Set
    End Property

    Private fStart As Date
    ''' <summary>
    ''' The Date role applies to a Date value, but the stored value is still the full DateTime,
    ''' including the time of day.
    ''' </summary>
    <oColumnRole(FieldRole.Date)>
    Public Property Start As Date
        Get
            Return fStart
        End Get
        Set
            SetPropertyValue(Of Date)(NameOf(Start), fStart, Value)
        End Set
    End Property

    Private fFinish As Date
    <oColumnRole(FieldRole.Date)>
    Public Property Finish As Date
        Get
            Return fFinish
        End Get
        Set
            SetPropertyValue(Of Date)(NameOf(Finish), fFinish, Value)
        End Set
    End Property

    Private fAllDay As Boolean
    Public Property AllDay As Boolean
        Get
            Return fAllDay
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(AllDay), fAllDay, Value)
        End Set
    End Property

    Private fRecurrence As String
    ''' <summary>
    ''' The Memo role combined with Size(-1) lets recurrence text of any length fit.
    ''' </summary>
    <Size(-1), oColumnRole(FieldRole.Memo)>
    Public Property Recurrence As String
        Get
            Return fRecurrence
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Recurrence), fRecurrence, Value)
        End Set
    End Property

    Private fReminder As String
    <Size(-1), oColumnRole(FieldRole.Timer)>
    Public Property Reminder As String
        Get
            Return fReminder
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Reminder), fReminder, Value)
        End Set
    End Property

    ''' <summary>
    ''' A plain integer stored without any range check.
    ''' </summary>
    Private fLabel As Integer
    Public Property Label As Integer
        Get
            Return fLabel
        End Get
        Set
            SetPropertyValue(Of Integer)(NameOf(Label), fLabel, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

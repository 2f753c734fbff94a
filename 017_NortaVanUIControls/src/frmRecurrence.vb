' Adds minutely and hourly choices to the library's appointment recurrence dialog. Each
' constructor wires the two extra check edits to one overridden handler. When a box becomes
' checked, the handler reads its Tag. For "Minutely" or "Hourly" it switches the navigation frame
' page and rewrites the stored appointment's recurrence settings. Any other tag is passed to the
' base form.
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraEditors

Public Class frmRecurrence
    Inherits AppointmentRecurrenceForm

    ''' <summary>
    ''' Appointment whose RecurrenceInfo the handler rewrites; set by the constructors that take a
    ''' pattern.
    ''' </summary>
    Private apt As Appointment

    Public Sub New()
        InitializeComponent()
        ' Both boxes share the overridden handler, which tells them apart by Tag.
        AddHandler chkMinutely.CheckedChanged, AddressOf chkRecurrenceTypeChanged
        AddHandler chkHourly.CheckedChanged, AddressOf chkRecurrenceTypeChanged
    End Sub

    Public Sub New(ByVal pattern As Appointment, ByVal firstDayOfWeek As FirstDayOfWeek)
        InitializeComponent()
        apt = pattern
        AddHandler chkMinutely.CheckedChanged, AddressOf chkRecurrenceTypeChanged
        AddHandler chkHourly.CheckedChanged, AddressOf chkRecurrenceTypeChanged
    End Sub

    Public Sub New(ByVal pattern As Appointment, ByVal firstDayOfWeek As FirstDayOfWeek, ByVal controller As AppointmentFormControllerBase)
        InitializeComponent()
        apt = pattern
        AddHandler chkMinutely.CheckedChanged, AddressOf chkRecurrenceTypeChanged
        AddHandler chkHourly.CheckedChanged, AddressOf chkRecurrenceTypeChanged
    End Sub

    Protected Overrides Sub chkRecurrenceTypeChanged(ByVal sender As Object, ByVal e As EventArgs)

        ' Clearing a box also raises CheckedChanged; only the box being checked acts, so the one
        ' being cleared cannot undo the choice.
        If CType(sender, CheckEdit).Checked Then
            Dim tag = CType(sender, CheckEdit).Tag.ToString()

            Select Case tag
                Case "Minutely"
                    Me.recurrenceNavigationFrame.SelectedPageIndex = 4
                    ' Resets to a fixed default: one occurrence every minute from the
                    ' appointment's start, with no end date, replacing any earlier range.
                    apt.RecurrenceInfo.Type = RecurrenceType.Minutely
                    apt.RecurrenceInfo.Start = apt.Start
                    apt.RecurrenceInfo.Periodicity = 1
                    apt.RecurrenceInfo.Range = DevExpress.XtraScheduler.RecurrenceRange.NoEndDate


                Case "Hourly"
                    ' Hourly uses frame page 5, next to minutely's page 4, with the same one-step,
                    ' no-end defaults.
                    Me.recurrenceNavigationFrame.SelectedPageIndex = 5
                    apt.RecurrenceInfo.Type = RecurrenceType.Hourly
                    apt.RecurrenceInfo.Start = apt.Start
                    apt.RecurrenceInfo.Periodicity = 1
                    apt.RecurrenceInfo.Range = DevExpress.XtraScheduler.RecurrenceRange.NoEndDate

                Case Else
                    ' Tags other than these two fall through to the base form's handling of its
                    ' built-in types.
                    MyBase.chkRecurrenceTypeChanged(sender, e)

            End Select
        End If
    End Sub

End Class

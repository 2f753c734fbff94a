' Edits the recurrence of an Obligation record through the scheduler's recurrence dialog. A
' controller is built lazily from the record's Start and Finish and the scheduler control found on
' the hosting pg_Schedule page. The dialog edits a copy of the pattern. Abort clears the
' recurrence in both the controller and the record. OK applies the copy and stores it on the
' record as XML.
Imports System
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.Viva
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler.Commands
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler.Internal.Implementations

<NortaVan.Core.General.oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Obligation))>
Public Class Obligations
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

    ''' <summary>
    ''' Cached by the controller property on first use and never reset afterward.
    ''' </summary>
    Private _controller As MyAppointmentFormController

    Private ReadOnly Property controller As MyAppointmentFormController
        Get
            ' Built only once, so Start or Finish changes made after this point don't reach the
            ' existing controller.
            If Equals(_controller, Nothing) Then
                Dim init As Obligation = Editor.Datasource
                Dim Apt As New AppointmentInstance
                With Apt
                    .Start = init.Start
                    .End = init.Finish
                End With

                ' Me.Control goes through the editor page, so the page must already be a
                ' pg_Schedule when the controller is first requested.
                _controller = New MyAppointmentFormController(Me.Control, Apt)
            End If

            Return _controller
        End Get
    End Property

    Private ReadOnly Property Recurrence As oButtonEdit
        Get
            ' The button edit is looked up by its layout name.
            Return Editor.LayoutControl.Controls("Obligations_Recurrence")
        End Get
    End Property

    Private Sub Reminder_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Dim EditorPage As pg_Schedule = Editor.EditorPage.Source

        Dim init As Obligation = Editor.Datasource
        Dim Apt As New AppointmentInstance
        With Apt
            .Start = init.Start
            .End = init.Finish
        End With

        ' The dialog runs against the cached controller, not the Apt built just above.
        ShowRecurrenceForm()
        EditorPage = Nothing
    End Sub


    Public Sub New(Editor As oRecordEditor)
        MyBase.New(Editor)
        Editor.Name = "uc_Obligations"
    End Sub


    Private ReadOnly Property Control As Schedule
        Get
            ' The page's Source is converted to pg_Schedule, so an editor hosted on another page
            ' type fails here.
            Dim mpg As pg_Schedule = Editor.EditorPage.Source
            Return mpg.Document.Control
        End Get
    End Property

    Private Sub ShowRecurrenceForm()
        Dim editedAptCopy As DevExpress.XtraScheduler.Appointment = controller.EditedAppointmentCopy ' it is current copy of edited recurrence Apt.
        Dim editedPattern As DevExpress.XtraScheduler.Appointment = controller.EditedPattern
        ' The dialog edits patternCopy. If it closes with anything other than Abort or OK, neither
        ' the controller nor the record changes.
        Dim patternCopy As DevExpress.XtraScheduler.Appointment = CType(controller, AppointmentFormController).PrepareToRecurrenceEdit() ' copy of edited recurrence Apt's pattern atm.

        Dim actionMenu As New frmRecurrence(patternCopy, Control.OptionsView.FirstDayOfWeek, controller)

        ' The dialog shares the editor's parent look-and-feel, so it is drawn with the same skin.
        actionMenu.LookAndFeel.ParentLookAndFeel = Me.Editor.LookAndFeel.ParentLookAndFeel
        actionMenu.ShowExceptionsRemoveMsgBox = CType(controller, AppointmentModificationControllerBase).AreExceptionsPresent() ' special trick

        Dim dr As DialogResult = actionMenu.ShowDialog(Me.Editor.FindForm)
        ' Disposed as soon as its result is read; only dr and patternCopy are used afterward.
        actionMenu.Dispose()
        If dr = DialogResult.Abort Then ' this is trick in frmRecurrence: abort means Remove
            ' The controller's recurrence is removed and the record's Recurrence is cleared to
            ' Nothing, so both agree.
            CType(controller, AppointmentModificationControllerBase).RemoveRecurrence()

            Dim m As Obligation = Editor.Datasource
            m.Recurrence = Nothing

        ElseIf dr = DialogResult.OK Then ' replace pattern in appointment with changed pattern from recurring form
            CType(controller, AppointmentModificationControllerBase).ApplyRecurrence(patternCopy)  ' in any case the pattern should be applied.
            If editedAptCopy Is controller.EditedAppointmentCopy Then
            Else

            End If
            Dim m As Obligation = Editor.Datasource
            ' The applied pattern is serialized with RecurrenceInfo.ToXml and saved as text on the
            ' record.
            m.Recurrence = patternCopy.RecurrenceInfo.ToXml()
        End If
    End Sub
    ''' <summary>
    ''' Exposes AppointmentFormController's constructor that takes a scheduler control and an
    ''' appointment, and adds no members.
    ''' </summary>
    Public Class MyAppointmentFormController
        Inherits AppointmentFormController

        Public Sub New(control As SchedulerControl, apt As DevExpress.XtraScheduler.Appointment)
            MyBase.New(control, apt)
        End Sub
    End Class


End Class

' A scheduler control that shows and edits the shared obligations storage from UiHelper and writes
' appointment changes back through XPO. The constructor binds the storage, subscribes to its
' insert, change and delete events, and sets the view and editing options. Opening an appointment
' replaces the built-in form with UiHelper.Editors, creating a new Obligation when the appointment
' has no source object. The editor then calls RefreshValue after a save or CancelChanges after a
' cancel, and both reload the data and switch back to a container page.
Imports System.Linq.Expressions
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Public Class Schedule

    ''' <summary>
    ''' Not assigned in this class; CancelChanges reactivates it, so the owner must set it before
    ''' any editor is cancelled.
    ''' </summary>
    Protected Friend ParentPage As pg_Schedule
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The storage is shared, so each instance built adds its own handlers below, and one
        ' storage event runs them once per live instance.
        Storage = UiHelper.Obligations

        AddHandler UiHelper.Obligations.AppointmentsInserted, AddressOf OnAppointmentsChanged
        AddHandler UiHelper.Obligations.AppointmentsChanged, AddressOf OnAppointmentsChanged
        AddHandler UiHelper.Obligations.AppointmentInserting, AddressOf Obligations_AppointmentInserting
        AddHandler UiHelper.Obligations.AppointmentDeleting, AddressOf OnAppointmentDeleting
        AddHandler UiHelper.Obligations.AppointmentsDeleted, AddressOf OnAppointmentsDeleted
        AddHandler UiHelper.Obligations.ReminderAlert, AddressOf OnObligations_ReminderAlert

        ' Data is loaded before the visible range is moved to today and the work-week view is
        ' chosen.
        RefreshData()
        Start = Date.Today

        ActiveViewType = SchedulerViewType.WorkWeek

        With OptionsCustomization
            .AllowInplaceEditor = UsedAppointmentType.None
            .AllowAppointmentResize = UsedAppointmentType.All
        End With

        With OptionsBehavior
            ' A Windows time-zone identifier; appointment times are shown converted to this zone.
            .ClientTimeZoneId = "GTB Standard Time"

            ' Editing a recurring appointment changes only the chosen occurrence, not the whole
            ' series.
            .RecurrentAppointmentEditAction = RecurrentAppointmentAction.Occurrence
        End With

        With OptionsView
            .ToolTipVisibility = DevExpress.XtraScheduler.ToolTipVisibility.Always
        End With

        With OptionsRangeControl
        End With

        ' 08:00–18:00 is drawn as working time, while 06:00–23:00 bounds the rows the work-week
        ' view shows.
        Views.WorkWeekView.WorkTime = New DevExpress.XtraScheduler.TimeOfDayInterval(New TimeSpan(8, 0, 0), New TimeSpan(18, 0, 0))
        Views.WorkWeekView.VisibleTime = New DevExpress.XtraScheduler.TimeOfDayInterval(New TimeSpan(6, 0, 0), New TimeSpan(23, 0, 0))

    End Sub

    Private Sub OnAppointmentDeleting(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs)
        ' Maps the scheduler appointment back to its XPO object; appointments with no XPO source
        ' are not deleted from the database.
        Dim appointmentObject As XPBaseObject = TryCast(e.Object.GetSourceObject(CType(sender, SchedulerStorage)), XPBaseObject)
        If appointmentObject IsNot Nothing Then appointmentObject.Delete()


    End Sub

    Private Sub OnAppointmentsDeleted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)

    End Sub
    Private Sub OnAppointmentInserting(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs)


    End Sub
    Private Sub Obligations_AppointmentInserting(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs)

    End Sub

    Private Sub Schecule_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        ' CType assumes the args are MouseEventArgs and throws InvalidCastException otherwise.
        Dim EA As MouseEventArgs = CType(e, MouseEventArgs)
        Dim Point As Point = New Point(EA.X, EA.Y)

        Dim view As DevExpress.XtraScheduler.Drawing.SchedulerViewInfoBase = Me.ActiveView.ViewInfo

        Dim i As DevExpress.XtraScheduler.Drawing.SchedulerHitInfo = view.CalcHitInfo(Point, False)

    End Sub

    Private Sub Schecule_MouseDoubleClick(sender As Object, e As MouseEventArgs)

    End Sub

    Private Sub Schecule_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As AppointmentFormEventArgs) Handles Me.EditAppointmentFormShowing

        ' Setting Handled keeps the built-in form from opening; a missing source object means an
        ' unsaved slot, so a new all-day Obligation in a fresh unit of work takes its bounds, e.g.
        ' a Monday-to-Tuesday selection gives Start Monday and Finish Tuesday.
        Dim appointmentObject As XPBaseObject = TryCast(e.Appointment.GetSourceObject(Storage), XPBaseObject)
        e.Handled = True
        If Equals(appointmentObject, Nothing) Then
            appointmentObject = New Obligation(dbHelper.NewUnitOfWork) With {.AllDay = True, .Start = e.Appointment.Start, .Finish = e.Appointment.End}
        End If
        UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, appointmentObject, AddressOf RefreshValue, AddressOf CancelChanges, False, True, False, False)


    End Sub

    Sub RefreshValue(ByRef Row)
        ' The third argument makes XPO read the row from the store, so an obligation saved in the
        ' editor's separate unit of work is loaded into the shared session and added to the shared
        ' collection if it is not already there.
        Dim loadedObligation As Obligation = dbHelper.SharedCollections.Obligations.Session.GetObjectByKey(Row.Classinfo, Row.OID, True)
        If Not Equals(loadedObligation, Nothing) AndAlso Not dbHelper.SharedCollections.Obligations.Contains(CType(Row, Obligation)) Then dbHelper.SharedCollections.Obligations.Add(loadedObligation)
        RefreshData()
        If ActiveViewType = SchedulerViewType.Day Then


        End If
        ' Expects this control to sit exactly three parents below a uc_CallCenter; any other
        ' nesting makes the cast fail.
        UiHelper.View.ActivateContainer(CType(Parent.Parent.Parent, NortaVan.UI.Controls.uc_CallCenter).Page)

    End Sub
    Sub CancelChanges(ByRef Row)

        Focus()
        UiHelper.View.ActivateContainer(ParentPage)
        If CType(Row, Obligation).Session.IsNewObject(Row) Then
        End If
        RefreshData()

    End Sub


    ''' <summary>
    ''' Handles both inserted and changed events: each appointment's XPO source is saved one by one.
    ''' </summary>
    Private Sub OnAppointmentsChanged(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
        For Each appointment As DevExpress.XtraScheduler.Appointment In e.Objects
            Dim appointmentObject As XPBaseObject = TryCast(appointment.GetSourceObject(CType(sender, SchedulerStorage)), XPBaseObject)
            If appointmentObject IsNot Nothing Then appointmentObject.Save()
        Next appointment


    End Sub

    Private Sub Schecule_AllowAppointmentCreate(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs) Handles Me.AllowAppointmentCreate
        e.Allow = True
    End Sub
    Private Sub Schecule_AllowAppointmentDelete(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs) Handles Me.AllowAppointmentDelete
        e.Allow = True
    End Sub
    Private Sub Schecule_AllowAppointmentDrag(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs) Handles Me.AllowAppointmentDrag
        e.Allow = True
    End Sub
    Private Sub Schecule_AllowAppointmentEdit(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs) Handles Me.AllowAppointmentEdit
        e.Allow = True
    End Sub
    Private Sub Schecule_AllowAppointmentResize(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs) Handles Me.AllowAppointmentResize

    End Sub
    Private Sub Schecule_AllowInplaceEditor(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs) Handles Me.AllowInplaceEditor
        ' Matches AllowInplaceEditor = None set in the constructor, so edits go only through the
        ' editor opened above.
        e.Allow = False
    End Sub

    Private Sub Schecule_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles Me.PopupMenuShowing
        If e.Menu.Id = SchedulerMenuItemId.DefaultMenu Then
        End If
    End Sub

    Private Sub Schecule_CustomizeAppointmentFlyout(ByVal sender As Object, ByVal e As CustomizeAppointmentFlyoutEventArgs) Handles Me.CustomizeAppointmentFlyout

    End Sub

    Private Sub Schecule_InitNewAppointment(ByVal sender As Object, ByVal e As AppointmentEventArgs) Handles Me.InitNewAppointment

    End Sub

    Private Sub OnObligations_ReminderAlert(ByVal sender As Object, ByVal e As ReminderEventArgs)
    End Sub

End Class

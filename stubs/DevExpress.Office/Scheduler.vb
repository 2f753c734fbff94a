' Stand-in for the scheduler: appointments with start, end, subject and recurrence, bound both ways to their data source through mappings, listed plainly by a control with a date navigator.
Imports System.Xml.Linq

Namespace DevExpress.XtraScheduler

    Public Enum RecurrenceType
        Daily = 0
        Weekly
        Monthly
        Yearly
        Minutely
        Hourly
    End Enum

    Public Enum RecurrenceRange
        NoEndDate = 0
        OccurrenceCount
        EndByDate
    End Enum

    Public Enum AppointmentType
        Normal = 0
        Pattern
        Occurrence
        ChangedOccurrence
        DeletedOccurrence
    End Enum

    Public Enum DateTimeSavingMode
        Storage = 0
        Appointment
    End Enum

    Public Enum SchedulerViewType
        Day = 0
        Week
        Month
        Timeline
        WorkWeek
        FullWeek
        Gantt
        Agenda
        Year
    End Enum

    Public Enum UsedAppointmentType
        None = 0
        Recurring
        NonRecurring
        All
        Custom
    End Enum

    Public Enum RecurrentAppointmentAction
        Ask = 0
        Series
        Occurrence
        Cancel
    End Enum

    Public Enum ToolTipVisibility
        [Default] = 0
        Always
        Standard
        Never
    End Enum

    Public Enum SchedulerMenuItemId
        DefaultMenu = 0
        AppointmentMenu
        RulerMenu
    End Enum

    Public Enum FirstDayOfWeek
        System = 0
        Sunday
        Monday
        Tuesday
        Wednesday
        Thursday
        Friday
        Saturday
    End Enum

    Public Class TimeInterval
        Public Sub New(start As Date, [end] As Date)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public Property Start As Date
        Public Property [End] As Date
        Public ReadOnly Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
        End Property
        Public Function Contains(value As Date) As Boolean
            Return value >= Start AndAlso value < [End]
        End Function
    End Class

    Public Class TimeOfDayInterval
        Public Sub New(start As TimeSpan, [end] As TimeSpan)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public Property Start As TimeSpan
        Public Property [End] As TimeSpan
    End Class

    Public Class TimeRuler
        Public Property Caption As String
        Public Property TimeZoneId As String
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>How an appointment repeats; saved to and read from its own small XML form.</summary>
    Public Class RecurrenceInfo
        Public Property Type As RecurrenceType = RecurrenceType.Daily
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Periodicity As Integer = 1
        Public Property Range As RecurrenceRange = RecurrenceRange.NoEndDate
        Public Property OccurrenceCount As Integer = 1
        Public Property WeekDays As Integer
        Public Property DayNumber As Integer = 1
        Public Property Month As Integer = 1

        Public Function ToXml() As String
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Return New XElement("RecurrenceInfo",
                New XAttribute("Type", Type.ToString()), New XAttribute("Start", Start.ToString("o", inv)), New XAttribute("End", [End].ToString("o", inv)),
                New XAttribute("Periodicity", Periodicity), New XAttribute("Range", Range.ToString()), New XAttribute("OccurrenceCount", OccurrenceCount),
                New XAttribute("WeekDays", WeekDays), New XAttribute("DayNumber", DayNumber), New XAttribute("Month", Month)).ToString(SaveOptions.DisableFormatting)
        End Function

        Public Sub FromXml(xml As String)
            If String.IsNullOrWhiteSpace(xml) Then Return
            Dim e = XElement.Parse(xml)
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Type = CType([Enum].Parse(GetType(RecurrenceType), CStr(e.Attribute("Type"))), RecurrenceType)
            Start = Date.Parse(CStr(e.Attribute("Start")), inv, Globalization.DateTimeStyles.RoundtripKind)
            [End] = Date.Parse(CStr(e.Attribute("End")), inv, Globalization.DateTimeStyles.RoundtripKind)
            Periodicity = CInt(e.Attribute("Periodicity"))
            Range = CType([Enum].Parse(GetType(RecurrenceRange), CStr(e.Attribute("Range"))), RecurrenceRange)
            OccurrenceCount = CInt(e.Attribute("OccurrenceCount"))
            WeekDays = If(CType(e.Attribute("WeekDays"), Integer?), 0)
            DayNumber = If(CType(e.Attribute("DayNumber"), Integer?), 1)
            Month = If(CType(e.Attribute("Month"), Integer?), 1)
        End Sub

        Public Sub Assign(source As RecurrenceInfo)
            FromXml(source.ToXml())
        End Sub

        ''' <summary>The start times of the occurrences that begin inside the interval.</summary>
        Public Iterator Function Occurrences(interval As TimeInterval) As IEnumerable(Of Date)
            Dim current = Start
            Dim count = 0
            Do
                If Range = RecurrenceRange.OccurrenceCount AndAlso count >= OccurrenceCount Then Exit Do
                If Range = RecurrenceRange.EndByDate AndAlso current > [End] Then Exit Do
                If current >= interval.End Then Exit Do
                If current >= interval.Start Then Yield current
                count += 1
                ' Weekly steps a whole week from Start and ignores WeekDays, and Monthly and
                ' Yearly ignore DayNumber and Month, so each period yields exactly one occurrence
                ' on the same day as Start. DevExpress places weekly occurrences on every checked
                ' week day and monthly or yearly ones on the chosen day and month.
                Select Case Type
                    Case RecurrenceType.Minutely : current = current.AddMinutes(Periodicity)
                    Case RecurrenceType.Hourly : current = current.AddHours(Periodicity)
                    Case RecurrenceType.Daily : current = current.AddDays(Periodicity)
                    Case RecurrenceType.Weekly : current = current.AddDays(7 * Periodicity)
                    Case RecurrenceType.Monthly : current = current.AddMonths(Periodicity)
                    Case Else : current = current.AddYears(Periodicity)
                End Select
            Loop
        End Function
    End Class

    Public Class ReminderInfo
        Public Property TimeBeforeStart As TimeSpan = TimeSpan.FromMinutes(15)
        Public Function ToXml() As String
            Return New XElement("ReminderInfo", New XAttribute("Before", TimeBeforeStart.ToString())).ToString(SaveOptions.DisableFormatting)
        End Function
        Public Sub FromXml(xml As String)
            If String.IsNullOrWhiteSpace(xml) Then Return
            Dim e = XElement.Parse(xml)
            TimeBeforeStart = TimeSpan.Parse(CStr(e.Attribute("Before")))
        End Sub
    End Class

    Public Class Appointment
        Private _recurrence As RecurrenceInfo

        Public Sub New()
        End Sub

        Public Sub New(type As AppointmentType)
            Me.Type = type
        End Sub

        Public Property Id As Object
        Public Property Type As AppointmentType = AppointmentType.Normal
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Subject As String
        Public Property Description As String
        Public Property Location As String
        Public Property AllDay As Boolean
        Public Property LabelKey As Object
        Public Property StatusKey As Object
        Public Property PercentComplete As Integer
        Public Property Reminder As ReminderInfo
        Friend Property Storage As SchedulerStorage
        Friend Property Source As Object

        Public Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
            Set(value As TimeSpan)
                [End] = Start + value
            End Set
        End Property

        ''' <summary>The recurrence of a pattern appointment; reading it makes the appointment a pattern.</summary>
        Public ReadOnly Property RecurrenceInfo As RecurrenceInfo
            Get
                ' In this stub, reading RecurrenceInfo on a Normal appointment creates a
                ' recurrence and turns the appointment into a Pattern. DevExpress does not do
                ' this: there, a normal, non-recurring appointment returns Nothing here.
                If _recurrence Is Nothing Then
                    _recurrence = New RecurrenceInfo With {.Start = Start, .[End] = [End]}
                    If Type = AppointmentType.Normal Then Type = AppointmentType.Pattern
                End If
                Return _recurrence
            End Get
        End Property

        Public ReadOnly Property IsRecurring As Boolean
            Get
                Return _recurrence IsNot Nothing AndAlso Type = AppointmentType.Pattern
            End Get
        End Property

        Friend Sub SetRecurrence(info As RecurrenceInfo)
            _recurrence = info
            Type = If(info Is Nothing, AppointmentType.Normal, AppointmentType.Pattern)
        End Sub

        ''' <summary>The data source object the appointment was made from (Nothing for one made in code).</summary>
        Public Function GetSourceObject(storage As SchedulerStorage) As Object
            Return Source
        End Function

        Public Function Copy() As Appointment
            Dim a = DirectCast(MemberwiseClone(), Appointment)
            If _recurrence IsNot Nothing Then
                a._recurrence = New RecurrenceInfo()
                a._recurrence.Assign(_recurrence)
            End If
            Return a
        End Function

        Public Sub Assign(source As Appointment)
            Start = source.Start
            [End] = source.End
            Subject = source.Subject
            Description = source.Description
            Location = source.Location
            AllDay = source.AllDay
            LabelKey = source.LabelKey
            StatusKey = source.StatusKey
            PercentComplete = source.PercentComplete
            If source._recurrence Is Nothing Then
                SetRecurrence(Nothing)
            Else
                RecurrenceInfo.Assign(source._recurrence)
                Type = AppointmentType.Pattern
            End If
        End Sub

        Public Sub Delete()
            If Storage IsNot Nothing Then Storage.Appointments.Remove(Me)
        End Sub
    End Class

    ''' <summary>An appointment made in code, outside any storage.</summary>
    Public Class AppointmentInstance
        Inherits Appointment
    End Class

    Public Class AppointmentMappingInfo
        Public Property AppointmentId As String
        Public Property Start As String
        Public Property [End] As String
        Public Property Subject As String
        Public Property Description As String
        Public Property Location As String
        Public Property AllDay As String
        Public Property Label As String
        Public Property Status As String
        Public Property PercentComplete As String
        Public Property RecurrenceInfo As String
        Public Property ReminderInfo As String
        Public Property Type As String
    End Class

    ''' <summary>The appointments of a storage; with a DataSource each appointment reads and writes its source object through the mappings.</summary>
    Public Class AppointmentStorage
        Implements IEnumerable(Of Appointment)

        Private ReadOnly _owner As SchedulerStorage
        Private ReadOnly _items As New List(Of Appointment)
        Private _dataSource As Object

        Friend Sub New(owner As SchedulerStorage)
            _owner = owner
        End Sub

        Public ReadOnly Property Mappings As New AppointmentMappingInfo()

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Reload()
            End Set
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return _items(index)
            End Get
        End Property

        Public ReadOnly Property Items As IList(Of Appointment)
            Get
                Return _items.AsReadOnly()
            End Get
        End Property

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Return New Appointment(type) With {.Storage = _owner}
        End Function

        Public Function CreateAppointment(type As AppointmentType, start As Date, [end] As Date, subject As String) As Appointment
            Return New Appointment(type) With {.Storage = _owner, .Start = start, .[End] = [end], .Subject = subject}
        End Function

        Public Function Add(apt As Appointment) As Integer
            If Not _owner.OnInserting(apt) Then Return -1
            apt.Storage = _owner
            If _dataSource IsNot Nothing AndAlso apt.Source Is Nothing Then
                Dim list = ListOf(_dataSource)
                If list IsNot Nothing AndAlso Not list.IsFixedSize Then
                    Dim bindingList = TryCast(list, IBindingList)
                    Dim row = If(bindingList IsNot Nothing AndAlso bindingList.AllowNew, bindingList.AddNew(), Nothing)
                    If row IsNot Nothing Then
                        apt.Source = row
                        WriteBack(apt)
                    End If
                End If
            End If
            _items.Add(apt)
            _owner.OnInserted(apt)
            Return _items.Count - 1
        End Function

        Public Sub Remove(apt As Appointment)
            If Not _owner.OnDeleting(apt) Then Return
            _items.Remove(apt)
            _owner.OnDeleted(apt)
        End Sub

        ''' <summary>Writes the appointment's values back to its source object through the mappings.</summary>
        Friend Sub WriteBack(apt As Appointment)
            If apt.Source Is Nothing Then Return
            Dim m = Mappings
            SetMember(apt.Source, m.Start, apt.Start)
            SetMember(apt.Source, m.End, apt.End)
            SetMember(apt.Source, m.Subject, apt.Subject)
            SetMember(apt.Source, m.Description, apt.Description)
            SetMember(apt.Source, m.Location, apt.Location)
            SetMember(apt.Source, m.AllDay, apt.AllDay)
            SetMember(apt.Source, m.Label, apt.LabelKey)
            SetMember(apt.Source, m.Status, apt.StatusKey)
            SetMember(apt.Source, m.PercentComplete, apt.PercentComplete)
            SetMember(apt.Source, m.RecurrenceInfo, If(apt.IsRecurring, apt.RecurrenceInfo.ToXml(), Nothing))
            SetMember(apt.Source, m.ReminderInfo, If(apt.Reminder Is Nothing, Nothing, apt.Reminder.ToXml()))
        End Sub

        Friend Sub NotifyChanged(apt As Appointment)
            WriteBack(apt)
            _owner.OnChanged(apt)
        End Sub

        Private Shared Function ListOf(source As Object) As IList
            If TypeOf source Is IListSource Then Return CType(source, IListSource).GetList()
            Return TryCast(source, IList)
        End Function

        ''' <summary>Makes the appointments again from the data source's rows.</summary>
        Friend Sub Reload()
            _items.Clear()
            If _dataSource Is Nothing Then Return
            Dim rows As IEnumerable = If(CType(ListOf(_dataSource), IEnumerable), TryCast(_dataSource, IEnumerable))
            If rows Is Nothing Then Return
            Dim m = Mappings
            For Each row In rows
                Dim apt As New Appointment() With {.Storage = _owner, .Source = row}
                ' The Type mapping is never read here, and WriteBack never writes it either. An
                ' appointment becomes a Pattern only when its recurrence column parses, unlike the
                ' DevExpress storage, which also maps the type field to and from the row.
                apt.Id = GetMember(row, m.AppointmentId)
                apt.Start = ToDate(GetMember(row, m.Start))
                apt.End = ToDate(GetMember(row, m.End))
                apt.Subject = Convert.ToString(GetMember(row, m.Subject))
                apt.Description = Convert.ToString(GetMember(row, m.Description))
                apt.Location = Convert.ToString(GetMember(row, m.Location))
                Dim allDay = GetMember(row, m.AllDay)
                apt.AllDay = allDay IsNot Nothing AndAlso Not TypeOf allDay Is DBNull AndAlso Convert.ToBoolean(allDay)
                apt.LabelKey = GetMember(row, m.Label)
                apt.StatusKey = GetMember(row, m.Status)
                Dim pc = GetMember(row, m.PercentComplete)
                If pc IsNot Nothing AndAlso Not TypeOf pc Is DBNull Then apt.PercentComplete = Convert.ToInt32(pc)
                Dim rec = Convert.ToString(GetMember(row, m.RecurrenceInfo))
                If Not String.IsNullOrWhiteSpace(rec) Then
                    Dim info As New RecurrenceInfo()
                    Try
                        info.FromXml(rec)
                        apt.SetRecurrence(info)
                    Catch ex As Exception When TypeOf ex Is Xml.XmlException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException
                        apt.SetRecurrence(Nothing)
                    End Try
                End If
                Dim rem1 = Convert.ToString(GetMember(row, m.ReminderInfo))
                If Not String.IsNullOrWhiteSpace(rem1) Then
                    apt.Reminder = New ReminderInfo()
                    Try
                        apt.Reminder.FromXml(rem1)
                    Catch ex As Exception When TypeOf ex Is Xml.XmlException OrElse TypeOf ex Is FormatException
                        apt.Reminder = Nothing
                    End Try
                End If
                _items.Add(apt)
            Next
        End Sub

        Private Shared Function ToDate(value As Object) As Date
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Date.MinValue
            Return Convert.ToDateTime(value)
        End Function

        Friend Shared Function GetMember(row As Object, member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
            Dim p = TypeDescriptor.GetProperties(row).Find(member, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Private Shared Sub SetMember(row As Object, member As String, value As Object)
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return
            Dim p = TypeDescriptor.GetProperties(row).Find(member, True)
            If p Is Nothing OrElse p.IsReadOnly Then Return
            If value IsNot Nothing AndAlso Not p.PropertyType.IsInstanceOfType(value) Then
                Dim target = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                Try
                    value = Convert.ChangeType(value, target)
                Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                    Return
                End Try
            End If
            p.SetValue(row, value)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Appointment) Implements IEnumerable(Of Appointment).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
        Public Sub New(objects As IList)
            Me.Objects = objects
        End Sub
        Public ReadOnly Property Objects As IList
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(obj As Appointment)
            Me.Object = obj
        End Sub
        Public ReadOnly Property [Object] As Appointment
    End Class

    Public Class ReminderEventArgs
        Inherits EventArgs
        Public Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As Appointment
    End Class

    ''' <summary>The appointments and the events that tell of their changes.</summary>
    Public Class SchedulerStorage
        Inherits Component

        Public Sub New()
            Appointments = New AppointmentStorage(Me)
        End Sub

        Public ReadOnly Property Appointments As AppointmentStorage
        Public Property DateTimeSavingMode As DateTimeSavingMode = DateTimeSavingMode.Storage

        Public Event AppointmentInserting As EventHandler(Of PersistentObjectCancelEventArgs)
        Public Event AppointmentsInserted As EventHandler(Of PersistentObjectsEventArgs)
        Public Event AppointmentsChanged As EventHandler(Of PersistentObjectsEventArgs)
        Public Event AppointmentDeleting As EventHandler(Of PersistentObjectCancelEventArgs)
        Public Event AppointmentsDeleted As EventHandler(Of PersistentObjectsEventArgs)
        Public Event ReminderAlert As EventHandler(Of ReminderEventArgs)
        Friend Event Refreshed As EventHandler

        ''' <summary>Reads the appointments again from the data source.</summary>
        Public Sub RefreshData()
            Appointments.Reload()
            RaiseEvent Refreshed(Me, EventArgs.Empty)
        End Sub

        Friend Function OnInserting(apt As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(apt)
            RaiseEvent AppointmentInserting(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub OnInserted(apt As Appointment)
            RaiseEvent AppointmentsInserted(Me, New PersistentObjectsEventArgs(New List(Of Appointment) From {apt}))
            RaiseEvent Refreshed(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnChanged(apt As Appointment)
            RaiseEvent AppointmentsChanged(Me, New PersistentObjectsEventArgs(New List(Of Appointment) From {apt}))
            RaiseEvent Refreshed(Me, EventArgs.Empty)
        End Sub

        Friend Function OnDeleting(apt As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(apt)
            RaiseEvent AppointmentDeleting(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub OnDeleted(apt As Appointment)
            RaiseEvent AppointmentsDeleted(Me, New PersistentObjectsEventArgs(New List(Of Appointment) From {apt}))
            RaiseEvent Refreshed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Raises ReminderAlert for each appointment whose reminder time has come since the last check.</summary>
        Friend Sub CheckReminders(since As Date, now As Date)
            For Each a In Appointments.ToList()
                If a.Reminder Is Nothing Then Continue For
                Dim due = a.Start - a.Reminder.TimeBeforeStart
                If due > since AndAlso due <= now Then RaiseEvent ReminderAlert(Me, New ReminderEventArgs(a))
            Next
        End Sub
    End Class

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As Appointment
    End Class

    Public Class AppointmentFormEventArgs
        Inherits AppointmentEventArgs
        Public Sub New(appointment As Appointment)
            MyBase.New(appointment)
        End Sub
        Public Property Handled As Boolean
    End Class

    Public Class AppointmentOperationEventArgs
        Inherits AppointmentEventArgs
        Public Sub New(appointment As Appointment)
            MyBase.New(appointment)
        End Sub
        Public Property Allow As Boolean = True
    End Class

    Public Class CustomizeAppointmentFlyoutEventArgs
        Inherits AppointmentEventArgs
        Public Sub New(appointment As Appointment)
            MyBase.New(appointment)
        End Sub
        Public Property Subject As String
        Public Property ShowReminder As Boolean = True
    End Class

    Public Class SchedulerPopupMenu
        Inherits ContextMenuStrip
        Public Property Id As SchedulerMenuItemId
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menu As SchedulerPopupMenu)
            Me.Menu = menu
        End Sub
        Public ReadOnly Property Menu As SchedulerPopupMenu
    End Class

    Public Class SchedulerOptionsCustomization
        Public Property AllowInplaceEditor As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentResize As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentCreate As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDelete As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDrag As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentEdit As UsedAppointmentType = UsedAppointmentType.All
    End Class

    Public Class SchedulerOptionsBehavior
        Public Property ClientTimeZoneId As String
        Public Property RecurrentAppointmentEditAction As RecurrentAppointmentAction = RecurrentAppointmentAction.Ask
    End Class

    Public Class SchedulerOptionsView
        Public Property ToolTipVisibility As ToolTipVisibility = ToolTipVisibility.Default
        Public Property FirstDayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Monday
    End Class

    Public Class SchedulerOptionsRangeControl
    End Class

    Public Class WorkWeekView
        Public Property WorkTime As New TimeOfDayInterval(New TimeSpan(8, 0, 0), New TimeSpan(17, 0, 0))
        Public Property VisibleTime As New TimeOfDayInterval(TimeSpan.Zero, New TimeSpan(24, 0, 0))
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
    End Class

    Public Class DayView
        Inherits WorkWeekView
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property WorkWeekView As New WorkWeekView()
        Public ReadOnly Property DayView As New DayView()
        Public ReadOnly Property FullWeekView As New WorkWeekView()
    End Class

    Public Class SchedulerViewBase
        Friend Sub New(control As SchedulerControl)
            ViewInfo = New DevExpress.XtraScheduler.Drawing.SchedulerViewInfoBase(control)
        End Sub
        Public ReadOnly Property ViewInfo As DevExpress.XtraScheduler.Drawing.SchedulerViewInfoBase
    End Class

    ''' <summary>Lists the appointments (recurring ones by occurrence) of the visible days in a plain list; double-click edits.</summary>
    Public Class SchedulerControl
        Inherits UserControl

        ''' <summary>
        ''' The control is only a ListView with Start, End and Subject columns, and the view types
        ''' only change which days are listed. The DevExpress control instead draws day, week, month
        ''' and other calendar layouts with appointments placed on a time grid.
        ''' </summary>
        Friend ReadOnly List As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
        Private _storage As SchedulerStorage
        Private _start As Date = Date.Today
        Private _viewType As SchedulerViewType = SchedulerViewType.Day

        Public Sub New()
            List.Columns.Add("Start", 130)
            List.Columns.Add("End", 130)
            List.Columns.Add("Subject", 300)
            Controls.Add(List)
            ActiveView = New SchedulerViewBase(Me)
            AddHandler List.DoubleClick, Sub()
                                             Dim apt = SelectedAppointment()
                                             If apt Is Nothing Then Return
                                             Dim e As New AppointmentOperationEventArgs(apt)
                                             RaiseEvent AllowAppointmentEdit(Me, e)
                                             If Not e.Allow Then Return
                                             ' If no handler opens an editor, a double-click does
                                             ' nothing more here. It also does not check
                                             ' OptionsCustomization.AllowAppointmentEdit. The
                                             ' DevExpress control shows its own appointment edit
                                             ' form when EditAppointmentFormShowing is not
                                             ' handled.
                                             Dim f As New AppointmentFormEventArgs(apt)
                                             RaiseEvent EditAppointmentFormShowing(Me, f)
                                         End Sub
            AddHandler List.MouseDoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.Refreshed, AddressOf OnStorageRefreshed
                _storage = value
                If _storage IsNot Nothing Then AddHandler _storage.Refreshed, AddressOf OnStorageRefreshed
                Fill()
            End Set
        End Property

        Public Property DataStorage As SchedulerStorage
            Get
                Return Storage
            End Get
            Set(value As SchedulerStorage)
                Storage = value
            End Set
        End Property

        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(value As Date)
                _start = value.Date
                Fill()
            End Set
        End Property

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return _viewType
            End Get
            Set(value As SchedulerViewType)
                _viewType = value
                Fill()
            End Set
        End Property

        Public ReadOnly Property ActiveView As SchedulerViewBase
        ''' <summary>
        ''' LimitInterval, the option objects and Views are only stored. VisibleInterval, Fill and
        ''' the double-click handler never consult them, whereas the DevExpress control uses them to
        ''' limit navigation, set the week start and lay out its views.
        ''' </summary>
        Public Property LimitInterval As TimeInterval
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization()
        Public ReadOnly Property OptionsBehavior As New SchedulerOptionsBehavior()
        Public ReadOnly Property OptionsView As New SchedulerOptionsView()
        Public ReadOnly Property OptionsRangeControl As New SchedulerOptionsRangeControl()
        Public ReadOnly Property Views As New SchedulerViewRepository()

        ''' <summary>
        ''' Apart from AllowAppointmentEdit, EditAppointmentFormShowing and PopupMenuShowing, no
        ''' event declared here is ever raised by this stub. The DevExpress control raises them when
        ''' the user creates, deletes, drags or resizes appointments and when it shows tooltips.
        ''' </summary>
        Public Event AllowAppointmentCreate As EventHandler(Of AppointmentOperationEventArgs)
        Public Event AllowAppointmentDelete As EventHandler(Of AppointmentOperationEventArgs)
        Public Event AllowAppointmentDrag As EventHandler(Of AppointmentOperationEventArgs)
        Public Event AllowAppointmentEdit As EventHandler(Of AppointmentOperationEventArgs)
        Public Event AllowAppointmentResize As EventHandler(Of AppointmentOperationEventArgs)
        Public Event AllowInplaceEditor As EventHandler(Of AppointmentOperationEventArgs)
        Public Event EditAppointmentFormShowing As EventHandler(Of AppointmentFormEventArgs)
        Public Event InitNewAppointment As EventHandler(Of AppointmentEventArgs)
        Public Event CustomizeAppointmentFlyout As EventHandler(Of CustomizeAppointmentFlyoutEventArgs)
        Public Event PopupMenuShowing As EventHandler(Of PopupMenuShowingEventArgs)

        ''' <summary>The days the active view shows: one for Day, five from Monday for WorkWeek, seven for the week views, the month for Month.</summary>
        Public ReadOnly Property VisibleInterval As TimeInterval
            Get
                ' The week always starts on Monday here, whatever OptionsView.FirstDayOfWeek says.
                ' For example, Sunday the 14th gives (0 + 6) Mod 7 = 6 days back, which is Monday
                ' the 8th.
                Dim monday = _start.AddDays(-((CInt(_start.DayOfWeek) + 6) Mod 7))
                Select Case _viewType
                    Case SchedulerViewType.Day : Return New TimeInterval(_start, _start.AddDays(1))
                    Case SchedulerViewType.WorkWeek : Return New TimeInterval(monday, monday.AddDays(5))
                    Case SchedulerViewType.Week, SchedulerViewType.FullWeek : Return New TimeInterval(monday, monday.AddDays(7))
                    Case SchedulerViewType.Month
                        Dim first As New Date(_start.Year, _start.Month, 1)
                        Return New TimeInterval(first, first.AddMonths(1))
                    Case Else : Return New TimeInterval(_start, _start.AddDays(7))
                End Select
            End Get
        End Property

        Public Sub RefreshData()
            If _storage IsNot Nothing Then _storage.RefreshData() Else Fill()
        End Sub

        Public Sub GoToDate(value As Date)
            Start = value
        End Sub

        Private Sub OnStorageRefreshed(sender As Object, e As EventArgs)
            Fill()
        End Sub

        ''' <summary>The appointments and occurrences that start inside the visible interval, in time order.</summary>
        Public Function GetVisibleAppointments() As List(Of KeyValuePair(Of Date, Appointment))
            Dim result As New List(Of KeyValuePair(Of Date, Appointment))
            If _storage Is Nothing Then Return result
            Dim interval = VisibleInterval
            For Each a In _storage.Appointments
                If a.IsRecurring Then
                    For Each d In a.RecurrenceInfo.Occurrences(interval)
                        result.Add(New KeyValuePair(Of Date, Appointment)(d, a))
                    Next
                ElseIf a.Start < interval.End AndAlso a.End >= interval.Start Then
                    result.Add(New KeyValuePair(Of Date, Appointment)(a.Start, a))
                End If
            Next
            Return result.OrderBy(Function(x) x.Key).ToList()
        End Function

        Friend Sub Fill()
            List.BeginUpdate()
            List.Items.Clear()
            For Each kv In GetVisibleAppointments()
                Dim item As New ListViewItem(kv.Key.ToString("g"))
                item.SubItems.Add((kv.Key + kv.Value.Duration).ToString("g"))
                item.SubItems.Add(If(kv.Value.Subject, ""))
                item.Tag = kv.Value
                List.Items.Add(item)
            Next
            List.EndUpdate()
        End Sub

        Friend Function SelectedAppointment() As Appointment
            If List.SelectedItems.Count = 0 Then Return Nothing
            Return TryCast(List.SelectedItems(0).Tag, Appointment)
        End Function

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Right Then
                ' The menu starts empty and is shown only if a PopupMenuShowing handler adds
                ' items, unlike DevExpress, whose menus come filled with default commands.
                Dim menu As New SchedulerPopupMenu With {.Id = If(SelectedAppointment() Is Nothing, SchedulerMenuItemId.DefaultMenu, SchedulerMenuItemId.AppointmentMenu)}
                RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(menu))
                If menu.Items.Count > 0 Then menu.Show(Me, e.Location)
            End If
        End Sub
    End Class

    ''' <summary>A month calendar that moves its scheduler to the chosen day.</summary>
    Public Class DateNavigator
        Inherits UserControl

        Private ReadOnly _calendar As New MonthCalendar With {.Dock = DockStyle.Fill, .MaxSelectionCount = 1}

        Public Sub New()
            Controls.Add(_calendar)
            AddHandler _calendar.DateSelected, Sub()
                                                   If SchedulerControl IsNot Nothing Then SchedulerControl.Start = _calendar.SelectionStart
                                                   RaiseEvent DateTimeCommit(Me, EventArgs.Empty)
                                               End Sub
        End Sub

        Public Property SchedulerControl As SchedulerControl

        Public Property DateTime As Date
            Get
                Return _calendar.SelectionStart
            End Get
            Set(value As Date)
                _calendar.SetDate(value)
            End Set
        End Property

        Public Property MaxValue As Date
            Get
                Return _calendar.MaxDate
            End Get
            Set(value As Date)
                _calendar.MaxDate = value
            End Set
        End Property

        Public Property ShowTodayButton As Boolean
            Get
                Return _calendar.ShowToday
            End Get
            Set(value As Boolean)
                _calendar.ShowToday = value
            End Set
        End Property

        Public Property ShowWeekNumbers As Boolean
            Get
                Return _calendar.ShowWeekNumbers
            End Get
            Set(value As Boolean)
                _calendar.ShowWeekNumbers = value
            End Set
        End Property

        ''' <summary>
        ''' ColumnCount, RowCount, ShowHeader and the other settings below are only stored and do
        ''' not change the single MonthCalendar. The DevExpress navigator, by contrast, lays out
        ''' that many months and applies these display settings.
        ''' </summary>
        Public Property ColumnCount As Integer = 1
        Public Property RowCount As Integer = 1
        Public Property ShowHeader As Boolean = True
        Public Property InactiveDaysVisibility As Object
        Public Property SelectionBehavior As Object
        Public Property SelectionMode As Object
        Public Property SelectedPageIndex As Integer

        Public Event DateTimeCommit As EventHandler
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Drawing

    Public Class SchedulerHitInfo
        Public Sub New(point As Point, appointment As DevExpress.XtraScheduler.Appointment)
            Me.HitPoint = point
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property HitPoint As Point
        Public ReadOnly Property Appointment As DevExpress.XtraScheduler.Appointment
    End Class

    Public Class SchedulerViewInfoBase
        Private ReadOnly _control As DevExpress.XtraScheduler.SchedulerControl
        Friend Sub New(control As DevExpress.XtraScheduler.SchedulerControl)
            _control = control
        End Sub

        ''' <summary>The appointment listed under the point (in the control's coordinates), if any.</summary>
        Public Function CalcHitInfo(point As Point, layoutOnly As Boolean) As SchedulerHitInfo
            Dim p = _control.List.PointToClient(_control.PointToScreen(point))
            Dim item = _control.List.GetItemAt(p.X, p.Y)
            Return New SchedulerHitInfo(point, If(item Is Nothing, Nothing, TryCast(item.Tag, DevExpress.XtraScheduler.Appointment)))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.UI

    Public Class AppointmentFormControllerBase
        Protected ReadOnly Control As DevExpress.XtraScheduler.SchedulerControl
        Private ReadOnly _source As DevExpress.XtraScheduler.Appointment

        Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl, apt As DevExpress.XtraScheduler.Appointment)
            Me.Control = control
            _source = apt
            EditedAppointmentCopy = apt.Copy()
        End Sub

        Public ReadOnly Property SourceAppointment As DevExpress.XtraScheduler.Appointment
            Get
                Return _source
            End Get
        End Property

        Public Property EditedAppointmentCopy As DevExpress.XtraScheduler.Appointment

        ''' <summary>The pattern being edited: the copy itself once it recurs.</summary>
        Public ReadOnly Property EditedPattern As DevExpress.XtraScheduler.Appointment
            Get
                Return If(EditedAppointmentCopy.IsRecurring, EditedAppointmentCopy, Nothing)
            End Get
        End Property

        ''' <summary>Writes the edited copy back to the source appointment (and through the storage to its data object).</summary>
        Public Overridable Sub ApplyChanges()
            _source.Assign(EditedAppointmentCopy)
            If _source.Storage IsNot Nothing Then _source.Storage.Appointments.NotifyChanged(_source)
        End Sub
    End Class

    Public Class AppointmentModificationControllerBase
        Inherits AppointmentFormControllerBase

        Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl, apt As DevExpress.XtraScheduler.Appointment)
            MyBase.New(control, apt)
        End Sub

        ''' <summary>The stand-in keeps no changed or deleted occurrences, so there are never exceptions.</summary>
        Public Function AreExceptionsPresent() As Boolean
            ' Always returns False in this stub. The DevExpress controller reports whether the
            ' edited pattern has changed or deleted occurrences.
            Return False
        End Function

        Public Sub RemoveRecurrence()
            EditedAppointmentCopy.SetRecurrence(Nothing)
        End Sub

        Public Sub ApplyRecurrence(pattern As DevExpress.XtraScheduler.Appointment)
            If pattern Is Nothing OrElse Not pattern.IsRecurring Then
                RemoveRecurrence()
            Else
                EditedAppointmentCopy.RecurrenceInfo.Assign(pattern.RecurrenceInfo)
                EditedAppointmentCopy.Type = DevExpress.XtraScheduler.AppointmentType.Pattern
            End If
        End Sub
    End Class

    Public Class AppointmentFormController
        Inherits AppointmentModificationControllerBase

        Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl, apt As DevExpress.XtraScheduler.Appointment)
            MyBase.New(control, apt)
        End Sub

        ''' <summary>A copy of the edited appointment made a pattern, for the recurrence window to change.</summary>
        Public Function PrepareToRecurrenceEdit() As DevExpress.XtraScheduler.Appointment
            Dim pattern = EditedAppointmentCopy.Copy()
            Dim info = pattern.RecurrenceInfo
            If info.Start = Date.MinValue Then info.Start = pattern.Start
            Return pattern
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.UI

    Public Class WeeklyRecurrenceControl
        Inherits DevExpress.XtraEditors.XtraUserControl
    End Class

    Public Class MonthlyRecurrenceControl
        Inherits DevExpress.XtraEditors.XtraUserControl
    End Class

    Public Class YearlyRecurrenceControl
        Inherits DevExpress.XtraEditors.XtraUserControl
    End Class

    ''' <summary>The recurrence window: kind (daily… yearly), every how many, from when and until when; OK writes the pattern's recurrence, Remove closes with Abort.</summary>
    Public Class AppointmentRecurrenceForm
        Inherits DevExpress.XtraEditors.XtraForm

        Protected Friend WithEvents layoutControl1 As New DevExpress.XtraLayout.LayoutControl()
        Protected Friend Root As New DevExpress.XtraLayout.LayoutControlGroup()
        Protected Friend grpAptTime As New DevExpress.XtraLayout.LayoutControlGroup()
        Protected Friend grpRecurrencePattern As New DevExpress.XtraLayout.LayoutControlGroup()
        Protected Friend grpRecurrenceRange As New DevExpress.XtraLayout.LayoutControlGroup()
        Protected Friend WithEvents chkDaily As New DevExpress.XtraEditors.CheckEdit() With {.Text = "Daily", .Tag = "Daily"}
        Protected Friend WithEvents chkWeekly As New DevExpress.XtraEditors.CheckEdit() With {.Text = "Weekly", .Tag = "Weekly"}
        Protected Friend WithEvents chkMonthly As New DevExpress.XtraEditors.CheckEdit() With {.Text = "Monthly", .Tag = "Monthly"}
        Protected Friend WithEvents chkYearly As New DevExpress.XtraEditors.CheckEdit() With {.Text = "Yearly", .Tag = "Yearly"}
        Protected Friend WithEvents chkNoEndDate As New DevExpress.XtraEditors.CheckEdit() With {.Text = "No end date"}
        Protected Friend WithEvents chkEndAfterNumberOfOccurrences As New DevExpress.XtraEditors.CheckEdit() With {.Text = "End after"}
        Protected Friend WithEvents chkEndByDate As New DevExpress.XtraEditors.CheckEdit() With {.Text = "End by"}
        Protected Friend edtRangeStart As New DevExpress.XtraEditors.DateEdit()
        Protected Friend edtRangeEnd As New DevExpress.XtraEditors.DateEdit()
        Protected Friend edtStartTime As New DevExpress.XtraEditors.TimeEdit()
        Protected Friend edtEndTime As New DevExpress.XtraEditors.TimeEdit()
        Protected Friend spinRangeOccurrencesCount As New DevExpress.XtraEditors.SpinEdit()
        Protected Friend cbDuration As New DevExpress.XtraEditors.ComboBoxEdit()
        Protected Friend edtTimeZone As New DevExpress.XtraEditors.ComboBoxEdit()
        Protected Friend lblStart As New DevExpress.XtraEditors.LabelControl()
        Protected Friend lblEnd As New DevExpress.XtraEditors.LabelControl()
        Protected Friend lblDuration As New DevExpress.XtraEditors.LabelControl()
        Protected Friend lblRangeStart As New DevExpress.XtraEditors.LabelControl()
        Protected Friend lblRangeOccurrencesCount As New DevExpress.XtraEditors.LabelControl()
        Protected Friend WithEvents btnOk As New DevExpress.XtraEditors.SimpleButton() With {.Text = "OK"}
        Protected Friend WithEvents btnCancel As New DevExpress.XtraEditors.SimpleButton() With {.Text = "Cancel"}
        Protected Friend WithEvents btnRemoveRecurrence As New DevExpress.XtraEditors.SimpleButton() With {.Text = "Remove"}
        Protected Friend recurrenceNavigationFrame As New DevExpress.XtraBars.Navigation.NavigationFrame()
        Protected Friend navigationPage1 As New DevExpress.XtraBars.Navigation.NavigationPage()
        Protected Friend navigationPage2 As New DevExpress.XtraBars.Navigation.NavigationPage()
        Protected Friend navigationPage3 As New DevExpress.XtraBars.Navigation.NavigationPage()
        Protected Friend navigationPage4 As New DevExpress.XtraBars.Navigation.NavigationPage()
        Protected Friend weeklyRecurrenceControl1 As New WeeklyRecurrenceControl()
        Protected Friend monthlyRecurrenceControl1 As New MonthlyRecurrenceControl()
        Protected Friend yearlyRecurrenceControl1 As New YearlyRecurrenceControl()
        Protected Friend simpleSeparator1 As New DevExpress.XtraLayout.SimpleSeparator()
        Protected Friend emptySpaceItem1 As New DevExpress.XtraLayout.EmptySpaceItem()
        Protected Friend emptySpaceItem3 As New DevExpress.XtraLayout.EmptySpaceItem()
        Protected Friend emptySpaceItem4 As New DevExpress.XtraLayout.EmptySpaceItem()
        Protected Friend layoutItemTimeZone As New DevExpress.XtraLayout.LayoutControlItem()
        Protected Friend layoutControlItem1, layoutControlItem2, layoutControlItem3, layoutControlItem4, layoutControlItem5, layoutControlItem6,
            layoutControlItem7, layoutControlItem8, layoutControlItem9, layoutControlItem10, layoutControlItem11, layoutControlItem12, layoutControlItem13,
            layoutControlItem14, layoutControlItem15, layoutControlItem16, layoutControlItem17, layoutControlItem18, layoutControlItem20, layoutControlItem21,
            layoutControlItem22, layoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem

        Private ReadOnly _pattern As DevExpress.XtraScheduler.Appointment

        Public Sub New()
            Text = "Appointment Recurrence"
            Width = 520
            Height = 360
            StartPosition = FormStartPosition.CenterParent
            For Each f In Me.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Where(Function(x) x.Name.StartsWith("layoutControlItem") AndAlso x.FieldType Is GetType(DevExpress.XtraLayout.LayoutControlItem))
                If f.GetValue(Me) Is Nothing Then f.SetValue(Me, New DevExpress.XtraLayout.LayoutControlItem())
            Next
            btnOk.DialogResult = DialogResult.OK
            btnCancel.DialogResult = DialogResult.Cancel
            btnRemoveRecurrence.DialogResult = DialogResult.Abort
            spinRangeOccurrencesCount.EditValue = 10
            Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = True}
            panel.Controls.AddRange(New Control() {chkDaily, chkWeekly, chkMonthly, chkYearly, lblRangeStart, edtRangeStart, chkNoEndDate,
                                                   chkEndAfterNumberOfOccurrences, spinRangeOccurrencesCount, chkEndByDate, edtRangeEnd,
                                                   btnOk, btnCancel, btnRemoveRecurrence})
            layoutControl1.Dock = DockStyle.Fill
            layoutControl1.Controls.Add(panel)
            Controls.Add(layoutControl1)
            AcceptButton = btnOk
            CancelButton = btnCancel
            For Each c In {chkDaily, chkWeekly, chkMonthly, chkYearly}
                AddHandler c.CheckedChanged, AddressOf chkRecurrenceTypeChanged
            Next
        End Sub

        Public Sub New(pattern As DevExpress.XtraScheduler.Appointment, firstDayOfWeek As DevExpress.XtraScheduler.FirstDayOfWeek, controller As AppointmentFormControllerBase)
            Me.New()
            ' firstDayOfWeek and controller are ignored in this stub, unlike the DevExpress form,
            ' which uses them to arrange the weekly page and to work with the edit controller.
            _pattern = pattern
            If pattern IsNot Nothing Then
                Dim info = pattern.RecurrenceInfo
                chkDaily.Checked = info.Type = DevExpress.XtraScheduler.RecurrenceType.Daily
                chkWeekly.Checked = info.Type = DevExpress.XtraScheduler.RecurrenceType.Weekly
                chkMonthly.Checked = info.Type = DevExpress.XtraScheduler.RecurrenceType.Monthly
                chkYearly.Checked = info.Type = DevExpress.XtraScheduler.RecurrenceType.Yearly
                edtRangeStart.EditValue = If(info.Start = Date.MinValue, pattern.Start, info.Start)
                edtRangeEnd.EditValue = info.End
                spinRangeOccurrencesCount.EditValue = info.OccurrenceCount
                chkNoEndDate.Checked = info.Range = DevExpress.XtraScheduler.RecurrenceRange.NoEndDate
                chkEndAfterNumberOfOccurrences.Checked = info.Range = DevExpress.XtraScheduler.RecurrenceRange.OccurrenceCount
                chkEndByDate.Checked = info.Range = DevExpress.XtraScheduler.RecurrenceRange.EndByDate
            End If
        End Sub

        Public Sub New(pattern As DevExpress.XtraScheduler.Appointment, firstDayOfWeek As DevExpress.XtraScheduler.FirstDayOfWeek)
            Me.New(pattern, firstDayOfWeek, Nothing)
        End Sub

        Public Property ShowExceptionsRemoveMsgBox As Boolean

        ''' <summary>Shows the page of the checked kind (0 daily … 3 yearly).</summary>
        Protected Overridable Sub chkRecurrenceTypeChanged(sender As Object, e As EventArgs)
            Dim box = TryCast(sender, DevExpress.XtraEditors.CheckEdit)
            If box Is Nothing OrElse Not box.Checked Then Return
            Dim index = Array.IndexOf({chkDaily, chkWeekly, chkMonthly, chkYearly}, box)
            ' No pages are ever added to recurrenceNavigationFrame here, so this check keeps the
            ' index from being set. The DevExpress form switches to the matching daily, weekly,
            ' monthly or yearly page at this point.
            If index >= 0 AndAlso index < recurrenceNavigationFrame.Pages.Count Then recurrenceNavigationFrame.SelectedPageIndex = index
        End Sub

        Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
            If _pattern Is Nothing Then Return
            ' OK writes only the kind, range start, range kind, count and end date. Periodicity,
            ' WeekDays, DayNumber and Month stay as they were, because the weekly, monthly and
            ' yearly controls in this stub are empty; the DevExpress form edits them on those
            ' pages.
            Dim info = _pattern.RecurrenceInfo
            If chkDaily.Checked Then info.Type = DevExpress.XtraScheduler.RecurrenceType.Daily
            If chkWeekly.Checked Then info.Type = DevExpress.XtraScheduler.RecurrenceType.Weekly
            If chkMonthly.Checked Then info.Type = DevExpress.XtraScheduler.RecurrenceType.Monthly
            If chkYearly.Checked Then info.Type = DevExpress.XtraScheduler.RecurrenceType.Yearly
            If edtRangeStart.EditValue IsNot Nothing Then info.Start = CDate(edtRangeStart.EditValue)
            If chkNoEndDate.Checked Then info.Range = DevExpress.XtraScheduler.RecurrenceRange.NoEndDate
            If chkEndAfterNumberOfOccurrences.Checked Then
                info.Range = DevExpress.XtraScheduler.RecurrenceRange.OccurrenceCount
                info.OccurrenceCount = Convert.ToInt32(spinRangeOccurrencesCount.EditValue)
            End If
            If chkEndByDate.Checked AndAlso edtRangeEnd.EditValue IsNot Nothing Then
                info.Range = DevExpress.XtraScheduler.RecurrenceRange.EndByDate
                info.End = CDate(edtRangeEnd.EditValue)
            End If
        End Sub

        Private Sub btnRemoveRecurrence_Click(sender As Object, e As EventArgs) Handles btnRemoveRecurrence.Click
            If ShowExceptionsRemoveMsgBox AndAlso MessageBox.Show(Me, "Remove the recurrence?", Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                DialogResult = DialogResult.None
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Localization

    Public Enum SchedulerStringId
        Caption_Appointment
        Caption_Recurrence
    End Enum

    Public Class SchedulerLocalizer
        Private Shared _active As SchedulerLocalizer = New SchedulerLocalizer()

        Public Shared Property Active As SchedulerLocalizer
            Get
                Return _active
            End Get
            Set(value As SchedulerLocalizer)
                _active = If(value, New SchedulerLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As SchedulerStringId) As String
            ' Returns Nothing for every id in this stub, whereas the DevExpress localizer returns
            ' its built-in English text unless a custom localizer overrides it.
            Return Nothing
        End Function
    End Class

    Public Enum SchedulerExtensionsStringId
        Caption_RecurrenceForm
    End Enum

    Public Class SchedulerExtensionsLocalizer
        Private Shared _active As SchedulerExtensionsLocalizer = New SchedulerExtensionsLocalizer()

        Public Shared Property Active As SchedulerExtensionsLocalizer
            Get
                Return _active
            End Get
            Set(value As SchedulerExtensionsLocalizer)
                _active = If(value, New SchedulerExtensionsLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As SchedulerExtensionsStringId) As String
            Return Nothing
        End Function
    End Class

End Namespace

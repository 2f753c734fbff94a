' Imports appointment data from the Data.UltraMobile.Model source objects into the persistent XPO
' database (Data.PersistentObjects.Model). A constructor fills _apps with source appointments,
' either read from SQLite blobs written to the temp folder and opened through mdbHelper.FetchData,
' or taken from a list passed in directly. Import then walks _apps in one of four modes, chosen by
' the Action number. In the full mode the AddOrUpdate helpers run in the order customer,
' appointment, receipt, carpet, and each hands the persistent object it produced to the next step
' by reference. Each step appends ResultRow entries to the public results list and reports through
' the events, while Progress turns the position in _apps into a percentage.
Imports System.ComponentModel
Imports DevExpress.Map.Dashboard
Imports DevExpress.XtraSpreadsheet.Import.Xls
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.Controler.Helpers
Imports NortaVan.Data.Orbit
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.UltraMobile.Model
Imports NortaVan.Data.UltraMobile

Public Class ImportHelper
#Region "EVENTS AND DELEGATES"

    ''' <summary>
    ''' Import raises OnStart once before the mode runs and OnNewRow with the source customer at the
    ''' start of each appointment. OnSuccess and OnError are raised per step; the sender is
    ''' sometimes this helper and sometimes the appointment, incoming or stored record being
    ''' processed. OnFinish marks the end of a mode, but modes 1 and 2 raise it inside their
    ''' appointment loop.
    ''' </summary>
    Public Event OnStart(sender As Object)
    Public Event OnFinish(sender As Object)
    Public Event OnSuccess(sender As Object)
    Public Event OnError(sender As Object, ex As Exception)
    Public Event OnProgress(sender As Object, e As PercentEventArgs)
    Public Event OnNewRow(sender As Object)
    ''' <summary>
    ''' The four Updated events follow a commit that saved that object. OnCarpetUpdated is also
    ''' raised when only the safekeeping flag changed, before that commit happens.
    ''' </summary>
    Public Event OnAppUpdated(sender As Object)
    Public Event OnCustomerUpdated(sender As Object)
    Public Event OnCarpetUpdated(sender As Object)
    Public Event OnReceiptUpdated(sender As Object)
    ''' <summary>
    ''' Percent of _apps handled so far, from 0 to 100. The private setter raises OnProgress only
    ''' when the value changes, so the repeated assignments inside the incoming loops produce one
    ''' event. Import resets the backing field directly, without an event, so with 300 appointments
    ''' the first value, Round(1/300, 2) * 100 = 0, raises nothing.
    ''' </summary>
    Public Property Progress As Int16
        Get
            Return _progress
        End Get
        Private Set(value As Int16)
            If value = _progress Then Exit Property
            _progress = value
            RaiseEvent OnProgress(Me, New PercentEventArgs(_progress))
        End Set
    End Property

#End Region

#Region "CLASSES"

    Private _progress As Int16 = 0
    ''' <summary>
    ''' Source appointments to import. Only the constructors fill this list, every Import mode reads
    ''' it, and an appointment's position in it drives the Progress percentage.
    ''' </summary>
    Private _apps As New List(Of Data.UltraMobile.Model.Appointment)
    ''' <summary>
    ''' Holds only the rows of the latest Import call, because each call clears it first.
    ''' </summary>
    Public results As New List(Of ImportHelper.ResultRow)
    ''' <summary>
    ''' Read-only record of one outcome: which kind of object it concerns, its severity, the
    ''' appointment day, the customer's last name and a free-text message. Source and Status are
    ''' kept as Int16, so consumers compare them against the enum values converted to Int16.
    ''' </summary>
    Public Class ResultRow
        Private _status As Int16
        Private _Source As Int16
        Private _day As Date
        Private _customer As String
        Private _remarks As String

        ''' <summary>
        ''' The enum arguments are stored as their numeric values, e.g. Source.Receipt becomes 3 and
        ''' Status.error becomes 3.
        ''' </summary>
        Sub New(Source As ImportHelper.Source, Status As ImportHelper.Status, Day As Date, Customer As String, Remarks As String)
            _Source = Source
            _status = Status
            _day = Day
            _customer = Customer
            _remarks = Remarks
        End Sub

        ReadOnly Property Source As Int16
            Get
                Return _Source
            End Get
        End Property

        ReadOnly Property Status As Int16
            Get
                Return _status
            End Get
        End Property

        ReadOnly Property Day As Date
            Get
                Return _day
            End Get
        End Property

        ReadOnly Property Customer As String
            Get
                Return _customer
            End Get
        End Property

        ReadOnly Property Remarks As String
            Get
                Return _remarks
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Payload of OnProgress, carrying the same 0 to 100 value that Progress holds.
    ''' </summary>
    Public Class PercentEventArgs
        Inherits EventArgs

        Public ReadOnly Property Percent As Short
        Public Sub New(value As Short)
            Percent = value
        End Sub

    End Class

#End Region

    ''' <summary>
    ''' Default numbering applies, File = 0 through Task = 5, and these are the numbers
    ''' ResultRow.Source returns.
    ''' </summary>
    Public Enum Source As Int16
        File
        Customer
        Appointment
        Receipt
        Carpet
        Task
    End Enum
    ''' <summary>
    ''' Numbered info = 0, ingnored = 1, warning = 2, error = 3. VB names are case-insensitive, so
    ''' Status.Info and Status.Error elsewhere resolve to these members.
    ''' </summary>
    Public Enum Status As Int16
        info
        ingnored
        warning
        [error]
    End Enum
    ''' <summary>
    ''' Loads one stored SQLite snapshot. The bytes in obj.Content are written to a .db3 file,
    ''' opened through an XPO SQLite connection string, and every appointment FetchData returns is
    ''' appended to _apps, whether or not it has incomings.
    ''' </summary>
    Public Sub New(obj As Data.PersistentObjects.Model.Sqlite)
        Try
            Dim sqlData As String
            Dim sqliteSchema As String
            ' GetTempPath ends with a directory separator, so this yields <temp>\NortaVan\SQLite.
            ' CreateDirectory does nothing when the folder already exists.
            sqlData = $"{System.IO.Path.GetTempPath()}NortaVan\SQLite"
            sqliteSchema = Nothing
            IO.Directory.CreateDirectory(sqlData)
            ' The name is the creation day in yyyy_MM_dd form followed by the OID, so snapshots
            ' from the same day still get separate files. FileMode.Create overwrites a file left
            ' from an earlier load of the same record.
            Dim filename As String = $"{obj.Created.ToString("yyyy_MM_dd")}_{obj.OID.ToString}"
            sqliteSchema = $"{IO.Path.Combine(sqlData, filename)}.db3"
            ' Using closes the file even if Write throws, so the handle is released before the
            ' file is opened as a database.
            Using _fs As New IO.FileStream(sqliteSchema, IO.FileMode.Create, IO.FileAccess.Write)
                _fs.Write(obj.Content, 0, obj.Content.Length)
                _fs.Flush()
                _fs.Close()
            End Using
            Dim connectionString As String = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(sqliteSchema)
            Dim _imp As New Data.UltraMobile.mdbHelper(connectionString)
            Dim rows = _imp.FetchData.ToList
            _apps.AddRange(rows)
        Catch ex As Exception
            RaiseEvent OnError(obj, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Loads several snapshots in order of creation, oldest first, so older appointments precede
    ''' newer ones in _apps. Unlike the single-record constructor, it keeps only appointments with
    ''' at least one incoming. Each record has its own Try, so one bad file does not stop the rest;
    ''' its error is raised with the whole list as sender.
    ''' </summary>
    Public Sub New(Rows As List(Of Data.PersistentObjects.Model.Sqlite))
        For Each obj In Rows.OrderBy(Function(x) x.Created).ToList
            Try
                Dim sqlData As String
                Dim sqliteSchema As String
                sqlData = $"{System.IO.Path.GetTempPath()}NortaVan\SQLite"
                sqliteSchema = Nothing
                IO.Directory.CreateDirectory(sqlData)
                Dim filename As String = $"{obj.Created.ToString("yyyy_MM_dd")}_{obj.OID.ToString}"
                sqliteSchema = $"{IO.Path.Combine(sqlData, filename)}.db3"
                Using _fs As New IO.FileStream(sqliteSchema, IO.FileMode.Create, IO.FileAccess.Write)
                    _fs.Write(obj.Content, 0, obj.Content.Length)
                    _fs.Flush()
                    _fs.Close()
                End Using
                Dim connectionString As String = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(sqliteSchema)
                Dim Apps As List(Of Data.UltraMobile.Model.Appointment) = New Data.UltraMobile.mdbHelper(connectionString).FetchData.ToList
                _apps.AddRange(Apps.Where(Function(x) x.Incomings.Count > 0).ToList)
            Catch ex As Exception
                RaiseEvent OnError(Rows, ex)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Takes the given appointments as they are, with no filter on incomings.
    ''' </summary>
    Public Sub New(Apps As List(Of Data.UltraMobile.Model.Appointment))
        _apps.AddRange(Apps)
    End Sub

    ''' <summary>
    ''' Runs one mode over _apps. Mode 0 imports customers, appointments, receipts and items; mode 1
    ''' refreshes each stored item's safekeeping flag; mode 2 raises OnError for appointments
    ''' without a main service; mode 3 overwrites existing customers from the source. Any other
    ''' value throws ArgumentException, after results has been cleared and OnStart raised.
    ''' </summary>
    Public Sub Import(ByVal Action As Short)
        results.Clear()
        If object.Equals(_apps, Nothing) Then Exit Sub
        RaiseEvent OnStart(Me)
        ' Resets the backing field rather than the property, so the reset itself raises no
        ' OnProgress.
        _progress = 0
        Select Case Action
            Case 0
                ' Mode 0 opens a fresh UnitOfWork per appointment, so DropChanges after a failure
                ' discards only this appointment's pending work. The helpers commit as they go, so
                ' customer, appointment and receipt changes saved before a failure remain.
                For Each a In _apps
                    Using uow As UnitOfWork = Data.Controler.dbHelper.NewUnitOfWork
                        Try
                            RaiseEvent OnNewRow(a.Customer)
                            Dim customer As Data.PersistentObjects.Model.Customer = Nothing
                            Dim appointment As Data.PersistentObjects.Model.Appointment = Nothing
                            Dim receipt As Data.PersistentObjects.Model.Receipt = Nothing
                            ' Update is False, so a stored customer is left unchanged and only
                            ' missing customers are created. The persistent customer comes back
                            ' through the ByRef argument.
                            AddOrUpdateCustomer(uow, a, customer, False)
                            ' An appointment without incomings stops after the customer step with
                            ' an info row. Continue For still runs the Finally block, which
                            ' assigns the same Progress again; the setter ignores the repeat.
                            If a.Incomings.Count = 0 Then
                                Progress = Math.Round((_apps.IndexOf(a) + 1) / _apps.Count, 2) * 100
                                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Appointment, ImportHelper.Status.Info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, $"Δεν υπάρχει παραλαβή"))
                                RaiseEvent OnSuccess(Me)
                                Continue For
                            End If
                            ' The appointment is saved before the receipt because
                            ' AddOrUpdateReceipt links the receipt to it through an AppDocs row.
                            AddOrUpdateAppointment(uow, a, customer, appointment)
                            If Not a.Receipt = System.Guid.Empty.ToString OrElse a.Incomings.Count > 0 Then
                                ' receipt stays Nothing when AddOrUpdateReceipt failed before
                                ' assigning it, and in that case the incomings are skipped.
                                AddOrUpdateReceipt(uow, a, customer, appointment, receipt)
                                If a.Incomings.Count > 0 AndAlso Not object.Equals(receipt, Nothing) Then
                                    ' Incomings are processed in ascending item code. Canceled
                                    ' ones are skipped silently, and code 0 is skipped with an
                                    ' info row.
                                    For Each ic As Data.UltraMobile.Model.Incoming In a.Incomings.OrderBy(Function(x) x.Carpet).ToList
                                        If ic.Canceled = True Then Continue For
                                        Dim carpet As Data.PersistentObjects.Model.Carpet = Nothing
                                        If ic.Carpet = 0 Then
                                            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, $"Μηδενικός κωδικός είδους"))
                                            Continue For
                                        End If
                                        ' New task lines are priced from the receipt's price list.
                                        ' carpet stays Nothing when the item is invoiced or its
                                        ' update failed, and that leads to the Else branch below.
                                        AddOrUpdateCarpet(uow, ic, carpet, receipt.Pricelist.OID)
                                        If Not object.Equals(carpet, Nothing) Then
                                            ' Looks for an existing incoming row for this item on
                                            ' any receipt, taking the first one if there are
                                            ' several. A missing row is created on this receipt,
                                            ' and an existing row is moved here when it points at
                                            ' another receipt.
                                            Dim re As Data.PersistentObjects.Model.Incoming = uow.Query(Of Data.PersistentObjects.Model.Incoming).Where(Function(x) x.Carpet.OID = carpet.OID).FirstOrDefault
                                            If object.Equals(re, Nothing) Then
                                                Dim t As New Data.PersistentObjects.Model.Incoming(uow)
                                                t.OID = Guid.NewGuid
                                                t.Receipt = receipt
                                                t.Carpet = carpet
                                                re = t
                                            ElseIf Not object.Equals(re, Nothing) Then
                                                If Not re.Receipt.OID = receipt.OID Then re.Receipt = receipt
                                            End If
                                        Else
                                            ' Discards only what is still pending in this unit of
                                            ' work. This branch covers every case where carpet
                                            ' came back Nothing, including invoiced items and
                                            ' failed updates.
                                            uow.DropChanges()
                                            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Appointment, ImportHelper.Status.Info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, $"Το είδος με κωδικό {ic.Carpet} δεν υπάρχει."))
                                            RaiseEvent OnSuccess(Me)
                                            Continue For
                                        End If
                                        ' Commits after each incoming, so earlier incomings of the
                                        ' same appointment stay saved if a later one fails.
                                        If uow.GetObjectsToSave.Count > 0 Then
                                            uow.CommitChanges()
                                            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, ""))
                                        End If
                                    Next
                                End If
                            End If
                            RaiseEvent OnSuccess(a)
                        Catch ex As Exception
                            ' A failure anywhere in the appointment is logged with its message,
                            ' pending changes are dropped, and the loop moves to the next
                            ' appointment.
                            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, ex.Message))
                            uow.DropChanges()
                            RaiseEvent OnError(a, ex)
                        Finally
                            ' With 4 appointments, the third one gives Round(3/4, 2) * 100 = 75.
                            Progress = Math.Round((_apps.IndexOf(a) + 1) / _apps.Count, 2) * 100
                        End Try
                    End Using
                Next
                RaiseEvent OnFinish(Me)

            ' Mode 1 shares one UnitOfWork across all appointments and changes only SafeKeeping,
            ' and only on items that already exist and are not invoiced. When a commit fails,
            ' committed turns False and no result row or event is produced.
            Case 1
                Using uow As UnitOfWork = Data.Controler.dbHelper.NewUnitOfWork
                    For Each a In _apps
                        Try
                            RaiseEvent OnNewRow(a.Customer)
                            For Each ic In a.Incomings
                                Dim carpet As Data.PersistentObjects.Model.Carpet = Nothing
                                If Not ic.Carpet = 0 Then
                                    ' True bypasses the session cache and reads the stored row, so
                                    ' the flag is compared against the saved value.
                                    carpet = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Carpet)(ic.Carpet, True)
                                    If object.Equals(carpet, Nothing) Then
                                        results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, $"Το είδος {ic.Carpet} δεν υπάρχει στην βάση δεδομένων."))
                                        RaiseEvent OnSuccess(Me)
                                    Else
                                        ' An item counts as invoiced when any Outgoing for it
                                        ' belongs to a delivery whose PRINTED flag is set. Such
                                        ' items are left unchanged and no row is written.
                                        Dim IsInvoiced As Boolean = uow.Query(Of Data.PersistentObjects.Model.Outgoing).Count(Function(x) x.Carpet.OID = carpet.OID AndAlso x.Delivery.PRINTED = True) > 0
                                        If IsInvoiced = False Then
                                            ' IsKeeping combines the appointment-level code with
                                            ' the item-level code; its table is given at the
                                            ' function.
                                            Dim Keeping As Boolean = IsKeeping(ic.Appointment.Keeping, ic.Keeping)
                                            If Not carpet.SafeKeeping = Keeping Then
                                                carpet.SafeKeeping = Keeping
                                                Dim committed As Boolean = True
                                                If uow.GetObjectsToSave.Count > 0 Then
                                                    Try
                                                        uow.CommitChanges()
                                                    Catch ex As Exception
                                                        committed = False
                                                    End Try
                                                End If
                                                If committed = True Then
                                                    results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(ic.Appointment.DoDate), ic.Appointment.Customer.LastName, $"Η φύλαξη τροποποιήθηκε για είδος με κωδικό {ic.Carpet} "))
                                                    RaiseEvent OnSuccess(Me)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                                ' Set once per incoming, always to the same appointment-based
                                ' percent, so the setter raises at most once per appointment.
                                Progress = Math.Round((_apps.IndexOf(a) + 1) / _apps.Count, 2) * 100
                            Next
                            ' Raised once for each appointment that got through its incomings
                            ' without an exception, including appointments with no incomings.
                            RaiseEvent OnFinish(Me)
                        Catch ex As Exception
                            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, ex.Message))
                            uow.DropChanges()
                            RaiseEvent OnError(a, ex)
                        Finally
                            Progress = Math.Round((_apps.IndexOf(a) + 1) / _apps.Count, 2) * 100
                        End Try
                    Next
                End Using
            ' Mode 2 writes nothing. For each appointment whose MainService is Nothing or the
            ' empty Guid string, it raises OnError with the customer's last name as the message
            ' and then OnFinish. Other appointments hit Continue For, which still runs Finally, so
            ' progress advances for them too.
            Case 2
                Using uow As UnitOfWork = Data.Controler.dbHelper.NewUnitOfWork
                    For Each app As Data.UltraMobile.Model.Appointment In _apps
                        Try
                            RaiseEvent OnNewRow(app.Customer)
                            If app.MainService Is Nothing OrElse app.MainService = Guid.Empty.ToString Then
                                RaiseEvent OnError(Me, New Exception(app.Customer.LastName))
                                For Each ic In app.Incomings
                                    Progress = Math.Round((_apps.IndexOf(app) + 1) / _apps.Count, 2) * 100
                                Next
                            Else
                                Continue For
                            End If
                            RaiseEvent OnFinish(Me)
                        Catch ex As Exception
                            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(app.DoDate), app.Customer.LastName, ex.Message))
                            uow.DropChanges()
                            RaiseEvent OnError(app, ex)
                        Finally
                            Progress = Math.Round((_apps.IndexOf(app) + 1) / _apps.Count, 2) * 100
                        End Try
                    Next
                End Using
            ' Mode 3 updates customers that already exist and never creates one; unknown customers
            ' get an info row instead. All appointments share one UnitOfWork, so a customer named
            ' by several appointments is written once per appointment, and the last successful
            ' write wins.
            Case 3
                Using uow As UnitOfWork = Data.Controler.dbHelper.NewUnitOfWork
                    For Each app As Data.UltraMobile.Model.Appointment In _apps
                        Try
                            RaiseEvent OnNewRow(app.Customer)
                            Dim m As Data.UltraMobile.Model.Customer = app.Customer
                            ' True reads the stored row rather than a cached copy.
                            Dim o As Data.PersistentObjects.Model.Customer = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Customer)(m.OID, True)
                            If object.Equals(o, Nothing) Then
                                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Customer, ImportHelper.Status.info, DateTime.FromBinary(app.DoDate), app.Customer.LastName, $"Ο πελάτης {app.Customer.LastName} δεν υπάρχει"))
                                Continue For
                            End If
                            With o
                                ' Interpolation turns Nothing into an empty string, so missing
                                ' source text is stored as empty text. A lookup by an unknown key
                                ' returns Nothing, which clears that reference.
                                .LastName = $"{m.LastName}"
                                .FirstName = $"{m.FirstName}"
                                .Address = $"{m.Address}"
                                .AreaCode = $"{m.AreaCode}"
                                .Lat = $"{m.Lat}"
                                .Lon = $"{m.Lon}"
                                .HomePhone = $"{m.HomePhone}"
                                .WorkPhone = $"{m.WorkPhone}"
                                .MobilePhone = $"{m.MobilePhone}"
                                .OtherPhone = $"{m.OtherPhone}"
                                .ExtraPhone1 = $"{m.ExtraPhone1}"
                                .ExtraPhone2 = $"{m.ExtraPhone2}"
                                .Region = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Region)(m.Region)
                                .Floor = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Floor)(m.Floor)
                                .Pricelist = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Pricelist)(m.Pricelist)
                                .Advertisement = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Advertisement)(m.Advertisement)
                                .Profession = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Profession)(m.Profession)
                                .Vat = $"{m.Vat}"
                                .TaxOffice = uow.GetObjectByKey(Of Data.PersistentObjects.Model.TaxOffice)(m.TaxOffice)
                                .Remark1 = $"{m.Remark1}"
                                .Remark2 = $"{m.Remark2}"
                                .Remark3 = $"{m.Remark3}"
                                .PaymentMethod = uow.GetObjectByKey(Of Data.PersistentObjects.Model.PaymentMethod)(m.PaymentMethod)
                            End With
                            ' Commits only when the unit of work holds objects to save; otherwise
                            ' the customer is reported as already up to date.
                            If uow.GetObjectsToSave.Count > 0 Then
                                uow.CommitChanges()
                                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Customer, ImportHelper.Status.info, DateTime.FromBinary(app.DoDate), app.Customer.LastName, $"Ο πελάτης {app.Customer.LastName} ενημερώθηκε"))
                                RaiseEvent OnCustomerUpdated(app.Customer)
                            Else
                                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Customer, ImportHelper.Status.info, DateTime.FromBinary(app.DoDate), app.Customer.LastName, $"Ο πελάτης {app.Customer.LastName} ειναι ενημερωμένος"))
                            End If
                        Catch ex As Exception
                            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(app.DoDate), app.Customer.LastName, ex.Message))
                            uow.DropChanges()
                            RaiseEvent OnError(app, ex)
                        Finally
                            Progress = Math.Round((_apps.IndexOf(app) + 1) / _apps.Count, 2) * 100
                        End Try
                    Next
                End Using
                ' Raised once after the whole loop.
                RaiseEvent OnFinish(Me)
            Case Else
                Throw New ArgumentException("Invalid import mode specified.")
        End Select

    End Sub
    ''' <summary>
    ''' Creates the persistent customer under the source OID when none exists, copying names,
    ''' address, coordinates, phones, remarks and the keyed lookups. With Update True a stored
    ''' customer is overwritten the same way; with the default False it is returned untouched. The
    ''' result comes back through i. On failure, changes are dropped, an error row is written and
    ''' OnError is raised, and i does not receive a newly built customer.
    ''' </summary>
    Private Sub AddOrUpdateCustomer(uow As UnitOfWork, a As Data.UltraMobile.Model.Appointment, ByRef i As Data.PersistentObjects.Model.Customer, Optional Update As Boolean = False)
        Try
            Dim map As Data.UltraMobile.Model.Customer = a.Customer
            ' True bypasses the session cache and reads the stored row.
            i = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Customer)(map.OID, True)
            If object.Equals(i, Nothing) Then
                Dim cust As New Data.PersistentObjects.Model.Customer(uow)
                With cust
                    .OID = map.OID
                    .LastName = $"{map.LastName}"
                    .FirstName = $"{map.FirstName}"
                    .Address = $"{map.Address}"
                    .AreaCode = $"{map.AreaCode}"
                    .Lat = $"{map.Lat}"
                    .Lon = $"{map.Lon}"
                    .HomePhone = $"{map.HomePhone}"
                    .WorkPhone = $"{map.WorkPhone}"
                    .MobilePhone = $"{map.MobilePhone}"
                    .OtherPhone = $"{map.OtherPhone}"
                    .ExtraPhone1 = $"{map.ExtraPhone1}"
                    .ExtraPhone2 = $"{map.ExtraPhone2}"
                    .Region = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Region)(map.Region)
                    .Floor = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Floor)(map.Floor)
                    .Pricelist = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Pricelist)(map.Pricelist)
                    .Advertisement = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Advertisement)(map.Advertisement)
                    .Profession = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Profession)(map.Profession)
                    .Vat = $"{map.Vat}"
                    .TaxOffice = uow.GetObjectByKey(Of Data.PersistentObjects.Model.TaxOffice)(map.TaxOffice)
                    .Remark1 = $"{map.Remark1}"
                    .Remark2 = $"{map.Remark2}"
                    .Remark3 = $"{map.Remark3}"
                    .PaymentMethod = uow.GetObjectByKey(Of Data.PersistentObjects.Model.PaymentMethod)(map.PaymentMethod)
                End With
                i = cust
            Else
                If Not Update = False Then
                    With i
                        .LastName = $"{map.LastName}"
                        .FirstName = $"{map.FirstName}"
                        .Address = $"{map.Address}"
                        .AreaCode = $"{map.AreaCode}"
                        .Lat = $"{map.Lat}"
                        .Lon = $"{map.Lon}"
                        .HomePhone = $"{map.HomePhone}"
                        .WorkPhone = $"{map.WorkPhone}"
                        .MobilePhone = $"{map.MobilePhone}"
                        .OtherPhone = $"{map.OtherPhone}"
                        .ExtraPhone1 = $"{map.ExtraPhone1}"
                        .ExtraPhone2 = $"{map.ExtraPhone2}"
                        .Region = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Region)(map.Region)
                        .Floor = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Floor)(map.Floor)
                        .Pricelist = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Pricelist)(map.Pricelist)
                        .Advertisement = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Advertisement)(map.Advertisement)
                        .Profession = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Profession)(map.Profession)
                        .Vat = $"{map.Vat}"
                        .TaxOffice = uow.GetObjectByKey(Of Data.PersistentObjects.Model.TaxOffice)(map.TaxOffice)
                        .Remark1 = $"{map.Remark1}"
                        .Remark2 = $"{map.Remark2}"
                        .Remark3 = $"{map.Remark3}"
                        .PaymentMethod = uow.GetObjectByKey(Of Data.PersistentObjects.Model.PaymentMethod)(map.PaymentMethod)
                    End With
                End If
            End If
            ' In mode 0 the unit of work is fresh, so anything pending here comes from this
            ' method. A stored customer with Update False therefore produces the up-to-date row
            ' without a commit.
            If uow.GetObjectsToSave.Count > 0 Then
                uow.CommitChanges()
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Customer, ImportHelper.Status.info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, $"Ο πελάτης {a.Customer.LastName} ενημερώθηκε"))
                RaiseEvent OnCustomerUpdated(a.Customer)
            Else
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Customer, ImportHelper.Status.info, DateTime.FromBinary(a.DoDate), a.Customer.LastName, $"Ο πελάτης {a.Customer.LastName} ειναι ενημερωμένος"))
            End If
        Catch ex As Exception
            uow.DropChanges()
            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(a.DoDate), a.Customer.LastName, ex.Message))
            RaiseEvent OnError(a, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the persistent appointment under the source OID and resolves its customer, route and
    ''' dates from the source; DoDate and Created are decoded with DateTime.FromBinary. For an
    ''' appointment already stored, only ExtraWork is refreshed, and any non-zero source value means
    ''' True. The object is handed back through a before the commit, so the caller receives it even
    ''' if the commit throws.
    ''' </summary>
    Private Sub AddOrUpdateAppointment(uow As UnitOfWork, app As Data.UltraMobile.Model.Appointment, cust As Data.PersistentObjects.Model.Customer, ByRef a As Data.PersistentObjects.Model.Appointment)
        Try
            Dim d As Data.PersistentObjects.Model.Appointment = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Appointment)(app.OID)
            If object.Equals(d, Nothing) Then
                d = New Data.PersistentObjects.Model.Appointment(uow)
                With d
                    .OID = app.OID
                    ' The lookup by OID finds the customer only because AddOrUpdateCustomer
                    ' committed it before this call.
                    .Customer = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Customer)(app.Customer.OID)
                    .DoDate = DateTime.FromBinary(app.DoDate)
                    ' New Guid throws for a route string that is Nothing or malformed. The Catch
                    ' below then reports the error, and nothing is saved.
                    .Route = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Route)(New Guid(app.Route))
                    .Created = DateTime.FromBinary(app.Created)
                    .Description = app.Description
                    .ExtraWork = Not app.ExtraWork = 0
                End With
            Else
                With d
                    .ExtraWork = Not app.ExtraWork = 0
                End With
            End If
            a = d
            If uow.GetObjectsToSave.Count > 0 Then
                uow.CommitChanges()
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Appointment, ImportHelper.Status.Error, DateTime.FromBinary(app.DoDate), a.Customer.LastName, "Ενημερώθηκε"))
                RaiseEvent OnAppUpdated(app)
            End If
        Catch ex As Exception
            uow.DropChanges()
            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Appointment, ImportHelper.Status.Error, DateTime.FromBinary(app.DoDate), app.Customer.LastName, ex.Message))
            RaiseEvent OnError(app, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Finds or creates the receipt for a source appointment, refreshes its fields from the source,
    ''' and links it to the persistent appointment with an AppDocs row when not yet linked. The
    ''' document type comes from the first DocuTypeMatch whose Owner equals the receipt type's full
    ''' name. If no such match exists, r1 is Nothing, the first .TYPE assignment throws, and the
    ''' Catch writes an error row.
    ''' </summary>
    Private Sub AddOrUpdateReceipt(uow As UnitOfWork, map As Data.UltraMobile.Model.Appointment, cust As Data.PersistentObjects.Model.Customer, app As Data.PersistentObjects.Model.Appointment, ByRef r As Data.PersistentObjects.Model.Receipt)
        Try
            Dim dtypeRelated As String = "NortaVan.Data.PersistentObjects.Model.Receipt"
            Dim r1 As NortaVan.Data.PersistentObjects.Model.DocuTypeMatch =
                uow.Query(Of Data.PersistentObjects.Model.DocumentType).SelectMany(Function(x) x.DocuTypeMatches.Where(Function(y) y.Owner = dtypeRelated)).FirstOrDefault
            ' An existing AppDocs link on the persistent appointment takes priority over the
            ' receipt id carried by the source.
            Dim appDoc As Data.PersistentObjects.Model.AppDocs = app.Documents.Where(Function(x) x.Type.Related = dtypeRelated).FirstOrDefault
            Dim receipt As Data.PersistentObjects.Model.Receipt = Nothing
            If Not object.Equals(appDoc, Nothing) Then
                receipt = appDoc.Document
            Else
                ' Without a link, the source receipt id is used as the key, or the appointment's
                ' own OID when that id is the empty Guid string. Example: an appointment with OID
                ' X and no receipt id is looked up, and later created, as receipt X.
                Select Case map.Receipt = System.Guid.Empty.ToString
                    Case True
                        receipt = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Receipt)(map.OID)
                    Case Else
                        receipt = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Receipt)(New Guid(map.Receipt))
                End Select
            End If
            If object.Equals(receipt, Nothing) Then
                ' A new receipt gets the same key the lookup used, so a later run finds the
                ' receipt created here.
                If New Guid(map.Receipt) = System.Guid.Empty Then
                    receipt = New Data.PersistentObjects.Model.Receipt(uow, New Guid(map.OID.ToString), cust)
                Else
                    receipt = New Data.PersistentObjects.Model.Receipt(uow, New Guid(map.Receipt), cust)
                End If
                With receipt
                    ' A new receipt takes its date from the persistent appointment, while an
                    ' existing one takes it from the source DoDate. Only a new receipt falls back
                    ' to the empty-Guid price list when the source has none.
                    .PUBLISHED = app.DoDate
                    .TYPE = r1.DocumentType
                    ' Serie, DeliveryAddress and Truck are applied only when the source string is
                    ' not Nothing. An empty string still reaches New Guid and throws.
                    If Not object.Equals(map.Serie, Nothing) Then .SERIE = uow.GetObjectByKey(Of Data.PersistentObjects.Model.DocumentSerie)(New Guid(map.Serie))
                    If Not object.Equals(map.Pricelist, Nothing) Then
                        .Pricelist = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Pricelist)(New Guid(map.Pricelist))
                    Else
                        .Pricelist = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Pricelist)(Guid.Empty)
                    End If
                    .NUMBER = map.Number
                    .ADVANCE = map.Advance
                    If Not object.Equals(map.DeliveryAddress, Nothing) Then .DeliveryAddress = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Address)(New Guid(map.DeliveryAddress))
                    .MonthOfDelivery = map.Month
                    .Discount = map.Discount
                    .UltraSummaries = map.CarpetSums
                    ' Both branches mark the receipt printed with no print time and copy the tax
                    ' status from the receipt's ACCEPTER. If ACCEPTER is Nothing at this point,
                    ' reading it throws.
                    .PRINTED = True
                    .PrintTime = Nothing
                    .MonthOfDelivery = map.Month
                    .TaxStatus = .ACCEPTER.TaxStatus
                    If Not object.Equals(map.Truck, Nothing) Then .Truck = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Truck)(New Guid(map.Truck))
                End With
            Else
                With receipt
                    .PUBLISHED = DateTime.FromBinary(map.DoDate)
                    .TYPE = r1.DocumentType
                    If Not object.Equals(map.Serie, Nothing) Then .SERIE = uow.GetObjectByKey(Of Data.PersistentObjects.Model.DocumentSerie)(New Guid(map.Serie))
                    If Not object.Equals(map.Pricelist, Nothing) Then .Pricelist = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Pricelist)(New Guid(map.Pricelist))
                    .NUMBER = map.Number
                    .ADVANCE = map.Advance
                    If Not object.Equals(map.DeliveryAddress, Nothing) Then .DeliveryAddress = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Address)(New Guid(map.DeliveryAddress))
                    .MonthOfDelivery = map.Month
                    .Discount = map.Discount
                    .UltraSummaries = map.CarpetSums
                    .PRINTED = True
                    .PrintTime = Nothing
                    .MonthOfDelivery = map.Month
                    .TaxStatus = .ACCEPTER.TaxStatus
                    If Not object.Equals(map.Truck, Nothing) Then .Truck = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Truck)(New Guid(map.Truck))
                End With
            End If
            If object.Equals(appDoc, Nothing) Then
                ' The AppType is queried through the appointment's own Session, while the AppDocs
                ' row is created in uow.
                Dim apptype As Data.PersistentObjects.Model.AppType = (From t In New XPQuery(Of Data.PersistentObjects.Model.AppType)(app.Session) Where t.Related = dtypeRelated).FirstOrDefault
                appDoc = New Data.PersistentObjects.Model.AppDocs(uow, app, apptype, receipt)
            End If
            ' r is assigned before the commit, so the caller gets the receipt even if the commit
            ' throws. If an earlier step throws, r keeps the value it came in with.
            r = receipt
            If uow.GetObjectsToSave.Count > 0 Then
                uow.CommitChanges()
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Receipt, ImportHelper.Status.Info, DateTime.FromBinary(map.DoDate), map.Customer.LastName, $"Το παραστατικο ενημερώθηκε"))
                RaiseEvent OnReceiptUpdated(map)
            End If
        Catch ex As Exception
            uow.DropChanges()
            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Customer, ImportHelper.Status.Error, DateTime.FromBinary(map.DoDate), map.Customer.LastName, "Σφάλμα ενημέρωσης παραστατικού"))
            RaiseEvent OnError(map, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates or updates the persistent item keyed by the incoming's numeric code, then makes sure
    ''' it has one task line per requested service, priced from the given price list. When the item
    ''' is invoiced or an exception occurs, Carpet is never assigned and keeps the caller's value.
    ''' On success Carpet receives the item, whether or not anything was saved.
    ''' </summary>
    Private Sub AddOrUpdateCarpet(uow As UnitOfWork, c As Data.UltraMobile.Model.Incoming, ByRef Carpet As Data.PersistentObjects.Model.Carpet, Optional price As Guid = Nothing)
        Dim doNotAdd As Boolean = True
        Try
            Dim m As Data.PersistentObjects.Model.Carpet = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Carpet)(c.Carpet, True)
            If Not object.Equals(m, Nothing) Then
                'Αν Το ειδος είναι τιμολογημένο επιστροφή
                Dim IsInvoiced As Boolean = uow.Query(Of Data.PersistentObjects.Model.Outgoing).Count(Function(x) x.Carpet.OID = m.OID AndAlso x.Delivery.PRINTED = True) > 0
                If IsInvoiced = True Then
                    results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Το ειδος {c.Carpet} είναι τιμολογημένο. Δεν μπορεί να τροποποιηθεί."))
                    RaiseEvent OnSuccess(Me)
                    Exit Sub
                End If
            End If

            ' A missing category, quality, color or size gets an error row and is replaced by the
            ' record stored under the empty Guid.
            Dim cat = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Categorie)(c.Category)
            Dim qlt = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Quality)(c.Quality)
            Dim clr = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Color)(c.Color)
            Dim sze = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Size)(c.Size)

            If object.Equals(cat, Nothing) Then
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Δεν βρέθηκε η κατηγορία για το είδος {c.Carpet} "))
                RaiseEvent OnSuccess(Me)
                cat = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Categorie)(Guid.Empty)
            End If
            If object.Equals(qlt, Nothing) Then
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Δεν βρέθηκε η ποιότητα για το είδος {c.Carpet} "))
                RaiseEvent OnSuccess(Me)
                qlt = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Quality)(Guid.Empty)
            End If
            If object.Equals(clr, Nothing) Then
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Δεν βρέθηκε το χρώμα για το είδος {c.Carpet} "))
                RaiseEvent OnSuccess(Me)
                clr = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Color)(Guid.Empty)
            End If
            If object.Equals(sze, Nothing) Then
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Δεν βρέθηκε το μέγεθος για το είδος {c.Carpet} "))
                RaiseEvent OnSuccess(Me)
                sze = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Size)(Guid.Empty)
            End If

            ' A new item copies every attribute, and its Created date is the appointment's day.
            If object.Equals(m, Nothing) Then
                m = New Data.PersistentObjects.Model.Carpet(uow, c.Carpet)
                With m

                    .Categorie = cat
                    .Quality = qlt
                    .Color = clr
                    .Colors = c.Colors
                    .Size = sze
                    .UltraRemarks = $"{c.CarpetRemarks}"
                    .Created = DateTime.FromBinary(c.Appointment.DoDate)
                    .Remark1 = $"{c.Remarks}"

                End With
            Else
                ' For an existing item the source only fills gaps. A reference is replaced only
                ' while it still points to the empty-Guid record, and text only while it is
                ' Nothing, so values edited in the database are kept. A reference that is Nothing
                ' makes .OID throw, which ends in the general Catch.
                With m
                    If .Categorie.OID = Guid.Empty AndAlso Not c.Category = .Categorie.OID Then .Categorie = cat
                    If .Quality.OID = Guid.Empty AndAlso Not c.Quality = .Quality.OID Then .Quality = qlt
                    If .Color.OID = Guid.Empty AndAlso Not c.Color = .Color.OID Then .Color = clr
                    If object.Equals(.Colors, Nothing) AndAlso Not c.Colors = .Colors Then .Colors = c.Colors

                    If .Size.OID = Guid.Empty AndAlso Not c.Size = .Size.OID Then .Size = sze
                    If object.Equals(.UltraRemarks, Nothing) AndAlso Not c.CarpetRemarks = .UltraRemarks Then .UltraRemarks = c.CarpetRemarks

                    If object.Equals(.Remark1, Nothing) AndAlso Not c.Remarks = .Remark1 Then
                        .Remark1 = c.Remarks
                    End If
                End With
            End If

            Dim k As Data.PersistentObjects.Model.Carpet = m
            ' Safekeeping is recomputed on every run, for existing items too, and a change is
            ' reported before the commit below.
            Dim Keeping As Boolean = IsKeeping(c.Appointment.Keeping, c.Keeping)
            If Not k.SafeKeeping = Keeping Then
                k.SafeKeeping = Keeping
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Η φύλαξη τροποποιήθηκε για είδος με κωδικό {c.Carpet} "))
                RaiseEvent OnCarpetUpdated(c)
            End If

            ' The service list starts with the incoming's own service when it is set. Otherwise it
            ' uses the appointment's main service, or the configured default Service when the main
            ' service is missing or empty.
            Dim ServicesFromRepairs As New List(Of Guid)
            Select Case c.Service = Guid.Empty
                Case False : ServicesFromRepairs.Add(c.Service)
                Case True
                    If doNotAdd = True Then
                        If object.Equals(c.Appointment.MainService, Nothing) OrElse New Guid(c.Appointment.MainService) = Guid.Empty Then
                            Dim ser As Data.PersistentObjects.Model.Service = Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "Service")
                            ServicesFromRepairs.Add(ser.OID)
                        Else
                            ServicesFromRepairs.Add(New Guid(c.Appointment.MainService))
                        End If
                    End If
            End Select

            ' Repairs holds comma-separated Guids, and entries that do not parse are dropped.
            ' Example: "g1,abc,g2", with g1 and g2 valid Guids, adds both and ignores "abc".
            If Not object.Equals(c.Repairs, Nothing) Then
                Dim Repairs() As String = c.Repairs.Split(","c)
                For Each repair In Repairs
                    Dim repairGuid As Object = Nothing
                    If Guid.TryParse(repair, repairGuid) Then
                        ServicesFromRepairs.Add(repairGuid)
                    End If
                Next
            End If
            ' An omitted price is Guid.Empty, because Nothing for a structure parameter is its
            ' default value.
            Dim Pl As Data.PersistentObjects.Model.Pricelist = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Pricelist)(price)
            For Each xsv In ServicesFromRepairs.Except(m.CarpetDetails.Where(Function(ss) Not object.Equals(ss.Service, Nothing)).Select(Function(x) x.Service.OID))

            Next

            ' Adds a task only for services the item does not have yet. Each new task joins
            ' CarpetDetails before the next pass, so a Guid repeated in the list is found on its
            ' second pass and is not added twice.
            For Each s As Guid In ServicesFromRepairs
                Dim ml As Data.PersistentObjects.Model.Task = m.CarpetDetails.Where(Function(x) Not object.Equals(x.Service, Nothing) AndAlso x.Service.OID = s).FirstOrDefault
                If object.Equals(ml, Nothing) Then
                    Dim serv As Data.PersistentObjects.Model.Service = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Service)(s)
                    If object.Equals(serv, Nothing) Then
                        serv = uow.GetObjectByKey(Of Data.PersistentObjects.Model.Service)(Guid.Empty)
                        results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Δεν βρέθηκε η εργασία για το είδος {c.Carpet} "))
                        RaiseEvent OnSuccess(Me)
                    End If
                    'Δημιουργεί μία γραμμή εργασίας για κάθε Service που υπάρχει στα επαναλαμβανόμενα αντικείμενα
                    ml = New Data.PersistentObjects.Model.Task(uow, m, serv)
                    With ml
                        ' The unit is the first name in the service's AllowedUnits, parsed as a
                        ' Units member; for example, "Piece,Square" gives Units.Piece. An empty
                        ' list, or one made only of commas, falls back to a unit chosen by service
                        ' type, with main services taking the category's MainServiceUnit. A name
                        ' that is not a Units member makes Enum.Parse throw.
                        Dim resultUnits As String() = ml.Service.AllowedUnits.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
                        Select Case resultUnits.Count
                            Case 0
                                Select Case ml.Service.ServiceType
                                    Case ServiceTypes.ItemRepair : .Unit = Units.Square
                                    Case ServiceTypes.Main : .Unit = m.Categorie.MainServiceUnit
                                    Case ServiceTypes.PileCleaning : .Unit = Units.Square
                                    Case ServiceTypes.Reject : .Unit = Units.Piece
                                    Case ServiceTypes.ServiceLine : .Unit = Units.Square
                                    Case Else : .Unit = Units.Square
                                End Select
                            Case Else : .Unit = CShort([Enum].Parse(GetType(Units), resultUnits(0)))
                        End Select
                    End With

                    ' The calculation runs after the task is attached to the item, using the price
                    ' list resolved above.
                    Dim sc As New ServiceInfos(ml, Pl)
                    m.CarpetDetails.Add(ml)
                    sc.Calculate(False, ServiceInfos.UpdateOption.All, Pl, False)

                End If
            Next
            ' One commit covers the item, its safekeeping change and all new tasks.
            If uow.GetObjectsToSave.Count > 0 Then
                uow.CommitChanges()
                Carpet = m
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Το ειδος με κωδικό {c.Carpet} ενημερώθηκε"))
                RaiseEvent OnCarpetUpdated(c)
            Else
                Carpet = m
                results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.info, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"Το ειδος με κωδικό {c.Carpet} είναι ενημερωμένο"))
            End If
        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            uow.DropChanges()
            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"{c.Carpet} {"Δεν είναι δυνατή η καταχώρηση ίδιας εργασίας"} "))
            RaiseEvent OnError(c, ex)
        Catch ex As Exception
            uow.DropChanges()
            results.Add(New ImportHelper.ResultRow(ImportHelper.Source.Carpet, ImportHelper.Status.Error, DateTime.FromBinary(c.Appointment.DoDate), c.Appointment.Customer.LastName, $"{c.Carpet} {ex.Message} "))
            RaiseEvent OnError(c, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Decides safekeeping from the appointment code ak and the item code cc. With ak 0, only cc 1
    ''' gives True; with ak 1, both cc -1 and cc 1 give True; cc 0 gives False in either case. Any
    ''' other combination ends without a Return and yields Boolean's default, False. Example: ak 1
    ''' with cc -1 returns True, while ak 0 with cc -1 returns False.
    ''' </summary>
    Private Function IsKeeping(ak As Int32, cc As Int32) As Boolean
        Select Case ak
            Case 0 'κανονικός κωδικός
                Select Case cc
                    Case -1 : Return False 'εξαρτήματα
                    Case 0 : Return False 'ανάλογα
                    Case 1 : Return True 'ντουλάπα
                End Select
            Case 1 'κωδικός ντουλάπας
                Select Case cc
                    Case -1 : Return True 'εξαρτήματα
                    Case 0 : Return False 'ανάλογα
                    Case 1 : Return True 'ντουλάπα    
                End Select
        End Select
    End Function
    Public Class ImportOrderEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub ImportOrderEventHandler(sender As Object, e As ImportOrderEventArgs)

End Class

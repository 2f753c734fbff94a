' Main window of a DevExpress WindowsUI application that polls PLC stations through a late-bound
' COM server and stores each scanned carpet as a persistent ScannedCarpet record. Connect opens
' the project file, connects the server and starts RefreshTimer. On each tick the code walks every
' configured station. When a station's busy register is set, it reads the station's registers,
' builds a numeric key, then creates or updates the record in Helper.Session. It then acknowledges
' the station, adds the record to the shared Helper.Carpets collection behind the production grid,
' and can print a packing label. The form also minimizes to the tray, asks for confirmation on
' exit, and emulates a station on Ctrl+N.
Imports DevExpress.XtraBars.ToastNotifications
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects

Public Class FrmMain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Late-bound COM object created in Connect. Every getitem/setitem in the timer tick and in the
    ''' Ctrl+N emulation goes through it, so Connect must run before the timer ticks.
    ''' </summary>
    Protected Friend server As Object

    ''' <summary>
    ''' Key of the last record that was newly created and saved; it is set only after a successful
    ''' Save in the create branch.
    ''' </summary>
    Dim lastCarpetId As Long
    ''' <summary>
    ''' Set True while one station's registers are being read. The Finally of each loop pass resets
    ''' it, so it only guards within a single station's pass.
    ''' </summary>
    Dim lastCarpetChecked As Boolean
    Private _lstChannels As List(Of String)
    ''' <summary>
    ''' Register names passed with a station path to getitem/setitem. rgBusy is read as a Boolean to
    ''' detect a waiting record and written back as 0 once the record is handled.
    ''' </summary>
    Private Const rgCounter As String = "R1047"
    Private Const rgBusy As String = "M1020"
    ''' <summary>
    ''' Public and loaded from settings rather than a constant, so this register name can differ per
    ''' installation; rgPELATIS and rgETOS below follow the same pattern.
    ''' </summary>
    Public rgXALI As String = My.Settings.reg_code
    Private Const rgWidth As String = "R1"
    Private Const rgLength As String = "R2"
    Private Const rgDimension As String = "R3"
    Private Const rgCategory As String = "R4"
    Private Const rgUser As String = "R5"
    Private Const rgRemark As String = "R6"
    Public rgPELATIS As String = My.Settings.reg_collaborator
    Private Const rgEPEXER As String = "R9"
    Private Const rgFILAKSI As String = "R10"
    Private Const rgEM As String = "R13"
    Private Const rgSEC_XALIOY As String = "R14"
    Private Const rgSEC_FAST As String = "R15"
    Private Const rgSEC_LEKE As String = "R16"
    Private Const rgARITH_LEKE As String = "R17"
    Private Const rgSEC_EP As String = "R18"
    Private Const rgNAYLON As String = "R19"
    Private Const rgDimosia As String = "R20"
    Public rgETOS As String = My.Settings.reg_year
    Private Const rgMAN_KROYSIS As String = "R22"
    Private Const rgKROYSIS As String = "R23"
    Private Const rgMAN_PROEK As String = "R24"
    Private Const rgPROEK As String = "R25"
    Private Const rgPICKER As String = "DR11"

    ''' <summary>
    ''' Built once from the comma-separated Channels setting. For example, "1, 3" gives
    ''' "Channel1.Station0.Group0" and "Channel3.Station0.Group0". A station's position in this list
    ''' plus one becomes the record's Channel, which GetPrinter uses, so list order decides the
    ''' printer.
    ''' </summary>
    Private ReadOnly Property lstChannels As List(Of String)
        Get
            If Object.Equals(_lstChannels, Nothing) Then
                _lstChannels = My.Settings.Channels.Split(","c).Select(Function(o) $"Channel{o.Trim()}.Station0.Group0").ToList
            End If
            Return _lstChannels
        End Get

    End Property

    Private WithEvents _FlyMessage As oFlyoutMessage

    ''' <summary>
    ''' Created on first use and shared by every error path, so the error messages all appear in one
    ''' flyout instance anchored to this form.
    ''' </summary>
    Public ReadOnly Property FlyMessage() As oFlyoutMessage
        Get
            If Object.Equals(_FlyMessage, Nothing) Then
                _FlyMessage = New oFlyoutMessage(Me, oFlyoutMessage.Kind.Localized, 0.9, True)
            End If
            Return _FlyMessage
        End Get
    End Property

    Private ReadOnly Property currentView As Control
        Get
            Return DocManager.View.ActiveDocument.Control
        End Get
    End Property

#Region " Constuctor "

    ''' <summary>
    ''' The Yes and No results of these two commands are the values OnClosing checks to allow or
    ''' cancel the close.
    ''' </summary>
    Private Function CreateCloseFlyout() As FlyoutAction
        Dim closeFlyout As New FlyoutAction With {
            .Caption = "Επιβεβαίωση εξόδου",
            .Description = "Θέλετε να τερματίσετε την εφαρμογή ?"}
        closeFlyout.Commands.Add(New FlyoutCommand With {
                                .Result = DialogResult.Yes,
                                .Text = "Ναί"})
        closeFlyout.Commands.Add(New FlyoutCommand With {
                                .Result = DialogResult.No,
                                .Text = "Οχι"})
        Return closeFlyout
    End Function


    ''' <summary>
    ''' The skin actions and the minimize action are added to the container actions of the WindowsUI
    ''' view. The font is set from the UI_FontName and UI_FontSize settings as the DevExpress
    ''' default appearance font.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        WindowsView.ContentContainerActions.Add(New MinimizeApplication(Me))

        DevExpress.Utils.AppearanceObject.DefaultFont = New Font(My.Settings.UI_FontName, My.Settings.UI_FontSize)

        WindowsView.ContentContainerActions.Add(New SetSkinAction("Metropolis Dark", "Σκούρο"))
        WindowsView.ContentContainerActions.Add(New SetSkinAction("Metropolis", "Ανοιχτό"))

        ' Restores the persisted AutoLabel choice into the first production page button, so the
        ' check state matches what the Timer_Tick printing test reads.
        ProductionPage.Buttons.Item(0).Properties.Checked = My.Settings.AutoLabel

    End Sub

#End Region

#Region " Methods "


    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Registers the assembly that holds the data model so DevExpress deserialization accepts
        ' types from it.
        DevExpress.Utils.DeserializationSettings.RegisterTrustedAssembly(GetType(NortaVan.Data.PersistentObjects.Model.ScannedCarpet).Assembly)

    End Sub
#End Region

#Region " Backstage View Navigation "
    ''' <summary>
    ''' Minimizing hides the form and shows the tray icon with a balloon tip. NotifyIcon_DoubleClick
    ''' reverses this.
    ''' </summary>
    Private Sub FrmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            TrayIcon.Visible = True
            Me.Hide()
            TrayIcon.BalloonTipText = "Η εφαρμογή εξακολουθεί να λειτουργεί στο παρασκήνιο"
            TrayIcon.ShowBalloonTip(500)
        End If
    End Sub
    ''' <summary>
    ''' The base handler runs first, then the flyout result decides e.Cancel.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
        ' The flyout is looked up by the name "Exit". It is built only on the first close attempt
        ' and kept in ContentContainers, so later attempts reuse it.
        Dim closeFlyout As Flyout = CType(WindowsView.ContentContainers("Exit"), Flyout)
        If (closeFlyout Is Nothing) Then
            Dim action As FlyoutAction = CreateCloseFlyout()
            closeFlyout = New Flyout(components) With {
                    .Name = "Exit"}
            WindowsView.ContentContainers.Add(closeFlyout)
            closeFlyout.Action = action
        End If
        Dim dr As DialogResult = WindowsView.ShowFlyoutDialog(closeFlyout)
        ' Only Cancel and No stop the close and Yes allows it. Any other result leaves e.Cancel as
        ' the base handler left it.
        Select Case dr
            Case DialogResult.Cancel, DialogResult.No
                e.Cancel = True
            Case DialogResult.Yes
                e.Cancel = False
        End Select
    End Sub

    ''' <summary>
    ''' Runs when a view control is shown. For the production control it binds the grid to the
    ''' shared Helper.Carpets collection, which Timer_Tick appends to, and selects today's item.
    ''' Load errors are shown in the flyout instead of being thrown.
    ''' </summary>
    Private Sub OnDeferredControlLoaded(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DeferredControlLoadEventArgs) _
        Handles WindowsView.ControlShown
        If TypeOf e.Control Is uc_Production Then
            Try
                Dim ct As uc_Production = CType(e.Control, uc_Production)
                ct.MainGrid.DataSource = Helper.Carpets
                ct.ItemBar.SelectedItem = ct.TodayItem
                ct.UpdateTodayTile()
                ct = Nothing
            Catch ex As Exception
                FlyMessage.Assign(MessageBoxIcon.Error, "Φόρτωση δεδομένων", ex.Message, DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Controls are created lazily, only when the view first asks for a document's control, keyed
    ''' by the document's ControlName. An unknown name leaves e.Control unset.
    ''' </summary>
    Private Sub OnContentContainerQueryControl(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles WindowsView.QueryControl
        Select Case e.Document.ControlName
            Case "uc_Production"
                e.Control = New uc_Production
            Case "uc_Connect"
                e.Control = New uc_Connect
            Case "uc_Config"
                e.Control = New uc_Config
        End Select
    End Sub

    ''' <summary>
    ''' Restores the form maximized, which also enables MinimizeApplication, since that action is
    ''' enabled only in the maximized state.
    ''' </summary>
    Private Sub NotifyIcon_DoubleClick(sender As Object, e As EventArgs) Handles TrayIcon.DoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
        TrayIcon.Visible = False
    End Sub

    Public Sub Connect()
        Try
            ' The server object is created before the file check, so it exists even when the
            ' method exits early on a missing file.
            server = CreateObject("FaconSvr.FaconServer")
            If Not IO.File.Exists(My.Settings.FaconFile) Then
                FlyMessage.Assign(MessageBoxIcon.Error, "Ελεγχος ύπαρξης αρχείου ρυθμίσεων", "Το αρχείο ρυθμίσεων δεν βρέθηκε ", DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
                Exit Sub
            End If
            ' The project file must be opened before connect, and the timer starts only after both
            ' calls succeed. A failure in either shows the exception message and leaves the timer
            ' untouched.
            server.openproject(My.Settings.FaconFile)
            server.connect()
            ChangeTimer()
        Catch ex As Exception
            FlyMessage.Assign(MessageBoxIcon.Error, "Εκκίνηση εφαρμογής", ex.Message, DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
        End Try
    End Sub

    ''' <summary>
    ''' Stop, set and Start restart the countdown from a full 500 ms. Calling this again resets the
    ''' timer rather than adding a second one.
    ''' </summary>
    Protected Friend Sub ChangeTimer()
        Try
            Me.Cursor = Cursors.WaitCursor
            RefreshTimer.Stop()
            RefreshTimer.Interval = 500
            RefreshTimer.Start()
        Catch ex As Exception
            FlyMessage.Assign(MessageBoxIcon.Error, "Εκκίνηση χρονομέτρου", ex.Message, DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Polls each station in lstChannels order. Each station has its own Try, so an exception on
    ''' one station is reported and the loop moves on to the next.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        Dim channelNo As Integer

        For Each Station As String In lstChannels
            Try
                Dim Busy As Boolean = server.getitem(Station, rgBusy)
                ' Nothing assigned to a Long is 0; the key is only computed later, inside the busy
                ' branch.
                Dim carpetId As Long = Nothing
                Dim lst As New List(Of DataInput)
                ' A record is handled only when the station reports busy. The flag check keeps one
                ' station's pass from being entered twice.
                If Busy AndAlso Not lastCarpetChecked Then
                    ' A string snapshot of a few registers; the one-item list is shown in
                    ' HtmlPanel after the record is stored.
                    Dim inputData As New DataInput
                    inputData.CarpetCode = server.getitem(Station, rgXALI)
                    inputData.ReadingR1 = server.getitem(Station, rgWidth)
                    inputData.ReadingR2 = server.getitem(Station, rgLength)
                    inputData.ReadingR4 = server.getitem(Station, rgCategory)
                    inputData.ReadingR6 = server.getitem(Station, rgRemark)
                    inputData.CollaboratorReading = server.getitem(Station, rgPELATIS)
                    inputData.YearReading = server.getitem(Station, rgETOS)
                    lst.Add(inputData)
                    lastCarpetChecked = True

                    Dim catcode As Short = server.getitem(Station, rgETOS)
                    Dim devicecode As Short = server.getitem(Station, rgPELATIS)
                    channelNo = server.getitem(Station, rgXALI)
                    ' A zero value ends the whole tick, not just this station: later stations are
                    ' skipped until the next tick. The outer Finally still resets
                    ' lastCarpetChecked, but no acknowledgement is written.
                    If channelNo = 0 Then
                        FlyMessage.Assign(MessageBoxIcon.Error, "Τροποποίηση είδους", "Το είδος με κωδικό ΜΗΔΕΝ δεν θα καταχωρηθεί", DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
                        Exit Sub
                    End If
                    ' The key is the three values as fixed-width digits joined together. For
                    ' example, 21, 7 and 345 give "0021" & "007" & "00345" = "002100700345", which
                    ' CLng turns into 2100700345. Each part keeps its own digit range, so
                    ' different stations and codes give different keys.
                    carpetId = CLng($"{catcode.ToString("0000")}{devicecode.ToString("000")}{channelNo.ToString("00000")}")
                    ' The True argument makes XPO read from the database rather than rely only on
                    ' the session cache. Nothing here means no record with this key exists yet.
                    Dim LstCarpet As Data.PersistentObjects.Model.ScannedCarpet = Helper.Session.GetObjectByKey(Of Data.PersistentObjects.Model.ScannedCarpet)(carpetId, True)
                    If LstCarpet Is Nothing Then
                        Try
                            LstCarpet = New Data.PersistentObjects.Model.ScannedCarpet(Helper.Session)
                            With LstCarpet
                                .OID = carpetId
                                .InputUnit = NortaVan.Core.General.InputUnit.Packed
                                .InputMethod = NortaVan.Core.General.InputMethod.PLC
                                .Length = server.getitem(Station, rgWidth)
                                .Width = server.getitem(Station, rgLength)
                                .Ergasia = server.getitem(Station, rgEPEXER)
                                ' The register value is mapped through JoinF, so 0 stores True and
                                ' 1 stores False.
                                .Filaksi = JoinF(server.getitem(Station, rgFILAKSI))
                                ' With SuppressCategory on, the category register is not read, and
                                ' both UltraCategory and Categorie keep their defaults.
                                If Not My.Settings.SuppressCategory Then
                                    .UltraCategory = server.getitem(Station, rgCategory)
                                End If
                                .UltraUser = server.getitem(Station, rgUser)
                                .UltraRemark = server.getitem(Station, rgRemark)
                                .UltraCustomer = CStr(CInt(server.getitem(Station, rgPELATIS)))
                                .Em = server.getitem(Station, rgEM)
                                .SecXaliou = server.getitem(Station, rgSEC_XALIOY)
                                .SecFast = server.getitem(Station, rgSEC_FAST)
                                .SecLeke = server.getitem(Station, rgSEC_LEKE)
                                .ArithmosLeke = server.getitem(Station, rgARITH_LEKE)
                                .SecEpexergasias = server.getitem(Station, rgSEC_EP)
                                .SecNaylon = server.getitem(Station, rgNAYLON)
                                .EidosKrosi = server.getitem(Station, rgKROYSIS)
                                .MetraKrosi = server.getitem(Station, rgMAN_KROYSIS)
                                .EidosReli = server.getitem(Station, rgPROEK)
                                .MetraReli = server.getitem(Station, rgMAN_PROEK)
                                ' Resolved from the Ergasia value just read. LoadService falls
                                ' back to the Service with key Guid.Empty when no PlcCode matches.
                                .MainService = LoadService(.Ergasia)
                                .Keep = .Filaksi
                                ' The other service, border, quality and size references are all
                                ' set to the objects stored under Guid.Empty, and the same happens
                                ' in the update branch.
                                .OtherServices = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                .TopBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                .BottomBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                .LeftBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                .RightBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                If Not My.Settings.SuppressCategory Then
                                    .Categorie = LoadCategorie(.UltraCategory)
                                End If
                                .Quality = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Quality), Guid.Empty), Data.PersistentObjects.Model.Quality)
                                .Size = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Size), Guid.Empty), Data.PersistentObjects.Model.Size)
                                .Packed = Date.Now
                                ' One-based position of this station in lstChannels, which is what
                                ' GetPrinter maps to a printer.
                                .Channel = lstChannels.IndexOf(Station) + 1
                                ' Created copies Packed, so both timestamps are identical for a
                                ' new record.
                                .Created = .Packed
                                .Save()
                            End With
                            lastCarpetId = carpetId
                        Catch xx As Exception
                            FlyMessage.Assign(MessageBoxIcon.Error, "Καταχώρηση νέου είδους", xx.Message, DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
                        Finally
                            ' Runs whether the save succeeded or failed. It writes 1 to M1021,
                            ' waits one second and clears the busy register, so the station is
                            ' released either way.
                            server.setitem(Station, "M1021", CInt(1))
                            Threading.Thread.Sleep(1000)
                            server.setitem(Station, rgBusy, CInt(0))
                        End Try
                    Else
                        Try
                            With LstCarpet
                                ' The update is skipped unless at least one of these registers, or
                                ' the station's channel, differs from the stored values. Or
                                ' evaluates every comparison, so all of these registers are read
                                ' each time.
                                Dim checkgroupcategory As Boolean = .Length <> server.getitem(Station, rgWidth) _
                                                Or .Width <> server.getitem(Station, rgLength) _
                                                Or .UltraCategory <> server.getitem(Station, rgCategory) _
                                                Or .Ergasia <> server.getitem(Station, rgEPEXER) _
                                                Or .Filaksi <> JoinF(server.getitem(Station, rgFILAKSI)) _
                                                Or .UltraRemark <> server.getitem(Station, rgRemark) _
                                                Or .Channel <> lstChannels.IndexOf(Station) + 1
                                ' On a change, all fields are rewritten from the registers and
                                ' both Updated and Packed are stamped with the current time.
                                ' Created is left as it was.
                                If checkgroupcategory Then
                                    .Length = server.getitem(Station, rgWidth)
                                    .Width = server.getitem(Station, rgLength)
                                    If Not My.Settings.SuppressCategory Then
                                        .UltraCategory = server.getitem(Station, rgCategory)
                                    End If
                                    .Ergasia = server.getitem(Station, rgEPEXER)
                                    .Filaksi = JoinF(server.getitem(Station, rgFILAKSI))
                                    .UltraUser = server.getitem(Station, rgUser)
                                    .UltraRemark = server.getitem(Station, rgRemark)
                                    .UltraCustomer = CStr(CInt(server.getitem(Station, rgPELATIS)))
                                    .Em = server.getitem(Station, rgEM)
                                    .SecXaliou = server.getitem(Station, rgSEC_XALIOY)
                                    .SecFast = server.getitem(Station, rgSEC_FAST)
                                    .SecLeke = server.getitem(Station, rgSEC_LEKE)
                                    .ArithmosLeke = server.getitem(Station, rgARITH_LEKE)
                                    .SecEpexergasias = server.getitem(Station, rgSEC_EP)
                                    .SecNaylon = server.getitem(Station, rgNAYLON)
                                    .EidosKrosi = server.getitem(Station, rgKROYSIS)
                                    .MetraKrosi = server.getitem(Station, rgMAN_KROYSIS)
                                    .EidosReli = server.getitem(Station, rgPROEK)
                                    .MetraReli = server.getitem(Station, rgMAN_PROEK)
                                    .InputMethod = NortaVan.Core.General.InputMethod.PLC
                                    .InputUnit = NortaVan.Core.General.InputUnit.Packed
                                    .OtherServices = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                    .TopBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                    .BottomBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                    .LeftBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                    .RightBorderService = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
                                    If Not My.Settings.SuppressCategory Then
                                        .Categorie = LoadCategorie(.UltraCategory)
                                    End If
                                    .Quality = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Quality), Guid.Empty), Data.PersistentObjects.Model.Quality)
                                    .Size = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Size), Guid.Empty), Data.PersistentObjects.Model.Size)
                                    .Channel = lstChannels.IndexOf(Station) + 1
                                    .Updated = Date.Now
                                    .Packed = Date.Now
                                    .Save()
                                End If
                            End With

                        Catch xx As Exception
                            FlyMessage.Assign(MessageBoxIcon.Error, "Τροποποίηση είδους", xx.Message, DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
                        Finally
                            ' The same acknowledgement as the create branch, so an existing record
                            ' also releases the station whether or not it changed.
                            server.setitem(Station, "M1021", CInt(1))
                            Threading.Thread.Sleep(1000)
                            server.setitem(Station, rgBusy, CInt(0))
                        End Try
                    End If
                    ' Helper.Carpets is the grid's data source, so the record appears in the
                    ' production view. The view itself is only refreshed when its control has
                    ' already been created by QueryControl.
                    Helper.Carpets.Add(LstCarpet)
                    If Not Object.Equals(ProductionDocument.Control, Nothing) Then
                        Dim tsk As uc_Production = CType(ProductionDocument.Control, uc_Production)
                        tsk.MainView.RefreshData()
                        tsk.UpdateTodayTile()
                        tsk = Nothing
                    End If
                    ' Shows the snapshot of this record's raw readings in the HTML panel.
                    HtmlPanel.DataContext = lst
                    HtmlPanel.Refresh()
                    lastCarpetChecked = False
                    ' A label is printed only when the record's collaborator and its category both
                    ' allow packing labels and the AutoLabel setting is on.
                    If Not Object.Equals(LstCarpet, Nothing) AndAlso LstCarpet.HRCollaborator.PrintPackingLabel AndAlso LstCarpet.Categorie.PrintPackingLabel Then
                        If My.Settings.AutoLabel Then
                            PrintLabel(LstCarpet)
                        End If
                    End If
                End If
            Catch ex As Exception
                FlyMessage.Assign(MessageBoxIcon.Error, "Λήψη δεδομένων από συσκευαστικό", ex.Message, DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
                lastCarpetChecked = False
            Finally
                lastCarpetChecked = False
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Looks up the printer for the carpet's channel and shows an error when there is none.
    ''' Otherwise it prints one label from the layout stored in the Label setting.
    ''' </summary>
    Public Sub PrintLabel(Row As Data.PersistentObjects.Model.ScannedCarpet)
        Dim LstCarpet As Data.PersistentObjects.Model.ScannedCarpet = Row
        Dim myprinter = GetPrinter(LstCarpet)

        If Object.Equals(myprinter, Nothing) Then
            FlyMessage.Assign(MessageBoxIcon.Error, "Εκτύπωση ετικέτας", "Δεν βρέθηκε ο εκτυπωτής", DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
        Else
            Dim Receipt As Data.PersistentObjects.Model.Receipt = New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.Incoming)(LstCarpet.Session).Where(Function(o) o.Carpet.OID = LstCarpet.OID).Select(Function(o) o.Receipt).FirstOrDefault
            Try
                Dim lstlabel As New List(Of KeyValuePair(Of Data.PersistentObjects.Model.ScannedCarpet, Data.PersistentObjects.Model.Incoming))
                ' The report's data source is a single pair: the carpet and its first Incoming
                ' record, matched by the carpet's OID. The Incoming part is Nothing when no such
                ' record exists.
                lstlabel.Add(New KeyValuePair(Of Data.PersistentObjects.Model.ScannedCarpet, Data.PersistentObjects.Model.Incoming)(LstCarpet, New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.Incoming)(LstCarpet.Session).Where(Function(inc) inc.Carpet.OID = LstCarpet.OID).Select(Function(inc) inc).FirstOrDefault))
                Dim Label As New DevExpress.XtraReports.UI.XtraReport
                With Label
                    .ShowPrintStatusDialog = False
                    .ShowPrintMarginsWarning = False
                    .LoadLayout(My.Settings.Label)
                    .DataSource = lstlabel
                    ' Status and margin dialogs are turned off before PrintAsync, so printing
                    ' produces no prompt for the operator.
                    .PrintAsync(myprinter)
                End With
            Catch xx As Exception
                FlyMessage.Assign(MessageBoxIcon.Error, "Εκτύπωση ετικέτας", xx.Message, DevExpress.Utils.Win.PopupToolWindowAnchor.TopLeft)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Channels 1 to 4 map to the four printer settings. Any other channel, or a Nothing carpet,
    ''' returns Nothing, which PrintLabel reports as a missing printer.
    ''' </summary>
    Private Function GetPrinter(ByVal carpet As Data.PersistentObjects.Model.ScannedCarpet) As String
        If Not Object.Equals(carpet, Nothing) Then
            Select Case carpet.Channel
                Case 1
                    Return My.Settings.Printer
                Case 2
                    Return My.Settings.Printer_2
                Case 3
                    Return My.Settings.Printer_3
                Case 4
                    Return My.Settings.Printer_4
                Case Else
                    Return Nothing
            End Select
        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' 0 maps to True and 1 maps to False. Any other value reaches End Function and returns the
    ''' Boolean default, False.
    ''' </summary>
    Private Function JoinF(ByVal value As Integer) As Boolean
        Select Case value
            Case 0
                Return True
            Case 1
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Starts from the Service stored under Guid.Empty and replaces it with the first Service whose
    ''' PlcCode matches. Query errors are swallowed, so the caller always gets the fallback at
    ''' worst.
    ''' </summary>
    Private Function LoadService(ByVal plcCode As Integer) As Data.PersistentObjects.Model.Service
        Dim service As Data.PersistentObjects.Model.Service = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), Guid.Empty), Data.PersistentObjects.Model.Service)
        Try
            ' Comparing an Integer with Nothing compares it with 0, so code 0 skips the lookup and
            ' keeps the fallback.
            If Not plcCode = Nothing Then
                Dim rsc As Data.PersistentObjects.Model.Service = New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.Service)(Helper.Session).Where(Function(s) s.PlcCode = plcCode).Select(Function(s) s).FirstOrDefault
                If Not Object.Equals(rsc, Nothing) Then
                    service = rsc
                End If
            End If
        Catch ex As Exception
        End Try
        Return service
    End Function

    ''' <summary>
    ''' Same fallback pattern as LoadService, but keyed on PLC_CODE and controlled by
    ''' SuppressCategory. When the setting is on, the Guid.Empty categorie is returned without a
    ''' query.
    ''' </summary>
    Private Function LoadCategorie(ByVal plcCode As Integer) As Data.PersistentObjects.Model.Categorie
        Dim categorie As Data.PersistentObjects.Model.Categorie = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Categorie), Guid.Empty), Data.PersistentObjects.Model.Categorie)
        Try
            Select Case My.Settings.SuppressCategory
                Case False
                    Dim rsc As Data.PersistentObjects.Model.Categorie = New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.Categorie)(Helper.Session).Where(Function(s) s.PLC_CODE = plcCode).Select(Function(s) s).FirstOrDefault
                    If Not Object.Equals(rsc, Nothing) Then
                        categorie = rsc
                    End If
                Case True
                    categorie = CType(Helper.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Categorie), Guid.Empty), Data.PersistentObjects.Model.Categorie)
            End Select
        Catch ex As Exception
        End Try
        Return categorie
    End Function


#End Region

    ''' <summary>
    ''' All properties are strings and are filled from late-bound register values, which is the
    ''' shape HtmlPanel binds to.
    ''' </summary>
    Public Class DataInput

        Public Property CarpetCode As String
        Public Property ReadingR1 As String
        Public Property ReadingR2 As String
        Public Property ReadingR4 As String
        Public Property ReadingR6 As String
        Public Property CollaboratorReading As String
        Public Property YearReading As String
    End Class

    ''' <summary>
    ''' A WindowsUI container action that minimizes the owner form, which FrmMain_Resize then turns
    ''' into a hide-to-tray.
    ''' </summary>
    <ActionGroup("Application", ActionType.Context, Index:=99, Order:=100)>
    Public NotInheritable Class MinimizeApplication
        Implements IContentContainerAction

        Public Sub New(ByVal form As Form)
            Me.ownerForm = form
        End Sub
        Private ownerForm As Form
        Private myimage As System.Drawing.Image = NortaVan.Core.Resources.Images.ButtonImages.Minimize
        Private mycaption As String = "Ελαχιστοποίηση"
        Private mydescription As String

        ''' <summary>
        ''' The action is offered only while the form is maximized, so it is greyed out in the
        ''' normal window state.
        ''' </summary>
        Private Function IsEnabled(ByVal obj As IContentContainer) As Boolean
            Return ownerForm IsNot Nothing AndAlso ownerForm.WindowState = FormWindowState.Maximized
        End Function
        Private Sub Execute(ByVal obj As IContentContainer)
            ownerForm.WindowState = FormWindowState.Minimized

        End Sub

        ''' <summary>
        ''' A new DelegateCommand is built on every read, wired to IsEnabled and Execute.
        ''' </summary>
        Private ReadOnly Property UIAction_Command() As ICommand(Of IContentContainer) Implements IUIAction(Of IContentContainer).Command
            Get
                Return New DelegateCommand(Of IContentContainer)(AddressOf Me.IsEnabled, AddressOf Me.Execute)
            End Get
        End Property
        Public ReadOnly Property Caption() As String Implements IContentContainerAction.Caption
            Get
                Return mycaption
            End Get
        End Property

        Public ReadOnly Property Description() As String Implements IContentContainerAction.Description
            Get
                Return mydescription
            End Get
        End Property
        Public ReadOnly Property Image() As System.Drawing.Image
            Get
                Return myimage
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A button with Tag 0 writes its check state into the AutoLabel setting. Tag 1 shows or hides
    ''' the debug dock panel. The unchecked handler below repeats this logic, so both events leave
    ''' the setting and the panel matching the button.
    ''' </summary>
    Private Sub wuivBtnToggleStatisticsPanelChecked(sender As Object, e As ButtonEventArgs) Handles ProductionPage.ButtonChecked
        If CType(e.Button, WindowsUIButton).Tag = 0 Then
            My.Settings.AutoLabel = e.Button.IsChecked
        ElseIf CType(e.Button, WindowsUIButton).Tag = 1 Then
            ' IsChecked is held as a nullable Boolean; the If and If Not tests below use its value
            ' to pick the panel visibility.
            Dim isChecked As Boolean? = e.Button.IsChecked
            If isChecked Then
                Me.DebugDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            Else
                If Not isChecked Then
                    Me.DebugDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                End If
            End If
        End If
    End Sub

    Private Sub wuivBtnToggleStatisticsPanelUnchecked(sender As Object, e As ButtonEventArgs) Handles ProductionPage.ButtonUnchecked

        If CType(e.Button, WindowsUIButton).Tag = 0 Then
            My.Settings.AutoLabel = e.Button.IsChecked
        ElseIf CType(e.Button, WindowsUIButton).Tag = 1 Then
            Dim isChecked As Boolean? = e.Button.IsChecked
            If isChecked Then
                Me.DebugDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            Else
                If Not isChecked Then
                    Me.DebugDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                End If
            End If
        End If

    End Sub


    Private _splashScreenHandle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing
    ''' <summary>
    ''' &amp;H100 is the Windows key-down message. Ctrl+N is handled here, before focused controls
    ''' see the key.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Windows.Forms.Message) As Boolean
        If m.Msg = &H100 Then
            Dim keyData As Keys = CInt(m.WParam)
            If keyData = Keys.N And My.Computer.Keyboard.CtrlKeyDown Then
                Try
                    ' An overlay covers the form while the emulated record is written. It is
                    ' closed on both the success path and the error path.
                    _splashScreenHandle = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(FindForm())
                    Dim rng As New Random
                    Dim Station As String = Emulator.Station
                    Emulator.NewCarpet(server, Station)

                    Threading.Thread.Sleep(1000)
                    ' After Emulator.NewCarpet writes to the station, its busy register is set to
                    ' 1, so the next timer tick picks up the record like one from the real device.
                    server.setitem(Station, rgBusy, CInt(1))
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_splashScreenHandle)
                    ' Returning True marks the key as handled. On an exception the code falls
                    ' through to the base handler.
                    Return True
                Catch xxx As Exception
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_splashScreenHandle)
                End Try
            End If
        End If
        Return MyBase.ProcessKeyPreview(m)
    End Function
End Class

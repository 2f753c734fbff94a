' Supplies the shared UI plumbing for the app's WindowsUI tile interface: message-box wrappers,
' the document manager and its view, lazily built caches and shared page fields. The constructor
' must run first, because it stores the DocumentManager, app and main feature in shared fields and
' wires the view's events; View, FlyCustomer and the startup handler all read Manager afterwards.
' Editor, custom-editor and index type maps come from scanning this assembly for role attributes.
' The scheduler storage and customer flyout are created on first access and reused. Message boxes,
' Settings and osrm pass through to the base-objects UIHelper.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraLayout
Imports NortaVan.UI.BaseObjects
Imports System.Windows.Forms
Imports DevExpress.XtraScheduler
Imports System.ComponentModel
Imports Osrm.Client.v5
Imports NortaVan.Data.Controler

Partial Public Class UiHelper
    Protected Friend Shared CallCenter As Services.CallCenter.CallCenter

    Public Shared Function ShowMessageBox(Title As String, Message As String, Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal MessageBoxIcon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
        Return NortaVan.UI.BaseObjects.UIHelper.ShowMessageBox(Title, Message, Buttons, MessageBoxIcon)
    End Function

    ''' <summary>
    ''' A call with only a title and a message binds to this overload, not the optional-parameter
    ''' one, so it shows an OK button with an Error icon rather than no icon.
    ''' </summary>
    Public Shared Function ShowMessageBox(Title As String, Message As String) As DialogResult
        Return NortaVan.UI.BaseObjects.UIHelper.ShowMessageBox(Title, Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Function

    Public Shared Function ShowMessageBox(Title As String, ex As Exception) As DialogResult
        Return NortaVan.UI.BaseObjects.UIHelper.ShowMessageBox(Title, ex)
    End Function

    ''' <summary>
    ''' The error is sent only when the user closes the dialog with OK; any other result drops it.
    ''' </summary>
    Public Shared Sub SendError(Title As String, ex As Exception)
        If NortaVan.UI.BaseObjects.UIHelper.ShowMessageBox(Title, ex) = DialogResult.OK Then
            LogHelper.ErrorLogs.SendError(ex)
        End If
    End Sub

    Public Shared Function ShowSaveChangesMessage() As DialogResult
        Return NortaVan.UI.BaseObjects.UIHelper.ShowSaveChangesMessage
    End Function


    Protected Friend Shared WithEvents Manager As DocumentManager
    Private WithEvents _VIEW As WindowsUIView

    Private ReadOnly Property asm As Reflection.Assembly
        Get
            Return Reflection.Assembly.GetEntryAssembly
        End Get
    End Property
    ''' <summary>
    ''' Returns the first type named "frmMain" in the entry assembly, or Nothing if there is none.
    ''' </summary>
    Private ReadOnly Property MainType As Type
        Get
            Dim tyes = asm.GetTypes
            Dim frmMain As [type] = tyes.Where(Function(x) x.Name = "frmMain").FirstOrDefault
            Return frmMain
        End Get
    End Property
    Protected Friend Shared App As Core.General.Apps
    Protected Friend Shared MainFeature As Core.General.Feature
    Public Shared licenses As Core.General.Feature()


    ''' <summary>
    ''' Sets the shared fields, so a later instance replaces the earlier Manager, App and
    ''' MainFeature. Each construction also attaches every handler below again, so a second instance
    ''' would make each event fire its handler twice.
    ''' </summary>
    Sub New(Manager As DevExpress.XtraBars.Docking2010.DocumentManager, App As Core.General.Apps, MainFeature As Core.General.Feature)
        UiHelper.Manager = Manager
        UiHelper.App = App
        UiHelper.MainFeature = MainFeature
        ' The base-objects helper keeps its own Manager, which is set to the same instance here.
        NortaVan.UI.BaseObjects.UIHelper.Manager = Manager

        AddHandler View.ContentContainerActivated, AddressOf View_ContentContainerActivated
        AddHandler View.ContentContainerDeactivated, AddressOf View_ContentContainerDeactivated
        AddHandler View.QueryControl, AddressOf View_QueryControl
        AddHandler View.ControlLoaded, AddressOf View_ControlLoaded
        AddHandler View.ControlShown, AddressOf View_ControlShown
        AddHandler View.QueryFlyoutActionsControl, AddressOf View_QueryFlyoutActionsControl
        AddHandler View.ControlReleasing, AddressOf View_ControlReleasing
        AddHandler View.ControlReleased, AddressOf View_ControlReleased
        AddHandler View.BackButtonClick, AddressOf View_BackButtonClick
        AddHandler View.HierarchyChanged, AddressOf View_HierarchyChanged
        AddHandler View.QueryStartupContentContainer, AddressOf View_QueryStartupContentContainer
        AddHandler View.FlyoutShown, AddressOf FlyoutShown
        AddHandler View.ContentContainerActionCustomization, AddressOf UiHelper.Navigation.view_ContentContainerActionCustomization
        AddHandler View.NavigationBarsButtonClick, AddressOf UiHelper.Navigation.view_NavigationBarsButtonClick
        ' The manager's container control must be an XtraForm, or this cast throws.
        AddHandler CType(View.Manager.ContainerControl, XtraForm).MouseWheel, AddressOf frm_MouseWheel
        AddHandler View.DocumentActivated, AddressOf View_DocumentActivated

    End Sub

    Private Sub View_QueryFlyoutActionsControl(sender As Object, e As QueryFlyoutActionsControlArgs)

    End Sub


    ''' <summary>
    ''' Ctrl plus the mouse wheel resizes tiles by 5 per notch in the active tile container. With
    ''' ItemSize 120, a wheel-up notch (Delta &gt; 0) gives 125 and a wheel-down notch gives 115.
    ''' </summary>
    Private Sub frm_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

        If My.Computer.Keyboard.CtrlKeyDown Then
            If TypeOf View.ActiveContentContainer Is TileContainer Then
                Dim tc As TileContainer = View.ActiveContentContainer
                tc.Properties.ItemSize += IIf(e.Delta < 0, -1, 1) * 5
                ' With no current device, the new size applies only for this session and is not
                ' saved.
                If Not Equals(dbHelper.Defaults.CurrentDevice, Nothing) Then
                    dbHelper.Defaults.CurrentDevice.UI_TileSize = tc.Properties.ItemSize
                    ' Commits at once, so every wheel notch writes the device's tile size.
                    CType(dbHelper.Defaults.CurrentDevice.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                End If

                tc = Nothing
            End If
        End If


    End Sub

    ''' <summary>
    ''' Creates a WindowsUIView when the manager has none, so the first read assigns the view.
    ''' Manager must already be set, or this throws.
    ''' </summary>
    Public Shared ReadOnly Property View As WindowsUIView
        Get
            If Equals(Manager.View, Nothing) Then
                Manager.View = New WindowsUIView
                Dim v = Manager.View
                v = Nothing
            End If
            Return Manager.View
        End Get
    End Property


    ''' <summary>
    ''' Compares the current process name with "devenv" and disposes the Process object before
    ''' returning.
    ''' </summary>
    Public Shared ReadOnly Property isInDesignMode As Boolean
        Get
            Dim p1 As Process = Process.GetCurrentProcess()
            Dim result = p1.ProcessName = "devenv"
            p1.Dispose()
            Return result
        End Get
    End Property

    Public Shared _Persistents As Reflection.Assembly
    ''' <summary>
    ''' The assembly is loaded by name on first access and cached. If loading throws, the field
    ''' stays Nothing and the next access tries again. The field is public, so code that sets it
    ''' first skips the load.
    ''' </summary>
    Public Shared ReadOnly Property Persistents As Reflection.Assembly
        Get
            If _Persistents Is Nothing Then _Persistents = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
            Return _Persistents
        End Get
    End Property

    Public Shared _BaseObjects As Reflection.Assembly
    Public Shared ReadOnly Property BaseObjects As Reflection.Assembly
        Get
            If _BaseObjects Is Nothing Then _BaseObjects = AppDomain.CurrentDomain.Load("NortaVan.UI.BaseObjects")
            Return _BaseObjects
        End Get
    End Property

    Public Shared ReadOnly Property Settings As System.Configuration.ApplicationSettingsBase
        Get
            Return NortaVan.UI.BaseObjects.UIHelper.Settings
        End Get
    End Property

    ''' <summary>
    ''' Scans the settings properties one by one for an exact name match and stops at the first hit.
    ''' </summary>
    Private Shared Function SettingExist(Name As String) As Boolean
        Dim found As Boolean = False
        For Each sp As System.Configuration.SettingsProperty In Settings.Properties
            If sp.Name = Name Then
                found = True
                Exit For
            End If
        Next
        Return found
    End Function

    Private Shared _PageEditors As Dictionary(Of String, Type)
    ''' <summary>
    ''' Built once, on first access, from every class in this assembly whose ContainerType attribute
    ''' is EditorPage. Classes are keyed by simple Name, so two such classes with the same name in
    ''' different namespaces make Add throw.
    ''' </summary>
    Private Shared ReadOnly Property PageEditors As Dictionary(Of String, Type)
        Get
            If _PageEditors Is Nothing Then
                _PageEditors = New Dictionary(Of String, Type)
                For Each member As System.Type In System.Reflection.Assembly.GetExecutingAssembly().GetTypes().AsEnumerable.Where(Function(p) p.IsClass And Not Equals(System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Of ContainerType)(p), Nothing) AndAlso System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Of ContainerType)(p).Value = ContainerRole.EditorPage).Select(Function(p) p)
                    _PageEditors.Add(member.Name, member)
                Next member
            End If
            Return _PageEditors
        End Get
    End Property

    Private Shared _Editors As Dictionary(Of String, Type)
    ''' <summary>
    ''' Same scan as PageEditors, but selects classes whose UserControlType attribute is Editor.
    ''' </summary>
    Private Shared ReadOnly Property CustomEditors As Dictionary(Of String, Type)
        Get
            If _Editors Is Nothing Then
                _Editors = New Dictionary(Of String, Type)
                For Each member As System.Type In System.Reflection.Assembly.GetExecutingAssembly().GetTypes().AsEnumerable.Where(Function(p) p.IsClass And System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Of UserControlType)(p) IsNot Nothing AndAlso System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Of UserControlType)(p).Value = UserControlRole.Editor).Select(Function(p) p)
                    _Editors.Add(member.Name, member)
                Next member
            End If
            Return _Editors
        End Get
    End Property

    Private Shared _Indexes As Dictionary(Of String, Type)
    ''' <summary>
    ''' Same scan as PageEditors, but selects classes whose ContainerType attribute is IndexPage.
    ''' </summary>
    Private Shared ReadOnly Property Indexes As Dictionary(Of String, Type)
        Get
            If _Indexes Is Nothing Then
                _Indexes = New Dictionary(Of String, Type)
                For Each member As System.Type In System.Reflection.Assembly.GetExecutingAssembly().GetTypes().AsEnumerable.Where(Function(p) p.IsClass And System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Of ContainerType)(p) IsNot Nothing AndAlso System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Of ContainerType)(p).Value = ContainerRole.IndexPage).Select(Function(p) p)
                    _Indexes.Add(member.Name, member)
                Next member
            End If
            Return _Indexes
        End Get
    End Property

    Public Shared ReadOnly Property osrm As Osrm5x
        Get
            Return NortaVan.UI.BaseObjects.UIHelper.osrm
        End Get
    End Property

    Private Shared WithEvents _Obligations As SchedulerStorage
    ''' <summary>
    ''' Created on first access and bound to the shared Obligations collection. Later reads return
    ''' the same storage.
    ''' </summary>
    Public Shared ReadOnly Property Obligations As SchedulerStorage
        Get
            If Equals(_Obligations, Nothing) Then


                _Obligations = New SchedulerStorage With {.DateTimeSavingMode = DateTimeSavingMode.Appointment}

                With _Obligations

                    .Appointments.DataSource = dbHelper.SharedCollections.Obligations
                    ' Each mapping names the property on the bound objects that feeds a scheduler
                    ' field. The end time comes from "Finish" and the appointment id from "OID".
                    With .Appointments.Mappings

                        .Description = "Description"
                        .Subject = "Subject"
                        .Start = "Start"
                        .[End] = "Finish"
                        .RecurrenceInfo = "Recurrence"
                        .ReminderInfo = "Reminder"
                        .AllDay = "AllDay"
                        .AppointmentId = "OID"
                        .Label = "Label"
                        .Location = "Location"
                        .Status = "Status"
                        .PercentComplete = "PercentComplete"
                    End With

                End With
            End If
            Return _Obligations
        End Get
    End Property

    Protected Shared _FlyCustomer As DevExpress.Utils.FlyoutPanel


    ''' <summary>
    ''' Built on first access inside the manager's container control, holding a Customer record
    ''' editor that fills the panel.
    ''' </summary>
    Public Shared ReadOnly Property FlyCustomer As DevExpress.Utils.FlyoutPanel
        Get
            If _FlyCustomer Is Nothing Then
                _FlyCustomer = New DevExpress.Utils.FlyoutPanel
                With _FlyCustomer
                    .OwnerControl = Manager.ContainerControl
                    .Controls.Add(New oRecordEditor(dbHelper.ClassInfos("Customer"), Nothing, False) With {.Dock = DockStyle.Fill})
                    .Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Manual
                    .Options.AnimationType = DevExpress.Utils.Win.PopupToolWindowAnimation.Slide
                    ' Half the primary screen width: 1920 gives 960.
                    .Width = My.Computer.Screen.Bounds.Width / 2
                    ' Neither hiding the owner nor clicking outside closes the panel, so it stays
                    ' open until hidden explicitly.
                    .Options.CloseOnHidingOwner = False
                    .Options.CloseOnOuterClick = False
                End With
            End If

            Return _FlyCustomer
        End Get
    End Property

    ''' <summary>
    ''' Adds a user-scoped setting, stored as a string, that is handled by the provider registered
    ''' under the name "LocalFileSettingsProvider".
    ''' </summary>
    Private Shared Sub AddProperty(propertyName As String, defaultValue As String, propertyType As Type)
        Dim providerName As String = "LocalFileSettingsProvider"
        Dim attributes As New System.Configuration.SettingsAttributeDictionary
        Dim userScoped As New System.Configuration.UserScopedSettingAttribute
        attributes.Add(userScoped.TypeId, userScoped)
        Dim newProperty As New System.Configuration.SettingsProperty(New System.Configuration.SettingsProperty(propertyName, propertyType, Settings.Providers(providerName), False, defaultValue, System.Configuration.SettingsSerializeAs.String, attributes, False, False))
        Settings.Properties.Add(newProperty)
    End Sub

    ''' <summary>
    ''' The startup container is the Databases container. It must be a DatabasesContainer for the
    ''' cast, and its profiles are initialized before it is shown.
    ''' </summary>
    Private Shared Sub View_QueryStartupContentContainer(sender As Object, e As QueryContentContainerEventArgs)
        e.ContentContainer = Databases
        With CType(e.ContentContainer, DatabasesContainer)
            .InitializeProfiles()
        End With
    End Sub



    ''' <summary>
    ''' Shared page, group and helper fields. Because they are Shared, they outlive any single
    ''' UiHelper instance and are seen by all of them.
    ''' </summary>
    Protected Shared _AppsScreen As CarpetCleaningScreen
    Protected Shared _SnapPage As Page
    Protected Shared _ReportPage As Page
    Private Shared _SearchCarpet As Page
    Private Shared _CarpetPlacement As Page
    Private Shared _CarpetsIndex As Page
    Private Shared _CarpetQuickEnrty As EditorPage
    Private Shared _SearchReceipt As Page
    Private Shared _idx_Receipts As IndexPage
    Private Shared _PLC_Page As Page
    Private Shared _PreNumPage As Page
    Private Shared _RegistrationPage As Page
    Protected Shared _LicensePage As Page
    Private Shared _ExitPage As Page
    Private Shared _DataView As Page
    Private Shared _PreviewGroup As SplitGroup
    Private Shared _idx_inv_Receipts As IndexPage
    Private Shared _idx_inv_Deliveries As IndexPage
    Private Shared _PhotoGroup As sg_PhotoViewer
    Private Shared _Designer As pg_Designer

    ''' <summary>
    ''' Unlike the fields around it, this is per instance.
    ''' </summary>
    Private _PivotPanel As oFlyoutPanelControlBase

    Private Shared _SmsCampainGrid As SmsCampainGrid

    Private Shared _MyScanHelper As ScanHelper

    ''' <summary>
    ''' Initialized when the type loads, so it starts as an empty list rather than Nothing.
    ''' </summary>
    Private Shared FlyoutEdits As List(Of oFlyoutEdit) = New List(Of oFlyoutEdit)

    ''' <summary>
    ''' Shared tile fonts use the family of the default appearance font in point sizes. The same
    ''' Font objects are handed to every caller.
    ''' </summary>
    Public Shared TileHeaderFont As Font = New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 12.5, FontStyle.Bold, GraphicsUnit.Point, CType(161, Byte))

    Public Shared TileMediumFont As Font = New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 9.5, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
    Public Shared TileSumFont As Font = New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 38.25, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))

End Class

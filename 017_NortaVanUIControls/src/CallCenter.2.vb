' Holds the CallCenter page's action buttons, its settings popup, the map-lock toggle, and the
' export of route-plan polygons. Each button and action is created on first access and cached, so
' later reads return the same instance. The settings click handler relies on that: it finds the
' clicked button by comparing references. Editing the current user, device, branch, company or
' phone account goes through a shared editor helper whose callback brings this page back to the
' front; editing the device also re-applies map, layer and timer settings. The map lock is stored
' on the current device record and committed at once, so the map and the stored record change
' together.
#Region "Imports"

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Map
Imports DevExpress.Utils
Imports DevExpress.Utils.Svg
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraMap
Imports Microsoft.SqlServer.Types
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Core.Languages
Imports NortaVan.Core.Resources
Imports NortaVan.Utils.WindowsApp
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects.Map
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables
Imports NortaVan.UI.Controls.Layers

#End Region

Partial Public Class CallCenter
    Inherits Page

#Region "Controls"

    ''' <summary>
    ''' ApplyMapSettings works with members named fleet_timer, TrucksLayer and PlansLayer rather
    ''' than with these fields directly.
    ''' </summary>
    Private _fleet_timer As System.Windows.Forms.Timer
    Private _TrucksLayer As TrucksLayer
    Private _PlansLayer As RoutePlans

#End Region

#Region "Private control"

#Region "Action Buttons"

#Region "Route"

    ''' <summary>
    ''' Created on first read and cached in _RouteButton. Every later read returns the same visible
    ''' button, with its image placed before the caption.
    ''' </summary>
    Private ReadOnly Property RouteButton As WindowsUIButton
        Get
            If Object.Equals(_RouteButton, Nothing) Then
                _RouteButton = New WindowsUIButton() With {.Caption = Captions.Buttons.Route, .Image = Images.ButtonImages.Route, .UseCaption = True, .Visible = True}
                _RouteButton.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
            End If
            Return _RouteButton
        End Get

    End Property

#End Region

#Region "Print"

    ''' <summary>
    ''' Same lazy pattern as RouteButton: one cached instance, with the image before the caption.
    ''' </summary>
    Private ReadOnly Property PrintButton As WindowsUIButton
        Get
            If Object.Equals(_PrintButton, Nothing) Then
                _PrintButton = New WindowsUIButton() With {.Caption = Captions.Buttons.Print, .Image = Images.ButtonImages.Print, .UseCaption = True}
                _PrintButton.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
            End If
            Return _PrintButton
        End Get

    End Property

#End Region

#Region "Invoice"

    ''' <summary>
    ''' Lazily created like the other action buttons. It is explicitly enabled and uses the wizard
    ''' image rather than an invoice-specific one.
    ''' </summary>
    Private ReadOnly Property InvoiceButton As WindowsUIButton
        Get
            If Object.Equals(_InvoiceButton, Nothing) Then
                _InvoiceButton = New WindowsUIButton() With {.Caption = Captions.Buttons.Invoice, .Image = Images.ButtonImages.Wizard, .UseCaption = True, .Enabled = True}
                _InvoiceButton.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
            End If
            Return _InvoiceButton
        End Get

    End Property

#End Region

#End Region

#Region "Application Settings"

#Region "Settings"

#Region "Action"

    ''' <summary>
    ''' The popup action is created once, with a predicate that always returns True, so it can
    ''' always be shown. The code below sets up its button panel, fills it and sizes it on each
    ''' read.
    ''' </summary>
    Private ReadOnly Property SettingsAction As DelegatePopupControlAction
        Get
            If Object.ReferenceEquals(_SettingsAction, Nothing) Then
                _SettingsAction = New DelegatePopupControlAction(Function(c) True) With {.Caption = "Ρυθμίσεις", .Type = ActionType.Navigation, .Edge = ActionEdge.Default, .Behavior = ActionBehavior.HideBarOnClick, .Image = Images.ButtonImages.Setting, .Control = New WindowsUIButtonPanel()}
            End If

            ' The cast relies on Control having been set to a WindowsUIButtonPanel when the action
            ' was created.
            Dim WindowsUIButtonPanel_Settings As WindowsUIButtonPanel = _SettingsAction.Control
            WindowsUIButtonPanel_Settings.Buttons.Add(Settings_Company)
            WindowsUIButtonPanel_Settings.Buttons.Add(Settings_Branch)
            WindowsUIButtonPanel_Settings.Buttons.Add(Settings_Device)
            WindowsUIButtonPanel_Settings.Buttons.Add(Settings_Phone)
            WindowsUIButtonPanel_Settings.Buttons.Add(Settings_User)
            WindowsUIButtonPanel_Settings.Buttons.Add(Settings_Restriction)
            WindowsUIButtonPanel_Settings.Buttons.Add(Settings_LockMap)
            ' Clicks are routed by comparing the clicked button with the cached settings buttons.
            ' This only works because each settings property returns the same instance every time.
            AddHandler WindowsUIButtonPanel_Settings.ButtonClick, AddressOf WindowsUIButtonPanel_Settings_ButtonClick
            WindowsUIButtonPanel_Settings.Orientation = Orientation.Vertical
            ' The height grows by 56 pixels per button: after the seven Add calls on a new panel
            ' that is 7 × 56 = 392 pixels, with the width fixed at 150.
            WindowsUIButtonPanel_Settings.Size = New System.Drawing.Size(150, 56 * (WindowsUIButtonPanel_Settings.Buttons.Count))
            WindowsUIButtonPanel_Settings.WrapButtons = False
            WindowsUIButtonPanel_Settings.ContentAlignment = ContentAlignment.TopCenter
            WindowsUIButtonPanel_Settings.Padding = New Padding(10)

            Return _SettingsAction
        End Get
    End Property
#End Region

#Region "User"

    ''' <summary>
    ''' A push button that opens the current user's editor. Like the other settings buttons, it is
    ''' created once and shows the shared settings image after its caption.
    ''' </summary>
    Private ReadOnly Property Settings_User As WindowsUIButton
        Get
            If Object.Equals(_Settings_User, Nothing) Then
                _Settings_User = New WindowsUIButton() With {.Style = ButtonStyle.PushButton, .Caption = "Χρήστης"}
                _Settings_User.ImageOptions.Image = Images.ButtonImages.Setting
                _Settings_User.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
            End If
            Return _Settings_User
        End Get
    End Property

#End Region

#Region "Device"
    ''' <summary>
    ''' Opens the editor for the current device record, which also holds the map settings.
    ''' </summary>
    Private ReadOnly Property Settings_Device As WindowsUIButton
        Get
            If Object.Equals(_Settings_Device, Nothing) Then
                _Settings_Device = New WindowsUIButton() With {.Style = ButtonStyle.PushButton, .Caption = "Τερματικό"}
                _Settings_Device.ImageOptions.Image = Images.ButtonImages.Setting
                _Settings_Device.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
            End If
            Return _Settings_Device
        End Get

    End Property

#End Region

#Region "Phone"
    ''' <summary>
    ''' Opens the editor for the VoIP account of the current device.
    ''' </summary>
    Private ReadOnly Property Settings_Phone As WindowsUIButton
        Get
            If Object.Equals(_Settings_Phone, Nothing) Then
                _Settings_Phone = New WindowsUIButton() With {.Style = ButtonStyle.PushButton, .Caption = "Τηλέφωνο"}
                _Settings_Phone.ImageOptions.Image = Images.ButtonImages.Setting
                _Settings_Phone.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
                ' Evaluated only when the button is created, so later changes to the device's VoIP
                ' account don't update it. CType throws if CurrentDevice is not a Device.
                _Settings_Phone.Enabled = Not Object.Equals(CType(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, Device).VoipAccount, Nothing)

            End If
            Return _Settings_Phone
        End Get

    End Property

#End Region

#Region "Branch"
    ''' <summary>
    ''' Opens the editor for the current branch.
    ''' </summary>
    Private ReadOnly Property Settings_Branch As WindowsUIButton
        Get
            If Object.Equals(_Settings_Branch, Nothing) Then
                _Settings_Branch = New WindowsUIButton() With {.Style = ButtonStyle.PushButton, .Caption = "Υποκατάστημα"}
                _Settings_Branch.ImageOptions.Image = Images.ButtonImages.Setting
                _Settings_Branch.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
            End If
            Return _Settings_Branch
        End Get

    End Property

#End Region

#Region "Company"
    ''' <summary>
    ''' Opens the editor for the company of the current branch.
    ''' </summary>
    Private ReadOnly Property Settings_Company As WindowsUIButton
        Get
            If Object.Equals(_Settings_Company, Nothing) Then
                _Settings_Company = New WindowsUIButton() With {.Style = ButtonStyle.PushButton, .Caption = "Εταιρεία"}
                _Settings_Company.ImageOptions.Image = Images.ButtonImages.Setting
                _Settings_Company.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
            End If
            Return _Settings_Company
        End Get

    End Property

#End Region

#Region "Restriction"
    ''' <summary>
    ''' Pressing this button selects a branch in the click handler that performs no action.
    ''' </summary>
    Private ReadOnly Property Settings_Restriction As WindowsUIButton
        Get
            If Object.Equals(_Settings_Restriction, Nothing) Then
                _Settings_Restriction = New WindowsUIButton() With {.Style = ButtonStyle.PushButton, .Caption = "Περιορισμοί"}
                _Settings_Restriction.ImageOptions.Image = Images.ButtonImages.Setting
                _Settings_Restriction.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
            End If
            Return _Settings_Restriction
        End Get

    End Property

#End Region

#Region "LockMap"

    Private ReadOnly Property Settings_LockMap As WindowsUIButton
        Get
            If Object.Equals(_Settings_LockMap, Nothing) Then
                ' The starting check state comes from the stored lock: any non-empty
                ' GIS_ScrollArea means locked. The CheckedChanged handler is attached only here,
                ' once, when the button is created.
                _Settings_LockMap = New WindowsUIButton() With {.Style = ButtonStyle.CheckButton, .Caption = "Κλείδωμα Χάρτη", .Checked = Not String.IsNullOrEmpty(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ScrollArea)}
                _Settings_LockMap.ImageOptions.Image = Images.ButtonImages.Lock
                _Settings_LockMap.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
                AddHandler _Settings_LockMap.CheckedChanged, AddressOf LockMap_CheckedChanged
            End If
            Return _Settings_LockMap
        End Get
    End Property

    ''' <summary>
    ''' When checked, this converts the map's top-left and bottom-right corner points to geographic
    ''' coordinates. It saves that extent and the current zoom on the device, then applies both to
    ''' the map so the user can't scroll outside it or zoom out further. When unchecked, it removes
    ''' both limits from the map and clears them on the device.
    ''' </summary>
    Private Sub LockMap_CheckedChanged(sender As Object, e As EventArgs)
        Select Case CType(sender, WindowsUIButton).Checked
            Case True
                Dim _coord1 As CoordPoint = Map.ScreenPointToCoordPoint(New Point(Map.Bounds.Left, Map.Bounds.Top))
                Dim _coord2 As CoordPoint = Map.ScreenPointToCoordPoint(New Point(Map.Bounds.Right, Map.Bounds.Bottom))
                Dim _bounds As MapBounds = New MapBounds(_coord1, _coord2)
                ' String.Format uses the current culture, so the numbers may use comma decimals,
                ' for example "23,5;38,1;24;37,8". The semicolons still keep the four values
                ' apart.
                Dim _area As String = String.Format("{0};{1};{2};{3}", _bounds.Left, _bounds.Top, _bounds.Right, _bounds.Bottom)

                With NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice
                    .GIS_MinZoomLevel = Map.ZoomLevel
                    .GIS_ScrollArea = _area
                    ' Committed straight away, so the stored lock matches what the map shows.
                    .Session.CommitTransaction()
                End With

                With Map
                    .ScrollArea = _bounds
                    ' The map's minimum zoom is set to the zoom level in effect at the moment of
                    ' locking, so the user can't zoom out past the captured view.
                    .MinZoomLevel = Map.ZoomLevel
                End With
            Case False
                With Map
                    ' Layout is suspended while the scroll area and minimum zoom are reset
                    ' together. Zoom level 1 and an empty MapBounds remove both restrictions.
                    .SuspendLayout()
                    .ScrollArea = MapBounds.Empty
                    .MinZoomLevel = 1.0
                    .ResumeLayout()
                End With
                With NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice
                    .GIS_MinZoomLevel = 1
                    ' Storing Nothing means a newly created Settings_LockMap button starts
                    ' unchecked, because of its IsNullOrEmpty test.
                    .GIS_ScrollArea = Nothing
                    .Session.CommitTransaction()
                End With

        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Each branch opens the shared editor on one record and passes a callback that runs after the
    ''' edit. Settings_LockMap has no branch here, because its toggling is handled by
    ''' LockMap_CheckedChanged.
    ''' </summary>
    Private Sub WindowsUIButtonPanel_Settings_ButtonClick(sender As Object, e As ButtonEventArgs)
        If e.Button Is Settings_User Then
            UiHelper.Editors.ShowEditor(Me, NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser, AddressOf OnAfterChangeUser, Nothing, False, False, False, False)
        ElseIf e.Button Is Settings_Phone Then
            ' This reads the same VoipAccount that decided whether the phone button is enabled.
            UiHelper.Editors.ShowEditor(Me, CType(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, Device).VoipAccount, AddressOf OnAfterChangePhone, Nothing, False, False, False, False)
        ElseIf e.Button Is Settings_Device Then
            UiHelper.Editors.ShowEditor(Me, NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, AddressOf OnAfterChangeDevice, Nothing, False, False, False, False)
        ElseIf e.Button Is Settings_Branch Then
            UiHelper.Editors.ShowEditor(Me, NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch, AddressOf OnAfterChangeBranch, Nothing, False, False, False, False)
        ElseIf e.Button Is Settings_Company Then
            ' The company is reached through the current branch, not stored on its own.
            UiHelper.Editors.ShowEditor(Me, NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company, AddressOf OnAfterChangeCompany, Nothing, False, False, False, False)
        ElseIf e.Button Is Settings_Restriction Then
        End If
    End Sub
    ''' <summary>
    ''' Works in the opposite sense to LockMap_CheckedChanged: an unchecked button locks the map to
    ''' the current extent, and a checked one clears the lock. It clears ScrollArea with Nothing
    ''' rather than MapBounds.Empty.
    ''' </summary>
    Private Sub WindowsUIButtonPanel_Settings_ButtonChecked(sender As Object, e As ButtonEventArgs)
        Select Case CType(e.Button, WindowsUIButton).Checked
            Case False
                Dim _coord1 As CoordPoint = Map.ScreenPointToCoordPoint(New Point(Map.Bounds.Left, Map.Bounds.Top))
                Dim _coord2 As CoordPoint = Map.ScreenPointToCoordPoint(New Point(Map.Bounds.Right, Map.Bounds.Bottom))
                Dim _bounds As MapBounds = New MapBounds(_coord1, _coord2)
                Dim _area As String = String.Format("{0};{1};{2};{3}", _bounds.Left, _bounds.Top, _bounds.Right, _bounds.Bottom)

                With NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice
                    .GIS_MinZoomLevel = Map.ZoomLevel
                    .GIS_ScrollArea = _area
                    .Session.CommitTransaction()
                End With

                With Map
                    .ScrollArea = _bounds
                    .MinZoomLevel = Map.ZoomLevel
                End With
            Case True
                With Map
                    .ScrollArea = Nothing
                    .MinZoomLevel = 1.0
                End With
                With NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice
                    .GIS_MinZoomLevel = 1
                    .GIS_ScrollArea = Nothing
                    .Session.CommitTransaction()
                End With

        End Select

    End Sub

#End Region

#End Region

#Region "Maps"

    ''' <summary>
    ''' The user, phone, branch and company callbacks ignore the edited row and only reactivate this
    ''' page's container.
    ''' </summary>
    Private Sub OnAfterChangeUser(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Me)
    End Sub
    Private Sub OnAfterChangePhone(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Me)
    End Sub
    ''' <summary>
    ''' The device holds the map settings: they are applied once it is saved.
    ''' </summary>
    Private Sub OnAfterChangeDevice(ByRef Row As Object)
        ApplyMapSettings()
    End Sub
    Private Sub OnAfterChangeBranch(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Me)
    End Sub
    Private Sub OnAfterChangeCompany(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Me)
    End Sub

    ''' <summary>
    ''' Reads every setting from the current device and applies them in order. First the render mode
    ''' and provider reload, then the navigation panel, then the truck and plan layer visibility,
    ''' then the summary data timers and the fleet timer. Finally it reactivates this page.
    ''' </summary>
    Private Sub ApplyMapSettings()

        With NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice
            Map.RenderMode = .GIS_RenderMode
            Map.ReloadProvider()

            ' Shows or hides the map's navigation panel according to the device's GIS_ShowNavPanel
            ' setting.
            Map.NavigationPanelOptions.Visible = .GIS_ShowNavPanel

            Me.TrucksLayer.Visible = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ShowTrucks
            Me.PlansLayer.Visible = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ShowPlans
            ' Only the items of the first AppSums group are checked. A timer is restarted only
            ' when its interval differs from APPS_RefreshTime in milliseconds; for example, 30
            ' seconds gives 30000.
            For Each _apps As AppSum In AppSums.Groups(0).Items
                If Not _apps.DataTimer.Interval = .APPS_RefreshTime * 1000 Then
                    _apps.DataTimer.Stop()

                    ' A refresh time of 0 falls back to 60000 ms. A timer on that fallback never
                    ' equals 0 × 1000, so a zero setting restarts it on every call.
                    _apps.DataTimer.Interval = IIf(.APPS_RefreshTime = 0, 60000, .APPS_RefreshTime * 1000)

                    _apps.DataTimer.Start()
                End If
            Next
            ' The fleet timer is always stopped and restarted. Its interval changes only when
            ' GIS_Truck_Interval is positive, for example 15 gives 15000 ms; zero or a negative
            ' value keeps the previous interval.
            With fleet_timer
                .Stop()
                If NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_Truck_Interval > 0 Then .Interval = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_Truck_Interval * 1000
                .Start()
            End With
        End With
        ' Runs after the editor closes, bringing this page back to the front once the settings are
        ' applied.
        UiHelper.View.ActivateContainer(Me)
    End Sub
#End Region

#Region "Export"

    ''' <summary>
    ''' Serves as the can-execute predicate of PolygonsAction. Export is offered only while a map
    ''' layer named "RoutePlans" exists.
    ''' </summary>
    Public Function canViewExportFunction() As Boolean
        Return Not Object.Equals(Map.Layers.Where(Function(l) (l.Name = "RoutePlans")).FirstOrDefault(), Nothing)
    End Function
    Private ReadOnly Property PolygonsAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If Object.Equals(_PolygonsAction, Nothing) Then
                ' The action is created once and runs ExportPolygons when triggered. Its
                ' availability is re-checked through canViewExportFunction.
                _PolygonsAction = New DelegateAction(AddressOf canViewExportFunction, AddressOf ExportPolygons) With {.Caption = "Εξαγωγή", .Type = ActionType.Navigation, .Edge = ActionEdge.Default, .Behavior = ActionBehavior.HideBarOnClick, .Image = Images.ButtonImages.ExportToXLSX}
            End If
            Return _PolygonsAction
        End Get
    End Property

    ''' <summary>
    ''' Asks for a target file, then exports the plans layer in the chosen format. FilterIndex is
    ''' 1-based and follows the order of the Filter string: 1 is SVG, 2 is KML, 3 is Shapefile.
    ''' </summary>
    Public Sub ExportPolygons()
        With New XtraSaveFileDialog()
            .Title = "Εξαγωγή πολυγώνων..."
            .FileName = "Πολύγωνα"
            .Filter = "SVG Image|*.svg|KML File|*.kml|Shapefile|*.shp"
            Dim _result As DialogResult = .ShowDialog()
            ' Nothing is written if the dialog is cancelled or the file name is empty.
            If _result = DialogResult.OK AndAlso .FileName <> String.Empty Then
                Select Case .FilterIndex
                    Case 1
                        ' SVG output uses a geographic coordinate system, sized to the map's
                        ' current size, at a scale of 1.0.
                        Dim _options As New DevExpress.XtraMap.SvgExportOptions With
                            {
                                .CoordinateSystem = New DevExpress.XtraMap.GeoMapCoordinateSystem(),
                                .InitialMapSize = Map.Size
                            }
                        PlansLayer.ExportToSvg(.FileName, 1.0, _options)
                    Case 2
                        PlansLayer.ExportToKml(.FileName)
                    Case 3
                        Dim _encoding As Text.Encoding = Text.Encoding.Unicode
                        ' Shapefile output also writes a DBF attribute file and stores every shape
                        ' as a polygon.
                        PlansLayer.ExportToShp(.FileName, New ShpExportOptions() With {.ExportToDbf = True, .ShapeType = DevExpress.XtraMap.ShapeType.Polygon})
                End Select
            End If
        End With
    End Sub

#End Region

#End Region

End Class

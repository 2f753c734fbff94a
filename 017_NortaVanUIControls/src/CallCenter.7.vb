' Handles double-clicks on the call-center map and the flyout panels that open over it.
' Double-clicking a route title or an hour-sum cell in the map overlays toggles that item, then
' shows or hides the appointment map items that match it. A geocode click reverse-geocodes a map
' point through Google into a typed Geocode dataset shown in a flyout, and double-clicking a
' result row there writes the address and coordinates to the current customer. Each flyout
' property creates its panel on first read and caches it in a backing field, so handlers are
' attached only once. Search selections and saved records both end in Target.SetCurrentCustomer,
' which changes the displayed customer.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports DevExpress.XtraGrid.Views
Imports NortaVan.Data.Controler.dbHelper
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports NortaVan.Core.General.FindOptions
Imports NortaVan.Core.General.Exts
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Utils.Drawing
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraMap
Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class CallCenter
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    ''' <summary>
    ''' Reacts to left-button double-clicks only. The rest of the method works out which overlay
    ''' element was hit and changes which appointments are visible.
    ''' </summary>
    Private Sub Map_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return
        Dim mapHit As MapHitInfo = Map.CalcHitInfo(e.Location)
        ' Stops when there is no UI hit info, or when its HitElement is the enum's zero value.
        If Equals(mapHit.UiHitInfo, Nothing) OrElse mapHit.UiHitInfo.HitElement = 0 Then Return

        If TypeOf mapHit.UiHitInfo Is MapOverlayHitInfo Then
            Dim hi As MapOverlayHitInfo = CType(mapHit.UiHitInfo, MapOverlayHitInfo)
            ' Route title: the click flips Checked, and CurrentColor repaints the title to show
            ' the new state. Every appointment item whose Route Oid equals the title's ID then
            ' takes Checked as its visibility. For example, unchecking the title with ID R hides
            ' all of route R's appointments, and checking it again shows them. Items whose Tag is
            ' not an Appointment are left alone.
            If TypeOf hi.OverlayItem Is HoursPerRouteOverlay.RouteTitle Then
                Dim _target As HoursPerRouteOverlay.RouteTitle = CType(hi.OverlayItem, HoursPerRouteOverlay.RouteTitle)
                With _target
                    .Checked = Not .Checked
                    .BackgroundStyle.Fill = .CurrentColor
                End With
                ' The appointment items belong to the host uc_CallCenter control's map, which is
                ' reached through Document.Control.
                Dim _callCenter As uc_CallCenter = CType(Me.Document.Control, uc_CallCenter)
                For Each appMapItem In CType(_callCenter.Map.AppointmentsLayer, VectorItemsLayer).Data.Items
                    If TypeOf appMapItem.Tag Is NortaVan.Data.PersistentObjects.Model.Appointment Then
                        With CType(appMapItem.Tag, NortaVan.Data.PersistentObjects.Model.Appointment)
                            If .Route.Oid = _target.ID Then
                                appMapItem.Visible = _target.Checked
                            End If
                        End With
                    End If
                Next
            ElseIf TypeOf hi.OverlayItem Is RoutesPerHoursOverlay.HourSum Then
                ' Hour-sum cell: the same toggle, but an appointment matches only if both its
                ' HourGroup Oid and its Route Oid equal the cell's GroupID and RouteID. Only that
                ' route's appointments in that hour group change, so this can override visibility
                ' set earlier by the route title, and the reverse.
                Dim _target As RoutesPerHoursOverlay.HourSum = CType(hi.OverlayItem, RoutesPerHoursOverlay.HourSum)
                With _target
                    .Checked = Not .Checked
                    .BackgroundStyle.Fill = .CurrentColor
                End With
                Dim _callCenter As uc_CallCenter = CType(Me.Document.Control, uc_CallCenter)
                For Each appMapItem In CType(_callCenter.Map.AppointmentsLayer, VectorItemsLayer).Data.Items
                    If TypeOf appMapItem.Tag Is NortaVan.Data.PersistentObjects.Model.Appointment Then
                        With CType(appMapItem.Tag, NortaVan.Data.PersistentObjects.Model.Appointment)
                            If .HourGroup.Oid = _target.GroupID AndAlso .Route.Oid = _target.RouteID Then
                                appMapItem.Visible = _target.Checked
                            End If
                        End With
                    End If
                Next
            ElseIf TypeOf hi.Overlay Is RoutesPerHoursOverlay Then
                With CType(hi.Overlay, RoutesPerHoursOverlay)
                    If CType(mapHit.UiHitInfo, MapOverlayHitInfo).OverlayItem Is .Image Then
                        Debug.WriteLine("")
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the click location into a geographic point and asks Google's geocoding service about
    ''' it, using the current device's company API key. It reads the XML reply into a temporary
    ''' DataSet, merges that into the Geocode dataset the geocode grid displays, and finally opens
    ''' the geocode flyout.
    ''' </summary>
    Private Sub GeoByClick(e As System.Windows.Forms.MouseEventArgs)
        Dim _e As System.Windows.Forms.MouseEventArgs = e
        ' Reading Fly_Geocode builds the panel if needed; its first control is the uc_Geocode, so
        ' this dataset is the same one GeocodeGrid_DoubleClick reads rows from.
        Dim _geocode As Geocode = CType(Fly_Geocode.Controls(0), uc_Geocode).dx_GridControl.DataSource
        _geocode.Clear()
        Dim _geoPoint As GeoPoint = Map.ScreenPointToCoordPoint(_e.Location)
        Try
            Using _geoDS As DataSet = New DataSet
                _geoDS.ReadXml(NortaVan.UI.BaseObjects.Google.GetStream(_geoPoint, CType(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, Device).Branch.Company.GIS_Google_Api_Key), XmlReadMode.Auto)
                _geocode.Clear()
                _geocode.Merge(_geoDS.Tables("GeocodeResponse"))
                ' The outcome depends on the status column of the first GeocodeResponse row.
                Dim _status As String = _geocode.GeocodeResponse.Rows(0)("status").ToString
                Select Case _status
                    Case GeocoderStatus.OK.ToString
                        ' Constraints are suspended so the response tables can be merged one at a
                        ' time, for example address_component rows before the result rows they
                        ' relate to. Switching them back on checks the combined data once.
                        _geocode.EnforceConstraints = False
                        _geocode.Merge(_geoDS.Tables("address_component"))
                        _geocode.Merge(_geoDS.Tables("type"))
                        _geocode.Merge(_geoDS.Tables("geometry"))
                        _geocode.Merge(_geoDS.Tables("location"))
                        _geocode.Merge(_geoDS.Tables("result"))
                        _geocode.EnforceConstraints = True
                    ' ZERO_RESULTS shows no message and leaves only the response row, so the
                    ' flyout opens with an empty grid. Statuses not listed here are also passed
                    ' over without a message.
                    Case GeocoderStatus.ZERO_RESULTS.ToString
                    Case GeocoderStatus.OVER_QUERY_LIMIT.ToString
                        UiHelper.ShowMessageBox("Αναζήτηση διευθύνσεων", "Εχετε υπερβεί το μέγιστο αριθμό αναζητήσεων", MessageBoxButtons.OK, MessageBoxIcon.None)
                    Case GeocoderStatus.REQUEST_DENIED.ToString
                        UiHelper.ShowMessageBox("Αναζήτηση διευθύνσεων", "Δεν είναι δυνατή η αναζήτηση", MessageBoxButtons.OK, MessageBoxIcon.None)
                    Case GeocoderStatus.INVALID_REQUEST.ToString
                        UiHelper.ShowMessageBox("Αναζήτηση διευθύνσεων", "Συντακτικό σφάλμα αναζήτησης", MessageBoxButtons.OK, MessageBoxIcon.None)
                End Select
            End Using
        Catch ex As Exception
            Throw ex
        End Try
        ' The flyout is shown after every status that gets this far, including the ones that
        ' displayed an error message.
        Fly_Geocode.ShowPopup()
    End Sub

    Private WithEvents _Fly_SearchOptions As FlySearch
    ''' <summary>
    ''' Creates the search flyout once, bottom-anchored under the map. Its height is the map height
    ''' minus the vertical indent minus 5, e.g. 800 − 10 − 5 = 785. The height is computed only at
    ''' creation, so later map resizes do not change it.
    ''' </summary>
    Protected Friend ReadOnly Property Fly_SearchOptions As FlySearch
        Get
            If Equals(_Fly_SearchOptions, Nothing) Then
                _Fly_SearchOptions = New FlySearch
                With _Fly_SearchOptions
                    .OwnerControl = Map
                    .Options.AnchorType = PopupToolWindowAnchor.Bottom
                    .Options.AnimationType = PopupToolWindowAnimation.Slide
                    .Width = 450
                    .Height = Map.Bounds.Height - .Options.VertIndent - 5
                    .Options.CloseOnOuterClick = True
                    ' The focus handler is attached here, inside the one-time creation, so it is
                    ' added only once; InitializeUi runs after the panel is configured.
                    AddHandler _Fly_SearchOptions.TileView.FocusedRowObjectChanged, AddressOf SeachOptions_TileView_FocusedRowObjectChanged
                    _Fly_SearchOptions.Control.InitializeUi()
                End With
            End If
            Return _Fly_SearchOptions
        End Get
    End Property

    ''' <summary>
    ''' Focusing a tile switches the current customer at once. Null rows and negative row handles,
    ''' which DevExpress uses for non-data rows, are ignored.
    ''' </summary>
    Private Sub SeachOptions_TileView_FocusedRowObjectChanged(sender As Object, e As Base.FocusedRowObjectChangedEventArgs)
        If Equals(CType(e, Base.RowObjectEventArgs).Row, Nothing) OrElse e.FocusedRowHandle < 0 Then Return
        Target.SetCurrentCustomer(CType(CType(e, Base.RowObjectEventArgs).Row, SearchInfos).Customer, True, False)
    End Sub
    ''' <summary>
    ''' Double-clicking a tile sets the same customer as focusing it does, then closes the search
    ''' flyout.
    ''' </summary>
    Private Sub SeachOptions_TileView_ItemDoubleClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs)
        Dim _TileView As DevExpress.XtraGrid.Views.Tile.TileView = CType(sender, DevExpress.XtraGrid.Views.Tile.TileView)
        Target.SetCurrentCustomer(CType(_TileView.GetRow(e.Item.RowHandle), SearchInfos).Customer, True, False)
        Fly_SearchOptions.HideBeakForm()
    End Sub
    ''' <summary>
    ''' Makes the flyout's tool form partly transparent, but only once that form exists.
    ''' </summary>
    Private Sub Fly_Search_Showing(sender As Object, e As FlyoutPanelEventArgs)
        Dim _info As ToolFormObjectInfo = CType(sender, FlyoutPanel).GetCurrentObjectInfo
        If Equals(_info, Nothing) Then Return
        _info.Form.Opacity = 0.83
    End Sub

    ''' <summary>
    ''' Built once: a uc_Geocode fills the panel and shares the page's Map, and the grid's main view
    ''' gets the double-click handler that applies a chosen result.
    ''' </summary>
    Protected Friend ReadOnly Property Fly_Geocode As FlyoutPanel
        Get
            If Equals(_Fly_Geocode, Nothing) Then
                _Fly_Geocode = New FlyoutPanel
                Dim _geocode As New uc_Geocode With {.Dock = DockStyle.Fill, .Map = Map}
                With _Fly_Geocode
                    .OwnerControl = Map
                    .Controls.Add(_geocode)
                    .Options.AnchorType = PopupToolWindowAnchor.Bottom
                    .Options.AnimationType = PopupToolWindowAnimation.Fade
                    .Width = 500
                    .Options.CloseOnOuterClick = True
                End With
                AddHandler _geocode.dx_GridControl.MainView.DoubleClick, AddressOf GeocodeGrid_DoubleClick
            End If
            Return _Fly_Geocode
        End Get
    End Property
    ''' <summary>
    ''' Plain EventArgs has no location, so the mouse position is converted to grid coordinates to
    ''' find what was hit. Clicks outside rows and cells, such as on headers, do nothing.
    ''' </summary>
    Public Sub GeocodeGrid_DoubleClick(sender As Object, e As EventArgs)
        Dim _View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim _Point As Point = _View.GridControl.PointToClient(Control.MousePosition)
        Dim _Info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = _View.CalcHitInfo(_Point)
        If Not _Info.InRow AndAlso Not _Info.InRowCell Then Return
        ' The double-clicked row is the focused one. It is wrapped in a GeocodeRow, whose
        ' formatted address and latitude/longitude are saved to the customer before the captions
        ' are refreshed.
        Dim _resultRow As Geocode.resultRow = CType(_View.GetFocusedDataRow, Geocode.resultRow)
        Dim _gRow As GeocodeRow = New GeocodeRow(_resultRow)
        With ContactDetails.Customer
            .FoundAs = _gRow.FormatedAddress
            .Lat = _gRow.location.ilat
            .Lon = _gRow.location.ilng
            .Save()
        End With
        ContactDetails.ApplyCaptions()
        Fly_Geocode.HidePopup()
    End Sub

    Private WithEvents _fly_Carpet As FlyoutPanel
    ''' <summary>
    ''' Created once as a right-anchored record editor for the "Carpet" class info. Its width is the
    ''' map width at that moment.
    ''' </summary>
    Protected Friend ReadOnly Property fly_Carpet As FlyoutPanel
        Get
            If Equals(_fly_Carpet, Nothing) Then
                _fly_Carpet = New FlyoutPanel
                With _fly_Carpet
                    .OwnerControl = Map
                    .Controls.Add(New oRecordEditor(ClassInfos("Carpet"), Nothing, False) With {.Dock = DockStyle.Fill})
                    .Options.AnchorType = PopupToolWindowAnchor.Right
                    .Options.AnimationType = PopupToolWindowAnimation.Fade
                    .OptionsButtonPanel.ShowButtonPanel = True
                    .Options.CloseOnHidingOwner = True
                    .Options.CloseOnOuterClick = True
                    .Width = Map.Width
                End With
            End If
            Return _fly_Carpet
        End Get
    End Property

    Private WithEvents _fly_CustomerAnalysis As uc_CustomerAnalysis
    ''' <summary>
    ''' Unlike the other flyouts, this one is owned by Target.PanelControl rather than the map. It
    ''' stays open on outer clicks and when the owner hides, and its size is fixed at creation from
    ''' the panel width and the map parent's height.
    ''' </summary>
    Protected Friend ReadOnly Property fly_CustomerAnalysis As uc_CustomerAnalysis
        Get
            If Equals(_fly_CustomerAnalysis, Nothing) Then
                _fly_CustomerAnalysis = New uc_CustomerAnalysis
                With _fly_CustomerAnalysis
                    .OwnerControl = Target.PanelControl
                    .Options.AnchorType = PopupToolWindowAnchor.Left
                    .OptionsButtonPanel.ShowButtonPanel = False
                    .Options.CloseOnHidingOwner = False
                    .Options.CloseOnOuterClick = False
                    .LookAndFeel.SetDefaultStyle()
                    .Width = Target.PanelControl.Width
                    .Height = Map.Parent.Height
                End With
            End If
            Return _fly_CustomerAnalysis
        End Get
    End Property

    ''' <summary>
    ''' The note flyout's own ButtonClick handler is removed before this class's handler is added,
    ''' so Save is handled only by EditorPage_ButtonClick.
    ''' </summary>
    Protected Friend ReadOnly Property Fly_Note As oFlyoutEdit
        Get
            If Equals(_Fly_Note, Nothing) Then
                _Fly_Note = New oFlyoutEdit(ClassInfos("Note"), Map)
                RemoveHandler _Fly_Note.EditorPage.ButtonClick, AddressOf _Fly_Note.EditorPage_ButtonClick
                AddHandler _Fly_Note.EditorPage.ButtonClick, AddressOf EditorPage_ButtonClick
            End If
            Return _Fly_Note
        End Get
    End Property
    ''' <summary>
    ''' Only the "Save" tag is handled; with the default handler removed, other buttons do nothing
    ''' here.
    ''' </summary>
    Private Sub EditorPage_ButtonClick(sender As Object, e As ButtonEventArgs)
        Select Case CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag.ToString
            Case "Save"
                If Not Equals(_Fly_Note.RecordEditor.Datasource, Nothing) Then
                    With CType(CType(_Fly_Note.RecordEditor.Datasource, XPCustomObject).Session, NestedUnitOfWork)
                        ' EndCurrentEdit pushes pending editor values into the bound object first.
                        ' Without it, GetObjectsToSave might miss the user's last edit.
                        CType(_Fly_Note.RecordEditor, ContainerControl).BindingContext(_Fly_Note.RecordEditor.Datasource).EndCurrentEdit()
                        ' Commits only when there are objects to save; an XPO nested unit of work
                        ' commits into its parent session.
                        If .GetObjectsToSave.Count > 0 Then .CommitChanges()
                    End With
                End If
                _Fly_Note.HidePopup()
                ' BeginInvoke defers the caption refresh until after the current button-click
                ' handling finishes; the popup is hidden even when there was no data source.
                Target.BeginInvoke(New MethodInvoker(AddressOf ContactDetails.ApplyCaptions))
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds Target's view whenever a tile is double-clicked.
    ''' </summary>
    Public Sub ItemDoubleClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Target.InitializeView(True)
    End Sub
    ''' <summary>
    ''' Finds the customer behind a saved record by its table name. Customers use their own OID,
    ''' while Notes, Addresses and SmsMessages use their Customer's OID.
    ''' </summary>
    Protected Friend Sub UpdateView(ByRef Row As XPCustomObject)
        Try
            ' Any other table leaves this at Nothing, which for a Guid is Guid.Empty, and that
            ' value is still passed to SetCurrentCustomer.
            Dim _Id As Guid = Nothing
            If Row.ClassInfo.TableName = "Customers" Then
                _Id = CType(Row.GetMemberValue("OID"), Guid)
            ElseIf Row.ClassInfo.TableName = "Notes" Then
                _Id = CType(Row.GetMemberValue("Customer").OID, Guid)
            ElseIf Row.ClassInfo.TableName = "Addresses" Then
                _Id = CType(Row.GetMemberValue("Customer").OID, Guid)
            ElseIf Row.ClassInfo.TableName = "SmsMessages" Then
                _Id = CType(Row.GetMemberValue("Customer").OID, Guid)
            End If
            Target.SetCurrentCustomer(_Id, True, False)
        Catch ex As Exception
            ' Errors are shown in a message box, and the container is activated afterwards in
            ' either case.
            UiHelper.ShowMessageBox("Αποθήκευση εγγραφής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Try
        UiHelper.View.ActivateContainer(Me)
    End Sub
    ''' <summary>
    ''' Same opacity rule as the search flyout, for any flyout wired to this handler.
    ''' </summary>
    Private Sub Fly_Showing(sender As Object, e As FlyoutPanelEventArgs)
        Dim _info As ToolFormObjectInfo = CType(sender, FlyoutPanel).GetCurrentObjectInfo
        If Equals(_info, Nothing) Then Return
        _info.Form.Opacity = 0.83
    End Sub
    ''' <summary>
    ''' Applies the same 0.83 opacity when the customer-details flyout shows.
    ''' </summary>
    Private Sub _etc_Showing(sender As Object, e As FlyoutPanelEventArgs) Handles _CustomerDetails.Showing
        Dim _info As ToolFormObjectInfo = CType(sender, FlyoutPanel).GetCurrentObjectInfo
        If Equals(_info, Nothing) Then Return
        _info.Form.Opacity = 0.83
    End Sub

End Class

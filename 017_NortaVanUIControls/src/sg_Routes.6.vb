' Links a route grid to a map control that is built on first use. Hovering a map pin that carries
' a Tag attribute opens a pin popup. Clicking a pin focuses its route and appointment in the grid.
' Double-clicking an entry in the popup toggles that appointment's Sort value, commits it through
' uow and redraws the route's PlanLayer. Switching the grid between its main and details views
' shows all routes' layers, or only the one being viewed. Map layers are looked up by the route
' OID as a string, so each route's PlanLayer must be registered under that key.
Imports System.Data.SQLite
Imports System.Device.Location
Imports DevExpress.Data.Browsing
Imports DevExpress.Map
Imports DevExpress.Skins
Imports DevExpress.Utils.Taskbar.Core
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraMap
Imports DevExpress.XtraReports.Design
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Tracking

Partial Public Class sg_Routes
	Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.SplitGroup

	Private WithEvents _Map As oMapControl

	''' <summary>
	''' Moves every unprinted document of the route's appointments to the route's StartTime time of
	''' day, keeping the appointment's own date. For example, a route starting at 07:30 and a
	''' document set to 09:00 on the appointment's FullStart date give that date at 07:30. Each
	''' changed document is committed through its own session. Afterwards the route's layer is
	''' recalculated, the route is reloaded and its grid row refreshed. Any exception is reported in
	''' a message box, and the container is reactivated whether or not one occurred.
	''' </summary>
	Private Sub UpdateView(ByRef Row As DevExpress.Xpo.XPCustomObject)

		Try
			Dim _dwp = Row.GetMemberValue("OID")
			' The route is found in the grid's bound list by OID. If no route matches, rt is
			' Nothing and the loop below throws, which the Catch handles.
			Dim rt As DevExpress.Xpo.XPCustomObject = CType(Grid.DataSource, List(Of Route)).Where(Function(x) x.OID = _dwp).FirstOrDefault
			For Each ap In CType(rt, Route).Appointments
				For Each d As AppDocs In ap.Documents
					If d.Document.PRINTED = False AndAlso CType(Row, Route).StartTime.TimeOfDay <> d.Document.ShipmentStartTime.Value.TimeOfDay Then
						d.Document.ShipmentStartTime = ap.FullStart.Date.Add(CType(Row, Route).StartTime.TimeOfDay)
						d.Session.CommitTransaction()
					End If
				Next
			Next

			CType(Map.Layers(rt.GetMemberValue("OID").ToString), PlanLayer).Calculate(True)
			rt.Reload()
			' The route's position in the bound list is passed to RefreshRow as the row to
			' refresh.
			Dim idx = CType(Grid.DataSource, List(Of Route)).IndexOf(CType(rt, Route))
			MainView.RefreshRow(idx)
		Catch ex As Exception
			UiHelper.ShowMessageBox("Αποθήκευση εγγραφής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
		End Try
		UiHelper.View.ActivateContainer(Me)


	End Sub

	Private Sub Grid_DoubleClick(sender As Object, e As EventArgs)

		Dim gv As GridView = CType(sender, GridView)
		Dim pt As Point = gv.GridControl.PointToClient(Control.MousePosition)
		Dim info As GridHitInfo = gv.CalcHitInfo(pt)
		If info.InRow OrElse info.InRowCell Then
		End If

	End Sub


#Region "Map"

	''' <summary>
	''' Creates and configures the map on first access. BeginInit and EndInit bracket the setup, and
	''' the event handlers are attached only in this branch, so they are attached once.
	''' </summary>
	Protected Friend ReadOnly Property Map As oMapControl
		Get
			If _Map Is Nothing Then
				_Map = New oMapControl
				_Map.BeginInit()
				With _Map
					' Define the control's layout properties.
					.Dock = DockStyle.Fill
					.NavigationPanelOptions.Visible = False

					' Specify the map control's zoom level.
					.Zoom(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ZoomLevel)
				End With
				_Map.EndInit()
				AddHandler _Map.MouseMove, AddressOf Map_MouseMove
				AddHandler _Map.MapItemClick, AddressOf Map_MapItemClick
				AddHandler _Map.SelectionChanged, AddressOf Map_SelectionChanged
			End If
			Return _Map
		End Get
	End Property

	''' <summary>
	''' Creates the pin popup on first use and attaches it to the map. Its double-click handler
	''' toggles appointment ordering.
	''' </summary>
	Private ReadOnly Property PinInfo As uc_PinInfos
		Get
			If Object.Equals(_PinInfo, Nothing) Then
				_PinInfo = New uc_PinInfos With {.OwnerControl = Map, .ShowButtonsLimit = 0}
				AddHandler _PinInfo.WindowsUIButtonPanel1.DoubleClick, AddressOf PinInfos_WindowsUIButtonPanel1_DoubleClick
			End If
			Return _PinInfo
		End Get
	End Property

	''' <summary>
	''' Gathers the custom elements under the cursor that have a non-null Tag and anchors the popup
	''' at the first one's screen position, or at (0,0) when the list is empty. Moving off custom
	''' elements hides an open popup.
	''' </summary>
	Private Sub Map_MouseMove(sender As Object, e As MouseEventArgs)
		Dim hitInfo As MapHitInfo = Map.CalcHitInfo(e.Location)
		If hitInfo.InMapCustomElement Then
			Dim HitObjects = hitInfo.HitObjects.Where(Function(ho) TypeOf ho Is MapCustomElement AndAlso Not Object.Equals(ho.Attributes("Tag"), Nothing)).Select(Function(ho) ho).ToList
			Dim appo = HitObjects.FirstOrDefault
			Dim pp As Point = If(appo IsNot Nothing, Map.PointToScreen(Map.CoordPointToScreenPoint(appo.Location).ToPoint), New Point(0, 0))

			PinInfo.Assign(Map, HitObjects, pp)
		Else
			If PinInfo.IsPopupOpen Then PinInfo.HideBeakForm()
		End If

	End Sub


	Private Sub Map_MapItemClick(sender As Object, e As DevExpress.XtraMap.MapItemClickEventArgs)
		If TypeOf e.Item Is MapCustomElement AndAlso Not Object.Equals(e.Item.Attributes("Tag"), Nothing) Then
			' Only a Tag whose value is an Appointment is taken, and its route decides which grid
			' row is focused.
			Dim _tg = e.Item.Attributes.Where(Function(o) o.Name = "Tag" AndAlso TypeOf o.Value Is Appointment).Select(Function(o) o).FirstOrDefault
			Dim ap As Appointment = _tg.Value
			Dim rt As Route = ap.Route

			' Layout is suspended while the route row is focused, selected and expanded to its
			' first detail, and the appointment row inside that detail is selected. The
			' appointment row is found by its index in the route's Appointments.
			Grid.SuspendLayout()
			MainView.ClearSelection()
			MainView.FocusedRowHandle = MainView.GetVisibleRowHandle(MainView.DataSource.IndexOf(rt))
			MainView.SelectRow(MainView.DataSource.IndexOf(rt))
			MainView.ExpandMasterRow(MainView.FocusedRowHandle, 0)
			Dim dtlv As GridView = MainView.GetDetailView(MainView.DataSource.IndexOf(rt), 0)
			dtlv.ClearSelection()
			Dim focusedRoute = CType(MainView.GetFocusedRow, Route)
			Dim idx = dtlv.GetRowHandle(focusedRoute.Appointments.IndexOf(_tg.Value))
			dtlv.FocusedRowHandle = idx
			dtlv.SelectRow(dtlv.FocusedRowHandle)
			dtlv.Focus()
			focusedRoute = Nothing


			Grid.ResumeLayout()
		End If
	End Sub
#End Region

	Private Sub Map_SelectionChanged(sender As Object, e As DevExpress.XtraMap.MapSelectionChangedEventArgs)
		' The FlyRoutes popup appears only when something is selected on the map and the grid has
		' more than one row.
		If CType(e, DevExpress.XtraMap.MapSelectionEventArgs).Selection.Count > 0 AndAlso Grid.MainView.RowCount > 1 Then
			FlyRoutes.ShowPopup()
		Else
			FlyRoutes.HidePopup()
		End If
	End Sub

	Private Sub Map_SelectionChanging(sender As Object, e As DevExpress.XtraMap.MapSelectionChangingEventArgs)
	End Sub

	''' <summary>
	''' Toggles the appointment's place in the route order. A Sort of 0 becomes the route's highest
	''' Sort plus one (Sorts 0, 2 and 5 give 6). Any other value becomes 0. Changes are committed
	''' only when uow has pending objects, and a failed commit drops them. The appointment is then
	''' reloaded, so it shows the stored value. The route's layer is reloaded with its AllowUTurns
	''' setting.
	''' </summary>
	Private Sub PinInfos_WindowsUIButtonPanel1_DoubleClick(sender As Object, e As EventArgs)
		Dim pf As uc_PinInfos = CType(CType(sender, WindowsUIButtonPanel).Parent, uc_PinInfos)
		If pf.CurrentIDX >= 0 Then

			Dim _tg = pf.Items(pf.CurrentIDX).Attributes.Item("Tag")
			If Not Object.Equals(_tg, Nothing) AndAlso TypeOf _tg.Value Is Appointment Then
				Dim appt As Appointment = _tg.Value
				Select Case appt.Sort = 0

					Case True
						If appt.Route.Appointments.Count > 0 Then
							Try
								appt.Sort = appt.Route.Appointments.Select(Function(ap) ap.Sort).Max + 1
								If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()
							Catch ex As Exception
								uow.DropChanges()
							Finally
								appt.Reload()
							End Try
							With CType(Map.Layers(appt.Route.OID.ToString), PlanLayer)
								.LoadRoute(False, appt.Route.AllowUTurns)
							End With

						End If
					Case False
						Try
							appt.Sort = 0
							If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()
						Catch ex As Exception
							uow.DropChanges()
						Finally
							appt.Reload()
						End Try
						With CType(Map.Layers(appt.Route.OID.ToString), PlanLayer)
							.LoadRoute(False, appt.Route.AllowUTurns)
						End With

				End Select

			End If
		End If
	End Sub

	''' <summary>
	''' Builds the HTML-style tooltip for an appointment: the customer name, address and region,
	''' then start and finish times with the arrival time in parentheses, the description and three
	''' remarks. Argument {0} is passed but does not appear in the format string.
	''' </summary>
	Private Function ToolTip(ap As Appointment) As String
		Return String.Format("<size=+4><b>{1}</b></size><br> {2} {3}<br><size=+4><b>{4} - {5} ( {10} )</b></size><br><b>{6}</b><br>{7}<br>{8}<br>{9}", vbCrLf, ap.Customer.FullName, ap.Customer.Address, ap.Customer.Region.DESCRIPTION, ap.Start.ToString("HH:mm"), ap.Finish.ToString("HH:mm"), ap.Description, ap.Customer.Remark1, ap.Customer.Remark2, ap.Customer.Remark3, ap.Arrival.ToString("HH:mm"))
	End Function

	Private Function ToolTip(ap As CustomData) As String

		' Shows the title in large bold type, with the item text on the next line.
		Dim _r = $"<size=+4><b>{ap.Title}</b></size><br> {ap.Items}<br>"

		Return _r
	End Function

	Private Sub SubMenuCustomers_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

	End Sub

	Private Sub SG_Routes_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles Me.ButtonClick
		' The button's Tag is read as a Buttons value. Only Refresh has an action, and it reloads
		' the Routes data.
		Dim bTag As Buttons = CType(e.Button, WindowsUIButton).Tag
		Select Case bTag
			Case Core.General.Buttons.Refresh
				Routes.ReloadData()
			Case Else

		End Select
	End Sub

	''' <summary>
	''' In the details view, only the PlanLayer whose route OID matches the viewed row stays
	''' visible. The main view shows every PlanLayer. In both cases each layer's path follows the
	''' layer's own visibility.
	''' </summary>
	Private Sub dx_GridControl_DefaultViewChanged(sender As Object, e As EventArgs)
		Dim _v As GridView = CType(Grid.DefaultView, GridView)
		If Grid.DefaultView.Name = "dx_views_details" Then
			Dim row As Route = Grid.DefaultView.SourceRow
			For Each l As PlanLayer In (From x In Map.Layers Where x.GetType = GetType(PlanLayer)).ToList
				l.Visible = l.Route.OID = row.OID
				l.Path.Visible = l.Visible
			Next
		ElseIf Grid.DefaultView.Name = "dx_views_main" Then
			For Each l As PlanLayer In (From x In Map.Layers Where x.GetType = GetType(PlanLayer)).ToList
				l.Visible = True
				l.Path.Visible = l.Visible
			Next

		End If
	End Sub

	''' <summary>
	''' Holds an index, an OID, several timestamps and a duration array for one appointment. The
	''' full constructor copies each argument into its backing field.
	''' </summary>
	Public Class AppMatch
		Public Sub New()

		End Sub
		Public Sub New(idx As Integer, oID As Guid, timeFrom As DateTime, timeTo As DateTime, picking As DateTime, strosimo As DateTime, extra As DateTime, duration() As Double)
			_idx = idx
			_OID = oID
			_TimeFrom = timeFrom
			_TimeTo = timeTo
			_Picking = picking
			_Strosimo = strosimo
			_Extra = extra
			_Duration = duration
		End Sub

		Private _idx As Integer
		Public Property Idx As Integer
			Get
				Return _idx
			End Get
			Set(value As Integer)
				_idx = value
			End Set
		End Property

		Private _OID As Guid
		Public Property OID As Guid
			Get
				Return _OID
			End Get
			Set(value As Guid)
				_OID = value
			End Set
		End Property

		Private _TimeFrom As Date
		Public Property TimeFrom As Date
			Get
				Return _TimeFrom
			End Get
			Set(value As Date)
				_TimeFrom = value
			End Set
		End Property

		Private _TimeTo As Date
		Public Property TimeTo As Date
			Get
				Return _TimeTo
			End Get
			Set(value As Date)
				_TimeTo = value
			End Set
		End Property

		Private _Picking As Date
		Public Property Picking As Date
			Get
				Return _Picking
			End Get
			Set(value As Date)
				_Picking = value
			End Set
		End Property

		Private _Strosimo As Date
		Public Property Strosimo As Date
			Get
				Return _Strosimo
			End Get
			Set(value As Date)
				_Strosimo = value
			End Set
		End Property

		Private _Extra As Date
		Public Property Extra As Date
			Get
				Return _Extra
			End Get
			Set(value As Date)
				_Extra = value
			End Set
		End Property

		''' <summary>
		''' The array is stored by reference, so changes made to the caller's array later are
		''' visible through Duration.
		''' </summary>
		Private _Duration() As Double
		Public Property Duration As Double()
			Get
				Return _Duration
			End Get
			Set(value As Double())
				_Duration = value
			End Set
		End Property

	End Class

End Class

' Shows a flyout panel with details for one or more map pins, anchored to a control at a given
' point. Assign stores the pins' objects and, when there are more than ShowButtonsLimit of them,
' builds one check button per pin. Checking a button passes its index to ShowInfos, which sets
' HtmlContentControl's data context to the chosen pin's fields. Pins tagged with an Appointment
' and pins tagged with CustomData are mapped to the same field names, so one template serves both.
' Checked and Current read the selection back from the buttons.
Imports DevExpress.XtraMap
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Utils.Text
Imports NortaVan.Data.PersistentObjects.Model
Public Class uc_PinInfos
	Inherits DevExpress.Utils.FlyoutPanel


	''' <summary>
	''' Objects currently shown. Assign replaces the whole list, and ShowInfos and Current index
	''' into it by position.
	''' </summary>
	Protected Friend _items As New List(Of Object)
	''' <summary>
	''' With the default of 1, a single pin is shown without buttons, while two or more pins get one
	''' button each.
	''' </summary>
	Protected Friend _ShowButtonsLimit As Short = 1

	Public Sub New()
		' This call is required by the designer.
		InitializeComponent()
	End Sub

	Public Property ShowButtonsLimit As Short
		Get
			Return _ShowButtonsLimit
		End Get
		Set(value As Short)
			_ShowButtonsLimit = value
		End Set
	End Property

	Protected Friend CurrentObject As Object
	''' <summary>
	''' Set by ShowInfos to the requested index, even when the list is empty and nothing is
	''' displayed.
	''' </summary>
	Protected Friend CurrentIDX As Integer
	''' <summary>
	''' The content is rebuilt before the flyout is shown. An empty list hides it instead.
	''' </summary>
	Public Sub Assign(Control As Object, o As List(Of Object), Point As Point)

		Assign(o)
		If o.Count = 0 Then
			Me.HideBeakForm()
		Else

			Me.ShowBeakForm(Point, False, Control, New Point(0, 0))

		End If


	End Sub
	Public Sub Assign(o As List(Of Object))
		' Except compares as sets. For example, old [A,B] and new [B,A] give two empty
		' differences, so the method exits and the old list and its order stay in place.
		Dim nuovi = o.Except(_items).ToList
		Dim vecchi = _items.Except(o).ToList
		If Not nuovi.Any AndAlso Not vecchi.Any Then Exit Sub

		_items = o

		' Layout is suspended so the buttons are cleared and re-added in one pass.
		WindowsUIButtonPanel1.SuspendLayout()
		WindowsUIButtonPanel1.Buttons.clear
		' For example, with a limit of 1 and three pins, three buttons are added. With one pin, no
		' buttons are added and the pin is shown directly.
		If o.Count > ShowButtonsLimit Then
			For i = 0 To o.Count - 1
				' All buttons share group 0, so checking one unchecks the others.
				WindowsUIButtonPanel1.Buttons.Add(New WindowsUIButton() With {.ImageIndex = 0, .UseCaption = False, .Style = ButtonStyle.CheckButton, .GroupIndex = 0})
			Next
			' Selects the first pin by default.
			WindowsUIButtonPanel1.Buttons(0).Properties.Checked = True
		Else
			' When the list is empty, ShowInfos returns immediately and the previous content
			' remains.
			ShowInfos(0)
		End If
		WindowsUIButtonPanel1.ResumeLayout()


	End Sub
	Private Sub WindowsUIButtonPanel1_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles WindowsUIButtonPanel1.ButtonChecked
		' A button's position matches its item's position because the buttons were added in item
		' order.
		Dim idx = Me.WindowsUIButtonPanel1.Buttons.IndexOf(e.Button)
		ShowInfos(idx)
	End Sub
	Private Sub ShowInfos(idx As Integer)
		CurrentIDX = idx
		If Items.Count = 0 Then
			Exit Sub
		End If
		Dim c As Object = Items(idx)
		' Late-bound lookup. The item's "Tag" attribute decides which field mapping is used.
		Dim Prop As Object = c.Attributes.Item("Tag")
		If Not Equals(Prop, Nothing) AndAlso TypeOf Prop.Value Is NortaVan.Data.PersistentObjects.Model.Appointment Then
			Dim appData As NortaVan.Data.PersistentObjects.Model.Appointment = CType(Prop.Value, NortaVan.Data.PersistentObjects.Model.Appointment)
			' The items are projected as MapCustomElement with an Appointment Tag, and the element
			' at idx becomes the data context. Current and Total give a position such as 2 of 3.
			HtmlContentControl.DataContext = Items.Select(Function(i) CType(i, MapCustomElement)).Select(Function(a) New With {.LastName = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Customer.LastName,
																											 .FirstName = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Customer.FirstName,
																											 .Address = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Customer.Address,
																											 .Region = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Customer.Region.DESCRIPTION,
																											 .HomePhone = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Customer.HomePhone,
																											 .WorkPhone = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Customer.WorkPhone,
																											 .MobilePhone = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Customer.MobilePhone,
																											 .Remarks = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Description,
																											 .Type = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).HasReceipt,
																											 .Starts = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Start.ToString("HH:mm"),
																											 .Finish = CType(a.Tag, NortaVan.Data.PersistentObjects.Model.Appointment).Finish.ToString("HH:mm"),
																											 .Current = idx + 1,
																											 .Total = Items.Count,
																											 .Sort = appData.Sort}).ElementAtOrDefault(idx)
		ElseIf Not Equals(Prop, Nothing) AndAlso TypeOf Prop.Value Is NortaVan.Data.PersistentObjects.CustomData Then
			Dim dotData As NortaVan.Data.PersistentObjects.CustomData = CType(Prop.Value, NortaVan.Data.PersistentObjects.CustomData)
			' CustomData is mapped onto the appointment field names. Title fills LastName, Items
			' fills Starts, and Finish is fixed at "00:00".
			HtmlContentControl.DataContext = Items.Select(Function(i) CType(i, MapDot)).Select(Function(a) New With {.LastName = CType(a.Tag, NortaVan.Data.PersistentObjects.CustomData).Title,
																					 .FirstName = Nothing,
																					 .Address = CType(a.Tag, NortaVan.Data.PersistentObjects.CustomData).Address,
																					 .Region = CType(a.Tag, NortaVan.Data.PersistentObjects.CustomData).Region,
																					 .HomePhone = CType(a.Tag, NortaVan.Data.PersistentObjects.CustomData).HomePhone,
																					 .WorkPhone = CType(a.Tag, NortaVan.Data.PersistentObjects.CustomData).WorkPhone,
																					 .MobilePhone = CType(a.Tag, NortaVan.Data.PersistentObjects.CustomData).MobilePhone,
																					 .Remarks = Nothing,
																					 .Type = False,
																					 .Starts = CType(a.Tag, NortaVan.Data.PersistentObjects.CustomData).Items,
																					 .Finish = "00:00",
																					 .Current = idx + 1,
																					 .Total = Items.Count,
																					 .Sort = dotData.Sort}).ElementAtOrDefault(idx)
		Else

		End If

	End Sub
	Public ReadOnly Property Items As List(Of Object)
		Get
			Return _items
		End Get

	End Property
	''' <summary>
	''' Returns a single space in place of null or empty text.
	''' </summary>
	Private Function NullOrEmptyText(Value As String) As String
		If Not String.IsNullOrEmpty(Value) Then
			Return Value
		Else
			Return " "
		End If
	End Function
	''' <summary>
	''' Returns Nothing when no button is checked, including when the pins were shown without
	''' buttons, or when the checked item's Tag is not an Appointment.
	''' </summary>
	Public ReadOnly Property Current As NortaVan.Data.PersistentObjects.Model.Appointment
		Get
			Dim rv As NortaVan.Data.PersistentObjects.Model.Appointment = Nothing
			If Me.Checked >= 0 Then
				Dim c As Object = Items.Item(Me.Checked)
				Dim Prop As Object = c.Attributes.Item("Tag")
				If Not Equals(Prop, Nothing) AndAlso TypeOf Prop.Value Is NortaVan.Data.PersistentObjects.Model.Appointment Then
					rv = CType(Prop.Value, NortaVan.Data.PersistentObjects.Model.Appointment)
				End If
			End If
			Return rv
		End Get
	End Property
	Public ReadOnly Property Checked As Integer
		Get

			Dim rv As Integer = -1
			' When no button is checked, F is Nothing and IndexOf yields -1.
			Dim F As WindowsUIButton = Me.WindowsUIButtonPanel1.Buttons.Select(Function(b) DirectCast(b, WindowsUIButton)).Where(Function(b) b.Checked).Select(Function(b) b).FirstOrDefault
			rv = Me.WindowsUIButtonPanel1.Buttons.IndexOf(F)
			Return rv
		End Get
	End Property
End Class

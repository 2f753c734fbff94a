' Receipt record editor helper: its constructor adds lookup columns and wires event handlers to
' named controls in the editor's layout, and the handlers react to user actions on them.
' Double-clicking a row in the log grid opens that record in its own editor, and double-clicking
' the QR code control opens its text if it is an absolute https address. Tile context buttons are
' built lazily, once each, and their clicks are refused while the receipt's PRINTED flag is set.
' Otherwise they post a sum recalculation to the UI thread through BandedView's grid control.
' TypeCriteria lazily builds and caches an OR filter over document type OIDs.
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.UI.Controls.Helpers.RecordEditors
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors
Imports NortaVan.Data.Controler
Imports NortaVan.Core.Resources.Localization.Translator
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Xpo

Namespace Helpers.RecordEditors
	<oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Receipt))>
	Partial Public Class Receipt
		Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

		''' <summary>
		''' Control.MousePosition is in screen coordinates while CalcHitInfo expects client
		''' coordinates, hence the conversion. Only hits on a row or cell open anything, so
		''' double-clicks on headers or empty space are ignored. The local BandedView shadows the
		''' class field, so this uses the clicked grid's main view.
		''' </summary>
		Public Sub SignLogs_DoubleClick(sender As Object, e As System.EventArgs)
			Dim splashHandle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

			Dim gcCollectors As DevExpress.XtraGrid.GridControl = sender
			Dim BandedView As GridView = gcCollectors.MainView

			Dim pt = DirectCast(BandedView.GridControl, Control).PointToClient(Control.MousePosition)
			Dim info As GridHitInfo = BandedView.CalcHitInfo(pt)

			If info.InRow OrElse info.InRowCell Then
				Try
					' Members such as ClassInfo, isChanged and OID are late-bound, so the focused
					' row must be an object that exposes them, otherwise the call fails and the
					' Catch shows the error.
					If Not Equals(BandedView.GetFocusedRow, Nothing) Then
						Dim obj As Object = BandedView.GetFocusedRow
						Dim toEdit As DevExpress.Xpo.Metadata.XPClassInfo = obj.ClassInfo
						Dim key As DevExpress.Xpo.Metadata.XPMemberInfo = toEdit.KeyProperty

						Dim locateObj = obj
						If obj.isChanged Then
							locateObj.reload()
						End If

						' The editor receives the class info and OID rather than the object
						' instance.
						UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, BandedView.GetFocusedRow.ClassInfo, BandedView.GetFocusedRow.OID, Nothing, Nothing, True, False, False, False)
					End If
				Catch ex As Exception
					ShowMessageBox("Φόρτωση εγγραφής", ex)
				Finally

				End Try
			End If

		End Sub


		''' <summary>
		''' Text becomes an address only if Uri.TryCreate parses it as absolute and its scheme is
		''' https. Relative text, or any other scheme such as http, shows the warning box instead of
		''' being launched.
		''' </summary>
		Private Sub QRCode_DoubleClick(sender As Object, e As EventArgs)
			Dim txt As String = DirectCast(sender, DevExpress.XtraEditors.BarCodeControl).Text

			Dim uriResult As Uri = Nothing
			Dim ProtocolOK As Boolean = Uri.TryCreate(txt, UriKind.Absolute, uriResult) AndAlso uriResult.Scheme = Uri.UriSchemeHttps

			If ProtocolOK Then
				System.Diagnostics.Process.Start(txt)
			Else
				ShowMessageBox("Προβολή παραστατικού", "Λάθος στοιχεία", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End If

		End Sub

		''' <summary>
		''' InitGrid and the Insert-key handler are skipped in the designer, but everything after
		''' them always runs. The layout controls named "Receipts_DeliveryAddress",
		''' "Invoices_QRCode" and "MyDataLogs" must exist, because a missing one leaves a Nothing
		''' reference that throws when its members or events are used.
		''' </summary>
		Public Sub New(ByVal Editor As oRecordEditor)
			MyBase.New(Editor)
			If Not UiHelper.isInDesignMode Then
				Me.InitGrid()

				AddHandler Editor.OnInsertKeyPressed, AddressOf Me.oRecordEditor_OnInsertKeyPressed
			End If

			' Adds two more visible columns to the publisher lookup popup at visible indices 2 and
			' 3.
			gle_Publisher.Properties.View.Columns.Add(New GridColumn() With {.FieldName = "Address", .Visible = True, .Caption = "Διεύθυνση", .VisibleIndex = 2})
			gle_Publisher.Properties.View.Columns.Add(New GridColumn() With {.FieldName = "HomePhone", .Caption = "Οικείας", .Visible = True, .VisibleIndex = 3})

			AddHandler gle_Publisher.BeforePopup, AddressOf gle_Publisher_BeforePopup
			AddHandler gle_Publisher.EditValueChanged, AddressOf gle_Publisher_EditValueChanged
			AddHandler gle_Pricelist.EditValueChanged, AddressOf gle_Pricelist_EditValueChanged
			Dim ad1 As oGridLookupEdit = DirectCast(Me.Editor.LayoutControl.Controls("Receipts_DeliveryAddress"), oGridLookupEdit)
			' The existence check stops a second "Name" column from being added when the lookup
			' already defines one.
			If Equals(ad1.Properties.View.Columns.ColumnByFieldName("Name"), Nothing) Then
				Call ad1.Properties.View.Columns.Add(New GridColumn() With {.FieldName = "Name", .Caption = "Διεύθυνση", .Visible = True, .VisibleIndex = 2})
			End If
			If Equals(ad1.Properties.View.Columns.ColumnByFieldName("Customer"), Nothing) Then
				' The customer key is added as a hidden column, so it is in the view without being
				' displayed.
				Call ad1.Properties.View.Columns.Add(New GridColumn() With {.FieldName = "Customer.OID", .Caption = "Πελάτης", .Visible = False})
			End If
			' The lookup stores the record's OID as its edit value and shows its Description text.
			ad1.Properties.ValueMember = "OID"
			ad1.Properties.DisplayMember = "Description"

			AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
			AddHandler Editor.OnBindingsRemoved, AddressOf oRecordEditor_BindingsRemoved

			If Not Equals(Me.Editor.LayoutControl.Controls("Incomings"), Nothing) Then

			End If

			' The control is cast to Control to reach the standard WinForms KeyDown event.
			AddHandler DirectCast(Me.te_Number, Control).KeyDown, AddressOf te_Number_KeyDown
			AddHandler Me.te_Discount.EditValueChanged, AddressOf te_Discount_EditValueChanged
			AddHandler Me.te_Discount.Validated, AddressOf te_Discount_Validated

			AddHandler CType(Me.Editor.LayoutControl.Controls("Invoices_QRCode"), oBarCodeControl).DoubleClick, AddressOf QRCode_DoubleClick

			AddHandler DirectCast(Me.Editor.LayoutControl.Controls("MyDataLogs"), DevExpress.XtraGrid.GridControl).DoubleClick, AddressOf SignLogs_DoubleClick

		End Sub

		Private WithEvents _tiles_categories As DevExpress.XtraEditors.TileControl

		Private WithEvents _cb_add As DevExpress.Utils.ContextButton
		Private WithEvents _cb_remove As DevExpress.Utils.ContextButton

		''' <summary>
		''' The button is created on first read and then cached, so the Click handler is attached
		''' only once however often the property is read.
		''' </summary>
		Private ReadOnly Property cb_add As DevExpress.Utils.ContextButton
			Get
				If Equals(_cb_add, Nothing) Then
					_cb_add = New DevExpress.Utils.ContextButton
					With _cb_add
						.Id = System.Guid.NewGuid()
						.AnchorAlignment = 4
						.Visibility = 2
						.AlignmentOptions.Panel = 1
						.AlignmentOptions.Position = 2

						.ImageOptionsCollection.ItemNormal.Image = ImageHelper.ResizeImage(DirectCast(Core.Resources.Images.ButtonImages.Add, System.Drawing.Image), New System.Drawing.Size(24, 24), True)

						AddHandler _cb_add.Click, AddressOf cb_add_Click
					End With
				End If

				Return _cb_add

			End Get
		End Property


		''' <summary>
		''' Built like cb_add, but with position 0 instead of 2 and the minus image, so the two
		''' buttons sit at different positions in the same panel.
		''' </summary>
		Private ReadOnly Property cb_remove As DevExpress.Utils.ContextButton
			Get
				If Equals(_cb_remove, Nothing) Then
					_cb_remove = New DevExpress.Utils.ContextButton
					With _cb_remove
						.Id = System.Guid.NewGuid()
						.AnchorAlignment = 4
						.Visibility = 2
						.AlignmentOptions.Panel = 1
						.AlignmentOptions.Position = 0

						.ImageOptionsCollection.ItemNormal.Image = ImageHelper.ResizeImage(DirectCast(Core.Resources.Images.ButtonImages.Minus, System.Drawing.Image), New System.Drawing.Size(24, 24), True)
					End With
					AddHandler _cb_remove.Click, AddressOf cb_remove_Click
				End If

				Return _cb_remove

			End Get
		End Property


		''' <summary>
		''' The tile's Tag carries the category key, and a tile without a tag falls back to a
		''' default Guid. If no Categorie is found for the key, a message is shown and nothing else
		''' happens.
		''' </summary>
		Private Sub cb_add_Click(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs)
			Dim tl = CType(e.DataItem, DevExpress.XtraEditors.TileItem)
			With Datasource

				If .PRINTED Then Exit Sub

				Dim cID As System.Guid = If(tl.Tag Is Nothing, New Guid, CType(tl.Tag, Guid))
				Dim catg As Model.Categorie = CType(.Session.GetObjectByKey(GetType(Model.Categorie), cID), Model.Categorie)
				If Equals(catg, Nothing) Then
					ShowMessageBox("Αναζήτηση κατηγορίας", "Δεν βρέθηκε η κατηγορία")
					Exit Sub
				End If
				Dim clbr = catg.Collaborator
				Dim carpetIDs As List(Of Long) = .Incomings.Select(Function(oo) oo.Carpet.OID).ToList
				' The default is the current year's four digits followed by eight zeros, which
				' makes a 12-digit number.
				Dim MinFreeNum As Long = CLng(String.Format("{0}00000000", Date.Today.Year))
				' FreeNums is given the category's collaborator and the OIDs of the carpets
				' already in the receipt's Incomings. Its minimum replaces the default only when
				' the list is non-empty.
				Dim freeNums As List(Of Long) = Data.PersistentObjects.dbHelper.Tools.FreeNums(clbr, carpetIDs)
				If freeNums.Count > 0 Then MinFreeNum = Data.PersistentObjects.dbHelper.Tools.FreeNums(clbr, carpetIDs).Min
				' Substring(7, 5) takes the last five digits of the 12-digit number. When no free
				' number was found the default's tail is "00000", so the no-codes message appears,
				' while a number whose tail is, for example, "00012" goes on to recalculate.
				If MinFreeNum.ToString.Substring(7, 5) = "00000" Then
					ShowMessageBox("Αναζήτηση κωδικών", "Δεν υπάρχουν διαθέσιμοι κωδικοί", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Else
					' BeginInvoke queues recalculateSums on the grid's UI thread to run after this
					' click handler returns. The Nothing check skips the call when the grid is not
					' yet attached.
					If Not Equals(BandedView.GridControl, Nothing) Then
						DirectCast(BandedView.GridControl, Control).BeginInvoke(Sub() Datasource.recalculateSums())
					End If
				End If

			End With
		End Sub

		Private Sub cb_remove_Click(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs)
			Dim tl = CType(e.DataItem, DevExpress.XtraEditors.TileItem)
			With Datasource
				If .PRINTED Then Exit Sub
				Dim cID As System.Guid = If(tl.Tag Is Nothing, New Guid, CType(tl.Tag, Guid))
				DirectCast(BandedView.GridControl, Control).BeginInvoke(Sub() Datasource.recalculateSums())
			End With
		End Sub

		Private Sub tiles_ContextButtonCustomize(sender As Object, e As TileContextButtonCustomizeEventArgs)

		End Sub
		Private Sub tiles_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs)

			' Clicks are ignored once the receipt is printed, the same guard the add and remove
			' buttons use.
			If Me.Datasource.PRINTED Then Exit Sub
		End Sub
		Private _TypeCriteria As DevExpress.Data.Filtering.GroupOperator
		''' <summary>
		''' The operator is an OR of two operands. One is OID equal to the string of Guid.Empty, and
		''' the other is OID in the distinct document type OIDs from DocuTypeMatch rows whose Owner
		''' equals the datasource's class full name. The filter is built once and cached, so later
		''' DocuTypeMatch changes are not seen by this helper instance.
		''' </summary>
		Private ReadOnly Property TypeCriteria As DevExpress.Data.Filtering.GroupOperator
			Get
				If Equals(_TypeCriteria, Nothing) Then
					_TypeCriteria = New DevExpress.Data.Filtering.GroupOperator(DevExpress.Data.Filtering.GroupOperatorType.Or)
					Dim g As System.Guid = DirectCast(Me.Editor.Datasource, Model.Receipt).OID
					Dim s As IQueryable(Of String) = uow.Query(Of DocuTypeMatch).Where(Function(x) x.Owner = Me.Datasource.ClassInfo.FullName).Select(Function(y) y.DocumentType.OID.ToString).Distinct
					Dim f As New DevExpress.Data.Filtering.InOperator("OID", s)

					Call _TypeCriteria.Operands.Add(New DevExpress.Data.Filtering.BinaryOperator("OID", Guid.Empty.ToString))
					Call _TypeCriteria.Operands.Add(f)

				End If
				Return _TypeCriteria
			End Get
		End Property


		Private ExcludedFromDoubleClick As String() = {"Cleaning", "Repairs"}
		''' <summary>
		''' cb_add_Click and cb_remove_Click use this view's GridControl as the BeginInvoke target.
		''' </summary>
		Protected Friend WithEvents BandedView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView

		Private _AddCarpets As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog

		Private LockedAnyway As String() = {"GrossAmount"}

	End Class

End Namespace

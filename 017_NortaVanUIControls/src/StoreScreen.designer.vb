Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010.Base
Imports NortaVan.Core
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils

Public Class StoreScreen
	Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup

	''' <summary> 
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer

#Region " Component Designer generated code "

#Disable Warning IDE1006 ' Naming Styles
	Private _DocuPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document

#Disable Warning IDE1006 ' Naming Styles
	Private _ReceiptsPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document

#Disable Warning IDE1006 ' Naming Styles
	Private _DeliveriesPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document

#Disable Warning IDE1006 ' Naming Styles
	Private _IncommingsPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document

	Private WithEvents _ggg As DevExpress.XtraGrid.GridControl

	Public Sub New()
		MyBase.New(UiHelper.Manager.Container)

		DirectCast(UiHelper.View.ContentContainers, BaseMutableList(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer)).Add(Me)

		'This call is required by the Windows Form Designer.
		InitializeComponent()


		Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document() {DocuPage, ReceiptsPage,
	  DeliveriesPage,
	  IncommingsPage})

		AddHandler Search.EditValueChanged, AddressOf dx_te_Search_EditValueChanged
		AddHandler Search.ButtonClick, AddressOf dx_te_Search_ButtonClick
	End Sub

	<DebuggerStepThrough()>
	Private Sub InitializeComponent()
		CType(Me, ISupportInitialize).BeginInit()

		Caption = "NortaVan"
		Subtitle = "Κατάστημα"
		CType(Me, ISupportInitialize).EndInit()

	End Sub

#End Region


	Private ReadOnly Property DocuPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
		Get
			If Equals(_DocuPage, Nothing) Then
				_DocuPage = UiHelper.View.AddDocument(New uc_Store(Me), Nothing)


				Dim Recs As Object = StoreControl.DocumentManager.View.Documents _
		 .Where(Function(d) d.Tag = uc_Store.View.Receipts) _
		 .Select(Function(d) d.Control) _
		 .FirstOrDefault
				Dim rec_View As DevExpress.XtraGrid.Views.Grid.GridView
				If Not Equals(Recs, Nothing) AndAlso TypeOf Recs Is DevExpress.XtraGrid.GridControl Then
					rec_View = CType(CType(Recs, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
					AddHandler rec_View.DoubleClick, AddressOf ReceiptView_DoubleClick
				End If


				With _DocuPage
					.Caption = "Τιμολόγηση"
					.Image = Resources.Images.ButtonImages.Calendar
				End With
			End If
			Return _DocuPage
		End Get
	End Property

	Private ReadOnly Property ReceiptsPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
		Get
			If Equals(_ReceiptsPage, Nothing) Then
				Dim Grid = New DevExpress.XtraGrid.GridControl

				Dim XPi = dbHelper _
	 .ClassInfos("Receipt")


				With Grid
					.MainView = New DevExpress.XtraGrid.Views.Grid.GridView
					.MainView.Tag = $"idx_{XPi.TableName}.xml"
					DevX.Grid.Initialize(CType(.MainView, DevExpress.XtraGrid.Views.Grid.GridView), "")

					AddHandler .MainView.DoubleClick, AddressOf ReceiptView_DoubleClick
				End With

				_ReceiptsPage = UiHelper.View.AddDocument(Grid, Nothing)

				With _ReceiptsPage
					.Caption = "Παραλαβές"
					.Image = Resources.Images.ButtonImages.Calendar
				End With
			End If
			Return _ReceiptsPage
		End Get
	End Property

	Private ReadOnly Property DeliveriesPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
		Get
			If Equals(_DeliveriesPage, Nothing) Then
				Dim Grid = New DevExpress.XtraGrid.GridControl

				Dim XPi = dbHelper _
	 .ClassInfos("Delivery")


				With Grid
					.MainView = New DevExpress.XtraGrid.Views.Grid.GridView
					.MainView.Tag = $"idx_{XPi.TableName}.xml"
					DevX.Grid.Initialize(CType(.MainView, DevExpress.XtraGrid.Views.Grid.GridView), "")
				End With

				_DeliveriesPage = UiHelper.View.AddDocument(Grid, Nothing)

				With _DeliveriesPage
					.Caption = "Παραδόσεις"
					.Image = Resources.Images.ButtonImages.Calendar
				End With
			End If
			Return _DeliveriesPage
		End Get
	End Property

	Private ReadOnly Property IncommingsPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
		Get
			If Equals(_IncommingsPage, Nothing) Then
				Dim Grid = New DevExpress.XtraGrid.GridControl

				Dim XPi = dbHelper _
	 .ClassInfos("Carpet")


				With Grid
					.MainView = New DevExpress.XtraGrid.Views.Grid.GridView
					.MainView.Tag = $"idx_{XPi.TableName}.xml"

					DevX.Grid.Initialize(CType(.MainView, DevExpress.XtraGrid.Views.Grid.GridView), "")
				End With
				AddHandler Grid.Load, AddressOf Grid_Load
				_IncommingsPage = UiHelper.View.AddDocument(Grid, Nothing)

				With _IncommingsPage
					.Caption = "Εισαγωγή"
					.Image = Resources.Images.ButtonImages.Calendar
				End With
			End If
			Return _IncommingsPage
		End Get
	End Property


	Private Sub Grid_Load(ByVal sender As Object, ByVal e As EventArgs)
		Dim Grid As DevExpress.XtraGrid.GridControl = DirectCast(sender, DevExpress.XtraGrid.GridControl)

		Dim fCont = Grid.Controls _
 .OfType(Of DevExpress.XtraGrid.Controls.FindControl) _
 .FirstOrDefault
		If Not Equals(fCont, Nothing) Then
			AddHandler fCont.FindEdit.KeyUp, AddressOf FindEdit_KeyUp
		End If

		AddHandler CType(Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).SubstituteFilter,
  AddressOf GridView_SubstituteFilter
	End Sub

	Private Sub FindEdit_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
		Dim TextEdit As DevExpress.XtraEditors.TextEdit = TryCast(sender, DevExpress.XtraEditors.TextEdit)


		CType(sender, DevExpress.XtraEditors.MRUEdit).BeginInvoke(New MethodInvoker(Sub()
					   If e.KeyCode = Keys.Enter Then _
				 ScanCode(CType(sender, DevExpress.XtraEditors.MRUEdit).Text)

					   TextEdit.SelectAll()
				  End Sub))
	End Sub

	Private Sub GridView_SubstituteFilter(ByVal sender As Object, ByVal e As DevExpress.Data.SubstituteFilterEventArgs)
		e.Filter = Nothing
	End Sub

	Private Sub ScanCode(ByVal Code As String)
		Try
			Dim id As Int64 = FixID(Code)
			Dim obj = dbHelper.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Carpet), id)
			If Not Equals(obj, Nothing) Then

				With obj
					.Imported = Date.Now
					.Finalized = False
					.Save()
				End With


				Dim gc As DevExpress.XtraGrid.GridControl = DirectCast(IncommingsPage.Control, DevExpress.XtraGrid.GridControl)


				Dim carp = DirectCast(gc.DataSource, List(Of NortaVan.Data.PersistentObjects.Model.Carpet)) _
		   .Where(Function(o) o.OID = obj.OID) _
		   .Select(Function(o) o) _
		   .FirstOrDefault

				If Equals(carp, Nothing) Then

					DirectCast(gc.DataSource, List(Of NortaVan.Data.PersistentObjects.Model.Carpet)).Add(obj)

					With CType(gc.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
						.RefreshData()
						.FocusedRowHandle = CType(.DataSource, List(Of NortaVan.Data.PersistentObjects.Model.Carpet)).IndexOf(obj)
					End With
				Else

					With CType(gc.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
						.FocusedRowHandle = CType(.DataSource, List(Of NortaVan.Data.PersistentObjects.Model.Carpet)).IndexOf(carp)
						.RefreshData()
					End With
				End If


			Else
				Dim ee = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction()
				ee.Caption = "Δεν βρέθηκε το είδος "
				ee.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.OK)
				ee.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.Cancel)
				Dim yy = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(IncommingsPage.Control.FindForm(), ee) _
		 With {
		  .Text = "Αναζήτηση είδους"
		 }

				yy.ShowDialog()
				Exit Sub
			End If


		Catch ex As Exception
			UiHelper.ShowMessageBox("Αναζήτηση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Function FixID(ByVal id As String) As Int64
		Dim sid As String = ""

		Select Case id.Length
			Case Is <= 5
				sid = String.Format("{0}{1}{2}", Date.Today.Year.ToString, "000", id.PadLeft(5, "0"c))
				Return Convert.ToInt64(sid)
			Case 7, 8
				sid = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString, "000", id.Substring(2, 5).PadLeft(5, "0"c))
				Return Convert.ToInt64(sid)
			Case 9, 10
				sid = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString, id.Substring(2, 2).PadLeft(3, "0"c), id.Substring(4, 5))
				Return Convert.ToInt64(sid)
			Case 12, 13
				sid = id.ToString.Substring(0, 12)
				Return Convert.ToInt64(sid)
			Case Else
				Return 0
		End Select
	End Function

#Region " Private Fields "

	Private ReadOnly Property StoreControl As uc_Store
		Get
			Return CType(DocuPage.Control, uc_Store)
		End Get
	End Property

	Public ReadOnly Property Search As DevExpress.XtraEditors.MRUEdit
		Get
			Return StoreControl.dx_te_Search
		End Get
	End Property

	Private ReadOnly Property dx_sli_More As DevExpress.XtraEditors.Controls.EditorButton
		Get
			Return Search.Properties.Buttons(1)
		End Get
	End Property

	Private Sub dx_te_Search_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
	End Sub

	Private Sub dx_te_Search_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
	End Sub

	Private Sub Find()
	End Sub


	Private _Fly_NotGeo As DevExpress.Utils.FlyoutPanel

	Protected Friend ReadOnly Property FlySearchResults As DevExpress.Utils.FlyoutPanel
		Get
			If Equals(_Fly_NotGeo, Nothing) Then

				_Fly_NotGeo = New DevExpress.Utils.FlyoutPanel
				With _Fly_NotGeo
					.OwnerControl = DocuPage.Control

					Dim p As New uc_SearchOptions With {.Dock = DockStyle.Fill}
					.Controls.Add(p)

					.Options.AnchorType = CType(5, DevExpress.Utils.Win.PopupToolWindowAnchor)
					.Options.AnimationType = DevExpress.Utils.Win.PopupToolWindowAnimation.Slide

					.Width = Search.Width + 120
					.Height = DocuPage.Control.Bounds.Height - .Options.VertIndent - 45

					.Options.CloseOnOuterClick = True


					AddHandler p.TileView.FocusedRowObjectChanged, AddressOf TileView_FocusedRowObjectChanged
					AddHandler p.TileView.ItemDoubleClick, AddressOf TileView_ItemDoubleClick

				End With
			End If
			Return _Fly_NotGeo
		End Get
	End Property

	Private Sub TileView_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs)
		If e.FocusedRowHandle >= 0 Then
			Dim Cust = CType(e.Row, SearchInfos).Customer
			StoreControl.SetCurrentCustomer(CType(e.Row, SearchInfos).Customer, False, False)
		End If
	End Sub

	Private Sub TileView_ItemDoubleClick(ByVal sender As System.Object,
			ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs)
		Dim view As DevExpress.XtraGrid.Views.Tile.TileView = CType(sender, DevExpress.XtraGrid.Views.Tile.TileView)
		StoreControl.SetCurrentCustomer(CType(view.GetRow(e.Item.RowHandle), SearchInfos).Customer, False, False)
		FlySearchResults.HideBeakForm()
	End Sub


	Private ReadOnly Property Target As uc_Store
		Get
			Return CType(DocuPage.Control, uc_Store)
		End Get
	End Property

#End Region


#Region " Private Methods "


	Protected Friend Sub Customer_Create()
		UiHelper.Editors.ShowEditor(Me, New NortaVan.Data.PersistentObjects.Model.Customer(CType(dbHelper _
		.Session, DevExpress.Xpo.Session).BeginNestedUnitOfWork),
	AddressOf UpdateView,
	AddressOf DropNewCustomer, True, False, True, False)
	End Sub

	Protected Friend Sub Customer_New(Optional ByVal FullName As String = "Αγνωστος", Optional ByVal _
								  Phone As String = Nothing)
		UiHelper.Editors.ShowEditor(Me, New NortaVan.Data.PersistentObjects.Model.Customer(CType(dbHelper _
		 .Session, DevExpress.Xpo.Session).BeginNestedUnitOfWork) _
  With {
.LastName = FullName _
, .HomePhone = Phone
  },
	AddressOf UpdateView,
	AddressOf DropNewCustomer, True, False, True, False)
	End Sub

	Public Sub Customer_Edit()
		If Not Equals(Target.CurrentCustomer, Nothing) Then
			Target.CurrentCustomer.Reload()

			Dim nwu = Target.CurrentCustomer.Session.BeginNestedUnitOfWork
			UiHelper.Editors.ShowEditor(Me, Target.CurrentCustomer, AddressOf UpdateView, Nothing, True, False, False, False)

		Else
			If Equals(Target.CurrentCustomer, Nothing) Then
				UiHelper.ShowMessageBox("Τροποποίηση πελάτη", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK,
			MessageBoxIcon.None)
			ElseIf Equals(Target.CurrentCustomer.OID, Guid.Empty) Then
				UiHelper.ShowMessageBox("Τροποποίηση πελάτη", "Η εγγραφή δεν επιτρέπεται να μεταβληθεί", MessageBoxButtons.OK,
			MessageBoxIcon.None)
			End If
		End If


	End Sub

	Public Sub Customer_Note()
		UiHelper.Navigation.HideNavigationBar()

		If Not Equals(Target.CurrentCustomer, Nothing) Then

			Dim nwu = Target.CurrentCustomer.Session.BeginNestedUnitOfWork
			UiHelper.Editors.ShowEditor(Me, New NortaVan.Data.PersistentObjects.Model.Note(CType(nwu, DevExpress.Xpo.Session)) _
			   With {
				.Customer = nwu.GetNestedObject(Of NortaVan.Data.PersistentObjects.Model.Customer)(Target.CurrentCustomer) _
				   , .Type = Core.General.NoteType.CallCustomer
			   },
	AddressOf UpdateView,
	AddressOf DropNewCustomer, True, False, True, False)
		Else
			If Equals(Target.CurrentCustomer, Nothing) Then
				UiHelper.ShowMessageBox("Νέα σημείωση", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK,
			MessageBoxIcon.None)
			ElseIf Equals(Target.CurrentCustomer.OID, Guid.Empty) Then
				UiHelper.ShowMessageBox("Νέα σημείωση", "Η εγγραφή δεν επιτρέπεται να μεταβληθεί", MessageBoxButtons.OK,
			MessageBoxIcon.None)
			End If
		End If
	End Sub


	Public Sub NewAction_ButtonClick(sender As Object, e As EventArgs)
		If Equals(Target.CurrentCustomer, Nothing) Then
			UiHelper.ShowMessageBox("Τροποποίηση πελάτη", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK,
			MessageBoxIcon.None)
			Exit Sub
		End If


		If Not Equals(Target.CurrentCustomer, Nothing) AndAlso Not Target.CurrentCustomer.Active Then
			UiHelper.ShowMessageBox("Τροποποίηση πελάτη", "Ο πελάτης δεν είναι ενεργός", MessageBoxButtons.OK, MessageBoxIcon.None)
			Exit Sub
		End If

		Select Case DirectCast(sender, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag
			Case "Appointments"

			Case "Receipts"
				System.Windows.Forms.Application.OpenForms(0).Cursor = Cursors.Default

				Dim end_dlg As pg_StoreIn = New pg_StoreIn


				Dim ss As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView = Manager.View

				CType(ss.ContentContainers, BaseMutableList(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer)).Add(end_dlg)
				ss.ActivateContainer(end_dlg)
				end_dlg.Assign(Target.CurrentCustomer)

				DirectCast(Me.StoreControl, Control).FindForm.Cursor = Cursors.Default
			Case "Deliveries"
			Case Else
		End Select
	End Sub

	Protected Friend Sub UpdateView(ByRef Row As DevExpress.Xpo.XPCustomObject)
		Try
			Dim ModelObject As Object = Nothing
			If Row.ClassInfo.TableName = "Customers" Then
				ModelObject = dbHelper _
	  .Session.GetObjectByKey(Row.ClassInfo _
							  , DirectCast(Row, DevExpress.Xpo.XPBaseObject).GetMemberValue("OID") _
							  , True)

			ElseIf Row.ClassInfo.TableName = "Notes" Then

				ModelObject = dbHelper _
	 .Session _
	 .GetObjectByKey(DirectCast(Row, DevExpress.Xpo.XPBaseObject).GetMemberValue("Customer").Classinfo,
					 DirectCast(Row, DevExpress.Xpo.XPBaseObject).GetMemberValue("Customer").OID,
					 True)
			End If
			Target.SetCurrentCustomer(ModelObject, True, False)

		Catch ex As Exception
			UiHelper.ShowMessageBox("Αποθήκευση εγγραφής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
		End Try
		UiHelper.View.ActivateContainer(Me)
	End Sub

	Protected Friend Sub DropNewCustomer(ByRef Row As DevExpress.Xpo.XPCustomObject)
		UiHelper.View.ActivateContainer(Me)
	End Sub


	Public Sub ReceiptView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)


		Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
		Dim ptCursorInGrid As Point = view.GridControl.PointToClient(Control.MousePosition)
		Dim hitInfo = view.CalcHitInfo(ptCursorInGrid)

		If hitInfo.InRow OrElse hitInfo.InRowCell Then
			If Not Equals(view.GetFocusedRow, Nothing) Then
				Dim pObj = CType(view.GetFocusedRow, NortaVan.Data.PersistentObjects.Model.Receipt)
				Dim nObj = pObj.Session.BeginNestedUnitOfWork.GetNestedObject(Of NortaVan.Data.PersistentObjects.Model.Receipt)(pObj)

				Dim end_dlg As pg_StoreIn = New pg_StoreIn


				Dim ss As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView = Manager.View

				CType(ss.ContentContainers, BaseMutableList(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer)).Add(end_dlg)
				ss.ActivateContainer(end_dlg)
				end_dlg.Assign(nObj)
			End If
		End If
	End Sub

	Private Sub StoreScreen_SelectionChanged(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles Me.SelectionChanged
		If e.Document Is ReceiptsPage Then

			Dim Grid = TryCast(e.Document.Control, DevExpress.XtraGrid.GridControl)
			With Grid
				.DataSource = (From r In New DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Receipt)(dbHelper.Session)
							   Where r.Branch.OID = dbHelper.Defaults.CurrentBranch.OID
							   Select r
				   ).
			 OrderByDescending(Function(x) x.NUMBER).ToList
			End With
		ElseIf e.Document Is DeliveriesPage Then

			Dim Grid = TryCast(e.Document.Control, DevExpress.XtraGrid.GridControl)
			With Grid
				.DataSource = (From r In New DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Delivery)(dbHelper.Session)
							   Where r.Branch.OID = dbHelper.Defaults.CurrentBranch.OID
							   Select r
							   ).
			 OrderByDescending(Function(x) x.NUMBER).ToList
			End With
		ElseIf e.Document Is IncommingsPage Then

			Dim SQL = $"Select * from Carpets where cast(Imported as Date) ='{Date.Today}'"

			Dim Grid = TryCast(e.Document.Control, DevExpress.XtraGrid.GridControl)
			With Grid
				.DataSource = dbHelper.Session.GetObjectsByKeyFromQuery(dbHelper.ClassInfos("Carpet"), True, SQL).Cast(Of Object)() _
		 .Select(Function(o) CType(o, Data.PersistentObjects.Model.Carpet)) _
		 .OrderByDescending(Function(x) x.Imported) _
		 .ToList
			End With

		End If
	End Sub

#End Region
End Class

' Shows the audit records for one table, or for one row of it, in a grid inside a WindowsUI
' content page. The constructor builds the grid lazily and registers it as the page's document.
' When the grid loads, it binds to an audit collection that is also built lazily, from a filter
' chosen by the key's type and a newest-first sort.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Utils
Imports NortaVan.Utils.DevX
Public Class HistoryPage
    Inherits Page
    Protected TableName As String
	Protected OID As Object
	Protected _GridControl As GridControl
	Public _x As XPCollection
	Public Sub New(Manager As DocumentManager, TableName As String, OID As Object)
		MyBase.New(Manager.Container)
		Me.TableName = TableName
		Me.OID = OID
		Name = String.Format("HistoryPage")
		Subtitle = "Ιστορικό"
		' Reading GridControl here creates the grid. Document must be set before Grid_Load runs,
		' because the load handler reaches the grid through Document.Control.
		Document = UIHelper.View.AddDocument(GridControl, Nothing)
		DirectCast(Manager.View, WindowsUIView).ContentContainers.Add(Me)
	End Sub

	Private ReadOnly Property GridControl As GridControl
		Get
			' The grid is created only once, so the Load handler is attached only once.
			If Object.Equals(_GridControl, Nothing) Then
				_GridControl = New GridControl()
				Try
					With _GridControl
						.MainView = New GridView
						.MainView.Tag = String.Format("idx_{0}.xml", "Audits")
						Grid.Initialize(.MainView, "")
					End With
				Catch ex As Exception
					UIHelper.ShowMessageBox("Φόρτωση αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				End Try
				AddHandler _GridControl.Load, AddressOf Grid_Load
			End If
			Return _GridControl
		End Get
	End Property

	Private Sub Grid_Load(sender As Object, e As EventArgs)
		Dim q As IOverlaySplashScreenHandle = Nothing
		Try
			q = SplashScreenManager.ShowOverlayForm(Document.Control)
			' Reading x builds the collection on first use, while the overlay covers the grid.
			DirectCast(Document.Control, GridControl).DataSource = x
		Catch ex As Exception
			SplashScreenManager.CloseOverlayForm(q)
			UIHelper.ShowMessageBox("Φόρτωση κινήσεων έτους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			SplashScreenManager.CloseOverlayForm(q)
		End Try
	End Sub

	Private ReadOnly Property x As XPCollection
		Get

			If Object.Equals(_x, Nothing) Then

				' Every page builds its collection on its own new unit of work.
				_x = New XPCollection(dbHelper.NewUnitOfWork, GetType(NortaVan.Data.BaseObjects.Model.Audit), Criteria, Sort)
			End If

			Return _x
		End Get
	End Property

	Private ReadOnly Property Criteria As CriteriaOperator
		Get
			Dim y As CriteriaOperator = Nothing
			' The key's runtime type chooses the column to match. For example, OID = 42L gives
			' "Table=? and I=?" with (TableName, 42), and Nothing filters by table alone. Any
			' other type, such as Integer, leaves y as Nothing.
			If TypeOf OID Is Guid Then
				Dim s As String = "Table=? and G=?"
				y = CriteriaOperator.Parse(s, TableName, OID)
			ElseIf TypeOf OID Is Long Then
				Dim s As String = "Table=? and I=?"
				y = CriteriaOperator.Parse(s, TableName, OID)
			ElseIf TypeOf OID Is Date Then
				Dim s As String = "Table=? and ActionDate=?"
				y = CriteriaOperator.Parse(s, TableName, OID)
			ElseIf Object.Equals(OID, Nothing) Then
				Dim s As String = "Table=?"
				y = CriteriaOperator.Parse(s, TableName)
			End If
			Return y
		End Get
	End Property

	Public ReadOnly Property Sort As SortProperty
		Get
			' Descending ActionDate puts the newest audit entries first.
			Return New SortProperty("ActionDate", DevExpress.Xpo.DB.SortingDirection.Descending)
		End Get
	End Property

End Class

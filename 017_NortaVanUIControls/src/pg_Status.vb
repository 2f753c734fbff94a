' Page that shows scanned carpets in a grid hosted by the shared UiHelper view, with a row of
' command buttons. The constructor creates the grid document first, because the Grid and GridView
' properties reach the grid through Me.Document. Button clicks are dispatched by each button's
' string Tag. Refresh runs InitCollection, which queries one year of records through a unit of
' work created once and kept for the page's lifetime.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class pg_Status : Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    Private _uow As Data.BaseObjects.oUnitOfWork
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            ' Created on first read and reused afterwards; the first read happens inside the
            ' Task.Run lambda of InitCollection, so the unit of work is created on a pool thread.
            If Equals(_uow, Nothing) Then _uow = Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Private ReadOnly Property Grid As GridControl
        Get
            ' DirectCast throws if the document's control is not a GridControl, and the call fails
            ' if Document has not been set yet.
            Return DirectCast(Me.Document.Control, GridControl)
        End Get
    End Property

    Private ReadOnly Property GridView As GridView
        Get
            Return DirectCast(Grid.MainView, GridView)
        End Get
    End Property

    Public Sub New()
        Me.Name = "UltraMobile"
        Me.Subtitle = "Αρχείο Ultra Mobile"
        Me.Document = UiHelper.View.AddDocument(New GridControl)
        InitButtons()
        GridView.Tag = String.Format("idx_{0}.xml", "Status")
        NortaVan.Utils.DevX.Grid.Initialize(GridView, "")
        UiHelper.View.ContentContainers.Add(Me)
    End Sub
    Private Sub InitButtons()
        ' Clearing first keeps the buttons from being added twice if this runs again on the same
        ' page.
        Me.Buttons.Clear()

        Dim btnOpen As New WindowsUIButton
        With btnOpen
            .Caption = NortaVan.Core.Resources.Captions.Buttons.Open
            .Image = NortaVan.Core.Resources.Images.ButtonImages.Open
            .Tag = "Open"
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
        End With
        Me.Buttons.Add(btnOpen)
        Dim btnRefresh As New WindowsUIButton
        With btnRefresh
            .Caption = NortaVan.Core.Resources.Captions.Buttons.Refresh
            .Image = NortaVan.Core.Resources.Images.ButtonImages.Refresh
            .Tag = "Refresh"
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
        End With
        Me.Buttons.Add(btnRefresh)
        Dim btnCheck As New WindowsUIButton
        With btnCheck
            .Caption = "Ελεγχος"
            .Image = NortaVan.Core.Resources.Images.ButtonImages.Apply
            .Tag = "Check"
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
        End With
        Me.Buttons.Add(btnCheck)
        Dim btnUpdate As New WindowsUIButton
        With btnUpdate
            .Caption = "Ενημέρωση"
            .Image = NortaVan.Core.Resources.Images.ButtonImages.Apply
            .Tag = "Update"
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
        End With
        Me.Buttons.Add(btnUpdate)
        Dim btnExport As New WindowsUIButton
        With btnExport
            .Caption = "Εξαγωγή"
            .Image = NortaVan.Core.Resources.Images.ButtonImages.ExportToXLSX
            .Tag = "TableExport"
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
        End With
        Me.Buttons.Add(btnExport)
        Dim btnImport As New WindowsUIButton
        With btnImport
            .Caption = "Εισαγωγή"
            .Image = NortaVan.Core.Resources.Images.ButtonImages.Import
            .Tag = "TableImport"
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
        End With
        Me.Buttons.Add(btnImport)
    End Sub

    Private Sub pg_Status_ButtonClick(sender As Object, e As ButtonEventArgs) Handles MyBase.ButtonClick
        ' Matches the Tag strings set in InitButtons, so renaming a tag there requires changing
        ' the Case label here.
        Select Case DirectCast(e.Button, WindowsUIButton).Tag
            Case "Refresh"
                InitCollection(2021)
        End Select
    End Sub

    ''' <summary>
    ''' Loads into the grid the scanned carpets checked in during the given year, on a pool thread.
    ''' </summary>
    Private Async Sub InitCollection(Year As Short)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(Grid.FindForm, True, True, "Φόρτωση στοιχείων ", "Παρακαλώ περιμένετε...")
            ' Clearing the source first keeps the grid from showing the previous rows while
            ' loading and leaves it empty if the query fails.
            Grid.DataSource = Nothing
            ' ToList runs inside the task, so the query and materialization happen off the UI
            ' thread, and after Await the code continues on the UI thread where the grid can be
            ' updated. The Short year widens for the comparison, e.g. 2021 keeps only check-ins
            ' during 2021.
            Dim list As IList = Await System.Threading.Tasks.Task.Run(Function() uow.Query(Of Data.PersistentObjects.Model.ScannedCarpet)().Where(Function(c) c.CheckIn.Year = Year).ToList)
            Grid.DataSource = list
        Catch ex As Exception
            ' Any failure, including one from the query task, ends up here and is shown as a
            ' message box, since an Async Sub has no caller to pass the exception to.
            UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes the form only if it is actually open, so a failure before or during
            ' ShowDefaultWaitForm doesn't lead to closing a form that was never shown.
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try
    End Sub

End Class

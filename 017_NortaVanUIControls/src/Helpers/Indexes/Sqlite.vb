' Manages stored SQLite files (.db3) in an index page. It imports them into the database, opens
' them for viewing, and starts a document import from selected rows. The constructor replaces the
' page's default double-click behaviour with a row-click handler, puts a file-import entry into
' the page's popup menu and adds an update action. Double-clicking a row writes its bytes to a
' temporary file and loads that into the shared "UltraMobileDocs" content container. The update
' action opens a dialog that receives the selected records.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers.Indexes
    <oIndexHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Sqlite))>
    Public Class Sqlite
        Inherits IndexHelper

        Private _UpdateAction As DelegateAction

        ''' <summary>
        ''' Expects the page to already hold a DelegatePopupMenuAction. Its existing entries are
        ''' cleared so file import is its only item.
        ''' </summary>
        Public Sub New(Index As oIndex)
            MyBase.New(Index)
            If TypeOf Index.Page Is IndexPage Then
                With DirectCast(Index.Page, IndexPage)
                    RemoveHandler .IndexControl.GridControl.MainView.DoubleClick, AddressOf .IndexGrid_DoubleClick
                    AddHandler DirectCast(.Grid.MainView, GridView).RowClick, AddressOf gridView_RowClick
                    Dim _ImportAction = New DelegateAction(Function() True, Sub() ImportActionFunction())
                    With _ImportAction
                        .Caption = "Αρχείο"
                        .Image = Images.ButtonImages.Import
                    End With
                    With DirectCast(Index.Page.Actions.Where(Function(x) x.GetType Is GetType(DelegatePopupMenuAction)).FirstOrDefault, DelegatePopupMenuAction)
                        .Actions.Clear()
                        .Actions.Add(_ImportAction)
                    End With
                    Index.Page.Actions.AddRange(New DelegateAction() {UpdateAction})

                End With

            End If
        End Sub

        ''' <summary>
        ''' Reads the chosen file fully into memory and stores it as a new Sqlite record, using the
        ''' file name as its description, then commits the helper's unit of work at once.
        ''' </summary>
        Private Sub ImportActionFunction()
            Dim importFolder As String = $"{Application.StartupPath}\Data\Export"
            Using _OpenDialog As New XtraOpenFileDialog With {.InitialDirectory = importFolder, .Filter = "Αρχεία sqlite (*.db3)|*.db3", .FilterIndex = 0, .RestoreDirectory = True}
                If _OpenDialog.ShowDialog = DialogResult.OK Then
                    Dim rr() As Byte = System.IO.File.ReadAllBytes(_OpenDialog.FileName)
                    Dim _File = New NortaVan.Data.PersistentObjects.Model.Sqlite(uow) With {.Content = rr, .Description = _OpenDialog.SafeFileName}
                    uow.CommitChanges()

                End If
            End Using
        End Sub

        ''' <summary>
        ''' Only a double-click (Clicks = 2) does anything. Each one writes the record's content to
        ''' a new GUID-named .db3 file in the temp folder, so repeated opens never overwrite one
        ''' another.
        ''' </summary>
        Private Sub gridView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs)
            Dim tmpFolder As String = System.IO.Path.GetTempPath
            Dim tmpFile As String
            tmpFile = Nothing
            Dim _UltraMobileDocs As pg_UltraMobileDocs = UiHelper.View.ContentContainers("UltraMobileDocs")
            If e.Clicks = 2 Then
                Try


                    Dim dd As NortaVan.Data.PersistentObjects.Model.Sqlite = DirectCast(sender, GridView).GetRow(e.RowHandle)
                    Dim connStr As String
                    If Not Object.Equals(dd, Nothing) Then
                        System.IO.Directory.CreateDirectory(tmpFolder)
                        tmpFile = $"{System.IO.Path.Combine(tmpFolder, Guid.NewGuid.ToString)}.db3"
                        Using fs = New System.IO.FileStream(tmpFile, IO.FileMode.Create, System.IO.FileAccess.Write)
                            fs.Write(dd.Content, 0, dd.Content.Length)
                            fs.Flush()
                        End Using
                    End If
                    ' The "UltraMobileDocs" container is created, initialised and registered only
                    ' if the view does not have one yet. Otherwise the instance fetched above is
                    ' reused.
                    If Object.Equals(UiHelper.View.ContentContainers("UltraMobileDocs"), Nothing) Then
                        _UltraMobileDocs = New pg_UltraMobileDocs
                        _UltraMobileDocs.InitButtons()
                        UiHelper.View.ContentContainers.Add(_UltraMobileDocs)
                        _UltraMobileDocs.Parent = Page
                    End If
                    ' The viewer reads the temporary copy through an XPO SQLite connection string.
                    ' Any failure is reported through UiHelper.SendError instead of being thrown.
                    connStr = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(tmpFile)
                    _UltraMobileDocs.FetchData(connStr)
                    UiHelper.View.ActivateContainer(_UltraMobileDocs)
                Catch ex As Exception
                    UiHelper.SendError("Φόρτωση αρχείου παραλαβών", ex)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Created once and cached. It is enabled only while at least one row is selected. Running
        ''' it opens ProgressForm, and any exception is shown in an error message box.
        ''' </summary>
        Private ReadOnly Property UpdateAction As DelegateAction
            Get
                If Object.Equals(_UpdateAction, Nothing) Then

                    _UpdateAction = New DelegateAction(Function() View.SelectedRowsCount > 0,
                        Sub()
                            Try
                                With ProgressForm
                                    .ShowDialog()
                                End With

                            Catch ex As Exception
                                ShowMessageBox("Ενημέρωση από παραγωγη", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        End Sub)


                    With _UpdateAction
                        .Caption = "Ενημέρωση"
                        .Type = ActionType.Default
                        .Edge = ActionEdge.Right
                        .Image = Images.ButtonImages.Refresh
                        .Behavior = ActionBehavior.StayOnPage
                    End With
                End If
                Return _UpdateAction
            End Get
        End Property

        ''' <summary>
        ''' Builds a new dialog on every read, filled with the rows selected at that moment. It is
        ''' owned by the application's first open form rather than by the page.
        ''' </summary>
        Private ReadOnly Property ProgressForm As FlyoutDialog
            Get
                Dim sqliteCollectionToProcess = New System.Collections.Generic.List(Of NortaVan.Data.PersistentObjects.Model.Sqlite)
                Dim rhandles() As Integer = View.GetSelectedRows

                For Each re As Integer In rhandles
                    sqliteCollectionToProcess.Add(View.GetRow(re))

                Next
                Dim frm As New FlyoutAction() With {.Caption = "Εισαγωγή παραστατικών παραλαβής"}

                Dim pForm = New uc_ImportDocs(sqliteCollectionToProcess) With {.Width = 900, .Height = 615}
                Dim _FlyoutUpdate = New FlyoutDialog(Application.OpenForms(0), frm, pForm)
                Return _FlyoutUpdate

            End Get
        End Property

        Private ReadOnly Property CheckFiles As FlyoutDialog
            Get

            End Get
        End Property

        Private Sub UpdateOverallProgress()
        End Sub

        Private Sub UpdateRowProgress()

        End Sub


    End Class


End Namespace

' Shows a saved dashboard record in a DevExpress dashboard viewer and handles the editor's extra
' buttons. When the editor applies its bindings, the record's Content bytes are loaded as the
' dashboard and its Layout bytes as the layout. After that, button clicks are routed to one
' handler. That handler reloads data sources, opens the shared designer, prints, or saves the
' layout together with the current dashboard state. The dState field links the steps: Save
' captures it, DashboardLoaded rebuilds it from the dashboard's UserData XML, and
' SetInitialDashboardState gives it back to the viewer. The viewer and designer are created on
' first access and wired to the same event handlers.
Imports DevExpress.DashboardWin
Imports DevExpress.XtraSplashScreen
Imports System.Xml.Linq
Imports DevExpress.DashboardCommon
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model

Namespace Helpers
    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Dashboard))>
    Public Class Dashboard
        Inherits RecordEditorHelper

        ''' <summary>
        ''' Overlay handle set in the Refresh branch; it is closed in both the Catch and the Finally
        ''' block.
        ''' </summary>
        Private _handle As IOverlaySplashScreenHandle = Nothing
        ''' <summary>
        ''' Starts as an empty state and is replaced on Save or refilled when a dashboard loads.
        ''' </summary>
        Private dState As New DashboardState()

        Sub New(Editor As oRecordEditor)
            MyBase.New(Editor)
            ' Loading waits for this event so that Editor.Datasource already holds the record.
            AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
        End Sub

        Private Sub oRecordEditor_BindingsApplied()
            ' A failed content load only shows an error box, so the layout step below still runs.
            If Not Equals(Editor.Datasource.Content, Nothing) Then
                Try
                    Dim b As Byte() = Editor.Datasource.Content
                    Dim str As New IO.MemoryStream(b)
                    Viewer.LoadDashboard(str)
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φόρτωση στατιστικών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If

            ' The layout is applied after the content, so it targets the dashboard that was just
            ' loaded.
            If Not Equals(Editor.Datasource.Layout, Nothing) Then
                Try
                    Dim b As Byte() = Editor.Datasource.Layout
                    Dim str As New IO.MemoryStream(b)
                    Viewer.LoadDashboardLayout(str)
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φόρτωση στατιστικών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If

            ' Buttons are added only when the editor sits in a page, and the cast requires that
            ' page to be a WindowsUI BaseContentContainer.
            If Not Equals(Editor.EditorPage, Nothing) Then
                Editor.EditorPage.InitializeExtraButtons(New Buttons() {Buttons.Refresh, Buttons.Designer, Buttons.Report})
                AddHandler CType(Editor.EditorPage, DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer).ButtonClick, AddressOf EditorPage_ButtonClick
            End If
        End Sub

        Public Sub EditorPage_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
            ' The button's Tag carries the Buttons value that selects the action.
            Select Case CType(CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, Buttons)
                Case Buttons.Refresh
                    Try
                        _handle = SplashScreenManager.ShowOverlayForm(Viewer.FindForm)
                        If Not Equals(Viewer, Nothing) Then
                            ' Each data source of the loaded dashboard is reloaded in turn while
                            ' the overlay covers the form.
                            For Each item As IDashboardDataSource In Viewer.Dashboard.DataSources
                                Viewer.ReloadDataSource(item)
                            Next
                        End If
                    Catch ex As Exception
                        SplashScreenManager.CloseOverlayForm(_handle)
                        UiHelper.ShowMessageBox("Ανανέωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        SplashScreenManager.CloseOverlayForm(_handle)
                    End Try
                Case Buttons.Designer
                    ' The designer shared through UiHelper is given this page as parent and this
                    ' record, then its container is activated.
                    With UiHelper.Designer
                        .Parent = Editor.EditorPage
                        .Assign(Editor.Datasource)
                    End With
                    UiHelper.View.ActivateContainer(UiHelper.Designer)
                Case Buttons.Save
                    Try
                        dState = Viewer.GetDashboardState()
                        Dim content As Byte() = Nothing
                        ' The state XML is stored as an unformatted string inside DashboardState,
                        ' and Viewer_DashboardLoaded parses it back from there.
                        Dim element As XElement = New XElement("Root", New XElement("DateModified", DateTime.Now), New XElement("DashboardState", dState.SaveToXml().ToString(SaveOptions.DisableFormatting)))
                        Viewer.Dashboard.UserData = element
                        Dim StmL As New IO.MemoryStream
                        ' The layout written here carries the UserData set above, and only the
                        ' record's Layout is replaced, not its Content.
                        Viewer.SaveDashboardLayout(StmL)
                        Using objGetByte As New GetBytes
                            content = objGetByte.XMLtoByte(StmL)
                        End Using
                        Dim dash As NortaVan.Data.PersistentObjects.Model.Dashboard = Editor.Datasource
                        dash.Layout = content
                        Dim SL As DevExpress.Xpo.NestedUnitOfWork = dash.Session
                        ' The session must be a NestedUnitOfWork or the cast throws into the error
                        ' box, and committing it passes the change to its parent unit of work.
                        SL.CommitChanges()
                        SL = Nothing
                        dash = Nothing
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Αποθήκευση", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case Buttons.Report
                    Try
                        Viewer.ShowPrintPreview()
                    Catch ex As Exception
                        ' Print failures go to SendError instead of a message box.
                        UiHelper.SendError("Εκτύπωση αναφοράς", ex)
                    End Try
            End Select
        End Sub

        Private Sub Viewer_ConnectionError(sender As Object, e As DashboardConnectionErrorEventArgs)
            UiHelper.ShowMessageBox("Εισαγωγή στατιστικών", e.Exception.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Private Sub Viewer_ConfigureDataConnection(sender As Object, e As DevExpress.DashboardCommon.DashboardConfigureDataConnectionEventArgs)
            ' Every connection the dashboard asks for is pointed at the application's connection
            ' string, whatever the dashboard stores.
            e.ConnectionParameters = New DevExpress.DataAccess.ConnectionParameters.CustomStringConnectionParameters(NortaVan.Data.Controler.ConnectionHelper.ConnectionString)
        End Sub

        Private Sub Viewer_SetInitialDashboardState(sender As Object, e As DevExpress.DashboardWin.SetInitialDashboardStateEventArgs)
            ' Because DashboardLoaded fills dState first, the state saved with the layout becomes
            ' the starting state.
            e.InitialState = dState
        End Sub

        Private Sub Viewer_DashboardLoaded(sender As Object, e As DevExpress.DashboardWin.DashboardLoadedEventArgs)
            ' Get dashboard user data and load the default state from it.
            Dim elm As XElement = e.Dashboard.UserData
            If elm IsNot Nothing Then
                ' Without a DashboardState element, dState keeps whatever it held before.
                If elm.Element("DashboardState") IsNot Nothing Then
                    Dim doc As XDocument = XDocument.Parse(elm.Element("DashboardState").Value)
                    dState.LoadFromXml(XDocument.Parse(elm.Element("DashboardState").Value))
                End If
            End If
        End Sub


        Private WithEvents _Viewer As DevExpress.DashboardWin.DashboardViewer
        ''' <summary>
        ''' The viewer is the control named Dashboard in the editor's layout, and because it is
        ''' cached the four handlers are attached only once.
        ''' </summary>
        Private ReadOnly Property Viewer As DevExpress.DashboardWin.DashboardViewer
            Get
                If Equals(_Viewer, Nothing) Then
                    _Viewer = CType(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Dashboard")
                    With _Viewer
                    End With
                    AddHandler _Viewer.ConnectionError, AddressOf Viewer_ConnectionError
                    AddHandler _Viewer.ConfigureDataConnection, AddressOf Viewer_ConfigureDataConnection
                    AddHandler _Viewer.SetInitialDashboardState, AddressOf Viewer_SetInitialDashboardState
                    AddHandler _Viewer.DashboardLoaded, AddressOf Viewer_DashboardLoaded
                End If
                Return _Viewer
            End Get
        End Property

        Private WithEvents _designer As DevExpress.DashboardWin.DashboardDesigner
        ''' <summary>
        ''' Built on first access with the same handlers as the viewer, so it shares the connection
        ''' override and dState.
        ''' </summary>
        Private ReadOnly Property Designer As DevExpress.DashboardWin.DashboardDesigner
            Get
                If Equals(_designer, Nothing) Then
                    _designer = New DashboardDesigner
                    AddHandler _designer.ConnectionError, AddressOf Viewer_ConnectionError
                    AddHandler _designer.ConfigureDataConnection, AddressOf Viewer_ConfigureDataConnection
                    AddHandler _designer.SetInitialDashboardState, AddressOf Viewer_SetInitialDashboardState
                    AddHandler _designer.DashboardLoaded, AddressOf Viewer_DashboardLoaded
                End If
                Return _designer
            End Get
        End Property


    End Class
End Namespace

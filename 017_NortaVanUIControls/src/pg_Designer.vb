' Hosts a dashboard designer as this page's document and saves dashboard layouts into a persistent
' Dashboard record. The constructor wires the page to the view, adds a Save button, and swaps in a
' read-only connection storage service. It also limits the data source wizard to one preset ODBC
' connection and subscribes the designer events. When the designer's own Save command runs,
' DashboardSaving turns the layout into XML bytes, stores them with the title on the record, and
' commits. DashboardLoaded and SetInitialDashboardState share the dState field: the first fills it
' from the dashboard's UserData, and the second hands it to the designer.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo.DB.Exceptions
Imports System.Windows.Forms

Partial Public Class pg_Designer
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page


    Public Sub New()
        InitializeComponent()

        Caption = "NortaVan"
        Subtitle = "Σχεδιασμός αναφοράς"

        Name = "DashboardDesigner"
        Dim content As New BaseObjects.oDashboardDesigner

        ' Editor and Datasource get the designer back by casting Document's control, so Document
        ' must be set here before either property is used.
        Document = UiHelper.View.AddDocument(content)
        UiHelper.View.ContentContainers.Add(Me)


        ' Only Save is offered. Each button's Tag holds its enum value, which ButtonClick switches
        ' on. Its caption and image are looked up by the enum name; for example, Buttons.Save
        ' reads the resource key "Save".
        Dim _buttonarray() As Core.General.Buttons = New Core.General.Buttons() {
        Core.General.Buttons.Save}
        For Each item In _buttonarray
            Dim button As New DevExpress.XtraBars.Docking2010.WindowsUIButton
            With button

                .Caption = Core.Resources.Captions.Buttons.ResourceManager.GetString(item.ToString)
                .Image = Core.Resources.Images.ButtonImages.ResourceManager.GetObject(item.ToString)
                .Tag = item

                .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
            End With
            Buttons.Add(button)

        Next

        With content

            ' The default connection storage service is removed first, so the wizard only sees
            ' connections exposed by CustomConnectionStorageService.
            .ServiceContainer.RemoveService(GetType(DevExpress.DataAccess.Wizard.Services.IConnectionStorageService))
            .ServiceContainer.AddService(GetType(DevExpress.DataAccess.Wizard.Services.IConnectionStorageService), New CustomConnectionStorageService(content))

            With .DataSourceWizard

                ' The wizard cannot create connections, offers only SQL sources through the ODBC
                ' provider, allows hand-written SQL, and skips the page for naming the data
                ' source.
                .SqlWizardSettings.DisableNewConnections = True
                .AvailableDataSourceTypes = DevExpress.DashboardWin.DashboardDesignerDataSourceType.Sql

                .SqlWizardSettings.AvailableDataProviders = DevExpress.DataAccess.UI.Wizard.SqlDataProviders.Odbc

                .SqlWizardSettings.EnableCustomSql = True
                .ShowDataSourceNamePage = False

            End With

            ' This is the single named connection the wizard can pick. It is built from the same
            ' connection string that Viewer_ConfigureDataConnection applies later.
            .CustomDataConnections.Add(New DevExpress.DataAccess.DataConnection("MainConnection", New DevExpress.DataAccess.ConnectionParameters.CustomStringConnectionParameters(Data.Controler.ConnectionHelper.ConnectionString)))
            AddHandler .ConnectionError, AddressOf Viewer_ConnectionError
            AddHandler .ConfigureDataConnection, AddressOf Viewer_ConfigureDataConnection
            AddHandler .SetInitialDashboardState, AddressOf Viewer_SetInitialDashboardState
            AddHandler .DashboardLoaded, AddressOf Viewer_DashboardLoaded
            AddHandler .DashboardCreating, AddressOf designer_DashboardCreating
            AddHandler .DashboardSaving, AddressOf designer_DashboardSaving
            AddHandler .DashboardSaved, AddressOf designer_DashboardSaved

            AddHandler .DashboardClosing, AddressOf designer_DashboardClosing
            AddHandler .DashboardCustomPropertyChanged, AddressOf designer_DashboardCustomPropertyChanged
            AddHandler .DashboardOptionsChanged, AddressOf designer_DashboardOptionsChanged
            AddHandler .Dashboard.OptionsChanged, AddressOf Dashboard_OptionsChanged
        End With

    End Sub
    ''' <summary>
    ''' Hands the record to the designer control, which then exposes it back through Datasource.
    ''' </summary>
    Public Sub Assign(Row As Data.PersistentObjects.Model.Dashboard)

        Editor.Assign(Row)

    End Sub
#Region "Properties"

    Private ReadOnly Property Editor As BaseObjects.oDashboardDesigner
        Get
            Return CType(CType(Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, BaseObjects.oDashboardDesigner)
        End Get
    End Property
    Private ReadOnly Property Datasource As Data.PersistentObjects.Model.Dashboard
        Get
            Return Editor.Datasource
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The page-level Save commits whatever the bound record already holds and does not serialize
    ''' the dashboard; writing the layout happens in designer_DashboardSaving. A constraint
    ''' violation shows a message and the page stays open. Any other exception propagates.
    ''' </summary>
    Private Sub pg_Excel_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles MyBase.ButtonClick

        Select Case CType(CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, Core.General.Buttons)
            Case Core.General.Buttons.Save
                Try
                    Dim _Session As Data.BaseObjects.oUnitOfWork = Datasource.Session
                    With Editor
                    End With
                    ' Pushes any pending bound edit into the record before the unit of work is
                    ' asked for changes, so those edits are counted.
                    Editor.BindingContext(Datasource).EndCurrentEdit()

                    ' Commits only when the unit of work holds objects to save, so an unchanged
                    ' record causes no database round trip.
                    If _Session.GetObjectsToSave.Count > 0 Then _Session.CommitChanges()


                    ' The caller's callback receives the saved record, and then the parent
                    ' container is reactivated. If no callback is set, the page stays active.
                    If Not Object.Equals(OnSaveRecord, Nothing) Then
                        OnSaveRecord(Datasource)
                        UiHelper.View.ActivateContainer(Parent)
                    End If

                Catch ex As ConstraintViolationException

                    UiHelper.ShowMessageBox("Αποθήκευση εγγραφής", Global.NortaVan.Core.Resources.XpoExeptions.ConstraintViolationException, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Catch ex As Exception
                    Throw ex
                End Try
            Case Core.General.Buttons.Cancel

            ' Buttons with no case of their own fall through to the base page's handling.
            Case Else
                MyBase.OnButtonClick(sender, e)
        End Select

    End Sub
    Private Sub Dashboard_OptionsChanged(sender As Object, e As DevExpress.DashboardCommon.DashboardOptionsChangedEventArgs)

    End Sub

    ''' <summary>
    ''' For Save, the designer's serialization is replaced by storing the layout on the record.
    ''' SaveAs sets Handled to False, so the designer's built-in behaviour runs.
    ''' </summary>
    Private Sub designer_DashboardSaving(sender As Object, e As DevExpress.DashboardWin.DashboardSavingEventArgs)

        Select Case e.Command


            Case DevExpress.DashboardWin.DashboardSaveCommand.Save


                Dim designer As BaseObjects.oDashboardDesigner = CType(sender, BaseObjects.oDashboardDesigner)
                ' The dashboard is written to memory and the stream is rewound, so the helper
                ' reads the XML from its start rather than from the end.
                Dim memoryStream As New System.IO.MemoryStream()
                e.Dashboard.SaveToXml(memoryStream)
                memoryStream.Position = 0


                Dim DashboardContent As Byte() = Nothing

                Using Helper As New Helpers.GetBytes

                    DashboardContent = Helper.XMLtoByte(memoryStream)

                End Using

                ' Content receives the serialized bytes and Description receives the dashboard
                ' title text. The record's session is then committed unconditionally, without the
                ' pending-changes check used by the page Save button.
                With designer.Datasource

                    .Content = DashboardContent
                    .Description = e.Dashboard.Title.Text
                    Dim _Session As DevExpress.Xpo.UnitOfWork = .Session
                    _Session.CommitChanges()
                End With


                ' Marks the save as done, so the designer does not run its own save for this
                ' command.
                e.Handled = True
            Case DevExpress.DashboardWin.DashboardSaveCommand.SaveAs

                e.Handled = False

        End Select

    End Sub

    Private Sub designer_DashboardSaved(sender As Object, e As DevExpress.DashboardWin.DashboardSavedEventArgs)

    End Sub

    Private Sub designer_DashboardCreating(sender As Object, e As DevExpress.DashboardWin.DashboardCreatingEventArgs)


    End Sub

    Private Sub designer_DashboardClosing(sender As Object, e As DevExpress.DashboardWin.DashboardClosingEventArgs)

    End Sub

    Private Sub designer_DashboardCustomPropertyChanged(sender As Object, e As DevExpress.DashboardCommon.CustomPropertyChangedEventArgs)

    End Sub

    Private Sub designer_DashboardOptionsChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Every connection failure is reported to the user with the exception's message.
    ''' </summary>
    Private Sub Viewer_ConnectionError(ByVal sender As Object, ByVal e As DevExpress.DashboardCommon.DashboardConnectionErrorEventArgs)


        UiHelper.ShowMessageBox("Εισαγωγή στατιστικών", e.Exception.Message, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

    End Sub
    Private Sub Viewer_ConfigureDataConnection(ByVal sender As Object, ByVal e As DevExpress.DashboardCommon.DashboardConfigureDataConnectionEventArgs)

        ' Whatever parameters a dashboard carries, its data connection is replaced with the
        ' application's connection string.
        e.ConnectionParameters = New DevExpress.DataAccess.ConnectionParameters.CustomStringConnectionParameters(Data.Controler.ConnectionHelper.ConnectionString)


    End Sub
    ''' <summary>
    ''' Shared state: DashboardLoaded loads into this object and SetInitialDashboardState returns
    ''' it. If a dashboard has no stored state, the object keeps whatever it held before.
    ''' </summary>
    Private dState As New DevExpress.DashboardCommon.DashboardState()
    Private Sub Viewer_SetInitialDashboardState(ByVal sender As Object, ByVal e As DevExpress.DashboardWin.SetInitialDashboardStateEventArgs)

        e.InitialState = dState

    End Sub

    ''' <summary>
    ''' Reads the text of the DashboardState child element in the dashboard's UserData, parses it as
    ''' XML, and loads it into dState. If UserData or that element is missing, dState is left
    ''' untouched.
    ''' </summary>
    Private Sub Viewer_DashboardLoaded(ByVal sender As Object, ByVal e As DevExpress.DashboardWin.DashboardLoadedEventArgs)

        Dim uData As System.Xml.Linq.XElement = e.Dashboard.UserData

        If uData IsNot Nothing Then

            If uData.Element("DashboardState") IsNot Nothing Then

                System.Xml.Linq.XDocument.Parse(uData.Element("DashboardState").Value)
                dState.LoadFromXml(System.Xml.Linq.XDocument.Parse(uData.Element("DashboardState").Value))


            End If

        End If


    End Sub

    ''' <summary>
    ''' Read-only connection storage built on the designer's CustomDataConnections. The wizard can
    ''' list and look up those connections but cannot store new ones.
    ''' </summary>
    Public Class CustomConnectionStorageService
        Implements DevExpress.DataAccess.Wizard.Services.IConnectionStorageService

        ReadOnly designer As DevExpress.DashboardWin.DashboardDesigner
        Public Sub New(ByVal designer As DevExpress.DashboardWin.DashboardDesigner)
            Me.designer = designer
        End Sub

        ''' <summary>
        ''' Returning False tells the wizard it cannot save connections. SaveConnection throws
        ''' NotSupportedException if it is called anyway.
        ''' </summary>
        Public ReadOnly Property CanSaveConnection As Boolean Implements DevExpress.DataAccess.Wizard.Services.IConnectionStorageService.CanSaveConnection
            Get
                Return False
            End Get
        End Property

        Public Function Contains(ByVal connectionName As String) As Boolean Implements DevExpress.DataAccess.Wizard.Services.IConnectionStorageService.Contains
            ' Matches names with VB's = operator against each custom connection. It returns False
            ' when the collection is empty.
            Return designer.CustomDataConnections.Any(Function(connection) connection.Name = connectionName)
        End Function

        Public Function GetConnections() As IEnumerable(Of DevExpress.DataAccess.Sql.SqlDataConnection) Implements DevExpress.DataAccess.Wizard.Services.IConnectionStorageService.GetConnections
            Return designer.CustomDataConnections
        End Function

        Public Sub SaveConnection(ByVal connectionName As String, ByVal connection As DevExpress.DataAccess.Wizard.Model.IDataConnection, ByVal saveCredentials As Boolean) Implements DevExpress.DataAccess.Wizard.Services.IConnectionStorageService.SaveConnection
            Throw New NotSupportedException()
        End Sub
    End Class
End Class

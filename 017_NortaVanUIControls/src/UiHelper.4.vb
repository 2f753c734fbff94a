' Handles the document lifecycle of the shared WindowsUI view and lazily builds some of its
' content containers. When the view shows a deferred document control, the control is set up by
' its type and the page that owns it: editors are bound and focused, index grids are loaded, and
' an audit history grid is filled for the date in the document tag. Any visible wait form is
' closed afterwards. When a control is released, its name decides whether the view keeps the
' instance, and kept record editors may lose their data bindings. Activating an index document
' depends on a licensing check, and every close request is cancelled.
Imports System.Text
Imports System.ComponentModel

Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports System.Drawing
Imports NortaVan.Core.Sources.MapControlBingMapOptions
Imports NortaVan.UI.BaseObjects.SocialNetworking

Imports Osrm.Client
Imports Osrm.Client.Models
Imports Babel.Licensing
Imports NortaVan.Utils.WinForms
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.Win32
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports DevExpress.Pdf
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports NortaVan.UI.BaseObjects.RadPdfReport
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid

Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Views


Imports DevExpress.XtraGrid.Views.Base

Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class UiHelper


#Region "View Events"
    ''' <summary>
    ''' Runs when the view finishes creating a deferred document control; a call center or map
    ''' control is initialized directly, and any other control is prepared according to the page
    ''' that owns it.
    ''' </summary>
    Private Shared Sub View_ControlShown(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DeferredControlLoadEventArgs)

        If Not Object.Equals(e.Document, Nothing) AndAlso Not Object.Equals(e.Document.Control, Nothing) Then
            e.Document.Control.Select()
        End If
        ' The map part is initialized only when the call center allows the map view, passing the
        ' current device's cross-tab setting.
        If TypeOf e.Control Is uc_CallCenter Then
            With CType(e.Control, uc_CallCenter)
                .Page.Initialize()
                If .AllowedViews.Contains(NortaVan.Core.General.CallCenterView.Map) Then .Map.Initialize(dbHelper.Defaults.CurrentDevice.GIS_ShowCrossTab)
            End With
        Else
            If TypeOf e.Control Is oMapControl Then
                CType(e.Control, oMapControl).Initialize(True)
                Select Case View.ActiveContentContainer.Name
                    Case "RoutesTouch"

                    Case Else

                End Select
            End If
            Try
                ' DocumentOwner resolves the page the control belongs to; when there is no owner,
                ' only the Finally block runs.
                Dim cp = DocumentOwner(e.Control)
                If Not Object.Equals(cp, Nothing) Then
                    If TypeOf cp Is EditorPage Then
                        If Not Object.Equals(e.Control, Nothing) Then
                            ' An editor page is assumed to host an oRecordEditor; the page's data
                            ' source is bound before focus moves to the first field of its layout.
                            With CType(e.Control, oRecordEditor)
                                .AssignDataSource(CType(cp, EditorPage).Datasource, Nothing)
                                .Select()
                                .LayoutControl.Select()
                                .LayoutControl.Focus()
                                .LayoutControl.FocusHelper.FocusFirst()
                                .LayoutControl.OptionsFocus.EnableAutoTabOrder = True
                            End With
                        End If
                        ' Leaving here still runs the Finally block, so the wait form is closed
                        ' for editors too.
                        Exit Sub
                    ElseIf TypeOf e.Control Is oIndex Then
                        ' A standard index loads its collection for the page's year and sends grid
                        ' double-clicks to the owning page; a custom index lets the page assign
                        ' its own data source.
                        If TypeOf CType(e.Control, oIndex).Page Is IndexPage Then
                            If Not CType(CType(e.Control, oIndex).Page, IndexPage).isCustomIndex Then
                                With CType(e.Control, oIndex)
                                    .InitCollection(CType(CType(e.Control, oIndex).Page, IndexPage).Year)
                                End With
                                If Not Object.Equals(Owner(e), Nothing) Then
                                    With CType(Owner(e), IndexPage)
                                        AddHandler CType(e.Control, oIndex).GridView.DoubleClick, AddressOf .IndexGrid_DoubleClick
                                    End With
                                End If
                            Else
                                With CType(CType(e.Control, oIndex).Page, IndexPage)
                                    .AssignDatasource()
                                End With
                            End If
                        End If


                    End If

                    If TypeOf e.Control Is GridControl Then
                        If CType(e.Control, GridControl).Name = "HistoryGrid" Then
                            ' The document tag must hold a Date; the audit rows are read through a
                            ' new unit of work and materialized with ToList before being bound.
                            Dim cq = New XPQuery(Of Audit)(dbHelper.NewUnitOfWork)
                            ' The window runs from one second after the tag's time to 23:59:59
                            ' past it; for a tag of midnight on a given day it covers 00:00:01 to
                            ' 23:59:59 of that day, ordered by action date.
                            CType(e.Control, GridControl).DataSource = (From au In cq Where au.ActionDate >= CType(CType(e.Document.Tag, Date), Date).AddHours(0).AddMinutes(0).AddSeconds(1) AndAlso
                                 au.ActionDate <= CType(CType(e.Document.Tag, Date), Date).AddHours(23).AddMinutes(59).AddSeconds(59) Order By au.ActionDate Select au).ToList()
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Errors are reported instead of thrown, so the view stays usable after a failed
                ' load.
                SendError("Φόρτωση φόρμας", ex)
            Finally
                ' Closes the default wait form only when it exists and is visible, whichever path
                ' the Try block took.
                If Not Object.Equals(DevExpress.XtraSplashScreen.SplashScreenManager.Default, Nothing) AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
                End If
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Decides by the document's control name whether the view keeps the control instance after
    ''' release (KeepControl True) or lets it go, so it is built again when next shown; names not
    ''' listed are kept.
    ''' </summary>
    Private Shared Sub View_ControlReleasing(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.ControlReleasingEventArgs)
        Dim k As Boolean = True
        Select Case e.Document.ControlName
            Case "uc_Login"
                e.KeepControl = False
            Case "oIndex" : e.KeepControl = True
            Case "oRecordEditor"

                Try
                    With CType(e.Document.Control, oRecordEditor)
                        If Not Object.Equals(e.Document.Control, Nothing) Then
                            ' Without an editor page, kc stays False, so the editor is released
                            ' and its bindings are left untouched.
                            Dim kc As Boolean = False
                            Dim rb As Boolean = True
                            If Not Object.Equals(.EditorPage, Nothing) Then
                                kc = .EditorPage.KeepControl
                                rb = .EditorPage.RemoveBindings
                            End If
                            ' k is always True, so this Select switches on the page's KeepControl
                            ' flag; a kept editor drops its data bindings when the page's
                            ' RemoveBindings flag asks for it.
                            Select Case kc
                                Case False
                                    e.KeepControl = False
                                Case k
                                    e.KeepControl = True
                                    If rb Then .RemoveDatabindings()
                            End Select
                        End If
                    End With
                Catch ex As Exception
                    ' A failure here is only shown to the user, and KeepControl is left as it was.
                    ShowMessageBox("Αποδέσμευση φόρμας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
                End Try
            Case "uc_Appointments"

                e.KeepControl = False
            Case "uc_MultiApps"
                e.KeepControl = False
            Case "uc_Carpets"
                e.KeepControl = False
            Case "ContactAnalysis"
                e.KeepControl = True
            Case "uc_CarpetsChooser"
                e.KeepControl = False
            Case "uc_Incomings"
                e.KeepControl = False
            Case "uc_Receipts"
                e.KeepControl = False
            Case "HistoryGrid"
                e.KeepControl = False
            Case "uc_ReportDesigner"
                e.KeepControl = False
            Case "RalvoRix"
                e.KeepControl = False
            Case "uc_UltraMobileDocs"
                e.KeepControl = False
            Case Else
                e.KeepControl = True
        End Select

    End Sub

    Private Shared Sub View_ControlReleased(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DeferredControlLoadEventArgs)

    End Sub

    Private Shared Sub View_DocumentAdded(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs)

    End Sub

    ''' <summary>
    ''' Applies only while the view has an active content container.
    ''' </summary>
    Private Shared Sub View_DocumentActivated(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs)
        If Not Object.Equals(View.ActiveContentContainer, Nothing) Then
            If Not Object.Equals(e.Document.Control, Nothing) AndAlso TypeOf e.Document.Control Is oIndex Then
                ' An index document is enabled only when the licensing check on the container
                ' control's type succeeds, and the buttons of the active container, assumed to be
                ' an IndexPage, follow the same result.
                Dim l2 As Boolean = BabelLicenseManager.IsLicensed(Manager.ContainerControl.GetType)
                e.Document.Control.Enabled = l2
                With CType(CType(e.Document.Manager.View, WindowsUIView).ActiveContentContainer, IndexPage)
                    For Each btn In .Buttons
                        CType(btn, WindowsUIButton).Enabled = l2
                    Next
                End With
            Else
                If TypeOf View.ActiveContentContainer.Parent Is sg_Routes Then
                    If TypeOf e.Document.Control Is oMapControl Then
                        With CType(View.ActiveContentContainer.Parent, sg_Routes)
                        End With
                    End If

                End If
                ' Other documents just receive focus.
                If Not Object.Equals(e.Document.Control, Nothing) Then e.Document.Control.Select()
            End If
        End If
    End Sub

    Private Shared Sub View_DocumentClosed(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs)

    End Sub

    ''' <summary>
    ''' Cancelling every close request keeps documents in the view; none is closed through this
    ''' event.
    ''' </summary>
    Private Shared Sub View_DocumentClosing(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DocumentCancelEventArgs)
        e.Cancel = True
    End Sub

    Private Shared Sub View_DocumentDeactivated(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs)

    End Sub

    Private Shared Sub View_DocumentRemoved(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs)

    End Sub


    Private Shared Sub View_DocumentSelectorHidden(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Shared Sub View_DocumentSelectorShown(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Shared Sub View_ContentContainerAdded(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ContentContainerEventArgs)

    End Sub


#End Region

    ''' <summary>
    ''' Finds the content container named Databases, or creates, names and registers one, so
    ''' repeated reads return the same instance; a container with that name but of another type
    ''' makes the cast fail.
    ''' </summary>
    Public Shared ReadOnly Property Databases As DatabasesContainer
        Get
            Dim container = CType(View.ContentContainers.Where(Function(x) x.Name = "Databases").FirstOrDefault, DatabasesContainer)
            If Object.Equals(container, Nothing) Then
                container = New DatabasesContainer(Manager.Container)
                ' Later lookups match on this name; without it, each read would add another
                ' container.
                container.Name = "Databases"
                View.ContentContainers.Add(container)
            End If
            Return container
        End Get

    End Property

    ''' <summary>
    ''' Built once and cached in _AppsScreen, with the caption taken from the resource string keyed
    ''' by the current App value; unlike the other two properties, it is not added to the view here.
    ''' </summary>
    Public Shared ReadOnly Property AppsScreen As CarpetCleaningScreen
        Get
            If _AppsScreen Is Nothing Then
                _AppsScreen = New CarpetCleaningScreen
                With _AppsScreen
                    .Caption = NortaVan.Core.Resources.Enumerations.Features.ResourceManager.GetString(App.ToString)
                    .Subtitle = "Επιλογή εφαρμογής"
                    .Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.True
                    .Properties.ShowText = DevExpress.Utils.DefaultBoolean.True
                    .Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Default
                    .Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.False
                End With
            End If
            Return _AppsScreen
        End Get

    End Property

    ''' <summary>
    ''' Created once: the page is stored first, then given a document hosting uc_SearchCarpets bound
    ''' to that page, and finally registered as a content container of the view.
    ''' </summary>
    Public Shared ReadOnly Property SearchCarpet As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If Object.Equals(_SearchCarpet, Nothing) Then
                Dim par = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
                With par
                    .Caption = "Κοστολόγιση ειδών"
                    .Subtitle = "Αναζήτηση είδους"
                End With
                _SearchCarpet = par
                _SearchCarpet.Document = View.AddDocument(New uc_SearchCarpets(_SearchCarpet), Nothing)
                View.ContentContainers.Add(_SearchCarpet)
            End If
            Return _SearchCarpet
        End Get
    End Property

End Class

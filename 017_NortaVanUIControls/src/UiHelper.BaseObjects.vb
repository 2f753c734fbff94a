' Builds and caches the application's WindowsUI pages. Most members create a Page on first access,
' attach a document that hosts a user control, and register the page in View.ContentContainers.
' Creating a page uses Manager and View, so both must be ready before the first access. The
' carpet-placement page has its own button handler. It picks a shelf through a flyout grid, and it
' can move every listed carpet to another shelf, committing through the hosted control's unit of
' work. The ShowPreviewGroup overloads all reuse one sg_PrintPreview split group: each one
' reparents it, reinitializes it with the given data or report tag, and activates it.
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Dialogs.Core
Imports DevExpress.Utils
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.Xpo.Metadata.Helpers
Imports NortaVan.Core
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.Indexes

Partial Public Class UiHelper

#Region "Window Management"

#Region "Protected Members"
#End Region

#Region "Document Landing Pages"

    ''' <summary>
    ''' The page is built once and kept in _CarpetPlacement. The two buttons and the click handler
    ''' are attached only during that first build, so later reads do not add duplicates.
    ''' </summary>
    Public Shared ReadOnly Property CarpetPlacement As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If _CarpetPlacement Is Nothing Then
                _CarpetPlacement = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
                _CarpetPlacement.Caption = "NortaVan"
                _CarpetPlacement.Subtitle = "Τοποθέτηση ειδών"

                ' Caption and image are looked up in the resources by the enum member's name. The
                ' enum value itself is stored in Tag, and the click handler converts it back to
                ' choose the action.
                Dim _PinButton As New DevExpress.XtraBars.Docking2010.WindowsUIButton With {
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(General.Buttons.ShelfBox.ToString),
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(General.Buttons.ShelfBox.ToString),
                    .Tag = General.Buttons.ShelfBox
                }
                _CarpetPlacement.Buttons.Add(_PinButton)

                _PinButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton With {
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(General.Buttons.EmptyShelf.ToString),
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(General.Buttons.EmptyShelf.ToString),
                    .Tag = General.Buttons.EmptyShelf
                }
                _CarpetPlacement.Buttons.Add(_PinButton)

                ' The document hosts a new uc_Placement. Both button branches cast the document's
                ' Control back to uc_Placement, so this control type must match those casts.
                _CarpetPlacement.Document = View.AddDocument(New uc_Placement, Nothing)

                AddHandler _CarpetPlacement.ButtonClick,
                    Sub(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)

                        ' A button whose Tag is neither ShelfBox nor EmptyShelf falls through the
                        ' Select and does nothing.
                        Select Case CType(DirectCast(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, NortaVan.Core.General.Buttons)
                            Case NortaVan.Core.General.Buttons.ShelfBox
                                Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = Nothing
                                Dim F_Action As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
                                With F_Action
                                    .Caption = "Επιλογή θέσης"

                                    .Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.OK)
                                    .Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.Cancel)
                                End With

                                Try
                                    ' The Shelf class metadata is looked up by its class name and
                                    ' handed to the flyout, which lists shelves in its grid.
                                    ClassInfo = NortaVan.Data.Controler.dbHelper.ClassInfos("Shelf")
                                    Using _Dialog As New uc_Placement.FlyoutIndex(ClassInfo, F_Action)
                                        _Dialog.ShowDialog()
                                        ' Both conditions are checked after the dialog closes: a
                                        ' shelf is taken only if a grid row is focused and the
                                        ' user chose OK. For example, picking a shelf whose CODE
                                        ' is A12 sets CurrentShelf and changes the subtitle to
                                        ' "Τοποθέτηση ειδών : Θέση A12".
                                        If Not Object.Equals(_Dialog.GridView.GetFocusedRow, Nothing) Then
                                            If _Dialog.DialogResult = Windows.Forms.DialogResult.OK Then
                                                With DirectCast(DirectCast(_CarpetPlacement.Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_Placement)
                                                    .CurrentShelf = DirectCast(_Dialog.GridView.GetFocusedRow, Data.PersistentObjects.Model.Shelf)
                                                    _CarpetPlacement.Subtitle = String.Format("Τοποθέτηση ειδών : Θέση {0}", .CurrentShelf.CODE)
                                                End With
                                            End If
                                        End If
                                    End Using
                                Catch ex As Exception
                                    ' Errors from the class lookup or from the flyout are reported
                                    ' through SendError and stay inside the click handler.
                                    SendError("Σφάλμα εφαρμογής", ex)
                                End Try
                            Case NortaVan.Core.General.Buttons.EmptyShelf
                                Dim F_Action As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
                                With F_Action
                                    .Caption = "Eκκαθάριση θέσης"
                                    .Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.OK)
                                    .Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.Cancel)
                                    .Description = "Θέλετε να μηδενίσετε το ράφι ?"
                                End With
                                ' The confirmation flyout is hosted on Manager.ContainerControl.
                                ' The Using block disposes it whether or not it is shown.
                                Using _Dialog As New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Manager.ContainerControl, F_Action)
                                    With DirectCast(DirectCast(DirectCast(sender, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_Placement)
                                        ' If no shelf is selected, the question is never asked and
                                        ' no carpet is touched.
                                        If Not Object.Equals(.CurrentShelf, Nothing) Then
                                            If _Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                                ' The target shelf is fetched through the control's
                                                ' own unit of work, so the carpets and the shelf
                                                ' share one session. If no object has that key,
                                                ' nothing is moved.
                                                Dim SearchUnShelf As Data.PersistentObjects.Model.Shelf = .uow.GetObjectByKey(GetType(Data.PersistentObjects.Model.Shelf), Guid.Empty)
                                                If Not Object.Equals(SearchUnShelf, Nothing) Then
                                                    ' Each carpet in the grid's current data source is
                                                    ' reassigned and committed immediately, one commit
                                                    ' per carpet. The data source must yield Carpet
                                                    ' objects, or the For Each cast throws.
                                                    For Each _Carpet As Data.PersistentObjects.Model.Carpet In DirectCast(.dx_GridControl.DataSource, IEnumerable)
                                                        _Carpet.Shelf = SearchUnShelf
                                                        .uow.CommitChanges()
                                                    Next
                                                    ' Assigning the property to itself runs its setter
                                                    ' again with the same shelf after the moves are
                                                    ' saved.
                                                    .CurrentShelf = .CurrentShelf
                                                End If
                                            End If
                                        End If
                                    End With
                                End Using

                        End Select
                    End Sub
                ' The page is registered with the view only on its first build, which is what lets
                ' the view activate it.
                View.ContentContainers.Add(_CarpetPlacement)
            End If
            Return _CarpetPlacement
        End Get
    End Property

    Public Shared ReadOnly Property CarpetsIndex As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If _CarpetsIndex Is Nothing Then
                _CarpetsIndex = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
                _CarpetsIndex.Caption = "Κοστολόγιση ειδών"
                _CarpetsIndex.Subtitle = "Ευρετήριο"
                _CarpetsIndex.Document = View.AddDocument(New uc_SearchCarpets(_SearchCarpet), Nothing)
                View.ContentContainers.Add(_CarpetsIndex)
            End If
            Return _SearchCarpet
        End Get
    End Property

    ''' <summary>
    ''' Created once from the Carpet class metadata. Unlike the Page members, it is not added to
    ''' View.ContentContainers here.
    ''' </summary>
    Public Shared ReadOnly Property CarpetQuickEnrty As EditorPage
        Get
            If Object.Equals(_CarpetQuickEnrty, Nothing) Then
                _CarpetQuickEnrty = New EditorPage(NortaVan.Data.Controler.dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Carpet)), True, False, False, True)
            End If
            Return _CarpetQuickEnrty
        End Get
    End Property

    Public Shared ReadOnly Property SearchReceipt As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If Object.Equals(_SearchReceipt, Nothing) Then
                _SearchReceipt = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
                _SearchReceipt.Caption = "Καταχώρηση παραλαβών"
                _SearchReceipt.Subtitle = "Αναζήτηση"
                ' At this point _SearchReceipt already holds the new page, so uc_SearchReceipts
                ' receives a reference to the very page that hosts it.
                _SearchReceipt.Document = View.AddDocument(New uc_SearchReceipts(_SearchReceipt), Nothing)
                View.ContentContainers.Add(_SearchReceipt)
            End If
            Return _SearchReceipt
        End Get
    End Property

    ''' <summary>
    ''' Built once from the Manager, the Receipt class metadata and the ReceiptsQE type. Like
    ''' CarpetQuickEnrty, it is not registered in ContentContainers here.
    ''' </summary>
    Public Shared ReadOnly Property idx_Receipts As IndexPage
        Get
            If Object.Equals(_idx_Receipts, Nothing) Then
                _idx_Receipts = New IndexPage(Manager,
                                              NortaVan.Data.Controler.dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Receipt)),
                                              GetType(ReceiptsQE), True, True)
            End If
            Return _idx_Receipts
        End Get
    End Property

    Public Shared ReadOnly Property PLC_Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If Object.Equals(_PLC_Page, Nothing) Then
                _PLC_Page = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
                _PLC_Page.Caption = "RalvoRix"
                _PLC_Page.Subtitle = "Λήψη δεδομένων"
                ' The document holds a borderless PanelControl, and no child controls are added to
                ' it here.
                _PLC_Page.Document = View.AddDocument(New DevExpress.XtraEditors.PanelControl With {
                                                      .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder}, Nothing)
                View.ContentContainers.Add(_PLC_Page)
            End If
            Return _PLC_Page
        End Get
    End Property

    ''' <summary>
    ''' A Page constructed with Manager.Container adds itself to that component container, so it is
    ''' disposed along with the container's other components.
    ''' </summary>
    Protected Friend Shared ReadOnly Property PreNumPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If _PreNumPage Is Nothing Then
                _PreNumPage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Manager.Container)
                _PreNumPage.Subtitle = "Προεκτύπωση παραστατικών"
                _PreNumPage.Document = View.AddDocument(New uc_DocNum, Nothing)
                ' The parent is whichever container is active on first access. It is never updated
                ' on later reads.
                _PreNumPage.Parent = View.ActiveContentContainer
                View.ContentContainers.Add(_PreNumPage)
            End If
            Return _PreNumPage
        End Get
    End Property

    Protected Friend Shared ReadOnly Property RegistrationPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If _RegistrationPage Is Nothing Then
                _RegistrationPage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Manager.Container)
                _RegistrationPage.Document = View.AddDocument(New uc_RegInfos, Nothing)
                _RegistrationPage.Subtitle = "Εγγραφή - δήλωση αντιγράφου"
                View.ContentContainers.Add(_RegistrationPage)
            End If
            Return _RegistrationPage
        End Get
    End Property

    Protected Friend Shared ReadOnly Property LicensePage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If _LicensePage Is Nothing Then
                _LicensePage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Manager.Container)
                ' Passing a control name instead of a control instance creates a deferred
                ' document, whose control is loaded later by the view. The button handler below
                ' casts that control to MyNewLicense, so the loaded control must be of that type.
                _LicensePage.Document = View.AddDocument("", "MyNewLicense")
                _LicensePage.Subtitle = "Διαχείριση άδειας χρήσης"

                Dim _SaveButton As New DevExpress.XtraBars.Docking2010.WindowsUIButton With {
                        .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(General.Buttons.NewLicense.ToString),
                        .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(General.Buttons.NewLicense.ToString),
                        .Tag = General.Buttons.NewLicense
                    }
                _LicensePage.Buttons.Add(_SaveButton)

                AddHandler _LicensePage.ButtonClick,
                    Sub(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
                        ' Tag is converted back to the Buttons enum, and only NewLicense triggers
                        ' an action.
                        Dim _Button As NortaVan.Core.General.Buttons = DirectCast(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag
                        Select Case _Button
                            Case General.Buttons.NewLicense
                                With DirectCast(DirectCast(_LicensePage.Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, MyNewLicense)
                                    ' PrintLicense runs on the hosted control in whatever state
                                    ' the user left it.
                                    .PrintLicense()
                                End With
                        End Select
                    End Sub

                View.ContentContainers.Add(_LicensePage)
            End If
            Return _LicensePage
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Shows an open dialog for .lic files that starts in the application's startup folder.
    ''' RestoreDirectory makes the dialog put the process's current directory back after it closes.
    ''' </summary>
    Public Shared Sub Customer_Empty()
        Dim _Browse As New DevExpress.XtraEditors.XtraOpenFileDialog
        With _Browse
            .Title = "Επιλογή αρχείου αδειοδότησης"
            .Filter = "Αδειες χρήσης (*.lic)|*.lic"
            .RestoreDirectory = True
            .InitialDirectory = Windows.Forms.Application.StartupPath
        End With
        If _Browse.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Public Shared Function canExecuteFunction() As Boolean
        Return True
    End Function

    Public Shared ReadOnly Property ExitPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        Get
            If _ExitPage Is Nothing Then
                _ExitPage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Manager.Container)
                ' Like the license page, this document is created by control name and receives its
                ' control when the view loads it.
                _ExitPage.Document = View.AddDocument("Επιβεβαίωση εξόδου", "uc_Backup")
                _ExitPage.Subtitle = "Επιβεβαίωση εξόδου"
                View.ContentContainers.Add(_ExitPage)
            End If
            Return _ExitPage
        End Get
    End Property

    ''' <summary>
    ''' Follows the same lazy pattern as the pages above, but as a function, and sets no subtitle.
    ''' </summary>
    Public Shared Function SnapPage() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        If _SnapPage Is Nothing Then
            _SnapPage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Manager.Container)
            _SnapPage.Document = View.AddDocument(New uc_Snap(), Nothing)
            View.ContentContainers.Add(_SnapPage)
        End If
        Return _SnapPage
    End Function

    Public Shared Function DataView() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

        If _DataView Is Nothing Then
            _DataView = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Manager.Container)
            ' The grid gets a fixed Name, and no data source is set here. The subtitle is assigned
            ' after registration, which works because only the page reference is stored.
            _DataView.Document = View.AddDocument(New DevExpress.XtraGrid.GridControl With {.Name = "DataViewGrid"}, Nothing)
            View.ContentContainers.Add(_DataView)
            _DataView.Subtitle = "Προβολή δεδομένων"
        End If
        Return _DataView

    End Function

    ''' <summary>
    ''' Returns the shared sg_PrintPreview split group, creating it on the first call. Every
    ''' ShowPreviewGroup overload goes through this one instance, so each new preview replaces the
    ''' previous one's content.
    ''' </summary>
    Public Shared Function PreviewGroup() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.SplitGroup

        If _PreviewGroup Is Nothing Then
            _PreviewGroup = New sg_PrintPreview()
        End If
        Return _PreviewGroup

    End Function

    ''' <summary>
    ''' Every overload follows the same three steps: set the parent, reinitialize the shared group,
    ''' then activate it. The cast to sg_PrintPreview holds because PreviewGroup only ever creates
    ''' that type. This overload takes a path string and always passes False for HideFiles.
    ''' </summary>
    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal Datasource As Object, ByVal Path As String,
                                       Optional ByVal Parameters() As DevExpress.XtraReports.Parameters.Parameter = Nothing)
        ' The parent is assigned before activation, so the group already sits under the caller's
        ' container when the view shows it.
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(Datasource, Path, Parameters, False)
        View.ActivateContainer(PreviewGroup)
    End Sub

    ''' <summary>
    ''' Takes a single report file, and forwards HideFiles as given, which is False by default.
    ''' </summary>
    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal Datasource As Object, ByVal File As IO.FileInfo,
                                       Optional ByVal Parameters() As DevExpress.XtraReports.Parameters.Parameter = Nothing,
                                       Optional ByVal HideFiles As Boolean = False)
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(Datasource, File, Parameters, HideFiles)
        View.ActivateContainer(PreviewGroup)
    End Sub

    ''' <summary>
    ''' Identifies the data by an object key and a list of report files instead of a data source
    ''' object.
    ''' </summary>
    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal OID As Guid, ByVal Files() As IO.FileInfo,
                                       Optional ByVal Parameters() As DevExpress.XtraReports.Parameters.Parameter = Nothing,
                                       Optional ByVal HideFiles As Boolean = False)
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(OID, Files, Parameters, HideFiles)
        View.ActivateContainer(PreviewGroup)
    End Sub

    ''' <summary>
    ''' The three tag overloads differ only in the tag type, which selects the matching Initialize
    ''' overload at compile time. They carry no parameters array of their own.
    ''' </summary>
    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal Tag As ReportTag,
                                       Optional ByVal HideFiles As Boolean = False)
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(Tag, HideFiles)
        View.ActivateContainer(PreviewGroup)
    End Sub

    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal Tag As ObjectReportTag,
                                       Optional ByVal HideFiles As Boolean = False)
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(Tag, HideFiles)
        View.ActivateContainer(PreviewGroup)
    End Sub

    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal Tag As CustomerReportTag,
                                       Optional ByVal HideFiles As Boolean = False)
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(Tag, HideFiles)
        View.ActivateContainer(PreviewGroup)
    End Sub

    ''' <summary>
    ''' Passes the persistent type together with the key, the report files and the optional
    ''' parameters to Initialize.
    ''' </summary>
    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal Type As Type, ByVal OID As Guid, ByVal File() As IO.FileInfo,
                                       Optional ByVal Parameters() As DevExpress.XtraReports.Parameters.Parameter = Nothing,
                                       Optional ByVal HideFiles As Boolean = False)
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(Type, OID, File, Parameters, HideFiles)
        View.ActivateContainer(PreviewGroup)
    End Sub

    ''' <summary>
    ''' Works like the single-file overload but accepts an array of report files for the same data
    ''' source.
    ''' </summary>
    Public Shared Sub ShowPreviewGroup(ByVal ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer,
                                       ByVal Datasource As Object, ByVal Files() As IO.FileInfo,
                                       Optional ByVal Parameters() As DevExpress.XtraReports.Parameters.Parameter = Nothing,
                                       Optional ByVal HideFiles As Boolean = False)
        PreviewGroup.Parent = ParentContainer
        CType(PreviewGroup, sg_PrintPreview).Initialize(Datasource, Files, Parameters, HideFiles)
        View.ActivateContainer(PreviewGroup)
    End Sub

#End Region

End Class

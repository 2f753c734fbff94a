' Provides a WindowsUI page that hosts a record editor control for one persistent class, described
' by its XPO ReflectionClassInfo. Each constructor stores the class info, creates or reuses a
' document for the editor control, builds the bottom button bar from the class's oEntryMethod
' attribute, registers the page with the shared view, and adds the layout, dependencies and
' history actions. Button clicks go through EditorPage_ButtonClick, which searches, saves or
' deletes against Datasource. The session of Datasource is the unit of work for every commit.
' Callers assign Datasource, and usually Source, before saving or deleting, and may hook
' OnSaveRecord and OnDelete to run after those operations.
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Popup
Imports DevExpress.Utils.Win
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports NortaVan.Core.Extensions
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Core.UI
Imports NortaVan.Core.UI.Interfaces
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.DataManagement
Imports NortaVan.UI.NortaVanHost
Imports NortaVan.Utils.Extensions
Imports NortaVan.Utils.General

''' <summary>
''' Inherits the DevExpress WindowsUI Page, so Buttons, Actions, Document, Subtitle and Manager used
''' throughout come from that base class.
''' </summary>
Public Class EditorPage
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

#Region "Field Region"

    ''' <summary>
    ''' Assigned by the IndexPage constructor and by the first class-info constructor through
    ''' UIHelper.RecordEditors.FindEditorPageHelper; the other constructors leave it Nothing.
    ''' </summary>
    Public EditorPageHelper As EditorPageHelper
    Public RecordEditorHelper As Type
    ''' <summary>
    ''' Copied from the parent IndexPage only, and exposed read-only through Assembly.
    ''' </summary>
    Public _Assembly As Reflection.Assembly = Nothing
    ''' <summary>
    ''' Class metadata behind the page name, subtitle, button set, entry method, search panel and
    ''' the auxiliary and dependency lookups; the parameterless constructor and the one taking a
    ''' parent EditorPage do not assign it.
    ''' </summary>
    Protected Friend infos As Metadata.ReflectionClassInfo

    ''' <summary>
    ''' Button set chosen by InitializeButtons; each entry becomes one WindowsUIButton whose Tag is
    ''' that enum value.
    ''' </summary>
    Private Btns() As NortaVan.Core.General.Buttons
    Private _EditorControl As Object
    Private _source As DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer
    Private _SourceControl As Object
    Private _SourceRecord As Object
    Private _KeepControl As Boolean
    Private _RemoveBindings As Boolean
    Private _LayoutPath As String
    ''' <summary>
    ''' Created on first access through SearchPanel and reused afterwards.
    ''' </summary>
    Private _SearchPanel As FlySearch


    ''' <summary>
    ''' When True, InitializeButtons ignores the class's oEntryMethod attribute and offers only the
    ''' Check button.
    ''' </summary>
    Private MultiEdit As Boolean

    ''' <summary>
    ''' Value returned by EntryMethod when the class carries no oEntryMethod attribute.
    ''' </summary>
    Private _EntryMethod As NortaVan.Core.General.EntryMethod = NortaVan.Core.General.EntryMethod.ReadWrite
    ''' <summary>
    ''' The action fields are filled lazily by their properties, so each page keeps a single
    ''' instance of each action.
    ''' </summary>
    Private _LayoutAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction = Nothing
    Private _DependenciesAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction = Nothing
    Private _HistoryAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction = Nothing
    Private _Datasource As DevExpress.Xpo.XPBaseObject

#End Region

#Region "Properties Region"


    Public ReadOnly Property Assembly As Reflection.Assembly
        Get
            Return _Assembly
        End Get
    End Property

#End Region

#Region "Method Region"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Builds the page on the parent editor's container and only adds the actions; it assigns no
    ''' infos, document, subtitle or buttons.
    ''' </summary>
    Public Sub New(ParentEditor As EditorPage, Optional ByVal KeepControl As Boolean = False,
                   Optional ByVal ForceCreate As Boolean = False)
        MyBase.New(ParentEditor.Manager.Container)
        Dim forceActions = Actions
        InitializeActions()

    End Sub

    ''' <summary>
    ''' Takes the class info and assembly from the parent index page. With ForceCreate a new
    ''' oRecordEditor is built from the class info and added directly; otherwise the view adds a
    ''' document by subtitle and the control name oRecordEditor.
    ''' </summary>
    Public Sub New(ParentIndex As IndexPage, Optional ByVal KeepControl As Boolean = False,
                   Optional ByVal ForceCreate As Boolean = False)
        MyBase.New(ParentIndex.Manager.Container)
        If Not Equals(ParentIndex, Nothing) Then _Assembly = ParentIndex.Assembly
        infos = ParentIndex.infos
        Name = infos.FullName
        _KeepControl = KeepControl
        ' The localized subtitle serves both as the document caption and as the page Subtitle.
        Dim Subtitle As String = UIHelper.LocalizedSubTitle(infos.TableName, 0)
        Dim CtrName As String = "oRecordEditor"

        If ForceCreate = True Then
            Document = UIHelper.View.AddDocument(New oRecordEditor(infos, Nothing, False), Nothing)
        Else
            Document = UIHelper.View.AddDocument(Subtitle, CtrName)
        End If
        Document.Tag = infos
        MultiEdit = MultiEdit
        ' InitializeButtons reads infos and MultiEdit, so both must be set before it runs.
        InitializeButtons()
        InitializeActions()
        UIHelper.View.ContentContainers.Add(Me)

        Me.Subtitle = Subtitle

        ' Resolves the helper with the index page's assembly when one exists, otherwise with
        ' Nothing.
        If Not Equals(ParentIndex.Assembly, Nothing) Then
            EditorPageHelper = UIHelper.RecordEditors.FindEditorPageHelper(Me, ParentIndex.Assembly)
        ElseIf Equals(ParentIndex.Assembly, Nothing) Then
            EditorPageHelper = UIHelper.RecordEditors.FindEditorPageHelper(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Builds the page on the shared view's container. ControlName overrides the default
    ''' oRecordEditor name passed to AddDocument; when ForceCreate is True the control is
    ''' constructed directly and ControlName has no effect.
    ''' </summary>
    Public Sub New(Infos As Metadata.ReflectionClassInfo, Optional ByVal KeepControl As Boolean = False,
                   Optional ByVal ControlName As String = Nothing, Optional ByVal MultiEdit As Boolean = False,
                   Optional ByVal ForceCreate As Boolean = False)
        MyBase.New(UIHelper.View.Manager.Container)
        Me.infos = Infos
        Name = Infos.FullName
        _KeepControl = KeepControl
        Dim Subtitle As String = UIHelper.LocalizedSubTitle(Infos.TableName, 0)
        Dim CtrName As String = Nothing
        If ControlName IsNot Nothing Then
            CtrName = ControlName
        Else
            CtrName = "oRecordEditor"
        End If
        If ForceCreate = True Then
            Document = UIHelper.View.AddDocument(New oRecordEditor(Infos, Nothing, False), Nothing)
        Else
            Document = UIHelper.View.AddDocument(Subtitle, CtrName)
        End If
        Document.Tag = Infos
        Me.MultiEdit = MultiEdit
        InitializeButtons()
        UIHelper.View.ContentContainers.Add(Me)
        Me.Subtitle = Subtitle
        InitializeActions()


        ' This constructor always resolves the helper without an assembly.
        EditorPageHelper = UIHelper.RecordEditors.FindEditorPageHelper(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Same steps as the previous constructor, except that the base container comes from the given
    ''' DocumentManager, the document is always added by name to UIHelper.View, and no
    ''' EditorPageHelper is resolved.
    ''' </summary>
    Public Sub New(Infos As Metadata.ReflectionClassInfo, Manager As DevExpress.XtraBars.Docking2010.DocumentManager,
                   Optional ByVal KeepControl As Boolean = False,
                   Optional ByVal ControlName As String = Nothing, Optional ByVal MultiEdit As Boolean = False)
        MyBase.New(Manager.Container)
        Me.infos = Infos
        Name = Infos.FullName
        _KeepControl = KeepControl
        Dim Subtitle As String = UIHelper.LocalizedSubTitle(Infos.TableName, 0)
        Dim CtrName As String = Nothing
        If ControlName IsNot Nothing Then
            CtrName = ControlName
        Else
            CtrName = "oRecordEditor"
        End If
        Document = UIHelper.View.AddDocument(Subtitle, CtrName)

        Document.Tag = Infos
        Me.MultiEdit = MultiEdit
        InitializeButtons()
        UIHelper.View.ContentContainers.Add(Me)
        Me.Subtitle = Subtitle
        InitializeActions()
    End Sub

    ''' <summary>
    ''' Wraps an already built oRecordEditor: its Infos supplies the page name and subtitle, and the
    ''' control itself becomes the document content.
    ''' </summary>
    Public Sub New(Control As oRecordEditor, Optional ByVal KeepControl As Boolean = False,
                   Optional ByVal MultiEdit As Boolean = False)
        MyBase.New(UIHelper.Manager.Container)
        Me.infos = Control.Infos
        Name = infos.FullName
        _KeepControl = KeepControl
        Dim Subtitle As String = UIHelper.LocalizedSubTitle(Control.Infos.TableName, 0)
        Document = UIHelper.View.AddDocument(Control, Nothing)
        Document.Tag = infos
        Me.MultiEdit = MultiEdit
        InitializeButtons()
        InitializeActions()
        UIHelper.View.ContentContainers.Add(Me)
        Me.Subtitle = Subtitle
    End Sub

    ''' <summary>
    ''' Same object as EditorControl, returned as oRecordEditor.
    ''' </summary>
    Public ReadOnly Property RecordEditor As oRecordEditor
        Get
            Return Document.Control
        End Get
    End Property

    Public Function canExecuteSaveWorkFunction() As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Adds one button per entry of xtras that is not already on the bar, matching existing buttons
    ''' by their Buttons tag, and inserts it at that entry's position in xtras. Example: with xtras
    ''' {Find, Print} and Print already present, only Find is created and inserted at index 0. A
    ''' repeated entry is added once, because the second pass finds the button the first one
    ''' inserted.
    ''' </summary>
    Public Sub InitializeExtraButtons(xtras As NortaVan.Core.General.Buttons())
        For Each xtra In xtras

            ' Buttons whose Tag is not a Buttons value are filtered out before the enum
            ' comparison.
            Dim prevButtons = (From btn In Buttons.Select(Function(b) CType(b, WindowsUIButton))
                               Where TypeOf btn.Tag Is NortaVan.Core.General.Buttons AndAlso btn.Tag = xtra).Distinct.ToList

            If prevButtons.Count = 0 Then
                ' Caption and image are looked up in the resource managers by the enum member's
                ' name.
                Dim nb As New WindowsUIButton With {
                       .Caption = Captions.Buttons.ResourceManager.GetString(xtra.ToString()),
                       .Image = Images.ButtonImages.ResourceManager.GetObject(xtra.ToString()),
                       .Tag = xtra,
                       .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
                   }
                Buttons.Insert(xtras.ToList.IndexOf(xtra), nb)
            End If

        Next


    End Sub

    ''' <summary>
    ''' Returns Nothing on pages built without class info, such as those created from a parent
    ''' EditorPage.
    ''' </summary>
    Public ReadOnly Property InfosFullName As String
        Get
            If Not Equals(infos, Nothing) Then
                Return infos.FullName
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Built on first access and reused. The panel is owned by the first open form, anchored to the
    ''' left, and closes when that form hides or when the user clicks outside it.
    ''' </summary>
    Public ReadOnly Property SearchPanel As FlySearch
        Get
            If Equals(_SearchPanel, Nothing) Then
                _SearchPanel = New FlySearch(infos)
                _SearchPanel.OwnerControl = Application.OpenForms(0)
                _SearchPanel.Options.AnchorType = PopupToolWindowAnchor.Left
                _SearchPanel.Options.CloseOnHidingOwner = True
                _SearchPanel.Options.CloseOnOuterClick = True
            End If
            Return _SearchPanel
        End Get
    End Property

    Public ReadOnly Property EditorControl As Object

        Get
            Return Document.Control
        End Get
    End Property

    ''' <summary>
    ''' Container to return to: the Delete button activates it when no OnDelete handler is set.
    ''' </summary>
    Public Property Source As IContentContainer
        Get
            Return _source
        End Get
        Set(value As IContentContainer)
            _source = value
        End Set
    End Property

    Public Property SourceControl As Object
        Get
            Return _SourceControl
        End Get
        Set(value As Object)
            _SourceControl = value
        End Set
    End Property

    Public Property SourceRecord As Object
        Get
            Return _SourceRecord
        End Get
        Set(value As Object)
            _SourceRecord = value
        End Set
    End Property

    Public Property KeepControl As Boolean
        Get
            Return _KeepControl
        End Get
        Set(value As Boolean)
            _KeepControl = value
        End Set
    End Property

    Public Property RemoveBindings As Boolean
        Get
            Return _RemoveBindings
        End Get
        Set(value As Boolean)
            _RemoveBindings = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the oEntryMethod attribute on every get; when present, its value overwrites
    ''' _EntryMethod, otherwise the last stored value, ReadWrite by default, is returned.
    ''' </summary>
    Public Property EntryMethod As NortaVan.Core.General.EntryMethod
        Get
            Dim aAttr As Attribute = infos.FindAttributeInfo(GetType(oEntryMethod))
            If Not Equals(aAttr, Nothing) Then _EntryMethod = CType(aAttr, oEntryMethod).Value
            Return _EntryMethod
        End Get
        Private Set(value As NortaVan.Core.General.EntryMethod)
            _EntryMethod = value
        End Set
    End Property


    ''' <summary>
    ''' Callbacks receive the affected record by reference.
    ''' </summary>
    Public Delegate Sub DoAfter(ByRef Row As Object)

    ''' <summary>
    ''' Called after saving: OnSaveButtonClick passes the editor control's Datasource, while the
    ''' Save button passes the page's Datasource.
    ''' </summary>
    Public OnSaveRecord As DoAfter
    ''' <summary>
    ''' When set, it runs after a confirmed delete in place of returning to Source.
    ''' </summary>
    Public OnDelete As DoAfter

    ''' <summary>
    ''' Commits the editor's pending edits through the page's session. Each known XPO or concurrency
    ''' failure shows a message and leaves without calling OnSaveRecord; any other exception only
    ''' shows its message and still falls through to the callback. SkipAction suppresses the
    ''' callback in every case.
    ''' </summary>
    Public Overridable Sub OnSaveButtonClick(Optional SkipAction As Boolean = False)
        Dim sourceObj As Object = Nothing
        If Not Equals(Document.Control, Nothing) Then
            ' Ending the current binding edit pushes values typed into the controls into the bound
            ' object before the session is inspected; the editor's own Datasource gets the same
            ' treatment before the commit.
            Document.Control.BindingContext(Datasource).EndCurrentEdit()
            sourceObj = CType(Document.Control, oRecordEditor).Datasource

            ' uow is the session of the page's Datasource, so Datasource must be assigned before
            ' saving; nothing is committed unless that session has objects to save or delete.
            If uow.GetObjectsToSave.Count > 0 OrElse uow.GetObjectsToDelete.Count > 0 Then
                Try
                    Document.Control.BindingContext(sourceObj).EndCurrentEdit()
                    ' Outside a transaction nothing is committed here, yet OnSaveRecord still runs
                    ' afterwards.
                    If uow.InTransaction Then uow.CommitChanges()
                Catch ex1 As ConstraintViolationException
                    UIHelper.ShowMessageBox("Αποθήκευση εγγραφής",
                                            XpoExeptions.ConstraintViolationException,
                                            MessageBoxButtons.OK)
                    Exit Sub
                Catch ex As LockingException
                    ' Yes discards pending changes and reloads the record from the database; No
                    ' drops the record session's changes only when it is in a transaction. Both
                    ' answers leave before the callback.
                    Dim Result = UIHelper.ShowMessageBox("Αποθήκευση εγγραφής", XpoExeptions.LockingException,
                                                         MessageBoxButtons.YesNo)
                    Select Case Result
                        Case DialogResult.Yes
                            Dim Ds = CType(sourceObj, XPBaseObject)
                            ' Changes are dropped only when objects are queued for saving; Reload
                            ' then refreshes sourceObj from the data store.
                            If uow.GetObjectsToSave.Count > 0 Then uow.DropChanges()
                            uow.Reload(sourceObj)

                            Exit Sub
                        Case DialogResult.No
                            With CType(sourceObj, XPBaseObject)
                                If .Session.InTransaction Then .Session.DropChanges()
                            End With
                            Exit Sub
                        Case DialogResult.Cancel
                            Exit Select
                    End Select

                Catch ex As NortaVan.Core.General.Exceptions.ConcurrencyException
                    UIHelper.ShowMessageBox("Αποθήκευση εγγραφής",
                                        XpoExeptions.ConcurrencyException,
                                        MessageBoxButtons.OK)
                    Exit Sub
                Catch ex As SchemaCorrectionNeededException
                    ' Pending changes are discarded before the schema message, whereas the
                    ' constraint and concurrency cases keep them.
                    uow.DropChanges()
                    UIHelper.ShowMessageBox("Αποθήκευση εγγραφής",
                                            XpoExeptions.SchemaCorrectionNeededException,
                                            MessageBoxButtons.OK)
                    Exit Sub
                Catch ex As Exception
                    UIHelper.ShowMessageBox("Αποθήκευση εγγραφής", ex.Message,
                                            MessageBoxButtons.OK)
                End Try
            End If
        End If
        If Not Equals(OnSaveRecord, Nothing) AndAlso SkipAction = False Then
            OnSaveRecord.Invoke(sourceObj)
        End If
    End Sub


    ''' <summary>
    ''' Walks the editor's layout controls late-bound and returns False at the first BaseEdit that
    ''' exposes a Required property set to True and whose EditValue is Nothing or DBNull. Controls
    ''' without that property, controls that are not editors, and a page without an editor control
    ''' all count as valid. Only direct children of the layout control are checked.
    ''' </summary>
    Private Function IsAllRequiredValuesValid() As Boolean
        Dim rVal As Boolean = True
        If Not Equals(EditorControl, Nothing) Then
            For Each Ctrl In EditorControl.LayoutControl.Controls
                If TypeOf (Ctrl) Is DevExpress.XtraEditors.BaseEdit Then
                    If Not Equals(Ctrl.GetType.GetProperty("Required"), Nothing) Then
                        If Ctrl.Required Then
                            Dim Itm = EditorControl.LayoutControl.GetItemByControl(Ctrl)
                            If Equals(CType(Ctrl, BaseEdit).EditValue, Nothing) OrElse
                               CType(Ctrl, BaseEdit).EditValue Is DBNull.Value Then
                                rVal = False
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End If
        Return rVal
    End Function

    ''' <summary>
    ''' Dispatches on the clicked button's Tag, so every button on this bar must carry a Buttons
    ''' value there.
    ''' </summary>
    Public Overridable Sub EditorPage_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs) _
        Handles Me.ButtonClick
        Dim P As Page = CType(sender, Page)
        Select Case CType(CType(e.Button, WindowsUIButton).Tag, NortaVan.Core.General.Buttons)
            Case NortaVan.Core.General.Buttons.Find
                SearchPanel.ShowPopup()
            Case NortaVan.Core.General.Buttons.Check
                ' Check validates required fields and then runs the full save path, including its
                ' locking and concurrency handling.
                If IsAllRequiredValuesValid() Then
                    OnSaveButtonClick()
                Else
                    UIHelper.ShowMessageBox("Ελεγχος εγγραφής", "Παρακαλώ ελέγξτε όλα τα απαραίτητα πεδία",
                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Case NortaVan.Core.General.Buttons.Save
                Try
                    ' Saves only when the record's changes collection is non-empty: GuidBase
                    ' records save themselves, while IntBase records commit the whole session. A
                    ' record of neither type saves nothing but still fires OnSaveRecord; a
                    ' constraint violation leaves before the callback.
                    If TypeOf (Datasource) Is GuidBase AndAlso CType(Datasource, GuidBase).changes.Count > 0 Then
                        Datasource.Save()
                    ElseIf TypeOf (Datasource) Is IntBase AndAlso CType(Datasource, IntBase).changes.Count > 0 Then
                        uow.CommitChanges()
                    End If
                Catch ex As ConstraintViolationException
                    UIHelper.ShowMessageBox("Αποθήκευση εγγραφής",
                                            XpoExeptions.ConstraintViolationException,
                                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Exit Select
                Catch ex As Exception
                    Throw ex
                End Try
                If Not Equals(OnSaveRecord, Nothing) Then
                    OnSaveRecord(Datasource)
                End If
            Case NortaVan.Core.General.Buttons.Delete
                ' After OK the record is deleted and the session committed; a failure only shows
                ' its message, so OnDelete or the return to Source still follows.
                Dim r = UIHelper.ShowMessageBox("Επιβεβαίωση διαγραφής", "Θέλετε να διαγράψετε την εγγραφή ?",
                                                MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                Select Case r
                    Case DialogResult.OK
                        Try
                            uow.Delete(Datasource)
                            uow.CommitChanges()
                        Catch ex As Exception
                            UIHelper.ShowMessageBox("Διαγραφή εγγραφής", ex.Message, MessageBoxButtons.OK,
                                                    MessageBoxIcon.Hand)
                        End Try

                        If Equals(OnDelete, Nothing) = False Then
                            OnDelete.Invoke(Datasource)
                        Else
                            UIHelper.View.ActivateContainer(Source)
                        End If

                    Case DialogResult.Cancel
                        Exit Sub
                End Select

            Case NortaVan.Core.General.Buttons.[Exit]

        End Select

    End Sub

    ''' <summary>
    ''' Brings this page to the front of the shared view.
    ''' </summary>
    Public Sub Show()
        UIHelper.View.ActivateContainer(Me)
    End Sub

    ''' <summary>
    ''' Chooses the button set: a class whose oEntryMethod is ReadOnly gets Print alone, and every
    ''' other case, including MultiEdit, gets Check alone. Then it adds one tagged button per entry,
    ''' skipping Edit and Delete while EntryMethod is ReadOnly. Example: a ReadOnly class without
    ''' MultiEdit gives {Print}, so the bar shows a single Print button.
    ''' </summary>
    Private Sub InitializeButtons()


        Dim _Multiedit As Boolean = True
        If Not MultiEdit Then
            Dim xAttr As oEntryMethod = infos.FindAttributeInfo(GetType(oEntryMethod))
            If Not Equals(xAttr, Nothing) AndAlso xAttr.Value = NortaVan.Core.General.EntryMethod.ReadOnly Then
                Btns = New NortaVan.Core.General.Buttons() {NortaVan.Core.General.Buttons.Print}
            ElseIf Not Equals(xAttr, Nothing) AndAlso xAttr.Value = NortaVan.Core.General.EntryMethod.InsertFrom Then
                Btns = New NortaVan.Core.General.Buttons() {NortaVan.Core.General.Buttons.Check}
            Else
                Btns = New NortaVan.Core.General.Buttons() {NortaVan.Core.General.Buttons.Check}
            End If
        ElseIf MultiEdit = _Multiedit Then
            Btns = New NortaVan.Core.General.Buttons() {NortaVan.Core.General.Buttons.Check}
        End If


        For Each B In Btns
            ' EntryMethod re-reads the attribute here, so this filter applies even when MultiEdit
            ' chose the set.
            If EntryMethod = NortaVan.Core.General.EntryMethod.ReadOnly AndAlso (B = NortaVan.Core.General.Buttons.Edit Or B = NortaVan.Core.General.Buttons.Delete) Then
                Continue For
            End If
            Dim nb As New WindowsUIButton With {
                  .Caption = Captions.Buttons.ResourceManager.GetString(B.ToString()),
                  .Image = Images.ButtonImages.ResourceManager.GetObject(B.ToString()),
                  .Tag = B,
                  .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
              }

            Buttons.Add(nb)
        Next
    End Sub

    Public Function canExecuteFunction() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Opens the customization form of the editor's LayoutControl through late binding; any
    ''' failure, including a missing editor, is shown in a message box.
    ''' </summary>
    Public Sub actionFunction()
        Try
            CType(EditorControl.LayoutControl, LayoutControl).ShowCustomizationForm()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The action properties return cached instances, so every call passes the same three objects.
    ''' </summary>
    Private Sub InitializeActions()
        Actions.AddRange({LayoutAction, DependenciesAction, HistoryAction})
    End Sub

    ''' <summary>
    ''' Left-edge navigation action that hides the action bar when clicked; it is always enabled
    ''' through canExecuteFunction.
    ''' </summary>
    Private ReadOnly Property LayoutAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If Equals(_LayoutAction, Nothing) Then
                _LayoutAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(
                    AddressOf canExecuteFunction, AddressOf actionFunction) With {
                        .Caption = "Σχεδιασμός",
                        .Type = ActionType.Navigation,
                        .Edge = ActionEdge.Left,
                        .Behavior = ActionBehavior.HideBarOnClick
                    }
            End If
            Return _LayoutAction
        End Get
    End Property

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class or in derived classes attach to the cached
    ''' action.
    ''' </summary>
    Protected WithEvents _NewAuxilaries As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupControlAction

    ''' <summary>
    ''' Builds, only once, a popup action whose panel holds one button per persistent property whose
    ''' storage type's immediate base class is Auxiliary, captioned with the localized property
    ''' name. The panel height is 50 pixels per button plus 50: three such properties give a panel
    ''' of 180 by 200.
    ''' </summary>
    Private Function NewAuxilaries() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupControlAction
        If Equals(_NewAuxilaries, Nothing) Then
            ' The can-execute delegate calls canShowAuxiliariesActions, which reads this same
            ' cached action.
            _NewAuxilaries = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupControlAction(Function() canShowAuxiliariesActions())
            Dim pnl As New WindowsUIButtonPanel
            With pnl
                Dim AuxilaryTables = (From i In infos.PersistentProperties.Cast(Of Object)()
                                      Select p = CType(i, Metadata.XPMemberInfo)
                                      Where p.StorageType.BaseType Is GetType(Auxiliary)
                                      Select p).ToList

                For Each aux As Metadata.XPMemberInfo In AuxilaryTables

                    Dim b As New WindowsUIButton

                    b.Caption = UIHelper.LocalizedSubTitle(aux.Name, 0)
                    .Buttons.Add(b)

                Next
                .Orientation = Orientation.Vertical
                .Size = New Drawing.Size(180, (.Buttons.Count * 50) + 50)
                .WrapButtons = True
                .ContentAlignment = ContentAlignment.TopLeft
                .Padding = New Padding(10)
                With .AppearanceButton
                    With .Normal
                        .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                        .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                    End With
                End With
            End With
            With _NewAuxilaries

                .Caption = "Πίνακες"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = NortaVan.Core.Resources.Images.ButtonImages.Add
                .Control = pnl
            End With
        End If
        ' Assigning to and returning the function's own name uses its implicit return variable,
        ' not a recursive call.
        NewAuxilaries = _NewAuxilaries
        Return NewAuxilaries
    End Function

    ''' <summary>
    ''' True when at least one auxiliary property produced a button; the first call also builds the
    ''' action.
    ''' </summary>
    Public Function canShowAuxiliariesActions() As Boolean
        Return CType(NewAuxilaries().Control, WindowsUIButtonPanel).Buttons.Count > 0
    End Function


    ''' <summary>
    ''' Enabled only when dbHelper reports at least one dependency for the class, and the check runs
    ''' each time the can-execute delegate is queried.
    ''' </summary>
    Private ReadOnly Property DependenciesAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If Equals(_DependenciesAction, Nothing) Then
                _DependenciesAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(
                    Function() dbHelper.ObjectDepedencies(infos).Count > 0, AddressOf DependenciesFunction) _
                With {
                    .Caption = "Καρτέλες",
                    .Type = ActionType.Navigation,
                    .Edge = ActionEdge.Right,
                    .Behavior = ActionBehavior.HideBarOnClick
                }
            End If
            Return _DependenciesAction
        End Get
    End Property

    ''' <summary>
    ''' Opens a RecordDeps page for the current Datasource, parented to this page, and activates it
    ''' in the view; errors appear in a message box.
    ''' </summary>
    Public Sub DependenciesFunction()
        Try
            Dim dpFrm As New RecordDeps()
            dpFrm.Assign(Datasource)
            dpFrm.Parent = Me
            UIHelper.View.ActivateContainer(dpFrm)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Right-edge navigation action that is always enabled.
    ''' </summary>
    Private ReadOnly Property HistoryAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If Equals(_HistoryAction, Nothing) Then
                _HistoryAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(Function() True,
                                                                                                    AddressOf HistoryActionFunction) _
                With {
                    .Caption = "Ιστορικό",
                    .Type = ActionType.Navigation,
                    .Edge = ActionEdge.Right,
                    .Behavior = ActionBehavior.HideBarOnClick
                }
            End If
            Return _HistoryAction
        End Get
    End Property

    ''' <summary>
    ''' Opens a HistoryPage keyed by the record's table name and its OID member value, parented to
    ''' this page; without a Datasource the failing member access ends in the message box.
    ''' </summary>
    Public Sub HistoryActionFunction()

        Try
            Dim hFrm As New HistoryPage(Manager, Datasource.ClassInfo.TableName,
                                        Datasource.GetMemberValue("OID"))
            hFrm.Parent = Me
            UIHelper.View.ActivateContainer(hFrm)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Record edited through this page; its session backs uow and every commit, delete and history
    ''' lookup here. Setting it does not rebind the editor; AssignDataSource is the path that passes
    ''' data to the editor control.
    ''' </summary>
    Public Property Datasource As XPBaseObject
        Get
            Return _Datasource
        End Get
        Set(value As XPBaseObject)
            _Datasource = value
        End Set
    End Property

    ''' <summary>
    ''' The Datasource's session, converted to oUnitOfWork; Nothing while no Datasource is set.
    ''' </summary>
    Protected Friend ReadOnly Property uow As oUnitOfWork
        Get
            If Not Equals(Datasource, Nothing) Then Return Datasource.Session
            Return Nothing
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Forwards the data and optional field values to the editor control late-bound; it does not
    ''' set the page's Datasource.
    ''' </summary>
    Public Overridable Sub AssignDataSource(Datasource As Object, Optional Params As oRecordEditor.FieldValue() = Nothing)
        EditorControl.AssignDataSource(Datasource, Params)
    End Sub

    Public Sub GoBack()

    End Sub
End Class

' Edits one persistent XPO record in a WinForms user control. The control builds an editor for
' each member of the class metadata in Infos, places each editor in LayoutControl, and binds it to
' the XPBindingSource XpBS. The constructor sets Infos, then Initialize creates the editors
' through FieldControl and InitializeItem. On Load, RestoreLayout arranges them from an XML layout
' file, downloading that file first when it is absent locally. AssignDataSource swaps the record
' by unbinding all controls (RemoveDatabindings) and binding them again (ApplyDataBindings); with
' no record and some Params, it creates a new record in a fresh unit of work and keeps it in
' _Datasource. Ctrl key shortcuts save the record or step to the next or previous visible row of a
' parent IndexPage grid. Before stepping, pending edits are committed or dropped.
Imports System.IO
Imports System.Reflection

Imports DevExpress.DashboardWin
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Metadata

Imports FastColoredTextBoxNS
Imports Motorola.Snapi
Imports Motorola.Snapi.Constants.Enums
Imports Motorola.Snapi.EventArguments
Imports Microsoft.IdentityModel.Tokens

Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.Tables
Imports NortaVan.UI.BaseObjects.UIHelper

Imports Utils = NortaVan.Utils
Imports Persistent = NortaVan.Data.PersistentObjects.Model


Public Class oRecordEditor
    Inherits oXtraUserControl

#Region "Fields - properties"
    ''' <summary>
    ''' Member names that Initialize skips when it walks PersistentProperties. Only that first pass
    ''' consults this list; the other three passes filter by member type instead.
    ''' </summary>
    Protected Friend ExclutedFields As String() = New String() {"OptimisticLockField", "GCRecord"}

#Region "Entity info"

    ''' <summary>
    ''' Class metadata that drives the whole editor: which members get controls, the control Name
    ''' (from TableName), the layout file name, and which class AssignDataSource instantiates. It
    ''' must be set before Initialize, RestoreLayout or AssignDataSource run.
    ''' </summary>
    Public Property Infos As XPClassInfo
        Get
            Return _infos
        End Get
        Set(value As XPClassInfo)
            _infos = value
        End Set
    End Property
#End Region

#Region "Layout"
    Public EditorHelper As RecordEditorHelper
#End Region

#Region "Themes goup"
    Private _infos As XPClassInfo
    ''' <summary>
    ''' Backing field for the lazily built DemoFly flyout.
    ''' </summary>
    Private _DemoFly As FlyoutPanel
#End Region


#Region "Assembly info"
    ''' <summary>
    ''' Shared cache for the Resources property. Whichever instance reads Resources first loads the
    ''' assembly, and every later instance reuses it.
    ''' </summary>
    Public Shared _Resources As Assembly
    ''' <summary>
    ''' Table names for which ContainsLocation reports True without inspecting any member
    ''' attributes.
    ''' </summary>
    Private IncludeMap As String() = New String() {"Appointments"}
#End Region

#Region "Docking"


    ''' <summary>
    ''' Filled on first read of Document and never refreshed afterwards.
    ''' </summary>
    Private _Document As BaseDocument
    ''' <summary>
    ''' Filled on first read of EditorPage. A Nothing result is not cached, so the lookup is retried
    ''' on the next access.
    ''' </summary>
    Private _EditorPage As EditorPage
    ''' <summary>
    ''' Cleared by Clean(True) and otherwise left as assigned by the host.
    ''' </summary>
    Public Source As IContentContainer
    Public ParentRecord As Object

#End Region
#End Region
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Order matters here: Infos must be set first, because Name is taken from Infos.TableName and
    ''' Name later feeds WorkSpaceFile and the grid layout tags. The LayoutFile argument is stored
    ''' as the layout folder, not as a file. For example, "C:\L" with TableName Customer makes the
    ''' LayoutFile property "C:\L\Customer.xml".
    ''' </summary>
    Sub New(info As XPClassInfo, Optional LayoutFile As String = Nothing, Optional QuickEntry As Boolean = False)
        InitializeComponent()

        Infos = info
        XpBS.ObjectClassInfo = info
        Me.Name = Infos.TableName
        If Not Object.Equals(LayoutFile, Nothing) Then _LayoutPath = LayoutFile
        ' Building controls reads database metadata through dbHelper, so this step is skipped
        ' while the designer hosts the control.
        If Not DesignMode Then
            Initialize(Nothing, QuickEntry)
        End If

    End Sub
    ''' <summary>
    ''' Runs after the constructor has created every field control, so the restored XML layout can
    ''' match items by their "dx_lci_" names. Select then gives the editor focus.
    ''' </summary>
    Private Sub oRecordEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        RestoreLayout()
        MyBase.Select()
    End Sub
    ''' <summary>
    ''' Raised at the end of ApplyDataBindings, after binding has resumed.
    ''' </summary>
    Event OnBindingsApplied()
    ''' <summary>
    ''' Raised at the end of RemoveDatabindings, and only when a data source was present to unbind.
    ''' </summary>
    Event OnBindingsRemoved()
    Event OnInsertKeyPressed()
    ''' <summary>
    ''' Only Ctrl+F is handled here. It looks up the content container keyed "bulk_" plus the class
    ''' full name, for example "bulk_NortaVan.Data.PersistentObjects.Model.Receipt", and opens the
    ''' search panel popup of an EditorPage or oBulkEditorPage. Any other container type, or any
    ''' other key, returns False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Control Or Keys.F) Then
            'Extended Filtering
            Dim key As String = String.Format("bulk_{0}", Infos.FullName)
            Dim container As Object = UIHelper.View.ContentContainers(key)
            Select Case True
                Case TypeOf (container) Is EditorPage
                    Dim page As EditorPage = CType(container, EditorPage)
                    page.SearchPanel.ShowPopup()
                    Return True
                Case TypeOf (container) Is oBulkEditorPage
                    Dim page As oBulkEditorPage = CType(container, oBulkEditorPage)
                    page.SearchPanel.ShowPopup()
                    Return True
            End Select
            Return False
        Else
            Return False
        End If
    End Function

#Region "Scanner handling"

    Private _lastScanned As String
    ''' <summary>
    ''' Set True by Instance_ScannerAttached and False by Instance_ScannerDetached. ConnectScanners
    ''' polls it while waiting for a device.
    ''' </summary>
    Private _scannerAttached As Boolean

    ''' <summary>
    ''' Carries the barcode type and the decoded data string from Instance_DataReceived to
    ''' subscribers.
    ''' </summary>
    Event OnDataReceived(t As Motorola.Snapi.Constants.Enums.BarcodeType, e As String)

    ''' <summary>
    ''' For each device reported by BarcodeScannerManager, requests a USB host mode and reads back
    ''' Info.UsbHostMode. If the mode did not take, it requests it again and then blocks the calling
    ''' thread in 3-second sleeps until _scannerAttached becomes True. Only the attach handler sets
    ''' that flag, so a mismatch with no later attach event keeps this loop waiting. The prefix
    ''' attribute is written for every device.
    ''' </summary>
    Private Sub ConnectScanners()
        For Each Scanner In BarcodeScannerManager.Instance.GetDevices()

            Scanner.SetHostMode("XUA-45001-9", False, True)

            If Scanner.Info.UsbHostMode <> "XUA-45001-9" Then

                ' Off
                Scanner.SetHostMode("XUA-45001-9", False, True)

                While _scannerAttached = False
                    Threading.Thread.Sleep(3000)
                End While
            End If

            'Off Prefix
            Scanner.Actions.SetAttribute(138UI, "B"c, 0)

        Next
    End Sub

    ''' <summary>
    ''' Relays each scan unchanged as OnDataReceived, so consumers of this editor need no reference
    ''' to the scanner library.
    ''' </summary>
    Private Sub Instance_DataReceived(ByVal sender As Object, ByVal e As BarcodeScanEventArgs)
        RaiseEvent OnDataReceived(e.BarcodeType, e.Data)
    End Sub

    ''' <summary>
    ''' The flag is set before ConnectScanners runs, so the wait loop inside it sees True at once
    ''' and does not block when called from this handler.
    ''' </summary>
    Private Sub Instance_ScannerAttached(ByVal sender As Object, ByVal e As PnpEventArgs)
        _scannerAttached = True
        ConnectScanners()
    End Sub

    Private Sub Instance_ScannerDetached(ByVal sender As Object, ByVal e As PnpEventArgs)
        _scannerAttached = False
    End Sub


#End Region

#Region "Column"

    ''' <summary>
    ''' Loads the resources assembly by name into the current AppDomain on first use and caches it
    ''' in the shared _Resources field.
    ''' </summary>
    Public Shared ReadOnly Property Resources As Assembly
        Get
            If _Resources Is Nothing Then
                _Resources = AppDomain.CurrentDomain.Load("NortaVan.Core.Resources")
            End If
            Return _Resources
        End Get
    End Property
    Private ReadOnly Property table As DBTable
        Get
            Return Infos.Table
        End Get
    End Property


#End Region

#Region "Docking"
    ''' <summary>
    ''' Resolved through UIHelper.FindDocument on the first read and cached. EditorPage depends on
    ''' this value to find its container.
    ''' </summary>
    Public ReadOnly Property Document As BaseDocument
        Get
            If _Document Is Nothing Then
                _Document = UIHelper.FindDocument(Me)
            End If

            Return _Document
        End Get
    End Property
    ''' <summary>
    ''' The CType cast throws InvalidCastException if the container found for Document is not an
    ''' EditorPage. Ctrl+S and the Ctrl+PageUp/PageDown navigation dereference this property
    ''' directly.
    ''' </summary>
    Public ReadOnly Property EditorPage As EditorPage
        Get
            If _EditorPage Is Nothing Then
                _EditorPage = CType(UIHelper.FindContainer(Document), EditorPage)
            End If

            Return _EditorPage
        End Get
    End Property
#End Region

#Region "Datasource"

    ''' <summary>
    ''' Currency manager that BindingContext keeps for XpBS, the same source every field control is
    ''' bound to.
    ''' </summary>
    Public ReadOnly Property CurrencyManager As Windows.Forms.CurrencyManager
        Get

            Return CType(BindingContext(XpBS), Windows.Forms.CurrencyManager)
        End Get
    End Property


#End Region

#Region "Controls handling"

    ''' <summary>
    ''' Built on first use as a 400x400 flyout anchored to the top right of this control, which
    ''' closes when the user clicks outside it. It is shown by oTextEdit_Click.
    ''' </summary>
    Private ReadOnly Property DemoFly As FlyoutPanel
        Get
            If _DemoFly Is Nothing Then
                _DemoFly = New FlyoutPanel()
                _DemoFly.OwnerControl = Me
                _DemoFly.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopRight
                _DemoFly.Size = New System.Drawing.Size(400, 400)
                _DemoFly.Options.CloseOnOuterClick = True
            End If
            Return _DemoFly
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Calls AssignDataSource with neither a record nor Params. That path creates no new record, so
    ''' XpBS ends up with no data source and no bindings are applied.
    ''' </summary>
    Public Sub Startup(Source As Object, Row As Object)
        Source = Me
        AssignDataSource(Nothing)
    End Sub

#Region "Initialize"
    ''' <summary>
    ''' Passing a Type replaces Infos with the metadata that dbHelper.ClassInfos returns for it.
    ''' Controls are then built in four passes: persistent properties minus ExclutedFields,
    ''' association lists, own members, and aliased members with no reference type. The last three
    ''' passes accept only ReflectionPropertyInfo members. Every pass skips a member whose
    ''' UIHelper.FieldName already keys a control, so rerunning Initialize adds only missing fields.
    ''' </summary>
    Public Sub Initialize(Optional Info As Type = Nothing, Optional QuickEntry As Boolean = False)

        If Info IsNot Nothing Then
            Me.Infos = NortaVan.Data.Controler.dbHelper.ClassInfos(Info)
        End If

        Try
            Me.SuspendLayout()

            ' BeginInit batches all item additions. The Finally block always calls EndInit and
            ' ResumeLayout, so an error cannot leave the layout suspended.
            Me.LayoutControl.BeginInit()
            For Each field As XPMemberInfo In Me.Infos.PersistentProperties
                ' Errors are caught per member and discarded, so one member whose control cannot
                ' be built does not stop the rest of the pass.
                Try
                    If Not ExclutedFields.Contains(field.Name) Then
                        If Not LayoutControl.Controls.ContainsKey(UIHelper.FieldName(field)) Then
                            Dim ctrl As Object = FieldControl(field)
                            If ctrl IsNot Nothing Then
                                InitializeItem(field, ctrl)
                            End If
                        End If
                    End If
                Catch es As Exception
                End Try
            Next
            For Each field As XPMemberInfo In Me.Infos.AssociationListProperties
                Try
                    If TypeOf (field) Is ReflectionPropertyInfo Then
                        If Not LayoutControl.Controls.ContainsKey(UIHelper.FieldName(field)) Then
                            Dim ctrl As Object = FieldControl(field)
                            If ctrl IsNot Nothing Then
                                InitializeItem(field, ctrl)
                            End If
                        End If
                    End If
                Catch es As Exception
                End Try
            Next
            For Each field As XPMemberInfo In Me.Infos.OwnMembers
                Try
                    If TypeOf (field) Is ReflectionPropertyInfo Then
                        If Not LayoutControl.Controls.ContainsKey(UIHelper.FieldName(field)) Then
                            Dim ctrl As Object = FieldControl(field)
                            If ctrl IsNot Nothing Then
                                InitializeItem(field, ctrl)
                            End If
                        End If
                    End If
                Catch es As Exception
                End Try
            Next
            ' Selects aliased members whose ReferenceType is Nothing, that is, alias values that
            ' do not point at another persistent class.
            For Each field As XPMemberInfo In Infos.Members.Where(Function(x) x.IsAliased AndAlso Object.Equals(x.ReferenceType, Nothing))
                Try
                    If TypeOf (field) Is ReflectionPropertyInfo Then
                        If Not LayoutControl.Controls.ContainsKey(UIHelper.FieldName(field)) Then
                            Dim ctrl As Object = FieldControl(field)
                            If ctrl IsNot Nothing Then
                                InitializeItem(field, ctrl)
                            End If
                        End If
                    End If
                Catch es As Exception
                End Try
            Next

            For Each field In NortaVan.Data.Controler.dbHelper.ObjectDepedencies(_infos)

            Next

        Catch ex As Exception
            ' Only errors outside the per-member catches reach here, for example a Nothing Infos
            ' while reading PersistentProperties.
            XtraMessageBox.Show(ex.ToString)
        Finally
            LayoutControl.EndInit()
            Me.ResumeLayout()
        End Try
        Try

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub
#End Region


#Region "Field"
    ''' <summary>
    ''' Marks required editors. For each BaseEdit whose runtime type exposes a Required property
    ''' (found by reflection, then read late-bound), it appends a red HTML asterisk to the layout
    ''' item caption. The Contains test keeps the step idempotent across repeated RestoreLayout
    ''' calls: "Name" becomes "Name &lt;color=red&gt;*&lt;/color&gt;" once and stays that way.
    ''' </summary>
    Private Sub ApplyRequired()
        For Each ctrl As Object In LayoutControl.Controls
            If TypeOf ctrl Is BaseEdit AndAlso Not Object.Equals(ctrl.GetType.GetProperty("Required"), Nothing) Then
                If ctrl.Required Then
                    Dim LI As LayoutControlItem = LayoutControl.GetItemByControl(ctrl)
                    ' HTML captions must be enabled, or the color tag would be shown literally.
                    LI.AllowHtmlStringInCaption = True
                    If LI.Text.Contains(" <color=red>*</color>") = False Then
                        LI.Text = LI.Text & " <color=red>*</color>"
                    End If

                    LI = Nothing
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Maps an oColumnRole value to a new editor control and writes it into the caller's ctrl
    ''' through ByRef. When Querable is True, the method returns an oGridLookupEdit before Attr is
    ''' read, so Attr may be Nothing only in that case. With Querable False, Attr.Value is
    ''' dereferenced and must not be Nothing.
    ''' </summary>
    Protected Sub ControlFromAttribute(Attr As oColumnRole, Field As Object, ByRef ctrl As Object, Optional Querable As Boolean = False)

        Select Case Querable
            Case True
                ctrl = New oGridLookupEdit(Field, Querable)
                Exit Sub
            Case False
        End Select

        Select Case Attr.Value
            ' Nothing tells Initialize to add no layout item for this member.
            Case FieldRole.Empty
                ctrl = Nothing

            Case FieldRole.Label, FieldRole.Caption
                ctrl = New oLabel(Field)

            Case FieldRole.TextBox
                ctrl = New oTextEdit(Infos, Field)

            Case FieldRole.ComboBox
                ctrl = New oComboBoxEdit(Field)

            Case FieldRole.BooleanComboBox
                ctrl = New oComboBoxEdit(Field)

            Case FieldRole.Date
                ctrl = New oDateEdit(Field, False)

            Case FieldRole.Time
                ctrl = New oTimeEdit(Field, FieldRole.Time)

            Case FieldRole.DateTime
                ctrl = New oDateEdit(Field, Attr)

            Case FieldRole.Boolean, FieldRole.YesNoEmpty, FieldRole.DisabledSwitch
                ctrl = New oToggleSwitch(Infos, Field)
                ' A DisabledSwitch gets the same toggle control as Boolean, but it is taken out of
                ' the tab order.
                If Attr.Value = FieldRole.DisabledSwitch Then
                    Dim switch As oToggleSwitch = CType(ctrl, oToggleSwitch)
                    switch.TabStop = False
                    switch = Nothing
                End If
            Case FieldRole.BitArray, FieldRole.Image
                ctrl = New oPictureEdit(Infos, Field)

            Case FieldRole.Memo, FieldRole.RichMemo
                ctrl = New oMemoEdit(Infos, Field)

            Case FieldRole.Guid, FieldRole.Tel,
                FieldRole.Int32, FieldRole.Int64,
                FieldRole.Currency, FieldRole.Percentage, FieldRole.DisabledText
                ctrl = New oTextEdit(Infos, Field)

            Case FieldRole.Explorer, FieldRole.Folder, FieldRole.File, FieldRole.String, FieldRole.Executable, FieldRole.Url

                ctrl = New oButtonEdit(Field)
            Case FieldRole.Mail
                ctrl = New oTextEdit(Infos, Field)

            Case FieldRole.Address
                ctrl = New oGeocoding(Field, Me)
            Case FieldRole.Polygon, FieldRole.Route
                ctrl = New oGeoPoly(Field, Me)
            Case FieldRole.Track
                ' Always named "Map". A second Track member would produce the same "dx_lci_Map"
                ' item name, and InitializeItem would then find the existing item and add nothing.
                ctrl = New oMapControl With {.Name = "Map"}

            Case FieldRole.Color
                ctrl = New oColorEdit(Field)

            Case FieldRole.HtmlInfos
                ctrl = New oHtmlInfos(Field)

            Case FieldRole.Enum
                ctrl = New oLabel(Field)


            Case FieldRole.BarCode, FieldRole.QrCode
                ctrl = New oBarCodeControl(Field)

            Case FieldRole.Rating
                ctrl = New oRatingControl(Field)

            ' The shared UI setting UseTouchControls chooses a tile editor, which is initialized
            ' immediately. Otherwise the choice between a GridControl and an oGridLookupEdit
            ' depends on the MemberType check.
            Case FieldRole.Entity, FieldRole.Array
                Select Case UIHelper.MySharedSettings.UI.UseTouchControls

                    Case True
                        ctrl = New oTileEdit(Field) With {.ItemSize = 50,
                                                          .HorizontalContentAlignment = HorzAlignment.Near,
                                                          .VerticalContentAlignment = VertAlignment.Top}
                        ctrl.Initialize()

                    Case Else
                        If TypeOf (Field.MemberType) Is XPCollection Then
                            ctrl = New GridControl
                        Else
                            ctrl = New oGridLookupEdit(Field, Me, False)
                        End If
                End Select
            Case FieldRole.CheckedComboBox
                ctrl = New oCheckedComboBoxEdit(Field)

            Case FieldRole.Collection
                ctrl = New oGridLookupEdit(Field, Me, False)

            Case FieldRole.Status
                ' Status, Type and Toggle all use the image combo and share this control's
                ' BehaviorManager. Only Toggle passes the attribute's ReadOnly flag.
                ctrl = New oImageComboBoxEdit(Field, BehaviorManager, False)

            Case FieldRole.Type
                ctrl = New oImageComboBoxEdit(Field, BehaviorManager, False)

            Case FieldRole.SubForm
                ' The Tag holds the member info itself. ApplyDataBindings later treats a tagged
                ' GridControl as a member whose value becomes the grid's data source.
                ctrl = New GridControl With {.Tag = Field, .Name = Field.Name}
            Case FieldRole.Toggle
                ctrl = New oImageComboBoxEdit(Field, BehaviorManager, Attr.ReadOnly)
            Case FieldRole.CodeEditor
                ' The Tag is the member name as a string, and ApplyDataBindings binds the box's
                ' Text to that path in XpBS.
                ctrl = New FastColoredTextBox With {.Name = Field.Name,
                                                    .Tag = Field.Name,
                                                    .Language = Language.HTML,
                                                    .BackColor = System.Drawing.Color.LightGray,
                                                    .ForeColor = System.Drawing.Color.Black}
            Case FieldRole.Layout
                ctrl = New FastColoredTextBox With {.Name = Field.Name,
                                                    .Tag = Field.Name,
                                                    .Language = Language.Custom,
                                                    .BackColor = System.Drawing.Color.LightGray,
                                                    .ForeColor = System.Drawing.Color.Black}
            Case FieldRole.Path, FieldRole.Pattern
                ctrl = New oButtonEdit(Field) With {.Name = Field.Name, .Tag = Field.Name}
            Case FieldRole.XML
                ctrl = New FastColoredTextBox With {.Name = Field.Name,
                                                    .Tag = Field.Name,
                                                    .Language = Language.SQL,
                                                    .BackColor = System.Drawing.Color.LightGray,
                                                    .ForeColor = System.Drawing.Color.Black, .Multiline = True}
            Case FieldRole.Number, FieldRole.Numeric, FieldRole.Value
                ctrl = New oTrackBar(Field)

            Case FieldRole.LookUp, FieldRole.DropDown, FieldRole.Select
                ctrl = New oLookUpEdit(Field)
            Case FieldRole.ImageBox
                ctrl = New oComboBoxEdit(Field)

            Case FieldRole.Style, FieldRole.FontName
                ctrl = New oFontEdit(Field)
            Case FieldRole.Location, FieldRole.Distance, FieldRole.MashUp
                ctrl = New oButtonEdit(Field)

            Case FieldRole.Grid
                ctrl = New oButtonEdit(Field)
            Case FieldRole.Dashboard
                ' The fixed name "Dashboard" means at most one dashboard item per editor, for the
                ' same reason as the "Map" control.
                ctrl = New DevExpress.DashboardWin.DashboardViewer With {.Name = "Dashboard", .Tag = Field}
                Dim e As DashboardViewer = CType(ctrl, DashboardViewer)
                e = Nothing
            Case FieldRole.DataConnection
                ctrl = New uc_dbConnection()
            Case FieldRole.Link
                ctrl = New oLink(Field)
            Case FieldRole.Payments
                ctrl = New oComboBoxEdit(Field)
            Case FieldRole.Articlecode
                ctrl = New oTextEdit(Infos, Field)

            Case FieldRole.Details
                ctrl = New GridControl With {.Name = Field.Name, .Tag = Field}
            Case FieldRole.Properties

                ctrl = New DevExpress.XtraVerticalGrid.PropertyGridControl With {.Name = Field.Name, .Tag = Field}

            Case FieldRole.Filter
                ctrl = New oFilterEditorControl(Infos, Field) With {.Name = Field.Name, .Tag = Field}
            ' Any role not listed above falls back to a plain text editor.
            Case Else

                ctrl = New oTextEdit(Infos, Field)
        End Select


    End Sub

#End Region
#Region "Shortcuts"
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        Select Case m.Msg
            Case &H100
                Dim key As Keys = CType(CInt(m.WParam), Keys)
                Select Case True
                    Case key = Keys.S And My.Computer.Keyboard.CtrlKeyDown
                        EditorPage.OnSaveButtonClick(False)
                        Return True
                    ' With EditorHelper unset, the Receipt case below does nothing, and the key
                    ' falls through to base processing.
                    Case key = Keys.I And My.Computer.Keyboard.CtrlKeyDown
                        If Not Object.Equals(EditorHelper, Nothing) Then
                            RaiseEvent OnInsertKeyPressed()
                            Return True
                        End If

                        Select Case Infos.TableName

                            Case NameOf(Persistent.Receipt)

                        End Select

                    ' Navigation only works when the EditorPage sits directly inside an IndexPage,
                    ' whose grid defines the row order. Pending edits are resolved first. On Yes,
                    ' the record is saved under an overlay, and a thrown error shows a message and
                    ' leaves the function so the record is not switched. Otherwise the changes are
                    ' dropped.
                    Case key = Keys.PageDown And My.Computer.Keyboard.CtrlKeyDown
                        'Find parent page
                        If Not Object.Equals(EditorPage.Parent, Nothing) Then
                            If TypeOf (EditorPage.Parent) Is IndexPage Then
                                Dim view As GridView = CType(CType(EditorPage.Parent, IndexPage).Grid.MainView, GridView)
                                Dim ovrSpl As IOverlaySplashScreenHandle = Nothing

                                ' Reading HasChanges validates the active editor and ends the
                                ' current edit, so typed but unposted text counts as a change.
                                If HasChanges Then
                                    If ShowSaveChangesMessage() = DialogResult.Yes Then
                                        Try
                                            ovrSpl = SplashScreenManager.ShowOverlayForm(Me.FindForm)
                                            SaveRecord()
                                        Catch es As Exception
                                            SplashScreenManager.CloseOverlayForm(ovrSpl)
                                            UIHelper.ShowMessageBox("Αποθήκευση εγγραφής", es.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                            Exit Function
                                        Finally
                                            SplashScreenManager.CloseOverlayForm(ovrSpl)
                                        End Try
                                    Else
                                        RejectChanges()
                                    End If

                                End If
                                Try
                                    ovrSpl = SplashScreenManager.ShowOverlayForm(Me.FindForm)
                                    Dim GridSource As XPBindingSource = CType(view.GridControl.DataSource, XPBindingSource)
                                    Dim CurrentDataSource As XPCollection = CType(GridSource.DataSource, XPCollection)
                                    ' Finds the current record in the grid's own XPCollection by
                                    ' OID, since the editor's object may live in a different
                                    ' session than the grid's copy. IndexOf returns -1 when the
                                    ' record is not in the collection, and navigation is then
                                    ' skipped.
                                    Dim OIDX As Integer = CurrentDataSource.IndexOf(CurrentDataSource.Lookup(Datasource.OID))
                                    If Not OIDX < 0 Then
                                        ' The list index is converted to a row handle and moved
                                        ' through the grid's sorted and filtered order, then
                                        ' converted back to a list index. For example, a record at
                                        ' list index 4 shown in visible position 2 steps to
                                        ' whatever list index sits in visible position 3, say 7. A
                                        ' negative result, at the last row, leaves the editor
                                        ' unchanged.
                                        Dim GridRowIDx As Integer = view.GetRowHandle(OIDX)
                                        Dim VisualIDX = view.GetNextVisibleRow(GridRowIDx)
                                        Dim SourceIDX As Integer = view.GetDataSourceRowIndex(VisualIDX)
                                        If Not SourceIDX < 0 Then
                                            Dim obj As Object = CurrentDataSource(SourceIDX)


                                            ' The next record is reloaded by key into a new unit
                                            ' of work, so edits made in the editor do not touch
                                            ' the grid's session until they are committed.
                                            Dim CurrentRecord = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(obj.ClassInfo, obj.OID)
                                            Me.AssignDataSource(CurrentRecord)
                                        End If
                                    End If
                                Catch es As Exception
                                    SplashScreenManager.CloseOverlayForm(ovrSpl)
                                    UIHelper.ShowMessageBox("Ανάθεση δεδομένων", es.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                Finally
                                    SplashScreenManager.CloseOverlayForm(ovrSpl)
                                End Try
                                view = Nothing
                            End If
                        End If
                    Case key = Keys.PageUp And My.Computer.Keyboard.CtrlKeyDown
                        If Not Object.Equals(EditorPage.Parent, Nothing) Then
                            If TypeOf (EditorPage.Parent) Is IndexPage Then
                                Dim ovrSpl As IOverlaySplashScreenHandle = Nothing

                                If HasChanges Then
                                    If ShowSaveChangesMessage() = DialogResult.Yes Then
                                        Try
                                            ovrSpl = SplashScreenManager.ShowOverlayForm(Me.FindForm)
                                            SaveRecord()
                                        Catch es As Exception
                                            SplashScreenManager.CloseOverlayForm(ovrSpl)
                                            UIHelper.ShowMessageBox("Αποθήκευση εγγραφής", es.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                            Exit Function
                                        Finally
                                            SplashScreenManager.CloseOverlayForm(ovrSpl)
                                        End Try
                                    Else
                                        RejectChanges()
                                    End If
                                End If
                                ' The grid view is read after the save here, but the lookup is the
                                ' same as for PageDown, using GetPrevVisibleRow.
                                Dim view As GridView = CType(CType(EditorPage.Parent, IndexPage).Grid.MainView, GridView)
                                Try
                                    ovrSpl = SplashScreenManager.ShowOverlayForm(Me.FindForm)
                                    Dim GridSource As XPBindingSource = CType(view.GridControl.DataSource, XPBindingSource)
                                    Dim CurrentDataSource As XPCollection = CType(GridSource.DataSource, XPCollection)

                                    Dim OIDX As Integer = CurrentDataSource.IndexOf(CurrentDataSource.Lookup(Datasource.OID))
                                    If Not OIDX < 0 Then
                                        Dim GridRowIDx As Integer = view.GetRowHandle(OIDX)
                                        Dim VisualIDX = view.GetPrevVisibleRow(GridRowIDx)
                                        Dim SourceIDX As Integer = view.GetDataSourceRowIndex(VisualIDX)
                                        If Not SourceIDX < 0 Then
                                            Dim obj As Object = CurrentDataSource(SourceIDX)

                                            ' Unlike PageDown, the grid's own object is assigned
                                            ' directly, so edits share the grid collection's
                                            ' session.
                                            Me.AssignDataSource(obj)
                                        End If
                                    End If
                                Catch es As Exception
                                    SplashScreenManager.CloseOverlayForm(ovrSpl)
                                    UIHelper.ShowMessageBox("Ανάθεση δεδομένων", es.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                Finally
                                    SplashScreenManager.CloseOverlayForm(ovrSpl)
                                End Try
                                view = Nothing
                            End If
                        End If
                End Select
        End Select
        Return MyBase.ProcessKeyPreview(m)
    End Function

#End Region

    ''' <summary>
    ''' Returns the editor control for one member, or Nothing to leave the member out. The order
    ''' of precedence is: an oColumnRole attribute, then oQuerable, then oFieldEntryMethod, then
    ''' a type from NortaVan.Core.General, then the member type. The result starts as any
    ''' existing control named after the member, and that control is returned unchanged when no
    ''' branch assigns a new one.
    ''' </summary>
    Protected Friend Function FieldControl(field As Object) As Object
        Dim key As String = field.Name
        Dim ctrl As Object

        ' Starts with any control already keyed by the member name. If no branch below assigns a
        ' new control, that existing control, or Nothing, is returned.
        ctrl = LayoutControl.Controls.Item(key)

        Try

            ' All three attributes are read from the member metadata up front. A missing attribute
            ' yields Nothing.
            Dim attr As oColumnRole = CType(field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole)
            Dim Querable As oQuerable = CType(field.FindAttributeInfo(GetType(oQuerable)), oQuerable)

            Dim entryMtd As oFieldEntryMethod = CType(field.FindAttributeInfo(GetType(oFieldEntryMethod)), oFieldEntryMethod)
            Dim frm As String = field.Owner.FullName

            Select Case attr Is Nothing
                Case False
                    ControlFromAttribute(attr, field, ctrl)
                Case Else
                    If Not Querable Is Nothing Then
                        ControlFromAttribute(attr, field, ctrl, Querable.Value)
                    ElseIf Not Object.Equals(entryMtd, Nothing) Then

                        ' A member with an entry-method attribute gets a control only when it is a
                        ' String. Any other type keeps the starting value of ctrl.
                        Select Case field.MemberType.ToString
                            Case GetType(String).ToString
                                ctrl = New oTextEdit(Infos, field)
                        End Select

                    ElseIf field.MemberType.ToString.Contains("NortaVan.Core.General.") Then
                        ' Matches member types by the namespace text in the type name, so any type
                        ' declared under NortaVan.Core.General gets an image combo.
                        ctrl = New oImageComboBoxEdit(field, BehaviorManager, False)
                    Else
                        Select Case field.MemberType.ToString
                            Case "Structure"
                            Case GetType(DateTime).ToString
                                ctrl = New oDateEdit(field, False)
                            Case GetType(Boolean).ToString
                                ctrl = New oToggleSwitch(Infos, field)

                            Case GetType(BitArray).ToString
                                ctrl = New oPictureEdit(Infos, field)

                            Case Else
                                'Entity or collection
                                If TypeOf field Is ReflectionPropertyInfo AndAlso CType(field, ReflectionPropertyInfo).IsCollection Then
                                    Dim LayoutOptions As oLayoutOptions = CType(field.FindAttributeInfo(GetType(oLayoutOptions)), oLayoutOptions)
                                    Dim LayoutGroups As oLayoutGroups = CType(field.FindAttributeInfo(GetType(oLayoutGroups)), oLayoutGroups)
                                    If Object.Equals(LayoutOptions, Nothing) OrElse LayoutOptions.Create = True Then

                                        ctrl = New GridControl With {.Tag = field,
                                                                     .Name = key,
                                                                     .DataMember = key}
                                        If Not Object.Equals(LayoutGroups, Nothing) Then
                                            Dim bndView As BandedGridView = Nothing
                                            If Object.Equals(bndView, Nothing) Then
                                                bndView = New BandedGridView(CType(ctrl, GridControl))

                                                CType(ctrl, GridControl).MainView = bndView
                                                ' Values and Captions are comma-separated lists
                                                ' paired by position. For example, Values "A,B" with
                                                ' Captions "First,Second" gives bands A/First and
                                                ' B/Second. Array.IndexOf returns the first match,
                                                ' so a repeated value reuses the first caption. A
                                                ' Captions list shorter than Values throws
                                                ' IndexOutOfRangeException, which the catch below
                                                ' rethrows and Initialize's per-member catch then
                                                ' discards.
                                                Dim strValues = Split(LayoutGroups.Values, ",")
                                                Dim strCaptions = Split(LayoutGroups.Captions, ",")
                                                For Each Value As String In strValues
                                                    Dim ix As Integer = Array.IndexOf(strValues, Value)
                                                    bndView.Bands.Add(New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = Value, .Caption = strCaptions(ix)})

                                                Next

                                            End If


                                            Dim GridCtrl = DirectCast(ctrl, GridControl)
                                            ' ForceInitialize creates the grid's handle and views
                                            ' before view options are applied.
                                            GridCtrl.ForceInitialize()
                                            If Not bndView Is Nothing Then
                                                With bndView
                                                    .RowHeight = 30
                                                    .OptionsBehavior.Editable = False
                                                    .OptionsSelection.EnableAppearanceFocusedCell = False
                                                    .OptionsSelection.EnableAppearanceFocusedRow = True
                                                    .OptionsDetail.EnableMasterViewMode = False
                                                    .FocusRectStyle = DrawFocusRectStyle.RowFullFocus
                                                    With .OptionsCustomization
                                                        .AllowColumnMoving = False
                                                        .AllowFilter = False
                                                        .AllowGroup = False
                                                        .AllowQuickHideColumns = False
                                                        .AllowSort = False
                                                    End With
                                                End With

                                                ' The tag is a per-editor, per-member XML file name.
                                                ' For example, an editor named Customer with member
                                                ' Orders gives "Customer_Orders.xml".
                                                bndView.Tag = String.Format("{0}_{1}.xml", Me.Name, key)

                                                Utils.DevX.Grid.Initialize(bndView, "")
                                            End If
                                        Else
                                            Dim GridCtrl = DirectCast(ctrl, GridControl)
                                            GridCtrl.ForceInitialize()

                                            ' Without layout groups, the grid's default main view
                                            ' receives the same read-only, row-focus settings as
                                            ' the banded view.
                                            Dim mainView As GridView = CType(ctrl.mainview, GridView)

                                            If mainView IsNot Nothing Then
                                                With mainView
                                                    .RowHeight = 30
                                                    .OptionsBehavior.Editable = False
                                                    .OptionsSelection.EnableAppearanceFocusedCell = False
                                                    .OptionsSelection.EnableAppearanceFocusedRow = True
                                                    .OptionsDetail.EnableMasterViewMode = False
                                                    .FocusRectStyle = DrawFocusRectStyle.RowFullFocus
                                                    With .OptionsCustomization
                                                        .AllowColumnMoving = False
                                                        .AllowFilter = False
                                                        .AllowGroup = False
                                                        .AllowQuickHideColumns = False
                                                        .AllowSort = False
                                                    End With
                                                End With

                                                mainView.Tag = String.Format("{0}_{1}.xml", Me.Name, key)

                                                Utils.DevX.Grid.Initialize(mainView, "")

                                            End If


                                        End If

                                        Return ctrl
                                    End If
                                End If

                                ' A reference whose base class lives in the persistent model
                                ' namespace, or is the GuidBase class, becomes a grid lookup. Its
                                ' querable flag comes from oQuerable and defaults to False. Enum
                                ' properties get an image combo without a behavior manager.
                                ' Anything else gets a text editor.
                                If field.ReferenceType IsNot Nothing AndAlso field.ReferenceType.BaseClass IsNot Nothing AndAlso (field.ReferenceType.BaseClass.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model.") Or field.ReferenceType.BaseClass.FullName.StartsWith("NortaVan.Data.BaseObjects.Model.GuidBase")) Then

                                    Dim ix As Boolean = False
                                    If Not Object.Equals(Querable, Nothing) Then
                                        ix = Querable.Value
                                    End If
                                    ctrl = New oGridLookupEdit(field, Me, ix)

                                ElseIf TypeOf field Is ReflectionPropertyInfo AndAlso CType(field, ReflectionPropertyInfo).MemberType.IsEnum Then
                                    ctrl = New oImageComboBoxEdit(field, Nothing, False)
                                Else
                                    ctrl = New oTextEdit(Infos, field)
                                End If

                                If field.IsAssociation Then

                                End If

                        End Select
                    End If

            End Select
        Catch es As Exception
            Throw es
        End Try

        Return ctrl
    End Function

#Region "Layout maintenance"
    ''' <summary>
    ''' Runs only for the column-header button menu of a grid view. It builds a ViewMenu with a save
    ''' item that carries the view's Tag, which holds the per-member XML name set in FieldControl.
    ''' </summary>
    Private Sub GridView_ShowGridMenu(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs)
        If Object.Equals(e.MenuType, DevExpress.XtraGrid.Views.Grid.GridMenuType.Column) AndAlso Object.Equals(e.HitInfo.HitTest, GridHitTest.ColumnButton) Then
            Dim InheritMenu As New ViewMenu(CType(sender, GridView))
            Dim SaveLayout As New DXMenuItem("Αποθήκευση", New EventHandler(AddressOf OnSaveLayoutClick)) With {.Tag = sender.Tag}
            InheritMenu.Items.Add(SaveLayout)
        End If
    End Sub

    Private Shared Sub OnSaveLayoutClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


#End Region
#Region "Methods"
    ''' <summary>
    ''' Adds a layout item named "dx_lci_" plus the control's name at the root group, or does
    ''' nothing when an item with that name already exists. A control without a name gets the item
    ''' name "dx_lci_", and a message is shown, but the item is still added.
    ''' </summary>
    Protected Friend Sub InitializeItem(Field As XPMemberInfo, Control As Object)
        Try
            Dim Nm As String = String.Format("dx_lci_{0}", Control.Name)
            Dim Itm = DirectCast(Me.LayoutControl.Items.FindByName(Nm), LayoutControlItem)
            If Nm = "dx_lci_" Or Nm = "" Then
                UIHelper.ShowMessageBox("Προσθήκη πεδίου", String.Format("Λανθασμένο όνομα για το πεδίο {0}", Field.Name), MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
            If Itm Is Nothing Then
                Itm = Me.LayoutControl.Root.AddItem
                With Itm
                    .Name = Nm
                    .Control = Control
                    .Location = New Point(0, 0)
                    .Padding = New DevExpress.XtraLayout.Utils.Padding(4)
                    ' The resource text for the item name becomes the customization form text. The
                    ' visible caption is then overwritten with the control name, so the two can
                    ' differ.
                    .Text = NortaVan.Core.Resources.Columns.ResourceManager.GetString(Itm.Name)
                    .CustomizationFormText = .Text
                    .TextToControlDistance = 5
                    .TextLocation = DevExpress.Utils.Locations.Right
                    .Text = Control.Name
                End With

            End If
        Catch ex As Exception
            ShowMessageBox("Προσθήκη πεδίου", ex.Message & vbLf & Field.Name, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared flyout built by DemoFly.
    ''' </summary>
    Private Sub oTextEdit_Click(sender As Object, e As EventArgs)
        DemoFly.ShowPopup(True)
    End Sub
    ''' <summary>
    ''' Walks up the parent chain until it finds a control whose type's base type name is in
    ''' ValidEditors, that is, a subclass of oRecordEditor. If none exists, the walk reaches a
    ''' control with no parent and throws NullReferenceException.
    ''' </summary>
    Private Function FindTopMostParent(ctrl As Control) As Control
        If ValidEditors.Contains(ctrl.Parent.GetType.BaseType.Name) Then
            Return ctrl.Parent
        Else
            Return FindTopMostParent(ctrl.Parent)
        End If
    End Function
    ''' <summary>
    ''' Base type names accepted by FindTopMostParent. Matching is by name, not by type identity.
    ''' </summary>
    Protected ValidEditors As String() = New String() {"oRecordEditor"}
    ''' <summary>
    ''' Set from the constructor's LayoutFile argument. When set, it overrides every other source in
    ''' LayoutPath.
    ''' </summary>
    Private _LayoutPath As String = Nothing
    Private _WebLayoutPath As String = Nothing
    Private _LayoutFileName As String = Nothing

#End Region
    ''' <summary>
    ''' Resolves the layout folder. An explicit _LayoutPath always wins. Next comes the current
    ''' device's LayoutsPath\Layouts\Forms, but only if that directory exists; otherwise
    ''' StartupPath\Layouts\Forms is used. For example, a device LayoutsPath of "D:\Shared" that
    ''' exists gives "D:\Shared\Layouts\Forms".
    ''' </summary>
    Protected Friend ReadOnly Property LayoutPath As String
        Get
            If Not Object.Equals(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, Nothing) Then
                If Not String.IsNullOrEmpty(CType(dbHelper.Defaults.CurrentDevice, Persistent.Device).LayoutsPath) AndAlso IO.Directory.Exists(CType(dbHelper.Defaults.CurrentDevice, Persistent.Device).LayoutsPath) Then

                    If Object.Equals(_LayoutPath, Nothing) Then
                        Return String.Format("{0}\Layouts\Forms", CType(dbHelper.Defaults.CurrentDevice, Persistent.Device).LayoutsPath)
                    Else
                        Return _LayoutPath
                    End If
                Else
                    If Object.Equals(_LayoutPath, Nothing) Then
                        Return String.Format("{0}\Layouts\Forms", Application.StartupPath)
                    Else
                        Return _LayoutPath
                    End If
                End If
            Else
                If Object.Equals(_LayoutPath, Nothing) Then
                    Return String.Format("{0}\Layouts\Forms", Application.StartupPath)
                Else
                    Return _LayoutPath
                End If
            End If

        End Get

    End Property
    ''' <summary>
    ''' Remote folder used when no local layout file exists. The built-in base address applies
    ''' whenever _WebLayoutPath is Nothing.
    ''' </summary>
    Protected Friend ReadOnly Property WebLayoutPath As String
        Get
            If Object.Equals(_WebLayoutPath, Nothing) Then
                Return String.Format("https://www.layouts-host.example/Downloads/Layouts/Forms")
            Else
                Return _WebLayoutPath
            End If
        End Get

    End Property

    ''' <summary>
    ''' Local layout file named after the table. For example, TableName Receipt gives
    ''' "&lt;LayoutPath&gt;\Receipt.xml".
    ''' </summary>
    Public ReadOnly Property LayoutFile As String
        Get
            Return String.Format("{0}\{1}.xml", LayoutPath, Infos.TableName)
        End Get
    End Property
    ''' <summary>
    ''' Same file name as LayoutFile, joined with "/" because this value is a web address rather
    ''' than a local path.
    ''' </summary>
    Protected Friend ReadOnly Property WebLayoutFile As String
        Get
            Return String.Format("{0}/{1}.xml", WebLayoutPath, Infos.TableName)
        End Get
    End Property

    ''' <summary>
    ''' Per-editor workspace file under the startup folder, keyed by control Name. For example, Name
    ''' Customer gives "WorkSpaces\re_Customer.xml".
    ''' </summary>
    Function WorkSpaceFile() As String
        Return String.Format("{0}\WorkSpaces\re_{1}.xml", Application.StartupPath, Name)
    End Function
    ''' <summary>
    ''' Restores the editor's layout. If the local file is missing, it downloads the web copy with
    ''' the progress UI shown, a 500 ms connection timeout and overwrite on, then restores from the
    ''' local file. ApplyRequired runs after the restore so the asterisks land on the captions the
    ''' file set. It runs even in design mode, but is skipped when any step throws.
    ''' </summary>
    Public Overridable Sub RestoreLayout()
        Try
            If Not DesignMode Then

                If Not My.Computer.FileSystem.FileExists(LayoutFile) Then
                    My.Computer.Network.DownloadFile(WebLayoutFile, LayoutFile, Nothing, Nothing, True, 500, True)
                End If
                LayoutControl.RestoreLayoutFromXml(LayoutFile)
                Select Case LayoutControl.Root.LayoutMode
                    Case DevExpress.XtraLayout.Utils.LayoutMode.Regular, DevExpress.XtraLayout.Utils.LayoutMode.Flow
                        LayoutControl.OptionsFocus.MoveFocusDirection = MoveFocusDirection.AcrossThenDown
                    Case DevExpress.XtraLayout.Utils.LayoutMode.Table
                        LayoutControl.OptionsFocus.MoveFocusDirection = MoveFocusDirection.AcrossThenDown
                End Select
            End If
            ApplyRequired()
        Catch es As System.Xml.XmlException
            ShowMessageBox("Εφαρμογή αρχείου εμφάνισης", es.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As System.Net.WebException
            ShowMessageBox("Κατέβασμα αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch es As Exception
            ShowMessageBox("Εφαρμογή αρχείου εμφάνισης", es.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Backing field for Persistents, which AssignDataSource uses to instantiate new records by
    ''' class name.
    ''' </summary>
    Private _Persistents As Assembly
    Private ReadOnly Property Persistents As Assembly
        Get
            If Object.Equals(_Persistents, Nothing) Then
                _Persistents = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
            End If
            Dim x = System.Reflection.Assembly.GetAssembly(Infos.GetType)
            Return _Persistents
        End Get
    End Property
    ''' <summary>
    ''' Holds the record this editor created itself for new entry. It is Nothing when an external
    ''' record is assigned, which makes uow fall back to dbHelper.
    ''' </summary>
    Dim _Datasource As Object
    ''' <summary>
    ''' Assign a single record to  the editor;
    ''' </summary>
    Public Overridable Sub AssignDataSource(Datasource As Object, Optional Params() As FieldValue = Nothing)
        ' XpBS is switched to the incoming value before anything else in this method runs.
        XpBS.DataSource = Datasource
        If Not Object.Equals(Me.Datasource, Nothing) Then
            Dim session As oUnitOfWork = Me.Datasource.session
            If Not Object.Equals(Me.Datasource.OID, Datasource.OID) Then
                If session.GetObjectsToSave.Count > 0 Then
                    If UIHelper.ShowSaveChangesMessage = Windows.Forms.DialogResult.Yes Then
                        Try
                            session.CommitChanges()
                        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                            UIHelper.ShowMessageBox("Αποθήκευση αλλαγών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                            session.DropChanges()
                        Catch es As Exception
                            UIHelper.ShowMessageBox("Αποθήκευση αλλαγών", es.Message, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                            session.DropChanges()
                        End Try
                    End If
                End If
            End If
        End If


        ' Layout is suspended while the old bindings are removed and the new ones are built, so
        ' controls are not redrawn once per binding.
        LayoutControl.SuspendLayout()
        Me.RemoveDatabindings()
        ' With no record but some Params, a new instance of Infos.FullName is created from the
        ' persistent assembly with a fresh unit of work, and each FieldValue is copied in. With no
        ' record and no Params, XpBS is left without a data source and nothing is bound.
        If Datasource Is Nothing Then

            If Params IsNot Nothing Then
                _Datasource = Persistents.CreateInstance(Infos.FullName, True, System.Reflection.BindingFlags.Default, Nothing, New Object() {NortaVan.Data.Controler.dbHelper.NewUnitOfWork}, Nothing, Nothing)
                If Not Object.Equals(Params, Nothing) Then
                    For Each param In Params
                        ' Persistent values are reloaded by key into the new record's session,
                        ' because XPO rejects references to objects from another session. For
                        ' example, FieldValue("Customer", c) stores the copy of c loaded in the
                        ' new unit of work.
                        If TypeOf (param.Value) Is XPCustomObject Then
                            _Datasource.SetMemberValue(param.Field, CType(_Datasource.Session, UnitOfWork).GetObjectByKey(param.Value.ClassInfo, param.Value.OID, True))
                        Else
                            _Datasource.SetMemberValue(param.Field, param.Value)
                        End If

                    Next
                End If
                XpBS.DataSource = _Datasource
            End If


        Else
            ' An external record clears _Datasource so uow no longer points at a record created
            ' here. Its session type name only selects which Case reassigns XpBS, and both cases
            ' assign the same value.
            _Datasource = Nothing
            Dim ds = Datasource.Session.GetType.Name
            Select Case ds
                Case "NestedUnitOfWork", "oNestedUnitOfWork"
                    XpBS.DataSource = Datasource
                Case "oUnitOfWork"
                    XpBS.DataSource = Datasource
            End Select
        End If

        ' Bindings are built only when XpBS ended up with a data source.
        If Not Object.Equals(XpBS.DataSource, Nothing) Then
            ApplyDataBindings()
        End If

        LayoutControl.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Session of the record created in AssignDataSource. Otherwise it is whatever
    ''' dbHelper.NewUnitOfWork returns on that read.
    ''' </summary>
    Public ReadOnly Property uow As oUnitOfWork
        Get

            If Not Object.Equals(_Datasource, Nothing) Then
                Return CType(_Datasource.Session, oUnitOfWork)
            Else
                Return NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            End If

        End Get
    End Property
    Public ReadOnly Property Datasource As Object
        Get
            Return XpBS.DataSource
        End Get
    End Property
    ''' <summary>
    ''' Current item of the currency manager for Datasource. The CType throws if that item is not an
    ''' XPCustomObject.
    ''' </summary>
    Public ReadOnly Property CurrentRow As XPCustomObject
        Get
            Return CType(BindingContext(Datasource).Current, XPCustomObject)
        End Get
    End Property
    ''' <summary>
    ''' Binds every tagged control in the layout to XpBS, with binding suspended for the whole loop.
    ''' Controls with no Tag or the Tag "Unbound" are skipped. The control type then decides the
    ''' bound property: EditValue, Text, FilterString, Datasource, or a grid's data source set
    ''' directly. An error on one control shows a message, and the loop goes on to the next control.
    ''' </summary>
    Public Sub ApplyDataBindings()
        If Not Object.Equals(Datasource, Nothing) Then
            If Not Object.Equals(BindingContext(Datasource), Nothing) Then
                BindingContext(XpBS).SuspendBinding()
                For Each ctrl In LayoutControl.Controls
                    If Object.Equals(ctrl.Tag, Nothing) Then
                        Continue For
                    End If
                    If Object.Equals(ctrl.Tag.ToString, "Unbound") Then
                        Continue For
                    End If
                    If Object.Equals(ctrl.Tag.ToString, "DESCRIPTION") Then
                        ' The DESCRIPTION editor becomes read-only for an Auxiliary record whose
                        ' OID is Guid.Empty.
                        If TypeOf (Datasource) Is Persistent.Auxiliary AndAlso (CType(Datasource, Persistent.Auxiliary).OID = Guid.Empty) Then
                            ctrl.ReadOnly = True
                        End If
                    End If

                    Try

                        Dim fn As String = ctrl.Name
                        'Below Controls don't requere any data bindings
                        If TypeOf ctrl Is DevExpress.XtraVerticalGrid.PropertyGridControl Then Exit Try
                        If TypeOf (ctrl) Is oFilterEditorControl Then
                            ctrl.DataBindings.Add(New Binding("FilterString", XpBS, ctrl.Field.Name, True, DataSourceUpdateMode.OnPropertyChanged))
                        ElseIf TypeOf (ctrl) Is BaseEdit Then

                            ' A tag containing "!" on a member with a MappingField binds to
                            ' "<mapping without !>.This". For example, a mapping "Service!" binds
                            ' to "Service.This". A grid lookup bound this way then has its combo
                            ' initialized, and the loop moves on.
                            If ctrl.Tag.ToString.Contains("!") AndAlso Not CType(ctrl.Field, XPMemberInfo).MappingField Is Nothing Then
                                Dim fieldname As String = String.Format("{0}.This", CType(ctrl.Field, XPMemberInfo).MappingField.ToString.Replace("!", ""))
                                ctrl.DataBindings.Add(New Binding("EditValue", XpBS, fieldname, True, DataSourceUpdateMode.OnPropertyChanged))
                                If TypeOf ctrl Is oGridLookupEdit Then
                                    ctrl.InitCombo()
                                    Continue For
                                End If
                            Else
                                If TypeOf ctrl Is oSearchEdit Then
                                    ' Search editors show the referenced object's DESCRIPTION
                                    ' member rather than the reference itself.
                                    ctrl.DataBindings.Add(New Binding("Text", XpBS, String.Format("{0}.{1}", ctrl.tag, "DESCRIPTION")))
                                ElseIf TypeOf ctrl Is oGridLookupEdit Then
                                    ctrl.DataBindings.Add(New Binding("EditValue", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))

                                    CType(ctrl, oGridLookupEdit).InitCombo()

                                ElseIf TypeOf ctrl Is oCheckedComboBoxEdit Then
                                    ctrl.DataBindings.Add(New Binding("EditValue", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                ElseIf TypeOf ctrl Is oHtmlInfos Then
                                    ctrl.DataBindings.Add(New Binding("Text", XpBS, String.Format("{0}.{1}", ctrl.tag, "HtmlInfos"), True, DataSourceUpdateMode.OnPropertyChanged))

                                ElseIf TypeOf ctrl Is oLabel Then
                                    ctrl.DataBindings.Add(New Binding("Text", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                ElseIf TypeOf ctrl Is oImageComboBoxEdit Then
                                    ctrl.DataBindings.Add(New Binding("EditValue", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                ElseIf TypeOf ctrl Is GridControl Then

                                    ctrl.datasource = Nothing
                                ElseIf TypeOf ctrl Is oPictureEdit Then
                                    CType(ctrl, oPictureEdit).DataBindings.Add(New Binding("EditValue", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                ElseIf TypeOf ctrl Is oTextEdit Then
                                    ctrl.DataBindings.Add(New Binding("EditValue", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                ElseIf TypeOf ctrl Is oButtonEdit Then
                                    ctrl.DataBindings.Add(New Binding("EditValue", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                Else
                                    ctrl.DataBindings.Add(New Binding("EditValue", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))

                                End If
                            End If
                        Else
                            If TypeOf ctrl Is oRecordEditor Then
                                'Nothing required
                            Else
                                If TypeOf ctrl Is oTileEdit Then
                                    ctrl.DataBindings.Add(New Binding("Datasource", XpBS, ctrl.Tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                ElseIf TypeOf ctrl Is oLink Then
                                    ctrl.DataBindings.Add(New Binding("Datasource", XpBS, ctrl.Tag, True, DataSourceUpdateMode.OnPropertyChanged))

                                ElseIf TypeOf ctrl Is GridControl AndAlso ctrl.tag IsNot Nothing Then
                                    ' Tagged grids hold member info, so the tag is cast to read
                                    ' the member name, and the matching member value becomes the
                                    ' grid's data source.
                                    Select Case CType(ctrl.tag, ReflectionPropertyInfo).Name
                                        Case "Incomings"
                                            ctrl.datasource = Datasource.GetMemberValue(ctrl.Tag.ToString)
                                        Case "CarpetDetails"
                                            ctrl.datasource = Datasource.GetMemberValue(ctrl.Tag.ToString)
                                            Dim CarpetView As GridView = CType(CType(ctrl, GridControl).MainView, GridView)
                                            Dim ServiceColumn As GridColumn = CarpetView.Columns.ColumnByFieldName("Service!")

                                            If Not Object.Equals(ServiceColumn, Nothing) AndAlso Not Object.Equals(ServiceColumn.ColumnEdit, Nothing) Then
                                                ' The Service! column's lookup is fed from a Service
                                                ' collection in the same session as the details, so
                                                ' the selected values belong to the record's
                                                ' session.
                                                CType(ServiceColumn.ColumnEdit, RepositoryItemGridLookUpEdit).DataSource = New XPCollection(Of Persistent.Service)(CType(ctrl.datasource.session, oUnitOfWork))
                                            End If
                                        Case "Response"
                                            ' The member holds XML bytes. They are parsed into a
                                            ' DataSet, whose schema ReadXml infers, and
                                            ' GetTableName picks which table the grid shows.
                                            Dim DS As Object = Datasource.GetMemberValue(ctrl.Tag.Name)
                                            If Not Object.Equals(DS, Nothing) Then
                                                Dim ds1 As New DataSet
                                                Dim bytes() As Byte = CType(Datasource.GetMemberValue(ctrl.Tag.Name), Byte())
                                                Dim stream As New MemoryStream(bytes)
                                                ds1.ReadXml(stream)
                                                ctrl.Datasource = ds1
                                                ctrl.Datamember = GetTableName(ds1)

                                            End If
                                        Case Else

                                            ctrl.datasource = Datasource.GetMemberValue(ctrl.Tag.ToString)
                                    End Select

                                ElseIf TypeOf ctrl Is oHtmlInfos Then
                                    ' In this branch the binding goes to Datasource directly
                                    ' rather than through XpBS.
                                    ctrl.DataBindings.Add(New Binding("Text", Datasource, String.Format("{0}.{1}", ctrl.tag, "HtmlInfos")))
                                ElseIf TypeOf ctrl Is oLabel Then
                                    ctrl.DataBindings.Add(New Binding("Text", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                ElseIf TypeOf ctrl Is oBarCodeControl Then

                                    CType(ctrl, BarCodeControl).DataBindings.Add(New Binding("Text", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))

                                ElseIf TypeOf ctrl Is FastColoredTextBoxNS.FastColoredTextBox Then
                                    CType(ctrl, FastColoredTextBoxNS.FastColoredTextBox).DataBindings.Add(New Binding("Text", XpBS, ctrl.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                                End If
                            End If

                        End If

                    Catch nullArg As NullReferenceException

                        ShowMessageBox("Ανάθεση δεδομένων", nullArg.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception

                        ShowMessageBox("Ανάθεση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try


                Next
                BindingContext(XpBS).ResumeBinding()
                RaiseEvent OnBindingsApplied()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns "Invoice" when the DataSet has that table, otherwise "BookInfo" when present,
    ''' otherwise Nothing.
    ''' </summary>
    Private Function GetTableName(ds As Object) As String
        If CType(ds, Object).Tables.Contains("Invoice") Then
            Return "Invoice"
        ElseIf CType(ds, Object).Tables.Contains("BookInfo") Then
            Return "BookInfo"
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Undoes ApplyDataBindings. Grids lose their data source. Other controls lose their EditValue
    ''' binding or, if they have none, their Text binding, and their displayed text is reset.
    ''' Bindings on Datasource or FilterString are left in place. This runs only while XpBS still
    ''' has a data source.
    ''' </summary>
    Public Sub RemoveDatabindings()
        If Not Object.Equals(Datasource, Nothing) Then
            If Not Object.Equals(BindingContext(Datasource), Nothing) Then
                LayoutControl.SuspendLayout()
                BindingContext(Datasource).SuspendBinding()

                For Each ctrl In LayoutControl.Controls
                    Try
                        If TypeOf ctrl Is GridControl Then
                            ctrl.Datasource = Nothing
                        ElseIf Not Object.Equals(ctrl.DataBindings.Item("EditValue"), Nothing) Then
                            ctrl.DataBindings.Remove(ctrl.DataBindings("EditValue"))
                            ctrl.ResetText()
                        ElseIf Not Object.Equals(ctrl.DataBindings.Item("Text"), Nothing) Then
                            ctrl.DataBindings.Remove(ctrl.DataBindings("Text"))
                            ctrl.ResetText()
                        End If
                    Catch es As Exception
                        XtraMessageBox.Show(es.Message, "Αποσύνδεση δεδομένων")
                    End Try
                Next
                BindingContext(Datasource).ResumeBinding()
                LayoutControl.ResumeLayout(True)
                RaiseEvent OnBindingsRemoved()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Unbinds the controls and forgets the record this editor created, but leaves XpBS and its
    ''' data source as they are. Source is cleared only when RemoveSource is True.
    ''' </summary>
    Public Sub Clean(Optional RemoveSource As Boolean = False)
        SuspendLayout()
        RemoveDatabindings()

        _Datasource = Nothing
        If RemoveSource Then Source = Nothing
        ResumeLayout()
    End Sub
    ''' <summary>
    ''' Not a plain read. It validates the active editor so typed text posts to the record, ends the
    ''' current edit, and then reports whether CurrentRow's session has objects to save. A Nothing
    ''' CurrentRow throws.
    ''' </summary>
    Private ReadOnly Property HasChanges As Boolean
        Get
            If TypeOf LayoutControl.ActiveControl Is BaseEdit Then
                Dim ctrl As BaseEdit = CType(LayoutControl.ActiveControl, BaseEdit)
                ctrl.DoValidate()
                ctrl = Nothing


            ElseIf TypeOf LayoutControl.ActiveControl Is DevExpress.XtraEditors.Mask.MaskBox Then
                Dim ctrl As DevExpress.XtraEditors.Mask.MaskBox = CType(LayoutControl.ActiveControl, DevExpress.XtraEditors.Mask.MaskBox)

                ctrl = Nothing
            End If
            BindingContext(CurrentRow).EndCurrentEdit()
            Return CurrentRow.Session.GetObjectsToSave.Count > 0
        End Get

    End Property

    ''' <summary>
    ''' Commits only when the record's session is an oUnitOfWork. Any other session type raises the
    ''' message thrown here. Every error, including a failed commit, is shown in this method and not
    ''' rethrown, so the callers in ProcessKeyPreview go on to switch records.
    ''' </summary>
    Protected Friend Sub SaveRecord()
        BindingContext(CurrentRow).EndCurrentEdit()
        Try
            If TypeOf (CurrentRow.Session) Is oUnitOfWork Then
                With CType(CurrentRow.Session, oUnitOfWork)
                    .CommitChanges()

                End With
            Else
                Throw New Exception("ΜΗ ΥΠΟΣΤΗΡΙΖΟΜΕΝΗ ΛΕΙΤΟΥΡΓΙΑ")

            End If

        Catch e As Exception
            XtraMessageBox.Show(e.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Drops pending changes in CurrentRow's session. Any exception, such as a Nothing CurrentRow,
    ''' is discarded.
    ''' </summary>
    Protected Friend Sub RejectChanges()

        Try

            If TypeOf (CurrentRow.Session) Is Session Then

                CurrentRow.Session.DropChanges()
            ElseIf TypeOf (CurrentRow.Session) Is UnitOfWork Then
                With CType(CurrentRow.Session, UnitOfWork)
                    .DropChanges()
                End With
            Else
                With CType(CType(CurrentRow.Session, Object), NestedUnitOfWork)
                    .DropChanges()
                End With
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Delegate Sub DoAfter()
    ''' <summary>
    ''' Commits uow only when it has objects to save or delete, and runs DoAfter only after a
    ''' successful commit. A constraint violation is rethrown with the changes kept, so the caller
    ''' can react. Any other error drops the changes and shows a message.
    ''' </summary>
    Public Sub SaveRecord(DoAfter As System.Action)
        BindingContext(Datasource).EndCurrentEdit()
        If uow.GetObjectsToSave.Count > 0 OrElse uow.GetObjectsToDelete.Count > 0 Then
            Try

                BindingContext(Datasource).EndCurrentEdit()
                uow.CommitChanges()
                DoAfter.Invoke
            Catch ex As ConstraintViolationException
                Throw ex
            Catch ex As Exception
                uow.DropChanges()
                ShowMessageBox("Αποθήκευση εγγραφής", ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' True when the table is listed in IncludeMap, for example "Appointments", or when any own
    ''' member carries the Address role.
    ''' </summary>
    Private Function ContainsLocation() As Boolean
        If IncludeMap.Contains(Infos.TableName) Or ClassContainsLocation() Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Checks only OwnMembers, so an Address member inherited from a base class is not counted. It
    ''' stops at the first match.
    ''' </summary>
    Private Function ClassContainsLocation() As Boolean
        Dim result As Boolean = False
        For Each property_location As XPMemberInfo In Infos.OwnMembers
            If Not Object.Equals(property_location.FindAttributeInfo(GetType(NortaVan.Core.General.oColumnRole)), Nothing) Then
                If CType(property_location.FindAttributeInfo(GetType(NortaVan.Core.General.oColumnRole)), NortaVan.Core.General.oColumnRole).Value = FieldRole.Address Then
                    result = True
                    Exit For
                End If
            End If
        Next

        Return result
    End Function
#Region "Helpers"
    ''' <summary>
    ''' The local LayoutPath variable shadows the property, so the customization dialogs always
    ''' default to StartupPath\Layouts\Forms, even when a device layout folder exists. Then the
    ''' layout is restored again.
    ''' </summary>
    Private Sub OnOrientationChanged()
        LayoutControl.SuspendLayout()
        Dim LayoutPath As String = String.Format("{0}\Layouts\{1}", Application.StartupPath, "Forms")
        LayoutControl.OptionsCustomizationForm.DefaultSaveDirectory = LayoutPath
        LayoutControl.OptionsCustomizationForm.DefaultRestoreDirectory = LayoutPath
        RestoreLayout()
        LayoutControl.ResumeLayout()
    End Sub

#End Region
    ''' <summary>
    ''' Commits any pending saves in the record's session while showing a wait cursor, which Finally
    ''' always restores. The session is cast to UnitOfWork, so other session types raise an error
    ''' that is only shown. e.Cancel is never set, so validation always proceeds.
    ''' </summary>
    Public Overridable Sub Find_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If Not Object.Equals(Datasource, Nothing) Then
            Try
                Cursor = Cursors.WaitCursor
                If CType(Datasource.Session, UnitOfWork).GetObjectsToSave.Count > 0 Then
                    CType(Datasource.Session, UnitOfWork).CommitChanges()
                End If
            Catch ex As Exception
                XtraMessageBox.Show((ex.Message))
            Finally
                Cursor = Cursors.Default
            End Try
        End If


    End Sub
    Private Sub Find_Validated(sender As Object, e As EventArgs)
    End Sub

#Region "Nested Grid"
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Private Sub grid_DataSourceChanged(sender As Object, e As EventArgs)
        Select Case sender.tag.Name
            Case "Incomings"
        End Select
    End Sub
    Public Overridable Sub Grid_DoubleClick(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Tab with no modifiers (KeyValue 9) on the grid's last row moves focus to the next control in
    ''' the layout. For example, with RowCount 5 and focused handle 4, focus leaves the grid. On
    ''' earlier rows the grid keeps handling Tab.
    ''' </summary>
    Public Overridable Sub Grid_KeyDown(sender As Object, e As KeyEventArgs)
        If e.Modifiers = Keys.None Then
            Select Case e.KeyValue
                Case 9

                    If CType(sender.MainView, GridView).FocusedRowHandle = sender.MainView.RowCount - 1 Then
                        LayoutControl.SelectNextControl(sender, True, True, True, True)
                    End If

            End Select
        End If
    End Sub


#End Region

#Region "Nested Types"

    Private Sub XpBS_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles XpBS.DataSourceChanged
    End Sub
    Private Sub XpBS_ListChanged(ByVal sender As Object, ByVal e As ComponentModel.ListChangedEventArgs) Handles XpBS.ListChanged
    End Sub
#End Region
    ''' <summary>
    ''' Immutable field and value pair passed to AssignDataSource. Field is handed to SetMemberValue
    ''' on the new record. A persistent Value is reloaded into that record's session; any other
    ''' Value is set as is.
    ''' </summary>
    Public Structure FieldValue
        Private _Field As Object
        Private _Value As Object

        Public Sub New(ByVal Field As Object, ByVal Value As Object)
            _Field = Field
            _Value = Value
        End Sub

        Public ReadOnly Property Field As Object
            Get
                Return Me._Field
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                Return Me._Value
            End Get
        End Property
    End Structure

End Class

' Builds a data-entry panel for one persistent XPO class and binds it to a single record of that
' class. Construction reads the class metadata, and Initialize creates one editor per member
' through FieldControl and ControlFromAttribute, placing each editor in the layout control with
' InitializeItem. The Load handler then restores a saved XML layout over those generated items.
' AssignDataSource offers to save the pending changes of the previous record, places the new
' record in a nested unit of work, and wraps the swap between RemoveDatabindings and
' ApplyDatabindings. Those two methods match controls to members through each control's Tag, so
' the old bindings must be removed while the old record is still held in Datasource.
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports System.Reflection
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Utils
Imports NortaVan.Core.Resources

Public Class oBaseRecordEditor
    Inherits oXtraUserControl
    ''' <summary>
    ''' Raised at the end of ApplyDatabindings, after binding has resumed, so handlers see a fully
    ''' bound editor.
    ''' </summary>
    Public Event OnBindingsApplied()
    ''' <summary>
    ''' Raised at the end of RemoveDatabindings, once every control has been detached from the old
    ''' record.
    ''' </summary>
    Public Event OnBindingsRemoved()
    Public Event OnInsertKeyPressed()
    ''' <summary>
    ''' Metadata of the edited class. Its TableName names the control and the layout file, and its
    ''' members drive which editors Initialize creates.
    ''' </summary>
    Private _infos As XPClassInfo
    ''' <summary>
    ''' The record the controls are bound to. Only AssignDataSource writes it, and
    ''' RemoveDatabindings still needs the old value when it runs.
    ''' </summary>
    Private _Datasource As Object
    ''' <summary>
    ''' Μεταβλητή που αποθηκευει αντικείμενο-εργαλείο που κάνει κάποιες λειτουργίες εύκολες 
    ''' όταν στο Forms εμφανίζεται μία εγγραφή
    ''' </summary>
    Public EditorHelper As FlyoutRecordEditorHelper
    ''' <summary>
    ''' XPO service members that the first pass of Initialize skips, so they never get an editor.
    ''' </summary>
    Protected Friend ExclutedFields As String() = {"OptimisticLockField", "GCRecord", "ObjectType"}

    ''' <summary>
    ''' Αντικείμενο για την αρχικοποίηση του εργαλείου 
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Builds an editor for an existing record. Infos comes from the row, and the control is named
    ''' after the table, which later shapes WorkSpaceFile and the grid view tags. Controls are built
    ''' and the row is bound only outside design mode.
    ''' </summary>
    Public Sub New(ByVal Row As XPCustomObject, ByVal Helper As Type)
        InitializeComponent()
        Infos = Row.ClassInfo
        Me.Name = Infos.TableName
        If Not DesignMode Then
            Me.Initialize()
            AssignDataSource(Row)
        End If
        ''Αρχικοποίηση του αντικειμένου εργαλείου
        Dim tmpAsm As Assembly = AppDomain.CurrentDomain.Load("NortaVan.UI.Controls")
        ' The helper type must live in NortaVan.UI.Controls and take this editor as its only
        ' constructor argument. Assembly.CreateInstance returns Nothing when the type is not
        ' found, which leaves EditorHelper empty.
        EditorHelper = tmpAsm.CreateInstance(Helper.ToString, True, BindingFlags.Default, Nothing, {Me}, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds an editor from class metadata alone. No record is bound, so the caller must call
    ''' AssignDataSource before the controls show data.
    ''' </summary>
    Public Sub New(ByVal info As Metadata.XPClassInfo, ByVal Helper As Type)
        InitializeComponent()
        Infos = info
        Me.Name = Infos.TableName
        If Not DesignMode Then
            Me.Initialize()
        End If
        ''Αρχικοποίηση του αντικειμένου εργαλείου
        Dim tmpAsm As Assembly = AppDomain.CurrentDomain.Load("NortaVan.UI.Controls")
        ' Creates the helper the same way as the row constructor, passing this editor as the only
        ' constructor argument.
        EditorHelper = tmpAsm.CreateInstance(Helper.ToString, True, BindingFlags.Default, Nothing, {Me}, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Επιστρέφει τον σηματοδότη της κλάσης
    ''' </summary>
    Public Property Infos() As XPClassInfo
        Get
            Return _infos
        End Get
        Set(ByVal value As XPClassInfo)
            _infos = value
        End Set
    End Property

    Public ReadOnly Property Datasource() As Object
        Get
            Return _Datasource
        End Get
    End Property

    ''' <summary>
    ''' Switches the edited record. Passing Nothing together with Params creates a new record of the
    ''' Infos class and presets it from Params. An existing record is moved into a nested unit of
    ''' work so its edits stay isolated until committed.
    ''' </summary>
    Public Overridable Sub AssignDataSource(ByVal Datasource As Object, Optional ByVal Params As FieldValue() = Nothing)
        ' Before switching away, any unsaved objects in the current record's unit of work are
        ' offered for saving. If the commit fails, the error is shown and the changes are dropped,
        ' so the next record never inherits a half-saved session.
        If Not Equals(Me.Datasource, Nothing) Then
            Dim uow As DevExpress.Xpo.NestedUnitOfWork = Me.Datasource.session
            If uow.GetObjectsToSave.Count > 0 Then
                If ShowSaveChangesMessage() = DialogResult.Yes Then
                    Try
                        uow.CommitChanges()
                    Catch exCv As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                        ShowMessageBox("Αποθήκευση αλλαγών", exCv.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        uow.DropChanges()
                    Catch ex As Exception
                        ShowMessageBox("Αποθήκευση αλλαγών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        uow.DropChanges()
                    End Try
                End If
            End If
        End If
        ' Layout is suspended while controls are unbound and rebound, so the panel is not redrawn
        ' control by control.
        Me.LayoutControl.SuspendLayout()
        ' Must run before _Datasource is replaced, because it looks up the BindingContext of the
        ' old record.
        RemoveDatabindings()
        If Datasource Is Nothing Then
            If Params IsNot Nothing Then
                Dim tmpAsm As Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
                ' Creates a new record by reflection from the class named in Infos. The class
                ' must be in NortaVan.Data.PersistentObjects and accept a unit of work as its
                ' only constructor argument.
                _Datasource = tmpAsm.CreateInstance(Infos.FullName, True, BindingFlags.Default, Nothing, {NortaVan.Data.Controler.dbHelper.NewUnitOfWork}, Nothing, Nothing)
                If Not Equals(Params, Nothing) Then
                    ' Each FieldValue sets one member on the new record. For example, a FieldValue
                    ' holding a customer object is reloaded by its OID into the new record's own
                    ' session, because XPO references must belong to the same session as the
                    ' object that holds them.
                    For Each par As FieldValue In Params
                        If TypeOf (par.Value) Is XPCustomObject Then
                            Dim uow As DevExpress.Xpo.UnitOfWork = _Datasource.Session()
                            Dim obj = uow.GetObjectByKey(par.Value.ClassInfo, par.Value.OID, True)
                            _Datasource.SetMemberValue(par.Field, obj)
                        Else
                            _Datasource.SetMemberValue(par.Field, par.Value)
                        End If
                    Next
                End If
            End If

        Else
            ' Cleared first so that a record whose session type matches neither case below stays
            ' unbound.
            _Datasource = Nothing
            Dim h As String = Datasource.Session().GetType.Name
            ' Dispatches on the session's runtime type name. A plain Session gets a new nested
            ' unit of work and a nested copy of the object. A record already in a NestedUnitOfWork
            ' is used as is. Any other type name, such as UnitOfWork, leaves Datasource empty, and
            ' no bindings are applied.
            Select Case h
                Case "Session"
                    _Datasource = CType(Datasource.SESSION, DevExpress.Xpo.Session).BeginNestedUnitOfWork.GetNestedObject(Datasource)
                Case "NestedUnitOfWork"
                    _Datasource = Datasource
            End Select

        End If
        If Not Equals(Me.Datasource, Nothing) Then
            ApplyDatabindings()
        End If
        Me.LayoutControl.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Ενεργοποίηση των δεσμόυ δεδομένων του Ελεγκτή
    ''' </summary>
    Public Sub ApplyDatabindings()
        If Not Equals(Datasource, Nothing) AndAlso Not Equals(BindingContext(Datasource), Nothing) Then
            Me.BindingContext(Datasource).SuspendBinding()
            For Each tmp As Object In Me.LayoutControl.Controls
                If Equals(tmp.Tag, Nothing) Then
                ElseIf Equals(tmp.Tag.ToString(), "Unbound") Then
                Else
                    Try
                        Dim CtrlName As String = tmp.Name
                        ' All DevExpress editors are handled in this branch first, so the later
                        ' oHtmlInfos and oLabel branches apply only to controls that do not derive
                        ' from BaseEdit.
                        If TypeOf tmp Is BaseEdit Then
                            ' A "!" in the Tag marks a reference member. The "!" is stripped from
                            ' the mapping field and ".This" is appended, so the editor binds to
                            ' the referenced object itself.
                            If CType(tmp.Tag.ToString(), String).Contains("!") Then
                                Dim kout As String = String.Format("{0}.This", CType(tmp.Field, XPMemberInfo).MappingField.ToString.Replace("!", ""))
                                tmp.DataBindings.Add(New Binding("EditValue", Datasource, kout, True))
                                If TypeOf (tmp) Is oGridLookupEdit Then
                                    tmp.InitCombo()
                                End If
                            ElseIf TypeOf tmp Is oSearchEdit Then
                                ' Search edits show the DESCRIPTION member of the referenced
                                ' object, not the reference itself.
                                tmp.DataBindings.Add(New Binding("Text", Datasource, String.Format("{0}.{1}", tmp.tag, "DESCRIPTION")))
                            ElseIf TypeOf tmp Is oGridLookupEdit Then
                                tmp.DataBindings.Add(New Binding("EditValue", Datasource, CType(tmp.tag, String)))
                                CType(tmp, oGridLookupEdit).InitCombo()
                            ElseIf TypeOf tmp Is oCheckedComboBoxEdit Then
                                tmp.DataBindings.Add(New Binding("EditValue", Datasource, CType(tmp.tag, String)))
                            ElseIf TypeOf tmp Is oHtmlInfos Then
                                tmp.DataBindings.Add(New Binding("Text", Datasource, String.Format("{0}.{1}", tmp.tag, "HtmlInfos")))
                            ElseIf TypeOf (tmp) Is oLabel Then
                                tmp.DataBindings.Add(New Binding("Text", Datasource, CType(tmp.tag, String)))
                            ElseIf TypeOf tmp Is oImageComboBoxEdit Then
                                tmp.DataBindings.Add(New Binding("EditValue", Datasource, CType(tmp.tag, String)))
                            ElseIf TypeOf (tmp) Is GridControl Then
                                tmp.datasource = Nothing
                            ElseIf TypeOf tmp Is oPictureEdit Then
                                ' Pictures push their value on every property change instead of on
                                ' validation, so a new image reaches the record at once.
                                CType(tmp, oPictureEdit).DataBindings.Add(New Binding("EditValue", Datasource, tmp.tag, True, DataSourceUpdateMode.OnPropertyChanged))
                            ElseIf TypeOf tmp Is oTextEdit Then
                                tmp.DataBindings.Add(New Binding("EditValue", Datasource, CType(tmp.tag, String)))
                            ElseIf TypeOf tmp Is oButtonEdit Then
                                tmp.DataBindings.Add(New Binding("EditValue", Datasource, CType(tmp.tag, String)))
                            Else
                                tmp.DataBindings.Add(New Binding("EditValue", Datasource, CType(tmp.tag, String)))
                            End If
                        ElseIf TypeOf tmp Is oRecordEditor Then
                        ElseIf TypeOf tmp Is oTileEdit Then
                            tmp.DataBindings.Add(New Binding("Datasource", Datasource, CType(tmp.tag, String)))
                        ElseIf TypeOf tmp Is GridControl AndAlso tmp.tag IsNot Nothing Then
                            Select Case (CType(tmp.Tag, ReflectionPropertyInfo)).Name
                                Case "Incomings"
                                    tmp.datasource = Datasource.GetMemberValue(tmp.Tag.ToString)

                                Case "CarpetDetails"
                                    tmp.datasource = Datasource.GetMemberValue(tmp.Tag.ToString())
                                    ' For CarpetDetails, the lookup editor of the "Service!"
                                    ' column is given Service objects from the grid data's own
                                    ' nested unit of work, so a chosen service belongs to the same
                                    ' session as the detail row.
                                    CType(CType(CType(tmp, GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName("Service!").ColumnEdit, RepositoryItemGridLookUpEdit).DataSource = New XPCollection(Of NortaVan.Data.PersistentObjects.Model.Service)(CType(tmp.datasource.session, DevExpress.Xpo.NestedUnitOfWork))

                                Case Else
                                    tmp.datasource = Datasource.GetMemberValue(tmp.Tag.ToString)
                            End Select
                        ElseIf TypeOf tmp Is oHtmlInfos Then
                            tmp.DataBindings.Add(New Binding("Text", Datasource, String.Format("{0}.{1}", tmp.tag, "HtmlInfos")))
                        ElseIf TypeOf (tmp) Is oLabel Then
                            tmp.DataBindings.Add(New Binding("Text", Datasource, CType(tmp.tag, String)))
                        ElseIf TypeOf tmp Is oBarCodeControl Then
                            CType(tmp, DevExpress.XtraEditors.BarCodeControl).DataBindings.Add(New Binding("Text", Datasource, CType(tmp.tag, String)))
                        ElseIf TypeOf tmp Is FastColoredTextBoxNS.FastColoredTextBox Then
                            CType(tmp, FastColoredTextBoxNS.FastColoredTextBox).DataBindings.Add(New Binding("Text", Datasource, CType(tmp.tag, String)))
                        End If
                    Catch ex As Exception
                        ShowMessageBox("Ανάθεση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            Next
            Me.BindingContext(Datasource).ResumeBinding()
            RaiseEvent OnBindingsApplied()
        End If
    End Sub

    ''' <summary>
    ''' Αποκόλληση των δεσμών δεδομένων από τον Ελεγκτά
    ''' </summary>
    Public Sub RemoveDatabindings()
        If Not Equals(Datasource, Nothing) AndAlso Not Equals(BindingContext(Datasource), Nothing) Then
            LayoutControl.SuspendLayout()
            Me.BindingContext(Datasource).SuspendBinding()
            For Each tmp As Object In Me.LayoutControl.Controls
                Try
                    If TypeOf tmp Is GridControl Then
                        tmp.Datasource = Nothing
                        Debug.Print(String.Format("{0} - Removed", tmp.Name))
                        Continue For
                    ElseIf Not Equals(tmp.DataBindings.Item("EditValue"), Nothing) Then
                        tmp.DataBindings.Remove(tmp.DataBindings("EditValue"))
                        tmp.ResetText()
                        Debug.Print(String.Format("{0} - Removed", tmp.Name))
                        Continue For
                    ElseIf Not Equals(tmp.DataBindings.Item("Text"), Nothing) Then
                        tmp.DataBindings.Remove(tmp.DataBindings("Text"))
                        tmp.ResetText()
                        Debug.Print(String.Format("{0} - Removed", tmp.Name))
                        Continue For
                    End If
                Catch exc As Exception
                    ShowMessageBox("Αποσύνδεση δεδομένων", exc.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End Try
                Debug.Print(String.Format("{0} - Not Removed", tmp.Name))
            Next
            Me.BindingContext(Datasource).ResumeBinding()
            LayoutControl.ResumeLayout(True)
            RaiseEvent OnBindingsRemoved()
        End If
    End Sub

    ''' <summary>
    ''' Creates a layout item for each member of Infos that does not have a control yet. Passing a
    ''' Type first replaces Infos with that class's metadata. The first pass covers persistent
    ''' properties; the second adds reflected own members, such as collections. Because a control
    ''' whose name already exists is skipped, a member found in both passes gets only one control.
    ''' </summary>
    Public Sub Initialize(Optional ByVal Info As Type = Nothing, Optional ByVal QuickEntry As Boolean = False)
        If Info IsNot Nothing Then
            Infos = NortaVan.Data.Controler.dbHelper.ClassInfos(Info)
        End If
        Try
            Me.SuspendLayout()
            LayoutControl.BeginInit()
            For Each Field As XPMemberInfo In Infos.PersistentProperties
                Try
                    ' A failure on one member is swallowed, and only that member is left without
                    ' an editor.
                    If ExclutedFields.Contains(Field.Name) Then
                        Continue For
                    End If
                    If LayoutControl.Controls.ContainsKey(FieldName(Field)) = True Then
                        Continue For
                    End If
                    Dim Ctrl As Object = FieldControl(Field)
                    If Ctrl IsNot Nothing Then
                        InitializeItem(Field, Ctrl)
                    End If
                Catch ex As Exception
                    Continue For
                End Try
            Next
            For Each Field As XPMemberInfo In Infos.OwnMembers
                Try
                    If TypeOf Field Is ReflectionPropertyInfo Then
                        If LayoutControl.Controls.ContainsKey(FieldName(Field)) = True Then
                            Continue For
                        End If
                        Dim Ctrl As Object = FieldControl(Field)
                        If Ctrl IsNot Nothing Then
                            InitializeItem(Field, Ctrl)
                        End If
                    End If
                Catch ex As Exception
                    Continue For
                End Try
            Next

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        Finally
            ' EndInit and ResumeLayout run in Finally so the layout control is re-enabled even
            ' when building the controls fails.
            LayoutControl.EndInit()
            Me.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Creates a Control for the desired Field
    ''' </summary>
    Protected Friend Function FieldControl(ByVal field) As Object
        ' Starts from any control already named after the member. The "Structure" case keeps it
        ' unchanged.
        Dim Ctrl As Object = LayoutControl.Controls.Item(field.Name)
        Try
            Dim hasAttr As oColumnRole = field.FindAttributeInfo(GetType(oColumnRole))
            Dim hasQuerable As oQuerable = field.FindAttributeInfo(GetType(oQuerable))
            Dim classinfo As String = field.Owner.FullName
            If hasAttr IsNot Nothing Then
                ControlFromAttribute(hasAttr, field, Ctrl, hasQuerable)
            Else
                ' Types from NortaVan.Core.General are edited as image combo boxes.
                If CBool(field.MemberType.ToString.Contains("NortaVan.Core.General.")) Then
                    Ctrl = New oImageComboBoxEdit(field)
                Else
                    Select Case field.MemberType.ToString
                        Case "Structure"
                        Case GetType(System.DateTime).ToString
                            Ctrl = New oDateEdit(field)
                        Case GetType(System.Boolean).ToString
                            Ctrl = New oToggleSwitch(Infos, field)
                        Case GetType(System.Collections.BitArray).ToString
                            Ctrl = New oPictureEdit(Infos, field)
                        Case Else
                            ' A collection gets a control unless an oLayoutOptions attribute sets
                            ' Create to False. Exit Select then skips the reference handling
                            ' below.
                            If TypeOf field Is ReflectionPropertyInfo AndAlso CType(field, ReflectionPropertyInfo).IsCollection Then
                                Dim AttrL As oLayoutOptions = field.FindAttributeInfo(GetType(oLayoutOptions))
                                If Equals(AttrL, Nothing) OrElse AttrL.Create Then
                                    Dim UseTouchControls = Convert.ToBoolean(UIHelper.MySharedSettings.UI.UseTouchControls())
                                    If UseTouchControls Then
                                        Ctrl = New oTileEdit(field)
                                    Else

                                        Dim oGrid As New GridControl()
                                        oGrid.Tag = field
                                        oGrid.Name = field.Name
                                        Ctrl = oGrid
                                        CType(Ctrl, GridControl).ForceInitialize()

                                        ' The grid is read-only, selects whole rows and blocks
                                        ' moving, filtering, grouping and sorting of columns.
                                        Dim oView As DevExpress.XtraGrid.Views.Grid.GridView = CType(Ctrl, Object).mainview
                                        If oView IsNot Nothing Then
                                            With oView
                                                .RowHeight = 30
                                                .OptionsBehavior.Editable = False
                                                .OptionsSelection.EnableAppearanceFocusedCell = False
                                                .OptionsSelection.EnableAppearanceFocusedRow = True
                                                .OptionsDetail.EnableMasterViewMode = False
                                                .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
                                                With .OptionsCustomization
                                                    .AllowColumnMoving = False
                                                    .AllowFilter = False
                                                    .AllowGroup = False
                                                    .AllowQuickHideColumns = False
                                                    .AllowSort = False
                                                End With
                                            End With
                                            ' The view tag becomes "<control name>_<table>.xml".
                                            ' Because the constructors name the control after the
                                            ' table, a table called Customer gives
                                            ' "Customer_Customer.xml".
                                            oView.Tag = String.Format("{0}_{1}.xml", Me.Name, Infos.TableName)

                                            DevX.Grid.Initialize(oView, "")
                                        End If
                                    End If
                                    Exit Select
                                End If
                            End If
                            ' Only references whose base class is in the persistent model
                            ' namespace or is GuidBase become grid lookups. An oQuerable attribute
                            ' switches on autocomplete.
                            If field.ReferenceType IsNot Nothing AndAlso
                                field.ReferenceType.BaseClass IsNot Nothing AndAlso
                                (field.ReferenceType.BaseClass.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model.") Or field.ReferenceType.BaseClass.FullName.StartsWith("NortaVan.Data.BaseObjects.Model.GuidBase")) Then
                                Dim Autocomplete As Boolean = False
                                If Not Equals(hasQuerable, Nothing) Then
                                    Autocomplete = hasQuerable.Value
                                End If
                                Ctrl = New oGridLookupEdit(field, Autocomplete)
                            Else
                                If TypeOf field Is ReflectionPropertyInfo AndAlso CType(field, ReflectionPropertyInfo).MemberType.IsEnum Then
                                    Ctrl = New oImageComboBoxEdit(field)
                                Else
                                    Ctrl = New oTextEdit(Infos, field)
                                End If
                            End If
                            If field.IsAssociation Then
                            End If

                    End Select
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
        Return Ctrl

    End Function

    ''' <summary>
    ''' Maps an oColumnRole value to an editor and writes it back through ctrl. FieldRole.None
    ''' returns Nothing, so the member gets no layout item.
    ''' </summary>
    Protected Sub ControlFromAttribute(ByVal Attr As oColumnRole, ByVal Field As Object, ByRef ctrl As Object, ByVal Querable As oQuerable)
        Dim UseTouchControls As Boolean = True
        Select Case Attr.Value
            Case FieldRole.None
                ctrl = Nothing
            Case FieldRole.FullName, FieldRole.Barcode
                ctrl = New oLabel(Field)

            Case FieldRole.ComboBox
                ctrl = New oComboBoxEdit(Field)

            Case FieldRole.Date
                ctrl = New oDateEdit(Field)

            Case FieldRole.Time
                ctrl = New oTimeEdit(Field, FieldRole.Time)

            Case FieldRole.DateTime
                ctrl = New oTimeEdit(Field, Attr.Value)

            Case FieldRole.YesNo, FieldRole.Important, FieldRole.Enable
                ctrl = New oToggleSwitch(Infos, Field)
                ' Enable toggles are left out of the tab order.
                If Attr.Value = FieldRole.Enable Then
                    Dim c As oToggleSwitch = CType(ctrl, oToggleSwitch)
                    c.TabStop = False
                End If
            Case FieldRole.Bitmap, FieldRole.Picture
                ctrl = New oPictureEdit(Infos, Field)
            Case FieldRole.MultiLine
                ctrl = New oMemoEdit(Infos, Field)
            Case FieldRole.SearchArea, FieldRole.Telephone, FieldRole.Email, FieldRole.URL, FieldRole.WebPage, FieldRole.Twitter
                ctrl = New oTextEdit(Infos, Field)
            Case FieldRole.FolderDialogButton, FieldRole.FileDialogButton, FieldRole.TargetFolder, FieldRole.AddressForTrace
                ctrl = New oButtonEdit(Field)
            Case FieldRole.Percent
                ctrl = New oTextEdit(Infos, Field)
            Case FieldRole.Geocoding
                ctrl = New oGeocoding(Field)
            Case FieldRole.Geopoly
                ctrl = New oGeoPoly(Field)
            Case FieldRole.ColorPicker
                ctrl = New oColorEdit(Field)

            Case FieldRole.GroupCaption
                ctrl = New oLabel(Field)

            Case FieldRole.BarcodeQR, FieldRole.Barcode2d
                ctrl = New oBarCodeControl(Field)

            Case FieldRole.Ratings
                ctrl = New oRatingControl(Field)

            ' Key lookups follow the shared touch setting. Without touch controls, a collection
            ' member type gives a plain grid and any other gives a grid lookup; with touch
            ' controls, a tile edit with 50-pixel items is used instead.
            Case FieldRole.MultipleKeyLookUpEdit, FieldRole.KeyLookUpEdit
                UseTouchControls = UIHelper.MySharedSettings.UI.UseTouchControls
                If Not UseTouchControls Then

                    If TypeOf Field.MemberType Is DevExpress.Xpo.XPCollection Then
                        ctrl = New GridControl()
                    Else
                        ctrl = New oGridLookupEdit(Field)
                    End If
                Else
                    If UseTouchControls Then
                        ctrl = New oTileEdit(Field) With {
                            .ItemSize = 50,
                            .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near,
                            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
                        }
                        ctrl.Initialize()
                    End If
                End If

            ' Plain lookups become a checked combo box, or with touch controls a tile edit
            ' initialized with large tiles.
            Case FieldRole.LookUpEdit
                UseTouchControls = UIHelper.MySharedSettings.UI.UseTouchControls
                If Not UseTouchControls Then
                    ctrl = New oCheckedComboBoxEdit(Field)
                Else
                    If UseTouchControls Then
                        ctrl = New oTileEdit(Field) With {
                            .ItemSize = 50,
                            .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near,
                            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
                        }
                        ctrl.Initialize(DevExpress.XtraEditors.TileItemSize.Large)
                    End If
                End If


            Case FieldRole.SearchBox
                ctrl = New oGridLookupEdit(Field)

            Case FieldRole.ImageComboBox
                ctrl = New oImageComboBoxEdit(Field)
            Case FieldRole.InfosHTML
                ' The grid keeps the member as its Tag, so ApplyDatabindings fills it in its grid
                ' branch.
                ctrl = New GridControl() With {
                    .Tag = Field, .Name = Field.Name
                }

            Case FieldRole.EditableImageComboBox
                ctrl = New oImageComboBoxEdit(Field, Nothing, Attr.ReadOnly)

            Case FieldRole.CodeBox
                ' Code boxes carry the member name as their Tag and are bound through Text in
                ' ApplyDatabindings. This one highlights SQL, and the JavaScript box below uses
                ' custom highlighting.
                ctrl = New FastColoredTextBoxNS.FastColoredTextBox() With {
                    .Name = Field.Name, .Tag = Field.Name, .Language = FastColoredTextBoxNS.Language.SQL
                }

            Case FieldRole.JavaScriptBox
                ctrl = New FastColoredTextBoxNS.FastColoredTextBox() With {
                    .Name = Field.Name, .Tag = Field.Name, .Language = FastColoredTextBoxNS.Language.Custom
                }

            Case FieldRole.Trackbar
                ctrl = New oTrackBar(Field)

            Case FieldRole.LookUp
                ctrl = New oLookUpEdit(Field)

            Case FieldRole.samplebutton
                ctrl = New oTextEdit(Infos, Field)

            Case Else
                ctrl = New oTextEdit(Infos, Field)
        End Select

    End Sub


    ''' <summary>
    ''' Places a control in the layout under the item name "dx_lci_&lt;control name&gt;". An item
    ''' with that name that already exists, for example one restored from a layout file, is reused
    ''' untouched. Otherwise a new item is added to the root group with its caption above the
    ''' control.
    ''' </summary>
    Protected Friend Sub InitializeItem(ByVal Field As XPMemberInfo, ByVal Control As Object)
        Try
            Dim ItemName As String = String.Format("dx_lci_{0}", Control.Name)
            Dim LCi As LayoutControlItem = CType(LayoutControl.Items.FindByName(ItemName), LayoutControlItem)
            If ItemName = "dx_lci_" Or ItemName = "" Then
                ShowMessageBox("Προσθήκη πεδίου", String.Format("Λανθασμένο όνομα για το πεδίο {0}", Field.Name), MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
            'Ελεγχος Αν Υπάρχει το καντρόλ κτλ
            If LCi Is Nothing Then
                LCi = LayoutControl.Root.AddItem
                With LCi
                    .Name = ItemName
                    .Control = Control
                    .Location = New Point(0, 0)
                    .Padding = New DevExpress.XtraLayout.Utils.Padding(4)
                    ' CustomizationFormText keeps the resource string looked up by the item name,
                    ' such as "dx_lci_Code". The visible caption ends up as the control name.
                    .Text = NortaVan.Core.Resources.Columns.ResourceManager.GetString(LCi.Name)
                    .CustomizationFormText = .Text
                    .TextToControlDistance = 5
                    .TextLocation = DevExpress.Utils.Locations.Top
                    .Text = Control.Name
                End With
            End If

        Catch ex As Exception
            ShowMessageBox("Προσθήκη πεδίου", ex.Message & vbLf & Field.Name, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Try

    End Sub

    ''' <summary>
    ''' Local folder for form layout files. It defaults to "&lt;startup folder&gt;\Layouts\Forms"
    ''' while _LayoutPath is Nothing.
    ''' </summary>
    Protected Friend ReadOnly Property LayoutPath As String
        Get
            If Equals(_LayoutPath, Nothing) Then
                Return String.Format("{0}\Layouts\Forms", Windows.Forms.Application.StartupPath)
            Else
                Return _LayoutPath
            End If
        End Get
    End Property
    Private _LayoutPath As String = Nothing

    ''' <summary>
    ''' Remote folder that RestoreLayout downloads missing layout files from. It uses forward
    ''' slashes because it is a web address.
    ''' </summary>
    Protected Friend ReadOnly Property WebLayoutPath As String
        Get
            If Equals(_WebLayoutPath, Nothing) Then
                Return String.Format("http://www.vendor.example/Downloads/App/Layouts/Forms")
            Else
                Return _WebLayoutPath
            End If
        End Get
    End Property
    ''' <summary>
    ''' Μεταβλητή που αποθηκευει την εισαγμένη τοποθεσία που είναι τα αρχεία layout για τις φόρμες
    ''' </summary>
    ''' <remarks></remarks>
    Private _WebLayoutPath As String = Nothing

#Region "ASSIGN"
    Private _LayoutFileName As String = Nothing
#End Region

    ''' <summary>
    ''' Συνάρτηση που επέστρεφει την διαδρομή του αρχικού xml layout αν υπάρχει ή ορίζει ότι δεν θα φηφτεί.
    ''' </summary>
    Protected Friend ReadOnly Property LayoutFile As String
        Get
            ' One layout file per table. For a table named Customer, this gives "<startup
            ' folder>\Layouts\Forms\Customer.xml".
            Return String.Format("{0}\{1}.xml", LayoutPath, Infos.TableName)
        End Get
    End Property
    Protected Friend ReadOnly Property WebLayoutFile As String
        Get
            Return String.Format("{0}/{1}.xml", WebLayoutPath, Infos.TableName)
        End Get
    End Property
    ''' <summary>
    ''' Επιστρέφει την Διαδρομή του αρχείου workspace
    ''' </summary>
    ''' <returns>String</returns>
    Public Function WorkSpaceFile() As String
        ' For a control named Customer, this returns "<startup
        ' folder>\WorkSpaces\re_Customer.xml".
        Dim Kout As String = String.Format("{0}\WorkSpaces\re_{1}.xml", Windows.Forms.Application.StartupPath, Name)
        Return Kout
    End Function

    ''' <summary>
    ''' Ενεργοποίηση Layout Αρχείου , Ελέγχει την Ύπαρξη του αρχείου
    ''' </summary>
    Public Overridable Sub RestoreLayout()
        Try
            If DesignMode Then Exit Sub
            If Not My.Computer.FileSystem.FileExists(LayoutFile) Then
                My.Computer.Network.DownloadFile(WebLayoutFile, LayoutFile, Nothing, Nothing, True, 500, True)
            End If

            LayoutControl.RestoreLayoutFromXml(LayoutFile)
        Catch ex As Xml.XmlException
            ShowMessageBox("Εφαρμογή αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As System.Net.WebException
            ShowMessageBox("Κατέβασμα αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            ShowMessageBox("Εφαρμογή αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Δομή που αποθηκεύει και επεστρέφει δεδομένα για Τιμές 
    ''' </summary>
    Public Structure FieldValue
        ''' <summary>
        ''' Αντικείμενο αποθηκευμένης τιμής
        ''' </summary>
        Private _Field As Object

        ''' <summary>
        ''' Επιστρέφει το πεδίο της Τιμής
        ''' </summary>
        Public ReadOnly Property Field As Object
            Get
                Return _Field
            End Get
        End Property
        ''' <summary>
        ''' Επιστρέφει την Τιμή του πεδίου
        ''' </summary>
        Public ReadOnly Property Value As Object
            Get
                Return _Value
            End Get
        End Property
        ''' <summary>
        ''' Αρχικοίοει μία Τιμή του αντικειμένου
        ''' </summary>
        ''' <param name="Field"></param>
        ''' <param name="Value"></param>
        Public Sub New(ByVal Field As Object, Value As Object)
            _Field = Field
            _Value = Value
        End Sub
        Private _Value As Object
    End Structure

    Public Delegate Sub DoAfter()

    ''' <summary>
    ''' The layout is restored on Load, after the constructor has created the items, so saved
    ''' positions apply to existing controls.
    ''' </summary>
    Private Sub oRecordEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        RestoreLayout()
    End Sub
End Class

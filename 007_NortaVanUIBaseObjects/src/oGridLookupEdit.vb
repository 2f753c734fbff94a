' Provides a grid-style lookup editor for a member of an XPO persistent object that references
' another persistent object, configured from attributes on that member. A constructor first sets
' the editor's looks, read-only state and Tag from the member's metadata. InitCombo must then run
' after an "EditValue" data binding to an XPBindingSource exists, because it reads the bound
' object and session to fill the dropdown: either every object of the referenced type, or, in
' querable mode, only the current value, which QueryData widens on key presses. EditValueChanged
' and Validated write the chosen object back through the binding path. The search button opens an
' IndexPage, and the nested searchIndexHelper takes a double-clicked row from it and assigns it to
' the edited record.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports NortaVan.Utils.Extensions
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Util
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.BaseObjects
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources.Images
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
''' <summary>
''' The ToolboxItem attribute makes the control available in the forms designer toolbox.
''' </summary>
<ToolboxItem(True)> Public Class oGridLookupEdit
    Inherits GridLookUpEdit

    ''' <summary>
    ''' Holds the edited member's metadata and is set only by the two field-based constructors. The
    ''' parameterless constructor leaves it Nothing, and DisplayColumns, TableName and InitCombo all
    ''' dereference it.
    ''' </summary>
    Public _Field As Metadata.XPMemberInfo
    ReadOnly Property Field As Metadata.XPMemberInfo
        Get
            Return _Field
        End Get
    End Property
    ''' <summary>
    ''' Set only by the constructor that takes an owner; ApplyValue, CancelEdits and Edit
    ''' dereference it to reach the owner's editor page.
    ''' </summary>
    Private Owner As oRecordEditor

    ''' <summary>
    ''' Chooses which branch InitCombo takes and whether the constructors swap the dropdown button
    ''' for the search button.
    ''' </summary>
    Private IsQuerable As Boolean

    ''' <summary>
    ''' Used by the designer; it only fixes the minimum height and sets no field, so InitCombo
    ''' cannot run on an instance made this way.
    ''' </summary>
    Public Sub New()
        Me.MinimumSize = New Size(0, 38)
    End Sub
    ''' <summary>
    ''' Builds the editor from member metadata alone, with no owning record editor, so the
    ''' ApplyValue, CancelEdits and Edit paths that use Owner are not usable from this instance.
    ''' </summary>
    Public Sub New(ByVal field As Metadata.XPMemberInfo, Optional Querable As Boolean = False)
        Me._Field = field
        IsQuerable = Querable
        Me.MinimumSize = New Size(0, 38)
        Me.MaximumSize = New Size(0, 38)
        ' The role attribute is found by type here, and again by name further down to build the
        ' Tag.
        Dim Role As oColumnRole = CType(field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole)

        ' When a role exists and the member is writable, the role's ReadOnly flag decides; a
        ' read-only member that also has a role leaves the editor's ReadOnly untouched in this
        ' block.
        If Not Equals(Role, Nothing) Then
            If Not field.IsReadOnly Then
                Me.ReadOnly = Role.ReadOnly
            End If
        End If
        Me.Name = UIHelper.FieldName(field)
        Me.EnterMoveNextControl = True
        Me.TabStop = Not Me.Properties.ReadOnly
        ' Buffered firing with a 100 ms delay raises EditValueChanged once after input pauses, not
        ' on every change; the owner-based constructor uses 500 ms.
        Me.Properties.EditValueChangedDelay = 100
        Me.Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
        Me.BorderStyle = BorderStyles.Default
        ' Without a role attribute, the member's own read-only flag is copied to the editor
        ' properties.
        If Equals(Role, Nothing) Then
            Me.Properties.ReadOnly = field.IsReadOnly
        End If
        ' Tag becomes the role owner followed by "!", for example an owner of "Orders" gives
        ' "Orders!"; without a role it falls back to the short table name, such as "Customers!".
        Dim cr = CType(field.FindAttributeInfo("oColumnRole"), oColumnRole)
        If Not Equals(cr, Nothing) Then
            Me.Tag = String.Format("{0}!", cr.Owner)
        Else
            Me.Tag = String.Format("{0}!", TableName)
        End If

        ' In querable mode the default dropdown button, at index 0, is hidden and the shared
        ' search glyph button is added; this constructor does not attach the KeyDown handler.
        If Querable Then
            Me.Properties.Buttons(0).Visible = False
            Me.Properties.Buttons.Add(SearchButton)
        End If

        ' The entry-method attribute is read from the class that owns the member. Form forces the
        ' editor read-only, and Popup changes nothing here.
        Dim EntryMethodInfo As oEntryMethod = CType(field.Owner.FindAttributeInfo(GetType(oEntryMethod)), oEntryMethod)
        If Not Equals(EntryMethodInfo, Nothing) AndAlso EntryMethodInfo.Value = EntryMethod.Form Then
            Me.ReadOnly = True
        ElseIf Not Equals(EntryMethodInfo, Nothing) AndAlso EntryMethodInfo.Value = EntryMethod.Popup Then
        End If
    End Sub
    ''' <summary>
    ''' Builds the editor for use inside a record editor. ReadOnly comes straight from the member's
    ''' read-only flag, and the role attribute only affects the Tag.
    ''' </summary>
    Public Sub New(ByVal field As Metadata.XPMemberInfo, ByVal Owner As oRecordEditor, Optional Querable As Boolean = False)
        Me._Field = field
        Me.Owner = Owner
        IsQuerable = Querable
        Me.MinimumSize = New Size(0, 38)
        Me.MaximumSize = New Size(0, 38)
        Me.Name = UIHelper.FieldName(field)
        Me.EnterMoveNextControl = True
        Me.TabStop = Not Me.Properties.ReadOnly
        ' A 500 ms buffered delay means the write-back in EditValueChanged happens only after the
        ' user pauses.
        Me.Properties.EditValueChangedDelay = 500
        Me.Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
        Me.BorderStyle = BorderStyles.Default
        Me.Properties.ReadOnly = field.IsReadOnly
        Dim cr = CType(field.FindAttributeInfo("oColumnRole"), oColumnRole)
        If Not Equals(cr, Nothing) Then
            Me.Tag = String.Format("{0}!", cr.Owner)
        Else
            Me.Tag = String.Format("{0}!", TableName)
        End If

        ' KeyDown is hooked only in querable mode, so typing loads matching rows through QueryData
        ' instead of filtering a preloaded list.
        If Querable Then
            Me.Properties.Buttons(0).Visible = False
            Me.Properties.Buttons.Add(SearchButton)
            AddHandler Me.KeyDown, AddressOf oGridLookupEdit_KeyDown
        End If

        ' The shared InPlaceEditing setting adds the search button whether or not the editor is
        ' querable.
        If UIHelper.MySharedSettings.UI.InPlaceEditing Then
            Me.Properties.Buttons.Add(SearchButton)
        End If

        ''Handle ReadOnly
        Dim EntryMethodInfo As oEntryMethod = CType(field.Owner.FindAttributeInfo(GetType(oEntryMethod)), oEntryMethod)
        If Not Equals(EntryMethodInfo, Nothing) AndAlso EntryMethodInfo.Value = EntryMethod.Form Then
            Me.ReadOnly = True
        ElseIf Not Equals(EntryMethodInfo, Nothing) AndAlso EntryMethodInfo.Value = EntryMethod.Popup Then
        End If
    End Sub
    ''' <summary>
    ''' Returns Nothing when the member has no oDisplayColumns attribute; InitCombo uses that to
    ''' choose between a plain DisplayMember and composed display text.
    ''' </summary>
    Private ReadOnly Property DisplayColumns() As oDisplayColumns
        Get
            Return CType(Me.Field.FindAttributeInfo(GetType(oDisplayColumns)), oDisplayColumns)
        End Get
    End Property
    ''' <summary>
    ''' Chooses the display column by text checks on the data source's displayable properties:
    ''' DESCRIPTION wins over FullName, and an empty string comes back when neither matches or the
    ''' source is another type. For XPCollection the DESCRIPTION test is case-insensitive, so
    ''' "OID;Counter;Description" yields "DESCRIPTION". The FullName and server-collection tests are
    ''' case-sensitive substring checks. For XPView the property list is searched by name.
    ''' </summary>
    Public Function GetDisplayMember() As String
        Dim Result As String = ""
        If TypeOf Me.Properties.DataSource Is XPCollection Then
            If CType(Me.Properties.DataSource, XPCollection).DisplayableProperties.ToUpper.Contains("DESCRIPTION") Then
                Result = "DESCRIPTION"
            ElseIf CType(Me.Properties.DataSource, XPCollection).DisplayableProperties.Contains("FullName") Then
                Result = "FullName"
            End If
        ElseIf TypeOf Me.Properties.DataSource Is XPServerCollectionSource Then
            If CType(Me.Properties.DataSource, XPServerCollectionSource).DisplayableProperties.Contains("DESCRIPTION") Then
                Result = "DESCRIPTION"
            ElseIf CType(Me.Properties.DataSource, XPServerCollectionSource).DisplayableProperties.Contains("FullName") Then
                Result = "FullName"
            End If
        ElseIf TypeOf Me.Properties.DataSource Is XPView Then
            If Not Equals(CType(Me.Properties.DataSource, XPView).Properties("DESCRIPTION"), Nothing) Then
                Result = "DESCRIPTION"
            ElseIf Not Equals(CType(Me.Properties.DataSource, XPView).Properties("FullName"), Nothing) Then
                Result = "FullName"
            End If
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Maps the display column to its active-flag column: DESCRIPTION pairs with ENABLED and
    ''' FullName pairs with Active. The flag's existence is not checked here; InitCombo verifies it
    ''' is persistent before filtering. XPView and other sources give an empty string.
    ''' </summary>
    Public Function GetEnabledMember() As String
        Dim Result As String = ""
        If TypeOf Me.Properties.DataSource Is XPCollection Then
            If CType(Me.Properties.DataSource, XPCollection).DisplayableProperties.Contains("DESCRIPTION") Then
                Result = "ENABLED"
            ElseIf CType(Me.Properties.DataSource, XPCollection).DisplayableProperties.Contains("FullName") Then
                Result = "Active"
            End If
        ElseIf TypeOf Me.Properties.DataSource Is XPServerCollectionSource Then
            If CType(Me.Properties.DataSource, XPServerCollectionSource).DisplayableProperties.Contains("DESCRIPTION") Then
                Result = "ENABLED"
            ElseIf CType(Me.Properties.DataSource, XPServerCollectionSource).DisplayableProperties.Contains("FullName") Then
                Result = "Active"
            End If
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Has the shape of an asynchronous load callback and reads only the first result collection.
    ''' For the Customers table it widens the displayable columns; with DESCRIPTION as display
    ''' member this gives "This;DESCRIPTION;Address;HomePhone;MobilePhone;Active". The exception
    ''' argument is not inspected.
    ''' </summary>
    Public Sub CallBackPersons(ByVal result As ICollection(), ByVal ex As Exception)
        Dim coll As XPCollection = CType(result(0), XPCollection)
        If coll.ObjectClassInfo.TableName = "Customers" Then
            coll.DisplayableProperties = $"This;{GetDisplayMember()};Address;HomePhone;MobilePhone;Active"
        End If
        coll = Nothing
    End Sub
    ''' <summary>
    ''' Requires the "EditValue" binding to exist with an XPBindingSource whose DataSource is a
    ''' persistent object; otherwise the casts at the start of either branch throw.
    ''' </summary>
    Public Sub InitCombo()

        Select Case IsQuerable
            Case True
                Dim facebind As XPBindingSource = CType(Me.DataBindings("EditValue").DataSource, XPBindingSource)
                ' Reads the current referenced object straight from the bound record, by the
                ' member's name.
                Dim FaceV As XPBaseObject = CType(CType(facebind.DataSource, XPBaseObject).GetMemberValue(Field.Name), XPBaseObject)
                Dim col As XPCollection = Nothing
                ' The querable list starts with only the current value, created in that value's
                ' own session; when no value is set, the data source becomes Nothing until
                ' QueryData fills it.
                If Not Equals(FaceV, Nothing) Then
                    col = New XPCollection(CType(FaceV, PersistentBase).Session, Field.ReferenceType, False)
                    col.Add(CType(FaceV, XPBaseObject))
                End If
                Me.Properties.DataSource = col
                ' "This" is XPO's self-reference property, so EditValue holds the persistent
                ' object itself, not its key.
                Me.Properties.ValueMember = "This"
                ' Without an oDisplayColumns attribute a single display column is used; with one,
                ' the CustomDisplayText handler composes the shown text from several columns.
                If Equals(DisplayColumns, Nothing) Then
                    Me.Properties.DisplayMember = GetDisplayMember()
                Else
                    AddHandler Me.CustomDisplayText, AddressOf oGridLookupEdit_CustomDisplayText
                End If

                ' The popup does not open by itself when the text area is clicked or typed in.
                Me.Properties.ShowDropDown = ShowDropDown.Never

                With Me.Properties.View
                    .OptionsView.ShowIndicator = False
                    .OptionsView.ShowColumnHeaders = True
                    .OptionsView.ShowFooter = False
                    .OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
                End With

                ' The hidden key column is added only if missing, so calling InitCombo again does
                ' not duplicate it.
                If Equals(Me.Properties.View.Columns.ColumnByFieldName("OID"), Nothing) Then
                    Dim fdmp As GridColumn = New GridColumn
                    fdmp.FieldName = "OID"
                    fdmp.Visible = False
                    fdmp.Caption = "Κλειδί"
                    Me.Properties.View.Columns.Add(fdmp)
                End If
                ' GetDisplayMember is evaluated again here, so the column follows whatever
                ' DESCRIPTION or FullName choice the current data source gives.
                If Equals(Me.Properties.View.Columns.ColumnByFieldName(GetDisplayMember()), Nothing) Then
                    Dim clms As GridColumn = New GridColumn
                    clms.FieldName = GetDisplayMember()
                    clms.Caption = "Περιγραφή"
                    clms.Visible = True
                    clms.VisibleIndex = 1
                    Me.Properties.View.Columns.Add(clms)

                End If

            Case Else
                Dim bind As XPBindingSource = CType(Me.DataBindings("EditValue").DataSource, XPBindingSource)
                Dim V As XPBaseObject = CType(CType(bind.DataSource, XPBaseObject).GetMemberValue(Field.Name), XPBaseObject)
                ' Session is read late-bound from the bound object and converted to oUnitOfWork,
                ' so the lookup list and the edited record share one session.
                Dim Session As oUnitOfWork = bind.DataSource.Session


                ' Default displayable columns; an oDisplayColumns attribute on the member replaces
                ' the whole list.
                Dim columnList = "OID;Counter;DESCRIPTION"
                Dim dspColumns = Field.FindAttributeInfo(GetType(oDisplayColumns))
                If Not Equals(dspColumns, Nothing) Then
                    columnList = CType(dspColumns, oDisplayColumns).Columns
                End If
                ' No criteria are given, so the collection covers every object of the referenced
                ' type in that session.
                Dim RefCol As XPCollection = New XPCollection(Session, Field.ReferenceType) With {.DisplayableProperties = columnList}
                With RefCol
                    ' Sorting on SORT is added only when the referenced class persists a member of
                    ' that name.
                    If Not Equals(.ObjectClassInfo.GetPersistentMember("SORT"), Nothing) Then
                        .Sorting.Add(New SortProperty("SORT", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    End If

                    Me.Properties.DataSource = RefCol
                    Me.Properties.ValueMember = "This"
                    ' Derived from the DisplayableProperties just set; with the default list
                    ' "OID;Counter;DESCRIPTION" this gives "DESCRIPTION".
                    Me.Properties.DisplayMember = GetDisplayMember()

                    With Me.Properties.View
                        .OptionsView.ShowIndicator = False
                        ' Unlike the querable branch, column headers are hidden here.
                        .OptionsView.ShowColumnHeaders = False
                        .OptionsView.ShowFooter = False
                        .OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
                    End With
                    If Equals(Me.Properties.View.Columns.ColumnByFieldName("OID"), Nothing) Then
                        Dim fdmp As GridColumn = New GridColumn
                        fdmp.FieldName = "OID"
                        fdmp.Visible = False
                        fdmp.Caption = "Κλειδί"
                        Me.Properties.View.Columns.Add(fdmp)
                    End If
                    ' The description column is sorted ascending and the user cannot change its
                    ' sorting, so rows keep a fixed order.
                    If Equals(Me.Properties.View.Columns.ColumnByFieldName(GetDisplayMember()), Nothing) Then
                        Dim clms As GridColumn = New GridColumn
                        clms.FieldName = GetDisplayMember()
                        clms.Caption = "Περιγραφή"
                        clms.Visible = True
                        clms.VisibleIndex = 1
                        With clms
                            .OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                            .SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                        End With
                        Me.Properties.View.Columns.Add(clms)

                    End If
                    ' The active-flag column stays hidden and exists only for filtering; its
                    ' filter popup uses a checked list.
                    If Equals(Me.Properties.View.Columns.ColumnByFieldName(GetEnabledMember()), Nothing) Then
                        Dim clms As GridColumn = New GridColumn
                        clms.FieldName = GetEnabledMember()
                        clms.Caption = "Ενεργό"
                        clms.Visible = False
                        Me.Properties.View.Columns.Add(clms)
                        With clms
                            .OptionsColumn.FixedWidth = True
                            .OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
                        End With
                    End If
                    ' When the referenced class persists the flag member, inactive rows are
                    ' filtered out; for example, DESCRIPTION with a persistent ENABLED gives the
                    ' filter "[ENABLED] = True".
                    If TypeOf Me.Properties.DataSource Is XPCollection Then
                        If Not Equals(CType(Me.Properties.DataSource, XPCollection).ObjectClassInfo.GetPersistentMember(GetEnabledMember), Nothing) Then
                            Me.Properties.View.ActiveFilterString = $"[{GetEnabledMember()}] = True"
                        End If
                    ElseIf TypeOf Me.Properties.DataSource Is XPServerCollectionSource Then
                        If Not Equals(CType(Me.Properties.DataSource, XPServerCollectionSource).ObjectClassInfo.GetPersistentMember(GetEnabledMember), Nothing) Then
                            Me.Properties.View.ActiveFilterString = $"[{GetEnabledMember()}] = True"
                        End If
                    ElseIf TypeOf Me.Properties.DataSource Is XPView Then
                        If Not Equals(CType(Me.Properties.DataSource, XPView).ObjectClassInfo.GetPersistentMember(GetEnabledMember), Nothing) Then
                            Me.Properties.View.ActiveFilterString = $"[{GetEnabledMember()}] = True"
                        End If
                    End If
                End With
        End Select

    End Sub
    ''' <summary>
    ''' Friend alias of Field for code in the same assembly and derived classes.
    ''' </summary>
    Protected Friend ReadOnly Property OwnField As Metadata.XPMemberInfo
        Get
            Return Field
        End Get
    End Property

    ''' <summary>
    ''' Created once and cached, so ButtonClick can recognise it by reference identity with Is.
    ''' </summary>
    Private _SearchButton As EditorButton
    Public ReadOnly Property SearchButton As EditorButton
        Get
            If _SearchButton Is Nothing Then
                Dim img = CType(ButtonImages.ResourceManager.GetObject("Find"), Image)
                _SearchButton = New EditorButton(ButtonPredefines.Glyph, img)
            End If
            Return _SearchButton
        End Get
    End Property
    Private ReadOnly Property TableName As String
        Get
            ' Example: "NortaVan.Data.PersistentObjects.Model.Customers" becomes "Customers".
            ' Deeper namespaces keep their remainder.
            Return Field.ReferenceType.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", "")
        End Get
    End Property
    ''' <summary>
    ''' Lazily created left-side glyph button; EditValueChanged compares each button against it to
    ''' decide which one gets the color swatch.
    ''' </summary>
    Private _ColorButton As EditorButton
    Private ReadOnly Property ColorButton As EditorButton
        Get
            If Equals(_ColorButton, Nothing) Then
                _ColorButton = New EditorButton(ButtonPredefines.Glyph)
                _ColorButton.IsLeft = True
            End If
            Return _ColorButton
        End Get
    End Property

    ''' <summary>
    ''' Lazily created button using the Up glyph, cached after first access.
    ''' </summary>
    Private _AddButton As EditorButton
    Private ReadOnly Property AddButton As EditorButton
        Get
            If Equals(_AddButton, Nothing) Then
                _AddButton = New EditorButton(ButtonPredefines.Up)
            End If
            Return _AddButton
        End Get
    End Property
    ''' <summary>
    ''' Lazily created button using the Left glyph, cached after first access.
    ''' </summary>
    Private _EditButton As EditorButton
    Private ReadOnly Property EditButton As EditorButton
        Get
            If Equals(_EditButton, Nothing) Then
                _EditButton = New EditorButton(ButtonPredefines.Left)
            End If
            Return _EditButton
        End Get
    End Property

    ''' <summary>
    ''' Writes the new value into the bound record's member through the binding path, then ends the
    ''' current edit so the binding manager commits it.
    ''' </summary>
    Sub oGridLookupEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EditValueChanged
        If Equals(Me.DataBindings("EditValue"), Nothing) Then Return
        If Equals(Me.OldEditValue, Me.EditValue) Then Return
        ' Returns when the editor is not active, so changes that come from the binding itself are
        ' not written back.
        If Not Me.IsEditorActive Then Return
        Try
            ' The write happens only when the session's runtime type name is exactly
            ' "oUnitOfWork". Any exception in this handler, including cast failures, is swallowed
            ' by the empty Catch.
            Dim Session As oUnitOfWork = CType(CType(DataBindings("EditValue").DataSource, XPBindingSource).DataSource, Object).Session
            If Not Equals(Session, Nothing) Then
                If Equals(CType(Session, Object).GetType.Name, "oUnitOfWork") Then
                    Dim bind As XPBindingSource = CType(Me.DataBindings("EditValue").DataSource, XPBindingSource)
                    Dim comp As XPCustomObject = CType(bind.DataSource, XPCustomObject)
                    comp.SetMemberValue(Me.DataBindings("EditValue").BindingMemberInfo.BindingPath, Me.EditValue)
                    comp = Nothing
                    bind = Nothing
                    BindingContext(Me.DataBindings("EditValue").DataSource).EndCurrentEdit()
                End If
            End If

            'Fix To change color After Binding
            If TypeOf Me.EditValue Is XPCustomObject Then
                Dim Control = TryCast(sender, GridLookUpEdit)
                Dim Item = TryCast(Control.EditValue, XPCustomObject)
                CType(Control.Properties.Buttons, IEnumerable).OfType(Of EditorButton)().ToList.ForEach(Sub(x)
                                                                                                            If TypeOf Me.EditValue Is XPCustomObject Then
                                                                                                                Dim O = CType(Me.EditValue, XPCustomObject).ClassInfo.GetPersistentMember("COLOR")
                                                                                                                If Equals(x, ColorButton) AndAlso Not Equals(O, Nothing) Then
                                                                                                                    Dim clr = System.Drawing.Color.FromArgb(CInt(CType(Me.EditValue, XPCustomObject).GetMemberValue("COLOR")))
                                                                                                                    x.Image = CType(Icons.GetIcon(clr, Icons.ShapeGroup.Rectangle), Image)
                                                                                                                End If
                                                                                                            End If
                                                                                                        End Sub)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passed by Edit as the callback that runs after the record editor saves. It assigns the saved
    ''' row to the bound member in a way that depends on the row's session type, then returns focus
    ''' to the owner's editor page.
    ''' </summary>
    Public Sub ApplyValue(ByRef Row As XPCustomObject)

        ' NestedUnitOfWork is tested first because it is also a UnitOfWork and a Session, and the
        ' later branches would otherwise catch it.
        If TypeOf CType(Row, PersistentBase).Session Is NestedUnitOfWork Then
            ' If the lookup collection does not contain the row's key, for example a row that was
            ' just created, the collection is reloaded and the shown value refreshed before the
            ' lookup is tried again.
            Dim Obj As Object = CType(Me.Properties.DataSource, XPCollection).Lookup(CType(Row, XPBaseObject).GetMemberValue("OID"))
            If Equals(Obj, Nothing) Then
                CType(Me.Properties.DataSource, XPCollection).Reload()
                Me.RefreshEditValue()
                Obj = CType(Me.Properties.DataSource, XPCollection).Lookup(CType(Row, XPBaseObject).GetMemberValue("OID"))

            End If
            Dim Session As NestedUnitOfWork = Me.DataBindings("EditValue").DataSource.Session
            If Not Equals(Session, Nothing) Then
                If Equals(CType(Session, Object).GetType.Name, "NestedUnitOfWork") Then
                    Dim tmp As XPCustomObject
                    ' The object is fetched again by key in the binding's own session, forcing a
                    ' database read, so the assigned reference belongs to the same session as the
                    ' edited record.
                    tmp = CType(Session.GetObjectByKey(CType(Row, PersistentBase).ClassInfo, CType(Row, XPBaseObject).GetMemberValue("OID"), True), XPCustomObject)
                    Me.DataBindings("EditValue").DataSource.SetMemberValue(Me.DataBindings("EditValue").BindingMemberInfo.BindingPath, tmp)
                    BindingContext(Me.DataBindings("EditValue").DataSource).EndCurrentEdit()
                End If
            End If
        ElseIf TypeOf CType(Row, PersistentBase).Session Is Session Then
            ' Binding is suspended while the member is set directly on the data source, then the
            ' edit is committed and binding resumes so the control picks up the new value.
            Me.BindingManager.SuspendBinding()

            Me.DataBindings("EditValue").DataSource.SetMemberValue(Me.DataBindings("EditValue").BindingMemberInfo.BindingPath, Row)
            Me.BindingManager.EndCurrentEdit()
            Me.BindingManager.ResumeBinding()
        ElseIf TypeOf CType(Row, PersistentBase).Session Is UnitOfWork Then
            Me.BindingManager.SuspendBinding()

            Me.DataBindings("EditValue").DataSource.SetMemberValue(Me.DataBindings("EditValue").BindingMemberInfo.BindingPath, Row)
            Me.BindingManager.EndCurrentEdit()
            Me.BindingManager.ResumeBinding()

        End If
        ' Returns to the owner's editor page and clears KeepControl. Focus goes to the owner and
        ' then to this editor so that RefreshEditValue shows the assigned object.
        UIHelper.View.ActivateContainer(Owner.EditorPage)
        Owner.EditorPage.KeepControl = False
        Owner.Focus()
        Me.Focus()
        Me.RefreshEditValue()
    End Sub
    ''' <summary>
    ''' Discards nothing by itself: it only refreshes the shown value and returns to the owner's
    ''' page; Row is not used.
    ''' </summary>
    Public Sub CancelEdits(ByRef Row As XPCustomObject)
        Me.RefreshEditValue()
        UIHelper.View.ActivateContainer(Owner.EditorPage)
    End Sub

    Private Sub Edit()

        ' Opens the current referenced object in a record editor on the owner's page, with
        ' ApplyValue as the completion callback and no cancel callback.
        UIHelper.RecordEditors.ShowEditor(Owner.EditorPage, CType(Me.EditValue, XPCustomObject), AddressOf ApplyValue, Nothing, True, False)
    End Sub

    Private Sub oGridLookupEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        ' Clicks are ignored while the editor is read-only; only the cached search button triggers
        ' any action.
        If CType(sender, oGridLookupEdit).ReadOnly Then Return
        If e.Button Is SearchButton Then

            ' The index page receives this editor so a selection can be routed back. Its parent is
            ' whatever container is active now, and an EditorPage parent is marked KeepControl
            ' until a row is picked.
            Dim pg As New IndexPage(UIHelper.Manager, Me)
            pg.Parent = UIHelper.View.ActiveContentContainer
            If TypeOf pg.Parent Is EditorPage Then
                CType(pg.Parent, EditorPage).KeepControl = True
            End If
            UIHelper.View.ActivateContainer(pg)

        End If


    End Sub

    ''' <summary>
    ''' Repeats the write-back of EditValueChanged when validation finishes, without the
    ''' active-editor check. Here an exception is not caught.
    ''' </summary>
    Sub oGridLookupEdit_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated
        If Equals(Me.DataBindings("EditValue"), Nothing) Then Return
        If Equals(Me.OldEditValue, Me.EditValue) Then Return

        Dim Session As Session = CType(Me.DataBindings("EditValue").DataSource, XPBindingSource).DataSource.Session
        If Equals(CType(Session, Object).GetType.Name, "oUnitOfWork") Then
            CType(Me.DataBindings("EditValue").DataSource, XPBindingSource).DataSource.SetMemberValue(Me.DataBindings("EditValue").BindingMemberInfo.BindingPath, Me.EditValue)
            BindingContext(Me.DataBindings("EditValue").DataSource).EndCurrentEdit()
        End If

    End Sub

    Private Sub oGridLookupEdit_KeyDown(sender As Object, e As KeyEventArgs)
        ' CChar takes the first character of the key's enum name; Keys.A gives "A", a letter, so
        ' the key is marked handled and QueryData runs.
        If Char.IsLetterOrDigit(CChar(e.KeyCode.ToString)) Then
            e.Handled = True
            QueryData()
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Replaces the lookup collection's criteria and reloads it asynchronously. The current value
    ''' is always kept, and when search text exists, rows whose display member starts with it are
    ''' added.
    ''' </summary>
    Private Sub QueryData()
        Try

            Me.Cursor = Cursors.WaitCursor
            Dim lookUpCollection As XPCollection = CType(Me.Properties.DataSource, XPCollection)
            Dim sqlQueryFilter As Object = Nothing
            Dim filterParameters As Object() = New Object() {}
            ' With search text "Ath" and DESCRIPTION as display member, the criteria is "OID=? Or
            ' DESCRIPTION like ?" with parameters (current OID, "Ath%"); empty text keeps only
            ' "OID=?".
            Select Case GetAutoSearchTextFilter() = ""
                Case False
                    sqlQueryFilter = $"OID=? Or {GetDisplayMember()} like ?"
                    ' EditValue is accessed late-bound for OID, so a Nothing value throws here,
                    ' and the empty Catch swallows it.
                    filterParameters = New Object() {Me.EditValue.OID.ToString, $"{GetAutoSearchTextFilter()}%"}
                Case True
                    sqlQueryFilter = "OID=?"
                    filterParameters = New Object() {Me.EditValue.OID.ToString}
            End Select
            lookUpCollection.Criteria = CriteriaOperator.Parse(CStr(sqlQueryFilter), filterParameters)
            ' LoadAsync returns before loading finishes, so the Finally block restores the cursor
            ' while rows may still be arriving.
            lookUpCollection.LoadAsync()
            lookUpCollection = Nothing
        Catch ex As Exception

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Composes display text from the oDisplayColumns list, split on commas. Each entry is a column
    ''' or "column.subcolumn", read from the referenced object when it comes from the model
    ''' namespace, or from the bound record otherwise. Every piece is prefixed with a space; for
    ''' example "Code,City.Name" with Code 12 and City.Name "North" gives " 12 North".
    ''' </summary>
    Private Sub oGridLookupEdit_CustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs)
        ' With no binding the display text is cleared; with a binding but no bound object the
        ' default text is left unchanged.
        If Equals(Me.DataBindings("EditValue"), Nothing) Then e.DisplayText = Nothing : Exit Sub
        If Equals(CType(Me.DataBindings("EditValue").DataSource, XPBindingSource).DataSource, Nothing) Then Exit Sub
        Dim result As String = ""
        Dim c As XPCustomObject = CType(CType(Me.DataBindings("EditValue").DataSource, XPBindingSource).DataSource, XPCustomObject)

        For Each value As String In DisplayColumns.Columns.Split(","c)
            Dim col As String = value.Split("."c)(0)
            Dim col2 As String = Nothing
            If value.Split("."c).Count > 1 Then
                col2 = value.Split("."c)(1)
            End If
            If Not Equals(c.GetMemberValue(Field.Name), Nothing) Then
                If Equals(c.GetMemberValue(Field.Name).GetType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model"), True) Then
                    Dim tmp As XPCustomObject = CType(c.GetMemberValue(Field.Name), XPCustomObject)
                    If Equals(col2, Nothing) Then
                        result = $"{result} {tmp.GetMemberValue(col)}"
                    Else
                        result = $"{result} {CType(tmp.GetMemberValue(col), XPCustomObject).GetMemberValue(col2)}"
                    End If
                Else
                    result = $"{result} {c.GetMemberValue(col)}"
                End If
            Else
                ' A Nothing member value resets the result on every pass, so the editor shows
                ' empty text.
                result = ""
            End If
        Next
        e.DisplayText = result
    End Sub

    ''' <summary>
    ''' Connects an index page to the lookup editor that opened it, so that picking a row assigns it
    ''' to the edited record.
    ''' </summary>
    Public Class searchIndexHelper
        Inherits IndexHelper

        ''' <summary>
        ''' The editor that receives the picked row, and the index page the helper works on.
        ''' </summary>
        Friend Source As oGridLookupEdit
        Friend Page As IndexPage

        Sub New(ByVal Source As oGridLookupEdit, ByVal Index As oIndex)
            MyBase.New(Index)
            Me.Source = Source
            Me.Page = CType(Index.Page, IndexPage)

            If TypeOf Index.Page Is IndexPage Then
                With CType(Index.Page, IndexPage)

                    ' Swaps the page's own double-click handler for this helper's, so a
                    ' double-click selects a row for the editor instead of doing the page's
                    ' default action.
                    RemoveHandler .IndexControl.GridView.DoubleClick, AddressOf .IndexGrid_DoubleClick
                    AddHandler .IndexControl.GridView.DoubleClick, AddressOf IndexGrid_DoubleClick

                End With
            End If
        End Sub

        ''' <summary>
        ''' Hit-tests the current mouse position and acts only on a row or cell hit, so
        ''' double-clicks on headers or empty space do nothing.
        ''' </summary>
        Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim Grid As GridView = CType(sender, GridView)
            Dim pt As Point = Grid.GridControl.PointToClient(System.Windows.Forms.Control.MousePosition)
            Dim lHitInfo As GridHitInfo = Grid.CalcHitInfo(pt)
            If lHitInfo.InRow OrElse lHitInfo.InRowCell Then
                Dim Row As XPCustomObject = CType(Grid.GetRow(lHitInfo.RowHandle), XPCustomObject)
                Dim bind As XPBindingSource = CType(Source.DataBindings("EditValue").DataSource, XPBindingSource)
                Dim Session As oUnitOfWork = bind.DataSource.Session
                Dim colle As XPCollection = CType(Source.Properties.DataSource, XPCollection)

                Dim comp As XPCustomObject = CType(CType(Source.DataBindings("EditValue").DataSource, XPBindingSource).DataSource, XPCustomObject)
                Dim Obj As XPBaseObject = Nothing

                ' Re-fetches the row by key in the bound record's session, then adds it to the
                ' lookup collection so the editor can display it as a value.
                Obj = CType(Session.GetObjectByKey(CType(Row, PersistentBase).ClassInfo, CType(Row, XPBaseObject).GetMemberValue("OID")), XPBaseObject)
                If Not Equals(colle, Nothing) Then
                    colle.Add(Obj)
                End If
                ' Assumes the index page sits inside an EditorPage whose editor control is an
                ' oRecordEditor; the member is set on that editor's data source, and the currency
                ' manager is refreshed so the bound controls show it.
                Dim Editor As oRecordEditor = CType(CType(Page.Parent, EditorPage).EditorControl, oRecordEditor)
                CType(Editor.Datasource, XPCustomObject).SetMemberValue(Source.DataBindings("EditValue").BindingMemberInfo.BindingPath, Obj)
                Editor.CurrencyManager.Refresh()
                Editor = Nothing

                comp = Nothing

                ' KeepControl, set when the search opened, is cleared before the editor page is
                ' activated again.
                If TypeOf Page.Parent Is EditorPage Then
                    CType(Page.Parent, EditorPage).KeepControl = False
                End If

                UIHelper.View.ActivateContainer(Page.Parent)

                If TypeOf Page.Parent Is EditorPage Then
                    Source.Focus()
                    ' Raising EditValueChanged while the source editor is focused lets its handler
                    ' update the color button for the new value.
                    Source.RaiseEditValueChanged()
                End If

            End If
        End Sub
        ''' <summary>
        ''' Brings the helper's container forward, then either appends the row to the index grid's
        ''' list when it is not there or redraws the row it occupies.
        ''' </summary>
        Sub RefreshValue(ByRef Row As Object)
            UIHelper.View.ActivateContainer(Me)

            ''In Collection ?
            If Not CType(Index.GridControl.DataSource, IList).Contains(Row) Then
                CType(Index.GridControl.DataSource, IList).Add(Row)
            Else
                Dim rid = CType(Index.GridControl.MainView, GridView).FindRow(Row)
                CType(Index.GridControl.MainView, GridView).RefreshRow(rid)
            End If

        End Sub
        ''' <summary>
        ''' Nothing is reverted: it only puts focus back on the index grid and activates the
        ''' helper's container.
        ''' </summary>
        Sub CancelChanges(ByRef Row As Object)
            Index.GridControl.Focus()
            UIHelper.View.ActivateContainer(Me)
        End Sub
    End Class
End Class

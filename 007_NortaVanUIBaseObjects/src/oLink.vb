' A user control that shows one collection member of a persistent object in a grid and lets the
' user append, link, unlink or open its records. Each constructor reads the oEntryMethod attribute
' of the collection's element type into attr, and that of the owning class to decide whether the
' grid may be edited. attr then decides what the navigator's Append button does and whether a
' double-click opens a record editor. LinkItem queries records that are not yet linked, shows them
' in frm_TableLink and adds one new link object to the bound collection for each selected row.
' Editors opened from here get ApplyValue as their save callback, which closes them and returns to
' the page that opened them.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Menu
Imports NortaVan.Core.General
Imports NortaVan.Utils
Imports System.Reflection

''' <summary>
''' DefaultBindingProperty makes DataSource the target of simple binding, and the Append handler
''' reads that binding back by the name "Datasource".
''' </summary>
<DefaultBindingProperty("DataSource")> Public Class oLink

#Region "Constructors - Deconstructors"
    ''' <summary>
    ''' Full constructor: it stores the member and its element attribute, names the view's layout
    ''' file after the control and initialises the grid. For ChildRecord elements it also wires
    ''' double-click editing. Layout errors are shown in a message box and do not stop construction.
    ''' </summary>
    Public Sub New(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)
        MyBase.New()
        'This call is required by the Component Designer.
        InitializeComponent()
        AddHandler dx_GridControl.EmbeddedNavigator.ButtonClick, AddressOf dx_GridControl_EmbeddedNavigator_ButtonClick

        _field = Field
        _Association = Association
        _attr = _field.CollectionElementType.FindAttributeInfo(GetType(oEntryMethod))
        Me.Name = UIHelper.FieldName(Field)
        ' Name comes from UIHelper.FieldName, while Tag keeps the raw member name.
        Me.Tag = Field.Name
        Dim ClassAttr As oEntryMethod
        Try
            ' For example, a control named Items gives the view the tag Items.xml.
            dx_GridView.Tag = String.Format("{0}.xml", Me.Name)
            DevX.Grid.Initialize(dx_GridView, "")
            If Not Equals(attr, Nothing) AndAlso attr.Value = EntryMethod.ChildRecord Then ' EntryMethod.ChildRecord
                AddHandler dx_GridView.DoubleClick, AddressOf IndexGrid_DoubleClick
            End If
        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' This runs after the Try block, so a LockUpdate owner class still blocks in-grid editing
        ' even if loading the layout failed.
        ClassAttr = Field.Owner.FindAttributeInfo(GetType(oEntryMethod))
        If Not Equals(ClassAttr, Nothing) AndAlso ClassAttr.Value = EntryMethod.LockUpdate Then
            dx_GridView.OptionsBehavior.Editable = False
        ElseIf Not Equals(ClassAttr, Nothing) AndAlso ClassAttr.Value = EntryMethod.FastEntrian Then

        End If
    End Sub
    ''' <summary>
    ''' Lighter constructor that also keeps the association. It loads no layout and wires no
    ''' double-click, and for LockUpdate it sets the view ReadOnly instead of non-editable.
    ''' </summary>
    Public Sub New(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo, ByVal Association As DevExpress.Xpo.AssociationAttribute)
        MyBase.New()
        'This call is required by the Component Designer.
        InitializeComponent()
        AddHandler dx_GridControl.EmbeddedNavigator.ButtonClick, AddressOf dx_GridControl_EmbeddedNavigator_ButtonClick

        _field = Field
        _Association = Association
        Me.Name = UIHelper.FieldName(Field)
        _attr = _field.CollectionElementType.FindAttributeInfo(GetType(oEntryMethod))
        Dim ClassAttr As oEntryMethod = Field.Owner.FindAttributeInfo(GetType(oEntryMethod))
        If Not Equals(ClassAttr, Nothing) AndAlso ClassAttr.Value = EntryMethod.LockUpdate Then
            dx_GridView.OptionsBehavior.ReadOnly = True
        ElseIf Not Equals(ClassAttr, Nothing) AndAlso ClassAttr.Value = EntryMethod.FastEntrian Then

        End If
    End Sub

#End Region

#Region "Associations"
    ''' <summary>
    ''' These are set only by the constructors and exposed read-only through Field, Association and
    ''' attr.
    ''' </summary>
    Protected Friend _field As XPMemberInfo
    Protected Friend _Association As AssociationAttribute
    Protected Friend _attr As oEntryMethod
#End Region

#Region "Properties"
    Public Property DataSource() As Object
        Get
            Return dx_GridControl.DataSource
        End Get
        Set(ByVal value As Object)
            dx_GridControl.DataSource = value
        End Set
    End Property


    Public ReadOnly Property Field As XPMemberInfo
        Get
            Return _field
        End Get
    End Property
    Public ReadOnly Property Association As AssociationAttribute
        Get
            Return _Association
        End Get
    End Property
    Public ReadOnly Property attr As oEntryMethod
        Get
            Return _attr
        End Get
    End Property
    ''' <summary>
    ''' The name of a member that LinkItem uses to restrict candidates to those matching the record
    ''' being edited. It comes from the member's oColumnRole attribute.
    ''' </summary>
    Public ReadOnly Property Filter As String
        Get
            Return CType(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Filter
        End Get
    End Property
#End Region

#Region "Methods"
    Public Sub Assign(ByVal collection As XPCollection)
        dx_GridControl.DataSource = collection
    End Sub
#End Region

#Region "form_control_events"

    Private Sub oLink_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub dx_bbi_Link_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles dx_bbi_Link.ItemClick
        LinkItem()
    End Sub
    Private Sub dx_bbi_Unlink_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles dx_bbi_Unlink.ItemClick
        ' Deleting the focused row removes the link object from the bound collection; the linked
        ' record itself is not deleted here.
        If Not Equals(dx_GridView.GetFocusedRow, Nothing) Then
            dx_GridView.DeleteRow(dx_GridView.FocusedRowHandle)
        End If
    End Sub

    ''' <summary>
    ''' Append is routed by the element type's entry method; Remove and the other buttons keep the
    ''' navigator's default behaviour.
    ''' </summary>
    Private Sub dx_GridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs)
        Select Case e.Button.ButtonType
            Case NavigatorButtonType.Append
                If Not Equals(attr, Nothing) Then
                    Select Case attr.Value
                        Case EntryMethod.TableRecord
                            ' Handled set to False lets the grid append a blank row itself.
                            e.Handled = False
                        Case EntryMethod.ChildRecord

                            e.Handled = True
                            ' CreateInstance is given the element type's full name, so the type
                            ' must live in this loaded assembly.
                            Dim DataAssembly As Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
                            Dim CurrentSource As Object = CType(DataBindings("Datasource").DataSource, XPBindingSource).DataSource
                            Dim prs As Object = Nothing
                            ' The new record joins the session of the bound collection when there
                            ' is one, so it can be added to that collection; otherwise it gets its
                            ' own unit of work.
                            If Not Equals(CurrentSource, Nothing) Then
                                prs = CurrentSource.Session
                            Else
                                prs = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                            End If

                            ' Persistent classes are built through their Session constructor. The
                            ' element type must live in the NortaVan.Data.PersistentObjects
                            ' assembly.
                            Dim ClassInstance = DataAssembly.CreateInstance(Field.CollectionElementType.FullName, True, BindingFlags.Default, Nothing, New Object() {prs}, Nothing, Nothing)

                            Dim currEditor As EditorPage
                            currEditor = UIHelper.View.ActiveContentContainer
                            ' KeepControl keeps the current page alive while the child editor is
                            ' shown, and ApplyValue clears it again.
                            currEditor.KeepControl = True

                            UIHelper.RecordEditors.ShowEditor(UIHelper.View.ActiveContentContainer, ClassInstance, AddressOf ApplyValue, Nothing, False, True)

                        Case EntryMethod.HiddenRecord 'EntryMethod.HiddenRecord
                            e.Handled = True
                            ' HiddenRecord elements are never typed in directly; the user picks
                            ' existing records instead.
                            LinkItem()
                        Case Else
                            e.Handled = False
                    End Select
                End If
            Case NavigatorButtonType.Remove
                e.Handled = False

            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Save callback for child editors. The active container is the child editor, and its Parent is
    ''' the page that opened it.
    ''' </summary>
    Public Sub ApplyValue(ByRef Row As Object)
        Dim rs As EditorPage
        rs = UIHelper.View.ActiveContentContainer
        Dim ds As EditorPage = rs.Parent
        ds.KeepControl = False

        Dim df As EditorPage = rs
        ' Detaching the child and clearing KeepControl on both pages lets the child be released
        ' once the parent is activated again.
        df.Parent = Nothing
        df.KeepControl = False

        UIHelper.View.ActivateContainer(ds)
    End Sub

#End Region

#Region "Grid Events"
    ''' <summary>
    ''' Builds the pick list for the link class. The second reference property of the element type
    ''' is taken as the target class, so the element type needs at least two reference properties.
    ''' </summary>
    Protected Friend Sub LinkItem()

        Dim Temp As New frm_TableLink
        Try
            With Temp
                Dim classList = Field.CollectionElementType.ObjectProperties.Cast(Of XPMemberInfo).Select(Function(i) i.ReferenceType).ToList
                Dim ParentID = classList.Where(Function(i) Not Equals(i, Field.Owner)).FirstOrDefault
                ' This expects the grid's data source to be an XPBindingSource whose DataSource
                ' carries a Session.
                Dim Connection As oUnitOfWork = CType(DataSource, XPBindingSource).DataSource.Session

                Dim ps As New GroupOperator() With {.OperatorType = GroupOperatorType.And}
                Dim ss As New GroupOperator() With {.OperatorType = GroupOperatorType.And}
                ' The target class name doubles as the member name read from each existing link
                ' object.
                Dim psa = classList(1).ClassType.Name
                ' Each linked target is excluded. For example, links to OIDs 5 and 9 give OID <> 5
                ' And OID <> 9 inside the And group.
                For Each iw As XPCustomObject In DataSource

                    Dim leftitem = iw.GetMemberValue(psa)
                    ss.Operands.Add(New BinaryOperator("OID", leftitem.GetMemberValue("OID"), BinaryOperatorType.NotEqual))
                Next iw
                ps.Operands.Add(ss)

                ' With a Filter, candidates must also share the edited record's value. If Filter
                ' is Customer, only targets whose Customer equals the key of the record's Customer
                ' are listed.
                If Not Equals(Filter, Nothing) Then
                    Dim rx As oRecordEditor
                    ' This assumes the control sits two levels below an oRecordEditor.
                    rx = CType(Parent.Parent, oRecordEditor)
                    Dim f = CType(rx.Datasource, XPCustomObject)
                    Dim d = CType(f.GetMemberValue(Filter), XPCustomObject)
                    ps.Operands.Add(New BinaryOperator(Filter, d.GetMemberValue((d.ClassInfo.KeyProperty.Name))))
                End If

                Dim RecordList = New XPCollection(Connection, classList(1), ps)

                .dx_GridControl.DataSource = RecordList
            End With
        Catch ex As Exception
            UIHelper.ShowMessageBox("Επιλογή εγγραφών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' On any query error nothing is shown and the collection is unchanged.
            Exit Sub
        End Try
        ' The dialog opens only when at least one candidate exists; otherwise a no-records message
        ' is shown.
        If Temp.dx_GridControl.DataSource.Count > 0 Then
            If Temp.ShowDialog(Me) = DialogResult.OK Then
                Dim classList1 = Field.CollectionElementType.ObjectProperties.Cast(Of XPMemberInfo).Select(Function(i) i.ReferenceType).ToList
                Dim classOwner As XPClassInfo = CType(CType(DataSource, XPBindingSource).DataSource, XPBaseCollection).GetObjectClassInfo
                Dim classChild As oEntryMethod = classOwner.FindAttributeInfo(GetType(oEntryMethod))
                ' The member that receives the picked record is ChildFieldName from the element
                ' class's oEntryMethod when it is set, and otherwise the target class name,
                ' matching the exclusion above.
                Dim ChildFieldName As String = IIf(Not Equals(classChild, Nothing) AndAlso Not Equals(classChild.ChildFieldName, Nothing), classChild.ChildFieldName, classList1(1).ClassType.Name)
                For Each r As Integer In Temp.dx_GridView.GetSelectedRows
                    Dim ParentObject = Temp.dx_GridView.GetRow(r)
                    ' Each selected row produces one new link object, created in that row's
                    ' session.
                    Dim rt As Object = classOwner.CreateNewObject(ParentObject.Session)
                    With CType(rt, XPCustomObject)
                        .SetMemberValue(ChildFieldName, ParentObject)
                    End With

                    ' BaseAdd puts the link object into the bound collection, so the grid shows it
                    ' at once.
                    CType(CType(DataSource, XPBindingSource).DataSource, XPBaseCollection).BaseAdd(rt)
                Next

            End If
        Else
            UIHelper.ShowMessageBox("Επιλογή εγγραφών", "Δεν βρέθηκαν εγγραφές", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Sub IndexGrid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim view As GridView = CType(sender, GridView)
        ' Get the view's underlying control.
        Dim viewControl As GridControl = view.GridControl
        ' Get the coordinates of the view relative to the upper-left corner of the 
        ' physical grid control.
        Dim ptGridControl As Point = viewControl.PointToClient(Control.MousePosition)

        ' Call the CalcHitInfo function to provide information about elements 
        ' located at the specified point. If this point belongs to a row, 
        ' the row handle can be obtained using the GridHitInfo.RowHandle property.
        Dim hi As GridHitInfo = view.CalcHitInfo(ptGridControl)
        ' Only double-clicks on a row or cell open an editor; headers and empty space are ignored.
        If hi.InRow OrElse hi.InRowCell Then
            Try
                If Not Equals(view.GetFocusedRow, Nothing) Then
                    Dim ParentRow = view.GetFocusedRow
                    Dim ParentProperties As XPClassInfo = ParentRow.ClassInfo
                    Dim ParrentKeyField As XPMemberInfo = ParentProperties.KeyProperty
                    Dim ParentKeyValue = ParentRow
                    Dim rsd = UIHelper.RecordEditors.FindEditor(_field.CollectionElementType)
                    rsd.OnSaveRecord = AddressOf ApplyValue
                    ' Parent and OnSaveRecord let ApplyValue return to this page after saving.
                    rsd.Parent = UIHelper.View.ActiveContentContainer
                    rsd.Datasource = view.GetFocusedRow()
                    Dim currEditor As EditorPage
                    currEditor = UIHelper.View.ActiveContentContainer
                    ' The current page keeps its control while the editor is activated; the
                    ' editor's own KeepControl is then cleared.
                    currEditor.KeepControl = True
                    UIHelper.View.ActivateContainer(rsd)

                    rsd.KeepControl = False
                End If

            Catch ex As Exception
                UIHelper.ShowMessageBox("Φόρτωση εγγραφής", ex)

            End Try
        End If
    End Sub
#End Region

End Class

' Shows the records of one persistent class in a DevExpress grid and gives that grid its column
' editors, captions, saved layout, keyboard shortcuts and drag-to-reorder sorting. Most members
' read the class metadata through Infos, which exists only when Page is an IndexPage, so _Page
' must be set before the constructor touches the grid. After construction, the Load event calls
' InitCollection, which loads an XPCollection asynchronously behind an overlay, and
' CallBackLoadRecords binds the result to XpBindingSource. For classes derived from Auxiliary, the
' mouse and drag handlers work in sequence: MouseDown records the hit, MouseMove starts the drag,
' DragOver and DragDropStatus decide whether a drop is allowed, and DragDrop calls MoveRows to
' renumber SORT and commit.
Imports System.IO
Imports System.Reflection

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo.Helpers

Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils

Imports DevExpress.Office
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen

Public Class oIndex
    Inherits oXtraUserControl
    Public IndexHelper As IndexHelper

    ''' <summary>
    ''' When True, the Load event fills the grid through InitCollection; when False, the control
    ''' opens empty and the caller supplies the data.
    ''' </summary>
    Public LoadData As Boolean = True

    ''' <summary>
    ''' Loaded once, when the class is first used; if the named assembly cannot be loaded, the type
    ''' initializer throws and no oIndex can be created.
    ''' </summary>
    Private Shared Persistents As Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
    Private _Page As BaseContentContainer


#Region "New"
    ''' <summary>
    ''' Κλήση από τον οπτικό σχεδιαστή για την δημιουργία του αντικειμένου
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        MyBase.New()

        ' This constructor never assigns _Page, so these handlers are attached only if Page
        ' already resolves to an IndexPage at this point.
        If TypeOf Page Is IndexPage Then
            AddHandler GridView.DoubleClick, AddressOf DirectCast(Page, IndexPage).IndexGrid_DoubleClick
            AddHandler GridView.RowCellClick, AddressOf DirectCast(Page, IndexPage).GridView_RowCellClick

            If Infos.FullName.Contains("Auxilary") Then
                AddHandler GridControl.DragOver, AddressOf GridControl_DragOver
                AddHandler GridControl.DragDrop, AddressOf GridControl_DragDrop
            End If

        End If
    End Sub

    Sub New(ByVal page As BaseContentContainer, Optional ByVal IsLargeIndex As Boolean = False, _
            Optional LoadData As Boolean = True, Optional ViewName As String = Nothing)
        ' _Page is assigned before any use of Infos, because Infos reads Page and returns Nothing
        ' for anything other than an IndexPage.
        MyBase.New()
        ' Αυτή η κλήση είναι απαραίτητη για το σχεδιαστέ της Windows Form.
        Me.InitializeComponent()
        'Μετά την κλήση InitializeComponent() προσθέστε οποιοδήποτε κώδικα δημιουργίας αντικειμένου
        _Page = page
        Me.LoadData = LoadData


        ' Φόρτωση του αρχείου εμφάνισης. Το αρχείο εμφάνισης τροποποιείται κλειδώνοντας την εμφάνιση
        ' του παραθύρου και επιλέγοντας μέσω του δεξί κουμπιού την δυνατότητα αποθήκευσης
        Dim FileName As String = LayoutFile()

        Try
            ' The layout file name goes into the grid view's Tag before DevX.Grid.Initialize runs.
            ' For a table Customer this gives "idx_Customer.xml", or "idx_Sales_Customer.xml" when
            ' ViewName is "Sales".
            If Equals(ViewName, Nothing) Then
                GridView.Tag = String.Format("idx_{0}.xml", Infos.TableName)
            Else
                GridView.Tag = String.Format("idx_{0}_{1}.xml", ViewName, Infos.TableName)
            End If

            DevX.Grid.Initialize(GridView, "")

        Catch ex As Exception
            ' Αγνοείται αν αδυνατεί να φορτώσει το αρχείο εμφάνισης
            UIHelper.ShowMessageBox("Φόρτωση αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' Navigation handlers are attached only for a stand-alone index, meaning an IndexPage with
        ' no SourceObject; an index embedded under a source object does not open records on click.
        If TypeOf page Is IndexPage AndAlso Equals(DirectCast(page, IndexPage).SourceObject, Nothing) Then
            AddHandler GridView.DoubleClick, AddressOf DirectCast(page, IndexPage).IndexGrid_DoubleClick
            AddHandler GridView.RowCellClick, AddressOf DirectCast(page, IndexPage).GridView_RowCellClick

            ' Drag-to-reorder is enabled only for classes whose base class is in the Auxiliary
            ' hierarchy, because MoveRows and DragDropStatus cast rows to Auxiliary and rely on
            ' their SORT value.
            If Infos.BaseClass.FullName.Contains("Auxiliary") Then
                GridControl.AllowDrop = True
                AddHandler GridControl.DragOver, AddressOf GridControl_DragOver
                AddHandler GridControl.DragDrop, AddressOf GridControl_DragDrop
                AddHandler GridControl.MouseDown, AddressOf GridControl_MouseDown
                AddHandler GridControl.MouseMove, AddressOf GridControl_MouseMove

            End If

        End If

        ' The class info is set on the binding source before any data arrives, so the grid already
        ' knows the member set when InitializeColumns assigns the editors.
        XpBindingSource.ObjectClassInfo = Me.Infos

        InitializeColumns()

    End Sub
    ''' <summary>
    ''' Δεν χρησιμοποιείται πλέον
    ''' </summary>
    ''' <param name="Control"></param>
    ''' <param name="page"></param>
    ''' <param name="IsLargeIndex"></param>
    ''' <remarks></remarks>
    Sub New(ByVal Control As BaseEdit, ByVal page As BaseContentContainer, Optional ByVal IsLargeIndex As Boolean = False)
        MyBase.New()
        ' Αυτή η κλήση είναι απαραίτητη για το σχεδιαστέ της Windows Form.
        Me.InitializeComponent()
        'Μετά την κλήση InitializeComponent() προσθέστε οποιοδήποτε κώδικα δημιουργίας αντικειμένου
        _Page = page


        ' Φόρτωση του αρχείου εμφάνισης. Το αρχείο εμφάνισης τροποποιείται κλειδώνοντας την εμφάνιση
        ' του παραθύρου και επιλέγοντας μέσω του δεξί κουμπιού την δυνατότητα αποθήκευσης
        Dim FileName As String = LayoutFile()

        Try
            GridView.Tag = String.Format("idx_{0}.xml", Infos.TableName)

            DevX.Grid.Initialize(GridView, "")

        Catch ex As Exception
            ' Αγνοείται αν αδυνατεί να φορτώσει το αρχείο εμφάνισης
            UIHelper.ShowMessageBox("Φόρτωση αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' Unlike the main constructor, this one attaches the handlers for every IndexPage,
        ' regardless of SourceObject. It also leaves XpBindingSource.ObjectClassInfo unset.
        If TypeOf page Is IndexPage Then
            AddHandler GridView.DoubleClick, AddressOf DirectCast(page, IndexPage).IndexGrid_DoubleClick
            AddHandler GridView.RowCellClick, AddressOf DirectCast(page, IndexPage).GridView_RowCellClick

            If Infos.BaseClass.FullName.Contains("Auxiliary") Then
                GridControl.AllowDrop = True
                AddHandler GridControl.DragOver, AddressOf GridControl_DragOver
                AddHandler GridControl.DragDrop, AddressOf GridControl_DragDrop
                AddHandler GridControl.MouseDown, AddressOf GridControl_MouseDown
                AddHandler GridControl.MouseMove, AddressOf GridControl_MouseMove

            End If

        End If

        InitializeColumns()


    End Sub

#End Region

    ''' <summary>
    ''' Wraps the callback-based XPCollection.LoadAsync in a Task. The task is created unstarted and
    ''' is run synchronously inside the load callback, so it completes, returning the collection,
    ''' only once loading has finished. If LoadAsync reports False, an already completed task
    ''' holding the collection is returned instead.
    ''' </summary>
    Public Function LoadObjectsAsync(Of T)(ByVal collection As XPCollection(Of T)) As Task(Of XPCollection(Of T))
        Dim t1 As New Task(Of XPCollection(Of T))(Function(obj As Object) TryCast(obj, XPCollection(Of T)), collection)
        Dim res As Boolean = collection.LoadAsync(Function(data As ICollection(), ex As Exception)
                                                      t1.RunSynchronously()
                                                      Return Nothing
                                                  End Function)
        Return If(res, t1, System.Threading.Tasks.Task.FromResult(collection))
    End Function

    ''' <summary>
    ''' Επιστρέφει το αν υπάρχει γνώρισμα ορισμού γραμμών περιορισμού στο αντικείμενο
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HasFilterAttribute As Boolean
        Get
            ' Φόρτωση των κλειστών κλάσεων και ανάγνωση του ονόματος των πινάκων
            ' που χρησιμοποιούνται
            Dim Members = Infos.Members
            ' True when at least one member of the class carries the IndexPageFilter attribute.
            Dim FilterColumn = (From i In Members Where Not Equals(i.FindAttributeInfo(GetType(IndexPageFilter)), Nothing) Select i)
            Return FilterColumn.Count > 0
        End Get
    End Property

    Private ReadOnly Property Year() As Short
        Get
            ' DirectCast throws if Page is not an IndexPage; this property is read by oIndex_Load
            ' before InitCollection.
            Return DirectCast(Page, IndexPage).Year
        End Get
    End Property

    Public ReadOnly Property Infos() As XPClassInfo
        Get
            ' Returns Nothing when the page is not an IndexPage. Nearly every other member
            ' dereferences this, so the page type is a precondition of the whole control.
            Return If(TypeOf Page Is IndexPage, DirectCast(Page, IndexPage).Infos, Nothing)
        End Get
    End Property

    Private LargeItems As String() = {}
    Private downHitInfo As GridHitInfo = Nothing
    ''' <summary>
    ''' Ορίζει αν το ευρετήριο είναι μεγάλο
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private _IsLargeIndex As System.Nullable(Of Boolean)
    ''' <summary>
    ''' Computed once and cached in the nullable field. It compares the last segment of the class
    ''' full name, for example "Customer" from "NortaVan.Data.PersistentObjects.Customer", against
    ''' LargeItems; with LargeItems as initialised here, the result is False.
    ''' </summary>
    Public ReadOnly Property IsLargeIndex() As Boolean
        Get
            If Equals(_IsLargeIndex, Nothing) Then
                Dim Temp As String() = Infos.FullName.Split(".")
                Dim Name As String = Temp(Temp.Count - 1)
                _IsLargeIndex = If(LargeItems.Contains(Name), True, False)
            End If
            Return _IsLargeIndex
        End Get
    End Property

    ''' <summary>
    ''' Fills in only the captions that are still empty, leaving captions set by a layout or by the
    ''' designer untouched.
    ''' </summary>
    Private Sub InitializeGridCaptions()
        For Each ColView As GridColumn In GridView.Columns
            If ColView.Caption = "" Then
                Try
                    Dim TyInfo As XPMemberInfo = Infos.FindMember(ColView.FieldName)

                    Dim Caption As String = Nothing
                    ' For a dotted path such as "Customer.Name", the first segment is treated as a
                    ' class alias. Its table name is looked up, and the caption becomes the part
                    ' of the Tables resource text before the first ';'.
                    If ColView.FieldName.Contains(".") Then
                        Dim Alias1 = ColView.FieldName.Split(".")(0)

                        Dim TableName As String = NortaVan.Data.Controler.dbHelper.ClassInfos(Alias1).TableName
                        Caption = Tables.ResourceManager.GetString(TableName).Split(";")(0)
                    Else
                        ' A plain field uses the Columns resource keyed by its upper-cased name;
                        ' when no resource exists, Caption stays Nothing and the column keeps its
                        ' empty caption.
                        Caption = Columns.ResourceManager.GetString(ColView.FieldName.ToUpper)
                    End If

                    If Not Equals(Caption, Nothing) Then ColView.Caption = Caption

                Catch ex As Exception

                End Try
            End If
        Next

    End Sub
    ''' <summary>
    ''' Picks an in-cell editor for each grid column from the metadata of its bound member. Columns
    ''' whose field is not a member of the class are skipped.
    ''' </summary>
    Public Sub InitializeColumns()

        For Each ColView As GridColumn In GridView.Columns
            Try
                Dim PI As XPMemberInfo = Infos.FindMember(ColView.FieldName)
                If Equals(PI, Nothing) Then
                    Continue For
                End If


                ' EntityType is matched by name before any attribute check, so it always gets the
                ' image combo editor even if it also carries an oColumnRole.
                If ColView.FieldName = "EntityType" Then
                    ' Τα πεδία που αποτελέσουν την τιμή πρέπει να οριστουν ως μέσα στο γνώρισμα
                    ColView.ColumnEdit = New oRepositoryItemImageComboBoxEdit(PI, False)

                Else
                    ' An explicit oColumnRole attribute decides the editor. Only members without
                    ' one fall through to the enum and Image rules below.
                    Dim Attribute As oColumnRole = PI.FindAttributeInfo(GetType(oColumnRole))

                    If Not Attribute Is Nothing Then

                        Select Case Attribute.Value
                            Case FieldRole.Color
                                Dim ColumnEdit As Object = New RepositoryItemColorEdit
                                ' The colour editor is also registered in the shared
                                ' UIHelper.Repository, whereas the picture editor below is
                                ' attached only to this column.
                                UIHelper.Repository.Items.Add(ColumnEdit)
                                ColView.ColumnEdit = ColumnEdit

                            Case FieldRole.Image, FieldRole.Document
                                Dim i As Object = New RepositoryItemPictureEdit() With {
                                    .Name = ColView.FieldName,
                                    .ShowMenu = False,
                                    .SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom,
                                    .Padding = New Padding(2)}
                                ColView.ColumnEdit = i

                            Case FieldRole.Currency
                                ' Currency columns keep their value and change only the display:
                                ' "c2" formats 1234.5 as a currency amount with two decimals,
                                ' using the current culture.
                                ColView.DisplayFormat.FormatType = FormatType.Numeric
                                ColView.DisplayFormat.FormatString = "c2"


                            Case FieldRole.ImageComboBoxEdit
                                'Το γνώρισμα Attribute για την εισαγωγή της εικόνας πρέπει να περιέχει όλους του τύπους προς επιλογή
                                Dim modeltypes = NortaVan.Data.Controler.dbHelper.ModelTypesCollection(Attribute.Owner)

                            Case FieldRole.CheckComboBoxEdit
                                ColView.ColumnEdit = New oRepositoryItemCheckedComboBoxEdit(PI)

                            Case FieldRole.ComboBoxEdit
                                ColView.ColumnEdit = New oRepositoryItemImageComboBoxEdit(PI, False)

                            Case FieldRole.RelationEditor
                                ColView.ColumnEdit = New oRepositoryItemImageComboBoxEdit(PI, False)

                        End Select

                    Else
                        ' Enum members without a role get a lookup over the rows of
                        ' dbHelper.EnumTable. OID is the stored value and DES is the shown text;
                        ' its OID column is hidden, so users see only the description.
                        If PI.MemberType.IsEnum Then
                            Dim lookup = New RepositoryItemGridLookUpEdit With
                                {
                                    .Name = String.Format("ri_{0}", ColView.FieldName),
                                    .DataSource = NortaVan.Data.Controler.dbHelper.EnumTable(PI.MemberType, False, False, Nothing),
                                    .ValueMember = "OID",
                                    .DisplayMember = "DES",
                                    .UseAdvancedMode = DefaultBoolean.True,
                                    .EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered,
                                    .EditValueChangedDelay = 100
                                }
                            With lookup.View
                                With .Columns
                                    .Add(New GridColumn() With {
                                         .FieldName = "OID",
                                         .Caption = "Κλειδί",
                                         .Visible = False})

                                    .Add(New GridColumn() With {
                                         .FieldName = "DES",
                                         .Caption = "Περιγραφή",
                                         .Visible = True})
                                End With

                            End With
                            ColView.ColumnEdit = lookup
                        Else
                            ' Matches on the full type name string, so only members typed exactly
                            ' as System.Drawing.Image get the image editor.
                            Select Case PI.MemberType.ToString
                                Case GetType(Image).ToString
                                    Dim ColumnEdit As Object = New RepositoryItemImageEdit
                                    UIHelper.Repository.Items.Add(ColumnEdit)
                                    ColView.ColumnEdit = ColumnEdit

                                Case Else
                                    If TypeOf PI Is ReflectionPropertyInfo AndAlso PI.MemberType.IsEnum Then
                                        ColView.ColumnEdit = New oRepositoryItemImageComboBoxEdit(PI, False)
                                    End If
                            End Select

                        End If

                    End If
                End If

            Catch ex As Exception

            End Try

        Next
    End Sub

    ''' <summary>
    ''' Single source of the path used by SaveGridLayout, LoadGridLayout and OnSaveLayoutClick; any
    ''' exception is swallowed and leaves the result as Nothing.
    ''' </summary>
    Public Function LayoutFile() As String
        Dim result As String = Nothing

        Try

            result = String.Format("")

        Catch ex As Exception

        End Try

        Return result
    End Function

    Public Sub SaveGridLayout()
        GridView.SaveLayoutToXml(LayoutFile)
    End Sub

    ''' <summary>
    ''' Returns True only when the layout file exists and restoring it raised no exception; a
    ''' corrupt file is ignored and reported as False.
    ''' </summary>
    Public Function LoadGridLayout() As Boolean
        Dim result As Boolean = False
        If System.IO.File.Exists(LayoutFile()) Then
            Try
                GridView.RestoreLayoutFromXml(LayoutFile)
                result = True
            Catch ex As Exception

            End Try
        End If
        Return result

    End Function

    ''' <summary>
    ''' Φόρτωση υποστηρίζεται ασύγχρονη και σύγχρονη φόρτωση
    ''' </summary>
    ''' <param name="result"></param>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Public Sub CallBackPersons(ByVal result() As ICollection, ByVal ex As Exception)
        If Not SplashScreenManager.Default Is Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible = True Then
            SplashScreenManager.CloseDefaultWaitForm()
        End If
    End Sub

    Private ReadOnly Property x() As XPCollection
        Get
            ' DirectCast throws if the binding source currently holds anything other than an
            ' XPCollection.
            Return DirectCast(XpBindingSource.DataSource, XPCollection)
        End Get
    End Property

    ''' <summary>
    ''' Overlay handle shared between InitCollection, which opens it, and HideOverlay and the error
    ''' path, which close it.
    ''' </summary>
    Dim _handle As IOverlaySplashScreenHandle = Nothing
    Public LastDoubleClickedRow As Object
    Private SourceView As Object
    ''' <summary>
    ''' Αρχικοποίηση της συλλογής των στοιχείων της οθόνης. Αν είναι κλειδωμένα τα υπάρχοντα στοιχεία τότε εμφανίζονται μόνο
    ''' Αυτά
    ''' </summary>
    ''' <param name="Year"></param>
    ''' <remarks></remarks>
    Sub InitCollection(ByVal Year As Int16)
        ' Waiting is True, so the "Case Waiting" branch below is the one taken when the page has
        ' no FixedCriteria.
        Dim Waiting As Boolean = True
        Try
            _handle = SplashScreenManager.ShowOverlayForm(FindForm)
            ' The data source is cleared first, so the load callback can detect that nothing has
            ' been bound since and can bind its result.
            XpBindingSource.DataSource = Nothing

            Dim Filter As CriteriaOperator = Nothing

            Dim BroadCriteria As XPCollection

            'Η προκαθορισμένη συνάρτηση fixedcriteria της οθόνης επιτρέπει ανά οθόνη να δ΄ηλωθει η συνθήκη.
            'Κάτι αλλιώς περνάει μέσα από τη συνάρτηση DefaultCriteria()
            Select Case Equals(DirectCast(Page, IndexPage).FixedCriteria, Nothing)
                ' A page's FixedCriteria takes precedence. Otherwise, a positive year produces the
                ' default year criterion, and a year of 0 or below leaves Filter as Nothing, which
                ' loads every object of the class.
                Case False
                    Filter = DirectCast(Page, IndexPage).FixedCriteria
                Case Waiting
                    Select Case Year > 0
                        Case True
                            Filter = NortaVan.Data.Controler.dbHelper.Filtering.DefaultCriteria(Infos, NortaVan.Data.Controler.dbHelper.Filtering.FieldSource.Year, Year)
                        Case False
                            Filter = Nothing
                    End Select
            End Select


            ' The collection lives in a new unit of work, and MoveRows later recovers that same
            ' session from the data source to commit SORT changes.
            BroadCriteria = New XPCollection(NortaVan.Data.Controler.dbHelper.NewUnitOfWork, Infos.ClassType, Filter)

            ' The load runs asynchronously; the overlay stays up until CallBackLoadRecords runs.
            ' Only exceptions raised while setting up the load reach the Catch below.
            BroadCriteria.LoadAsync(AddressOf CallBackLoadRecords)
        Catch ex As Exception
            SplashScreenManager.CloseOverlayForm(_handle)
            UIHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' On failure, the overlay is hidden and the exception is shown. On success, the first
    ''' collection of the result is bound, but only if no other source was bound while the load was
    ''' running.
    ''' </summary>
    Private Sub CallBackLoadRecords(ByVal result As ICollection(), ByVal ex As Exception)
        If Not ex Is Nothing Then
            HideOverlay()
            UIHelper.ShowMessageBox("Φόρτωση δεδομένων ευρετηρίου", ex)
        Else
            If Equals(XpBindingSource.DataSource, Nothing) Then
                XpBindingSource.DataSource = result(0)
            End If
            HideOverlay()
        End If
    End Sub

    Private Sub HideOverlay()
        If Not Equals(_handle, Nothing) Then
            SplashScreenManager.CloseOverlayForm(_handle)
        End If
    End Sub

    ''' <summary>
    ''' Removes association-list member names from the ';'-separated list. For example,
    ''' "Name;Orders;Code" with association Orders becomes "Name;Code". The first Replace removes
    ''' the name together with its separator, and the second removes a last entry that has no
    ''' trailing ';'.
    ''' </summary>
    Private Function FixDisplayableProperties(ByVal Collection As XPCollection) As String
        Dim Result As String = Collection.DisplayableProperties

        For Each dataMember In Collection.ObjectClassInfo.AssociationListProperties
            Result = Result.Replace(String.Format("{0};", dataMember.Name), "")
            Result = Result.Replace(String.Format("{0}", dataMember.Name), "")
        Next

        Return Result
    End Function

    ''' <summary>
    ''' Ελέγχει το ευρετήριο που εμφανίζεται μήπως περιέχει εντολή OR.
    ''' Τα πεδία OR εκκινούνται από το ! και συμμετέχουν στην αναζήτηση
    ''' </summary>
    ''' <param name="Properties"></param>
    ''' <returns></returns>
    Private Function FixColumns(ByVal Properties As String) As String
        ' Builds a ';'-terminated list of column paths. Each plain entry is kept if it is
        ' persistent and has a Columns caption resource, or if it is non-persistent but has a
        ' PersistentAlias. An entry ending in '!' becomes its DESCRIPTION path, so "Customer!"
        ' becomes "Customer.DESCRIPTION;". An entry with '!' anywhere else is dropped.
        Dim Result As String = ""
        Dim Temp As String() = Properties.Split(";")

        For Each Item As String In Temp
            If Not Item.Contains("!") Then
                Dim Desc As XPMemberInfo = Infos.FindMember(Item)
                If Desc.IsPersistent Then
                    Dim Caption As String = Columns.ResourceManager.GetString(Item.ToUpper)
                    If Not Equals(Caption, Nothing) Then
                        Result += String.Format("{0};", Item)
                    End If
                ElseIf Not Desc.FindAttributeInfo("PersistentAliasAttribute") Is Nothing Then
                    Result += String.Format("{0};", Item)
                End If
            Else
                If Equals(Item.IndexOf("!"), Item.Length - 1) Then
                    Dim Temp2 As String = Item.Replace("!", ".DESCRIPTION")
                    Result += String.Format("{0};", Temp2)
                End If
            End If

        Next
        Return Result
    End Function
    ''' <summary>
    ''' Προσθέτει στο μενού του πίνακα τις δυνατότητες επιλογής πρότυπων
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView_ShowGridMenu(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles GridView.PopupMenuShowing
        ' On a column header, the default menu is replaced by one holding only the Save item.
        ' Right-clicking a row cell keeps the standard behaviour, because that branch sets
        ' nothing.
        If Equals(e.MenuType, GridMenuType.Column) AndAlso Equals(e.HitInfo.HitTest, GridHitTest.Column) Then
            Dim menu As GridViewMenu = New GridViewMenu(DirectCast(sender, GridView))
            Dim saveItem As DXMenuItem = New DXMenuItem("Αποθήκευση", New EventHandler(AddressOf OnSaveLayoutClick)) With {.Tag = sender.Tag}
            menu.Items.Add(saveItem)

            e.Menu = menu
        ElseIf Equals(e.MenuType, GridMenuType.Row) AndAlso Equals(e.HitInfo.HitTest, GridHitTest.RowCell) Then

        End If
    End Sub

    ''' <summary>
    ''' Δίνει τη δυνατότητα αποθήκευσης της μορφής του αρχείου
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnSaveLayoutClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Unlike SaveGridLayout, this saves with OptionsLayoutBase.FullLayout, so the whole grid
        ' layout is written rather than the default subset.
        GridView.SaveLayoutToXml(LayoutFile, OptionsLayoutBase.FullLayout)
    End Sub

    Public ReadOnly Property Datasource() As Object
        Get
            Return XpBindingSource.DataSource
        End Get
    End Property
    Public Property Page() As BaseContentContainer
        Get
            Return _Page
        End Get
        Set(ByVal value As BaseContentContainer)
            _Page = value
        End Set
    End Property


    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' 256 is the Windows WM_KEYDOWN message. Returning True marks the key as handled, so child
        ' controls never receive it.
        If m.Msg = 256 Then
            Dim keyCode As Keys = CType(CInt(m.WParam), Keys)
            If keyCode = Keys.N And My.Computer.Keyboard.CtrlKeyDown Then
                ' Ctrl+N is sent to the currently active container, not to this control's Page;
                ' that container must be an IndexPage or the cast throws.
                DirectCast(UIHelper.View.ActiveContentContainer, IndexPage).OnAddButtonClick()
                Return True
            End If
            ' Ctrl+R is consumed here without any further action.
            If keyCode = Keys.R And My.Computer.Keyboard.CtrlKeyDown Then   'Refresh
                Return True
            End If
            ' Enter opens the record editor for the focused row, with RefreshValue as the callback
            ' to run afterwards. The key is then still passed on to the base implementation.
            If keyCode = Keys.Enter Then
                If Equals(GridView.GetFocusedRow, Nothing) = False Then
                    UIHelper.RecordEditors.ShowEditor(Page, DirectCast(GridView.GetFocusedRow, XPCustomObject), New EditorPage.DoAfter(AddressOf RefreshValue), Nothing, True, False)
                End If
            End If
        End If
        Return MyBase.ProcessKeyPreview(m)
    End Function
    ''' <summary>
    ''' Runs after the editor closes and brings this index's page back to the front; the row
    ''' argument is not used.
    ''' </summary>
    Public Sub RefreshValue(ByRef Row As Object)
        UIHelper.View.ActivateContainer(Page)

    End Sub

    Public Sub oIndex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Data is loaded once, when the control first loads, filtered by the page's year; setting
        ' LoadData to False skips it.
        If LoadData Then InitCollection(Year)
    End Sub


#Region "Ταξινόμηση μέσω drag/drop"
    ''' <summary>
    ''' Xεχωριστή λειτουργία της οθόνης που δεν έχει property αλλά ...ίδιον
    ''' για την υλοποίηση του drag/drop
    ''' </summary>
    Private Sub GridControl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Any earlier hit is cleared, and a new one is stored only for a plain left click on a
        ' data or group row. Any modifier key, such as Ctrl or Shift for multi-select, cancels
        ' drag tracking.
        Dim view As GridView = GridControl.GetViewAt(New Point(e.X, e.Y))
        Me.downHitInfo = Nothing
        Dim hi As GridHitInfo = view.CalcHitInfo(New Point(e.X, e.Y))

        If Control.ModifierKeys <> CInt(Keys.None) Then
            Return
        End If

        If e.Button = MouseButtons.Left Then
            If view.IsDataRow(hi.RowHandle) _
                    Or view.IsGroupRow(hi.RowHandle) Then
                downHitInfo = hi
            End If
        End If
    End Sub

    ''' <summary>
    ''' The drag starts on the first left-button move after a valid MouseDown on a data row. The
    ''' payload is a List(Of XPCustomObject) holding every selected row, which DragOver and DragDrop
    ''' read back by that exact type.
    ''' </summary>
    Private Sub GridControl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If downHitInfo Is Nothing Then Return
        If e.Button <> MouseButtons.Left Then Return
        Dim view As GridView = GridControl.GetViewAt(New Point(e.X, e.Y))

        Dim dragRect As Rectangle = New Rectangle(New Point(Me.downHitInfo.HitPoint.X _
            - SystemInformation.DragSize.Width \ 2, Me.downHitInfo.HitPoint.Y - _
            SystemInformation.DragSize.Height \ 2), SystemInformation.DragSize)

        If downHitInfo.InRow Then
            If view.IsDataRow(Me.downHitInfo.RowHandle) Then

                Dim itemRows As New List(Of XPCustomObject)
                Dim selectedRows = view.GetSelectedRows

                For Each rowHandle In selectedRows
                    itemRows.Add(view.GetRow(rowHandle))
                Next

                GridControl.DoDragDrop(itemRows, DragDropEffects.Copy)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Classifies the drop target using the first dragged row. An empty row area, hovering over one
    ''' of the dragged rows themselves, and hovering over a row with SORT 0 are told apart from a
    ''' drop onto an already-sorted row. Null or empty payloads, and other hit areas, give None.
    ''' </summary>
    Private Function DragDropStatus(ByVal hi As GridHitInfo, ByVal Rows As List(Of XPCustomObject)) As DragDropStatus
        Dim result As DragDropStatus = NortaVan.UI.BaseObjects.DragDropStatus.None
        Dim view As GridView = hi.View

        If Rows IsNot Nothing AndAlso Not Rows.Count = 0 Then
            Dim DraggingRow As XPCustomObject = Rows(0)       ' == στην ουσία ονομάζουμε DraggingRow την πρώτη γραμμή

            Select Case hi.HitTest
                Case GridHitTest.EmptyRow
                    result = NortaVan.UI.BaseObjects.DragDropStatus.RowToEmptyRow

                Case GridHitTest.Row, GridHitTest.RowCell, GridHitTest.RowEdge, GridHitTest.RowIndicator
                    ' The hovered row is cast to Auxiliary, so only grids bound to Auxiliary
                    ' objects can use this check.
                    Dim HoverRow As Auxiliary = view.GetRow(hi.RowHandle)

                    If DraggingRow.Equals(HoverRow) Then
                        result = NortaVan.UI.BaseObjects.DragDropStatus.RowToSameRow
                    ElseIf HoverRow.SORT = 0 Then
                        result = NortaVan.UI.BaseObjects.DragDropStatus.RowToUnsortedRow
                    Else
                        result = NortaVan.UI.BaseObjects.DragDropStatus.RowToSortedRow
                    End If
            End Select
        End If

        Return result
    End Function

    Private Sub GridControl_DragOver(ByVal sender As Object, ByVal e As DragEventArgs)
        Dim controlPoint As Point = Me.GridControl.PointToClient(New Point(e.X, e.Y))
        Dim view As GridView = Me.GridControl.GetViewAt(controlPoint)
        Dim hi As GridHitInfo = view.CalcHitInfo(controlPoint)

        ' GetData returns Nothing for foreign drag data, which DragDropStatus maps to None.
        Dim Rows As List(Of XPCustomObject) = e.Data.GetData(GetType(List(Of XPCustomObject)))
        ' Only RowToSortedRow allows a drop, shown with the Copy effect. Every other status blocks
        ' it, so rows can be placed only relative to rows that already have a position.
        Select Case DragDropStatus(hi, Rows)
            Case NortaVan.UI.BaseObjects.DragDropStatus.None
                e.Effect = DragDropEffects.None
            Case NortaVan.UI.BaseObjects.DragDropStatus.RowToEmptyRow
                e.Effect = DragDropEffects.None
            Case NortaVan.UI.BaseObjects.DragDropStatus.RowToSortedRow
                e.Effect = DragDropEffects.Copy
            Case NortaVan.UI.BaseObjects.DragDropStatus.RowToUnsortedRow
                e.Effect = DragDropEffects.None
            Case Else
                e.Effect = DragDropEffects.None
        End Select
    End Sub


    Private Sub GridControl_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
        Dim controlPoint As Point = Me.GridControl.PointToClient(New Point(e.X, e.Y))
        Dim view As GridView = Me.GridControl.GetViewAt(controlPoint)
        Dim hi As GridHitInfo = view.CalcHitInfo(controlPoint)
        Dim Rows As List(Of XPCustomObject) = e.Data.GetData(GetType(List(Of XPCustomObject)))
        Dim LastRow As XPCustomObject = view.GetRow(hi.RowHandle)

        Dim Status As DragDropStatus = DragDropStatus(hi, Rows)

        ' Αν υπάρχει η επιλογή αντιγραφής τότε δημιουργείται αντίγραφο της μητρικής γραμμής και
        ' εμφανίζεται στο ευρετήριο
        If e.Effect = DragDropEffects.Copy Then

            Try
                FindForm.Cursor = Cursors.WaitCursor

                Select Case Status
                    Case NortaVan.UI.BaseObjects.DragDropStatus.RowToSortedRow
                        MoveRows(hi, Rows)
                        ' The grid is refreshed after the commit so that the rows appear in their
                        ' new SORT order.
                        GridView.RefreshData() ' Ανανέωσεις γραμμών μετά από εχαναγραφή στην έξτρα συλλογή
                End Select
            Catch ex As Exception
                UIHelper.ShowMessageBox("Υπολογισμός διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                ' The wait cursor is restored in Finally, so that an exception in MoveRows cannot
                ' leave the form showing it.
                FindForm.Cursor = Cursors.Default
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Renumbers SORT in this order: sorted rows up to and including the drop row, then the dragged
    ''' rows, then every other row after the drop point. For example, take A..E with SORT 1..5 and
    ''' drop D onto B: handles 0..1 give A and B, the dragged row is D, and the remaining rows are C
    ''' and E. The result is A=1, B=2, D=3, C=4, E=5.
    ''' </summary>
    Private Sub MoveRows(ByVal Hi As GridHitInfo, ByVal rows As List(Of XPCustomObject))
        'πρβ. Devexpress example "How to implement RowDrop for XtraGrid"
        Dim uow As oUnitOfWork = DirectCast(DirectCast(XpBindingSource.DataSource, XPCollection).Session, oUnitOfWork)
        Dim draggingRow As Auxiliary = Hi.View.GetRow(Hi.RowHandle)
        Dim SortedRowsBeforePoint As New List(Of Auxiliary)
        ' Στη ολοκληρωμένη λίστα αυτή θα πάρουν μέρος τα ταξινομημένα στοιχεία κάντω από το σημείο the point
        Dim SortedRowsAfterThePaste As New List(Of Auxiliary)
        ' Στη λίστα αυτή περιέχονται όλα τα τα αντικείμενα που δεν έχουν επιλεγεί
        Dim UnFocusedRows As New List(Of Auxiliary)

        Dim NextRow As Auxiliary


        ' Αναζήτηση ταξινομημένων  στοιχείων πριν το σημείο επικόλλησης
        For i = 0 To Hi.RowHandle
            Dim RowIndex As Integer = Hi.View.GetDataSourceRowIndex(i)
            NextRow = Hi.View.GetRow(i)
            ' Rows above the drop point with SORT 0 are left out, so they are not renumbered.
            ' Dragged rows are excluded here and in the loop below, which keeps every object in
            ' the final list exactly once.
            If rows.Contains(NextRow) = False AndAlso NextRow.SORT > 0 Then
                SortedRowsBeforePoint.Add(NextRow)
            End If
        Next

        ' Οι γραμμές μετά το σημείο επικόλλησης που δεν έχουν επιλεγεί ανακτώνται στην συλλογή
        For i = Hi.RowHandle + 1 To Hi.View.RowCount - 1
            NextRow = Hi.View.GetRow(i)
            If rows.Contains(NextRow) = False Then
                UnFocusedRows.Add(NextRow)
            End If

        Next
        For Each i As Auxiliary In SortedRowsBeforePoint
            SortedRowsAfterThePaste.Add(i)
        Next
        For Each DraggedRow As Auxiliary In rows
            SortedRowsAfterThePaste.Add(DraggedRow)
        Next
        For Each i As Auxiliary In UnFocusedRows
            SortedRowsAfterThePaste.Add(i)
        Next

        ' Προσδιορισμός της σειράς ταξινόμησης
        For Each o As Auxiliary In SortedRowsAfterThePaste
            ' Each object is fetched again through the collection's own unit of work by class and
            ' key, so the SORT change is tracked by the session that is committed below.
            Dim row As Auxiliary = DirectCast(uow.GetObjectByKey(o.ClassInfo, o.OID), Auxiliary)
            ' The new SORT is the 1-based position in the combined list.
            row.SORT = SortedRowsAfterThePaste.IndexOf(o) + 1
        Next

        ' Νέα ταξινόμηση

        uow.CommitChanges()
        uow = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Detaches only the DoubleClick handler; the RowCellClick and drag handlers stay attached.
    ''' </summary>
    Public Sub RemoveEvents()

        RemoveHandler GridView.DoubleClick, AddressOf DirectCast(Page, IndexPage).IndexGrid_DoubleClick

    End Sub


#Region "Grid designer"
    ''' <summary>
    ''' Gives every grid view a layout file name before DevX.Grid.Initialize. The top view uses
    ''' "idx_{Type}.xml"; a first-level detail uses master and detail type names, so Order with Line
    ''' becomes "idx_Order_Line.xml". Deeper levels leave the name as Nothing. The data sources must
    ''' be XPBindingSource or the cast throws.
    ''' </summary>
    Private Sub GridControl_ViewRegistered(sender As Object, e As ViewOperationEventArgs) Handles GridControl.ViewRegistered
        Dim FileName As String = Nothing
        Select Case e.View.DetailLevel
            Case 0
                Dim Name1 As String = DirectCast(e.View.DataSource, XPBindingSource).ObjectType.Name
                FileName = String.Format("idx_{0}.xml", Name1)
            Case 1
                Dim MasterName As String = DirectCast(e.View.ParentView.DataSource, XPBindingSource).ObjectType.Name
                Dim DetailName As String = DirectCast(e.View.DataSource, XPBindingSource).ObjectType.Name
                FileName = String.Format("idx_{0}_{1}.xml", MasterName, DetailName)
        End Select

        e.View.Tag = FileName
        DevX.Grid.Initialize(e.View, "")
    End Sub

#End Region


End Class

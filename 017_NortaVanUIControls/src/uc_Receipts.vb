Option Explicit On

Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.Xpo
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
''' <summary>
''' Receipt editor. It finds a customer's pending receipt by code and shows its incomings in a
''' banded grid, with one checkbox column per shown cleaning or repair service. It also
''' quick-creates numbered carpets and changes their categories.
''' </summary>
<UserControlType(UserControlRole.Editor, GetType(Data.PersistentObjects.Model.Receipt))>
Public Class uc_Receipts

    Private ReadOnly Property IncomingsGrid As DevExpress.XtraGrid.GridControl
        Get
            ' The grid is found by the control name "Incomings" on each access. Incomings below
            ' casts it and reads MainView, which is the BandedView after InitGrid.
            Return Me.LayoutControl.GetControlByName("Incomings")
        End Get
    End Property
    Private ReadOnly Property Incomings As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return CType(Me.LayoutControl.GetControlByName("Incomings"), DevExpress.XtraGrid.GridControl).MainView
        End Get
    End Property
    Private _Receipts As XPQuery(Of Data.PersistentObjects.Model.Receipt)

    Public Sub New()
        MyBase.New(NortaVan.Data.Controler.dbHelper.ClassInfos("Receipt"), Nothing, False)

        ' Καθαρισμός Συσκευής
        ' ----------------------------------------------------------------
        ' Τοποθετούμε εδώ κώδικα αρχικοποίησης πού χρειάζεται προσοχή
        ' για να μην επαναλαμβάνεται κάθε φορά που δημιουργείται
        ' ένα καινούριο αντικείμενο τέτοιου τύπου. Για παράδειγμα αυτό
        ' μπορεί να είναι κώδικας που συνδεέει πολλα δεδομένα στο 
        ' αντικείμενο αυτό
        ' ----------------------------------------------------------------

        ' Αυτή η κλήση απαιτείται από το σύστημα σχεδιαστή.
        InitializeComponent()

        ' Προσθέστε τον κώδικα εκκίνησης μετά την κλήση InitializeComponent().
        If Not UiHelper.isInDesignMode Then
            ' The grid and quick entry both query the database, so they are set up only at run
            ' time.
            InitGrid()
            QuickEntry.Initialize()
        End If
        ' This handler creates the numbered carpets when the pieces count is confirmed. It is
        ' attached outside the design-mode test.
        AddHandler QuickEntry.dx_spe_Pieces.Validated, AddressOf dx_spe_Pieces_Validated

    End Sub

    Private Sub DateField_Validated(sender As Object, e As EventArgs)
        ' Keeps the quick-entry year, which prefixes every carpet number, in step with the receipt
        ' date. Without a valid date the current year is used. The receipt is then saved as for
        ' any bound field.
        If IsDate(DateField.EditValue) Then
            QuickEntry.sx_spn_Year.EditValue = CDate(DateField.EditValue).Year
        Else
            QuickEntry.sx_spn_Year.EditValue = Today.Year
        End If
        BoundField_Validated(sender, e)
    End Sub
    ''' <summary>
    ''' Saves the receipt whenever a bound field is left with pending changes in the uow. With no
    ''' data source or nothing to save, it does nothing.
    ''' </summary>
    Private Sub BoundField_Validated(sender As Object, e As EventArgs)

        ' Εγγραφή Διοχέτευσης
        ' ---------------------------------------------------------------------------
        ' Το συγκεκριμένο χειριστήριο εφόσον υποστηρίζει ένα είδος εγγραφών (Receipt)
        ' είναι λογικό να φορτώνει πεδία αλλά και ένα grid με στοιχεία (Carpets). Για
        ' να μπορέσω να διαχειριστώ το grid θα πρέπει σε κάποία φάση να αποθηκεύσει
        ' αυτή την έγγραφή και τις αλλαγές της. Στην υλοποίησή μου αφήνω να επέρχονται
        ' αλλαγές στο πεδίo DATE ή στο πεδίο NUMBER και όταν ο χείριστής περάσει σε
        ' κάποιο άλλο πεδίο (με την μέθοδο Validated) αποθηκεύω την έγγραφή και τα 
        ' αντίστοιχα αποθηκεύονται και απο το grid.
        ' ---------------------------------------------------------------------------
        If Not Equals(Me.Datasource, Nothing) AndAlso Me.uow.GetObjectsToSave.Count > 0 Then
            Try
                SaveRecord()
            Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
                ' Η εγγραφή ειναι συγχρονισμένη
                UiHelper.ShowMessageBox("Ελεγχοι εγγραφών",
                                            "Η εγγραφή έχει τροποποιηθεί από άλλον χειριστή",
                                            MessageBoxButtons.OK, MessageBoxIcon.None)
                ' After a locking conflict the current record is reloaded from the database, so
                ' the values on screen become the ones saved by the other user.
                CType(Me.BindingContext(Me.Datasource).Current, XPCustomObject).Reload()
            Catch ex As Exception
                ' Any other error goes to UiHelper.SendError, and the pending changes stay in the
                ' uow.
                UiHelper.SendError("Ελεγχοι εγγραφών", ex)
            End Try
            ' -------------------------------------------------------------------------
            '   Σημείωση : Μην γίνεται εδώ CommitChanges του uow. Μερικές φορές οι
            '   έγγραφες σε ένα grid δεν αποθηκεύονται αφού κλείσει το χειριστήριο.
            '   Για αυτό σε αυτές τις περιπτώσεις είναι καλλύτερα να γίνεται
            '   αποθήκευση στα αντίστοιχα Validated των πεδίων. 
            '   Με αυτό τον τρόπο δεν χρειάζονται διπλές αποθηκεύσεις
            ' -------------------------------------------------------------------------
        End If
    End Sub
    ''' <summary>
    ''' These editors are found by name among the layout control's child controls on each access. An
    ''' unknown name gives Nothing.
    ''' </summary>
    Private ReadOnly Property DocumentField As oGridLookupEdit
        Get
            Return Me.LayoutControl.Controls("Invoices_TYPE")
        End Get
    End Property
    Private ReadOnly Property SerieField As oGridLookupEdit
        Get
            Return Me.LayoutControl.Controls("Invoices_SERIE")
        End Get
    End Property
    Private ReadOnly Property DateField As DevExpress.XtraEditors.DateEdit
        Get
            Return Me.LayoutControl.Controls("Invoices_PUBLISHED")
        End Get
    End Property
    Private ReadOnly Property NumberField As oTextEdit
        Get
            Return Me.LayoutControl.Controls("Receipts_NUMBER")
        End Get
    End Property
    Private ReadOnly Property AdvanceField As oTextEdit
        Get
            Return Me.LayoutControl.Controls("Receipts_ADVANCE")
        End Get
    End Property
    Private ReadOnly Property RemarksField As oMemoEdit
        Get
            Return Me.LayoutControl.Controls("Receipts_Remarks")
        End Get
    End Property
    Private ReadOnly Property Receipts As XPQuery(Of Data.PersistentObjects.Model.Receipt)
        Get
            If _Receipts Is Nothing Then
                ' The query is created once, on its own new unit of work rather than the editor's
                ' uow. It is reused for every later search.
                _Receipts = New XPQuery(Of Data.PersistentObjects.Model.Receipt)(dbHelper.NewUnitOfWork)
            End If
            Return _Receipts
        End Get
    End Property

    Private Sub QuickFind_Validated(sender As Object, e As EventArgs)

        ' Αναζήτηση παραστατικού εισόδου σε εκκρεμότητα
        ' ------------------------------------------------------------------------
        ' Σε περίπτωση που ο χειριστής έχει αφήσει πολλά παραστατικά σε εκκρεμότητα
        ' (αποθήκευση και όχι υποβολή ή οριστικοποίηση) μπορεί στη παρακάτω μέθοδο 
        ' να τα ανασύρει.
        ' Για να αναζητήσει πρέπει
        '   1) Να έχει συμπληρώσει στο πεδίο BARCODE (ή να εφαρμόσει μεθόδο για να
        '      ανασύρει όλα τα παραστατικά σε εκκρεμότητα, να διαμορφώσει το  GRID) τον
        '      αντίστοιχο αριθμό ή τμήμα του 
        '   2) Να έχει εντοπίσει το παραστατικό που επιθυμεί και να επιλέξει να
        '      εντοπισθεί, να ανασυρθεί στην αντίστοιχη οθόνη
        ' Στο συγκεκριμένο χειριστήριο ο παραστατικός αριθμός από τον πελάτη είναι
        ' στο πεδίο {uc_Documents.Invoices_CUSTOMER} και ο αντίστοιχος πελάτης
        ' στο {uc_Documents.dx_ste_CustomerCode}
        '
        ' ------------------------------------------------------------------------
        ' Σε αυτή μέθοδο διαχειρίζομαστε την αναζήτηση από τα πεδίο :
        '   {uc_Documents.dx_ste_CustomerCode}
        '   {uc_Documents.dx_ste_SerieNumer}
        ' ------------------------------------------------------------------------
        Dim sfv As New With {.fvs = CType(sender, DevExpress.XtraEditors.TextEdit)}
        ' ------------------------------------------------------------------------
        ' Δεν προχωρω μέχρι να έχει οριστεί κωδικός αριθμός 
        ' ------------------------------------------------------------------------
        If Equals(sfv.fvs.EditValue, Nothing) OrElse sfv.fvs.EditValue = "" Then Exit Sub


        ' This local list shadows the Receipts property, so the query below names the property as
        ' Me.Receipts.
        Dim Receipts As List(Of Receipt)
        Select Case sfv.fvs.Name
            Case "dx_te_SerieNumber"
            Case "dx_te_CustomerCode"
                ' Pending receipts are those of the customer whose Counter equals the typed code
                ' and that have no incomings yet, newest PUBLISHED first. A code that is not a
                ' number makes CInt throw an InvalidCastException out of this handler.
                Receipts = (From r In Me.Receipts
                               Where (r.ACCEPTER.Counter = CInt(sfv.fvs.EditValue) _
                                AndAlso r.Incomings.Count = 0) _
                                    Select r _
                                     Order By r.PUBLISHED Descending).ToList()
                ' Only exactly one match loads a receipt. With none a message is shown, and with
                ' two or more the screen is left as it is.
                Select Case Receipts.Count
                Case 0
                    ' -------------------------------------------------------------------------------
                    ' Οταν δεν βρεθεί να σταλεί μήνυμα 
                    '   Note : Με επανάληψη θα γίνει λάθος η αναζήτηση 
                    '          Οταν θέλω να βρω ε'ναν πελάτη πληκτρολογώ και 
                    '          τον πρώτο αριθμό των αποτελεσμάτσν του 
                    ' -------------------------------------------------------------------------------
                    UiHelper.ShowMessageBox("Αναζήτηση παραστατικού",
                                                "Δεν βρέθηκε παραστατικό σε εκκρεμότητα ",
                                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Case 1
                    ' -------------------------------------------------------------------------------
                    ' Βρέθηκε ένα μοναδικό αποτέλεσμα . Ανασύρεται στην έγγρααφή
                    ' -------------------------------------------------------------------------------
                    RemoveDatabindings()
                    AssignDataSource(Receipts(0), Nothing)
                End Select
        End Select
    End Sub

    Protected Friend WithEvents BandedView As BandedGridView
    Private WithEvents CheckedColumn As RepositoryItemCheckEdit
    Private Sub CleaningColumn_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Const defChecked As Boolean = True
        Dim cEdit As DevExpress.XtraEditors.CheckEdit = sender
        ' Only a change made in the focused in-place editor alters tasks. Value changes made while
        ' the grid fills the cell are ignored.
        If cEdit.Focused Then
            Dim Currentrow = BandedView.GetFocusedRow
            Dim cEditRow As Data.PersistentObjects.Model.Incoming = Currentrow
            '
            ' Αλλαγή γραμμής επέρχεται , όταν τελέι σε αυτή το focus.
            ' Αν υπάρχουν αλλαγές στο αντίστοιχο τρέχων αντικείμενο (σελίδα) τότε
            ' εγγράφονται σε αυτό
            ' Το είδος (Carpet) που αντιστοιχεί στην τρέχουσα γραμμή μεταφέρεται στο 
            ' νέο αντικείμενο τρέχουσας σελίδας.
            '
            ' Το είδος που επιλέχθηκε αφαιρέιται από
            ' την αντίστοιχη συλλογή παραστατικού εισοδου (Incoming.Tasks)
            '
            Dim cEditSet As Boolean = cEdit.Checked
            Select Case cEditSet
                ' Unticking any cleaning column deletes every Curtains-type task of the carpet,
                ' not only the one for this column. The loop runs over a copy made by ToList, so
                ' the deletes do not disturb it.
                Case False
                    Try
                        FindForm.Cursor = Cursors.WaitCursor
                        ' ----------------------------------------------------
                        ' Κόβω την κύρια εργασία που μού αντιστοιχεί στο είδος
                        ' ----------------------------------------------------
                        Dim CarpetDetails As List(Of Task) = (From t As Task In cEditRow.Carpet.CarpetDetails _
                                    Where t.Service.ServiceType = ServiceTypes.Curtains _
                                        Select t).ToList
                        ' -----------------------------------------
                        ' Αφαιρω και τα Tasks (ενδέχετε δεύτερο 
                        ' π.χ. επισκευή)
                        ' -----------------------------------------
                        Dim i As Integer = CarpetDetails.Count - 1
                        While i >= 0
                            CarpetDetails(i).Delete()
                            i -= 1
                        End While
                        ' ----------------------------------------------

                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Επιλογή εργασίας",
                                            ex.Message,
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        FindForm.Cursor = Cursors.Default
                    End Try

                Case defChecked
                    Try
                        FindForm.Cursor = Cursors.WaitCursor
                        ' ------------------------------------------------------
                        ' Περνω την κύρια εργασία που μού αντιστοιχεί στο είδος 
                        ' ------------------------------------------------------
                        Dim Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = CType(cEdit.Tag, RepositoryItemCheckEdit).Tag
                        ' The editor's Tag holds its repository item. That item's Tag is the grid
                        ' column set in InitGrid, and the column's Tag is the Service of that
                        ' column.
                        Dim Service As Service = Column.Tag
                        ' ------------------------------------------------------
                        ' Περνάμε κωδικό εργασίας από το column (Το column είναι
                        '  estConditiono=τρέχων γραμμή)
                        ' ------------------------------------------------------
                        If Service.ServiceType = ServiceTypes.Curtains Then
                            ' Cleaning columns act as one choice per carpet. With no Curtains
                            ' task, a new one is added and priced through
                            ' CarpetInfos.CalculateTask. With any, all of them are deleted and a
                            ' single task for the ticked service is added.
                            Dim tk As List(Of Task) = (From t As Task In cEditRow.Carpet.CarpetDetails _
                                                        Where t.Service.ServiceType = ServiceTypes.Curtains _
                                                            Select t).ToList
                            Select Case tk.Count
                                Case 0
                                    ' -------------------------------------------------------
                                    ' Προς το παρόν επιτρέπω την  πολλαπλές  εγγραφές εργασιών
                                    ' -------------------------------------------------------
                                    Dim tsk As New Task(cEditRow.Session, cEditRow.Carpet, CType(cEditRow.Session, NestedUnitOfWork).GetNestedObject(Column.Tag))
                                    ' The Service was loaded by the unit of work that built the
                                    ' columns. GetNestedObject gives its copy in the row's nested
                                    ' session, which the task needs because XPO does not mix
                                    ' objects of different sessions.
                                    cEditRow.Carpet.CarpetDetails.Add(tsk)

                                    ' ---------------------------------------------
                                    Dim cel As New CarpetInfos(cEditRow.Carpet)
                                    cel.CalculateTask(tsk, False, Nothing, False)
                                    '-----------------------------------------------
                                    cel = Nothing
                                Case Else
                                    ' -------------------------------------------------------------
                                    ' Αφαιρω τα extra και περνάω μόνον ενα tsk στο CarpetDetails
                                    ' -------------------------------------------------------------
                                    Dim i As Integer = tk.Count - 1
                                    While i >= 0
                                        tk(i).Delete()
                                        i -= 1
                                    End While
                                    ' --------------------------------------------------------
                                    cEditRow.Carpet.CarpetDetails.Add(New Task(cEditRow.Session, cEditRow.Carpet, CType(cEditRow.Session, NestedUnitOfWork).GetNestedObject(Column.Tag)))
                            End Select
                            ' Refreshing the row re-reads every unbound check cell, so the other
                            ' cleaning boxes clear once their tasks are deleted.
                            BandedView.RefreshRow(BandedView.FocusedRowHandle)
                        End If
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Επιλογή εργασίας",
                                            ex.Message,
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        FindForm.Cursor = Cursors.Default
                    End Try

                Case Else

            End Select
        End If
    End Sub
    Private Sub ServiceColumn_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Const defChecked As Boolean = True
        Const msgAuthor As String = "Επιλογή εργασίας"
        Dim cEdit As DevExpress.XtraEditors.CheckEdit = sender
        ' Only a change made in the focused in-place editor alters tasks. Value changes made while
        ' the grid fills the cell are ignored.
        If cEdit.Focused Then
            Dim Currentrow = BandedView.GetFocusedRow
            Dim cEditRow As Data.PersistentObjects.Model.Incoming = Currentrow
            '
            ' Αλλαγή γραμμής επέρχεται , όταν τελέι σε αυτή το focus.
            ' Αν υπάρχουν αλλαγές στο αντίστοιχο τρέχων αντικείμενο (σελίδα) τότε
            ' εγγράφονται σε αυτό
            ' Το είδος (Carpet) που αντιστοιχεί στην τρέχουσα γραμμή μεταφέρεται στο 
            ' νέο αντικείμενο τρέχουσας σελίδας.
            '
            ' Το είδος που επιλέχθηκε αφαιρέιται από
            ' την αντίστοιχη συλλογή παραστατικού εισοδου (Incoming.Tasks)
            '
            Dim sfv As New With {.fvt = CType(CType(cEdit.Tag, RepositoryItemCheckEdit).Tag, BandedGridColumn)}

            Dim cEditSet As Boolean = cEdit.Checked

            Select Case cEditSet
                Case False

                    Try
                        FindForm.Cursor = Cursors.WaitCursor
                        ' ------------------------------------------------------
                        ' Περνω την κύρια εργασία που μού αντιστοιχεί στο είδος
                        ' ------------------------------------------------------
                        Dim t As Task = (From tsk As Task In cEditRow.Carpet.CarpetDetails _
                                     Where tsk.Service.OID = CType(sfv.fvt.Tag.OID, Guid) _
                                         Select tsk).FirstOrDefault
                        ' If the carpet has no task for this service, t is Nothing and Delete
                        ' throws. The Catch then shows the message and drops the pending changes.
                        t.Delete()
                        BandedView.RefreshRow(BandedView.FocusedRowHandle)
                    Catch ex As Exception
                        UiHelper.ShowMessageBox(msgAuthor,
                                              ex.Message,
                                              MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' DropChanges discards every pending change in the editor's uow, not only
                        ' this tick.
                        uow.DropChanges()
                    Finally
                        FindForm.Cursor = Cursors.Default
                    End Try
                Case defChecked
                    Try
                        FindForm.Cursor = Cursors.WaitCursor
                        ' Ticking adds a task without looking for an existing one for this
                        ' service. GetTask shows a tick only while exactly one exists.
                        cEditRow.Carpet.CarpetDetails.Add(New Task(cEditRow.Session, cEditRow.Carpet, CType(cEditRow.Session, NestedUnitOfWork).GetNestedObject(CType(sfv.fvt, BandedGridColumn).Tag)))
                        BandedView.RefreshRow(BandedView.FocusedRowHandle)
                    Catch ex As Exception
                        UiHelper.ShowMessageBox(msgAuthor,
                                              ex.Message,
                                              MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' DropChanges discards every pending change in the editor's uow, not only
                        ' this tick.
                        uow.DropChanges()
                    Finally
                        FindForm.Cursor = Cursors.Default
                    End Try
                Case Else
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Builds the banded view in code. It starts with a fixed item band, then one checkbox column
    ''' per Curtains service and per Repair_A or Repair_B service with ShowInLine set, ordered by
    ''' SORT. The agreements and remarks bands follow.
    ''' </summary>
    Private Sub InitGrid()
        ' ------------------------------------------------------
        ' Αρχικοποίηση με κώδικα του View
        ' ------------------------------------------------------
        BandedView = New BandedGridView()

        '------------------------------------------------------------------------------------------------------------------------------------
        ' Θέλω ανα γραμμή να περνάω τα δεδομένα στα πεδία που αντιστοιχούν στα Services.
        ' Αυτά είναι από το τέλος (μετά από το Counter) και πρίν το Remark του VIEW που το πιάνω στο parentView και λόγω του ότι
        ' είναι το TEXT είδος υπεύθυνο για τον προσδιορισμό του κομματιού "Είδος" επίσης τον δημιουργώ σε αυτή την ρουτίνα επειδή
        ' το πρώτο του κομμάτι περιέχεδι Key πεδία (Carpet.Categorie)
        '
        ' Την διαδικασία την βρήκα στο παρακάτω Link (Μην την αλλάξεις):
        ' https://docs.devexpress.com/WindowsForms/4109/Controls-and-Libraries/Data-Grid-Control/Unbound-Columns
        '
        AddHandler BandedView.CustomUnboundColumnData, AddressOf BandedView_CustomUnboundColumnData

        ' ------------------------------------------------------
        ' Ορίζετε το ύψος της γραμής
        ' ------------------------------------------------------
        With BandedView
            .RowHeight = 25
            ' ------------------------------------------------------
            ' Ορισμός focus rectangle
            ' ------------------------------------------------------
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
            ' ------------------------------------------------------
            ' Αλλαγές οι compatibility
            ' ------------------------------------------------------
            With .OptionsBehavior
                .Editable = True
                ' Rows are never added or deleted in the grid; items arrive through quick entry.
                .AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
                .AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.True
            End With
            ' ------------------------------------------------------
            ' Αλλαγές οπτικής ευθυγράμμισης
            ' ------------------------------------------------------
            With .OptionsDetail
                .EnableMasterViewMode = False
            End With
            ' ------------------------------------------------------
            ' Ορισμός ιδιοτήτων εμφάνισης και επιλογής cells
            ' ------------------------------------------------------
            With .OptionsSelection
                .EnableAppearanceFocusedCell = True
                .EnableAppearanceFocusedRow = False
                ' OnCategorieClick walks this cell selection to change the category of several
                ' items at once.
                .MultiSelect = True
                .MultiSelectMode = GridMultiSelectMode.CellSelect
            End With
            ' ------------------------------------------------------
            ' Να μην εμφανίζεται μπάρα ομαδοποίησης και να εμφανιστεί 
            ' scroll δεξία αριστερα
            ' ------------------------------------------------------
            With .OptionsView
                .ShowGroupPanel = False
                .ColumnAutoWidth = False
            End With
            ' ---------------------------------------------
            ' Εντοπισμος
            ' ---------------------------------------------
            With .OptionsFind
                .AllowFindPanel = False
            End With
            ' ---------------------------------------------
            ' VIEW Εντοπισμος
            ' ---------------------------------------------
            With .OptionsFilter
                .AllowFilterEditor = False
            End With
            ' ---------------------------------------------
            ' Να αφαιρεθεί η ιδιότητα να πηγαίνει 
            ' η εστίαση από κελλί σε κελλί
            ' με το Enter event 
            ' ---------------------------------------------
            With .OptionsNavigation
                ' Enter and Tab do not move focus between cells or rows.
                .AutoMoveRowFocus = False
                .EnterMoveNextColumn = False
                .UseTabKey = False
                .UseOfficePageNavigation = False
            End With
            ' ------------------------------------------------------
            ' Να μην επιτρέπει αλλαγές στο Grid (Customization). Τα πεδία
            ' θα αποτελούν παράμετρο του προγράμματος.
            ' ------------------------------------------------------
            With .OptionsCustomization
                ' Columns cannot be moved, sorted or filtered by the user; the layout is fixed by
                ' the program.
                .AllowColumnMoving = False
                .AllowQuickHideColumns = False
                .AllowFilter = False
                .AllowSort = False
            End With
        End With
        ' ------------------------------------------------------
        ' Προκαθορισμένο GRID 
        ' ------------------------------------------------------
        IncomingsGrid.MainView = BandedView
        ' ------------------------------------------------------
        ' Μην επιτρέπεται εμφάνιση στο φόρμ του VIEW το οποίο
        ' δεν έχει ορισθεί
        ' ------------------------------------------------------
        IncomingsGrid.ViewCollection.Add(BandedView)

        ' ------------------------------------------------------
        ' Θέλω ανα γραμμή να περνάω τα δεδομένα στα πεδία που
        ' αντιστοιχούν στα Services
        ' Αυτά είναι από το τέλος (μετά από το Counter) και
        ' πρίν το Remark του VIEW που το πιάνω στο parentView
        ' ------------------------------------------------------
        '
        ' Την διαδικασία την βρήκα στο παρακάτω Link (Μην την
        ' αλλάξεις):
        ' https://docs.devexpress.com/WindowsForms/4109/Controls-and-Libraries/Data-Grid-Control/Unbound-Columns
        ' ------------------------------------------------------
        Dim carpetGroup = New GridBand With {.Name = "Carpet",
                                                             .Caption = "Είδος",
                                                             .MinWidth = 280,
                                                             .Fixed = CType(-1, FixedStyle)}
        ' Κύρια καθαριότητας
        Dim cleaningGroup = New GridBand With {.Name = "Cleaning",
                                                              .Caption = "Κύρια εργασία"}
        ' Επισκευές
        Dim repairsGroup = New GridBand With {.Name = "Repairs",
                                                              .Caption = "Επισκευές"}
        ' ------------------------------------------------------
        ' Πρόσθετες εργασίες (5 υπολοίπει)
        ' ------------------------------------------------------
        Dim aditionalGroup = New GridBand With {.Name = "Agreements",
                                                             .Caption = "Συμφωνίες",
                                                             .MinWidth = 100}
        ' ------------------------------------------------------
        ' Παρατήρησεις γενικές
        ' ------------------------------------------------------
        Dim remarkGroup = New GridBand With {.Name = "Remarks",
                                                             .Caption = "Παρατήρήσεις"}
        ' ------------------------------------------------------
        BandedView.Bands.Add(carpetGroup)
        ' The band names Cleaning and Repairs are compared as text in
        ' BandedView_CustomUnboundColumnData. Renaming a band stops its checkboxes from being
        ' filled.
        BandedView.Bands.Add(cleaningGroup)
        BandedView.Bands.Add(repairsGroup)
        BandedView.Bands.Add(aditionalGroup)
        BandedView.Bands.Add(remarkGroup)

        ' ------------------------------------------------------
        ' Το είδος
        ' ------------------------------------------------------
        With carpetGroup
            ' With ColumnAutoWidth off the grid scrolls sideways, and the fixed item band stays
            ' visible while the service columns scroll.
            .Fixed = FixedStyle.Left
            ' Πεδία εμφάνισης είδους
            With .Columns
                .Add(New BandedGridColumn With {.Name = "Seazon",
                                                                .FieldName = "Carpet.Seazon",
                                                                .Caption = "Ετος",
                                                                .Visible = True,
                                                                .MinWidth = 50,
                                                                .Width = 50})
                .Add(New BandedGridColumn With {.Name = "Code",
                                                                .FieldName = "Carpet.Code",
                                                                .Caption = "Κωδικός",
                                                                .Visible = True,
                                                                .MinWidth = 50,
                                                                .Width = 50})
                ' PopupMenuShowing offers the category menu only for the column with this Name.
                .Add(New BandedGridColumn With {.Name = "Categorie",
                                                                .FieldName = "Carpet.Categorie.DESCRIPTION",
                                                                .Caption = "Κατηγορία",
                                                                .Visible = True,
                                                                .MinWidth = 140})
                .Add(New BandedGridColumn With {.Name = "Size",
                                                                .FieldName = "Carpet.Size.DESCRIPTION",
                                                                .Caption = "Κατηγορία",
                                                                .Visible = True,
                                                                .MinWidth = 140})
                .Add(New BandedGridColumn With {.Name = "Length",
                                                                .FieldName = "Carpet.Length",
                                                                .Caption = "Μήκος",
                                                                .Visible = True,
                                                                .MinWidth = 50,
                                                                .Width = 50})
                .Add(New BandedGridColumn With {.Name = "Width",
                                                                .FieldName = "Carpet.Width",
                                                                .Caption = "Πλάτος",
                                                                .Visible = True,
                                                                .MinWidth = 50,
                                                                .Width = 50})
                ' Item finds columns by the Name set just above. Length and Width are read-only
                ' here and shown with two decimals, so 3.5 appears as 3.50.
                With .Item("Width")
                    With .DisplayFormat
                        .FormatType = DevExpress.Utils.FormatType.Numeric
                        .FormatString = "n2"
                    End With
                    .OptionsColumn.AllowEdit = False
                End With
                With .Item("Length")
                    With .DisplayFormat
                        .FormatType = DevExpress.Utils.FormatType.Numeric
                        .FormatString = "n2"
                    End With
                    .OptionsColumn.AllowEdit = False
                End With
                .Add(New BandedGridColumn With {.Name = "Shelf",
                                                                .FieldName = "Carpet.Shelf.DESCRIPTION",
                                                                .Caption = "Ράφι",
                                                                .Visible = True})
            End With
        End With
        ' ------------------------------------------------------
        ' Συμφωνίες
        ' ------------------------------------------------------
        With aditionalGroup
            With .Columns
                .Add(New BandedGridColumn With {.Name = "Discount",
                                                                .FieldName = "Discount",
                                                                .Caption = "Εκπτωση",
                                                                .Visible = True})
                .Add(New BandedGridColumn With {.Name = "FixedPrice",
                                                                .FieldName = "FixedPrice",
                                                                .Caption = "Τιμή",
                                                                .Visible = True})
            End With
        End With
        ' ------------------------------------------------------
        ' Παρατηρήσεις
        ' ------------------------------------------------------
        With remarkGroup
            .Columns.Add(New BandedGridColumn With {.Name = "Remarks",
                                                                .FieldName = "Remarks",
                                                                .Caption = "Παρατηρήσεις",
                                                                .Visible = True})
        End With
        ' Services come from a fresh unit of work, separate from the receipt's session. The
        ' handlers map them with GetNestedObject before use.
        With cleaningGroup
            ' --------------------------------------------------------
            ' Καθαριότητα Υποενότητες
            ' --------------------------------------------------------
            Dim srv = New XPQuery(Of Service)(dbHelper.NewUnitOfWork) _
                              .Where(Function(s) s.ServiceType = ServiceTypes.Curtains _
                                         AndAlso s.ShowInLine = True) _
                                                   .Select(Function(s) s) _
                                                           .OrderBy(Function(y) y.SORT)
            ' Δημιουργω Column ανα subGroup
            For Each row As Service In srv
                ' The field name carries the service OID, so each service gets its own unbound
                ' field. Columns.Add below moves the column into this band.
                Dim col As BandedGridColumn = .View.Columns.AddField(String.Format("dx_bgc_{0}", row.OID.ToString))
                ' -------------------------------------------------------------------------------------------------------
                ' Φτιάχνω ενα πληκτρολόγιο το οποό συμμετέχει στην επιλογή του BandedGridColumn
                ' Περνάμε τον κωδικό της υποενότητας
                ' -------------------------------------------------------------------------------------------------------
                Dim NewCheck = New RepositoryItemCheckEdit
                With NewCheck
                    .Name = String.Format("Check_{0}", row.OID.ToString)
                    .Appearance.Options.UseBackColor = True
                    .Appearance.BackColor = System.Drawing.Color.Red
                    ' The check item's Tag points back to its column, and the column's Tag points
                    ' to the Service. The EditValueChanged handlers follow this chain.
                    .Tag = col
                    AddHandler NewCheck.EditValueChanged, AddressOf CleaningColumn_EditValueChanged
                End With

                ' ------------------------------------------------------------
                ' Περνάμε στο Column ονόματα ,Ιδιότητες , Opbject και ένα 
                ' RepositoryItemCheckEdit. Για αυτό το RepositoryItemCheckEdit
                ' απαιτείται ένα Εvent (CleaningColumn_EditValueChanged)
                ' ------------------------------------------------------------
                With col
                    .Name = String.Format("dx_bgc_{0}", row.OID.ToString)
                    ' The Shortcut is the header when present, otherwise the service Counter. The
                    ' full description shows as the tooltip.
                    If Not Equals(row.Shortcut, Nothing) Then
                        .Caption = row.Shortcut
                    Else
                        .Caption = row.Counter
                    End If
                    .Visible = True
                    ' In a Boolean unbound column, values come only from
                    ' BandedView_CustomUnboundColumnData.
                    .UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                    .Width = 40
                    .ToolTip = row.DESCRIPTION
                    .MinWidth = 40
                    .ColumnEdit = NewCheck
                    .Tag = row
                    With .OptionsColumn
                        .FixedWidth = True
                        .AllowSize = False
                        .AllowSort = DevExpress.Utils.DefaultBoolean.False
                        .AllowGroup = DevExpress.Utils.DefaultBoolean.False
                        .AllowMove = False
                        .AllowShowHide = False
                    End With
                    ' --------------------------------------------------------
                    ' Φιλτραρισμα
                    ' --------------------------------------------------------
                    With .OptionsFilter
                        .AllowAutoFilter = False
                        .AllowFilter = False
                    End With
                End With
                .Columns.Add(col)
            Next
        End With
        ' ---------------------------------------------------------------
        ' SERVICE_TYPE Επισκευές 3 και 4
        ' ---------------------------------------------------------------
        With repairsGroup
            ' --------------------------------------------------------
            ' Επισκευές Υποενότητες
            ' --------------------------------------------------------
            Dim srv = New XPQuery(Of Service)(dbHelper.NewUnitOfWork) _
                              .Where(Function(s) (s.ServiceType = ServiceTypes.Repair_A Or
                                                     s.ServiceType = ServiceTypes.Repair_B) _
                                         AndAlso s.ShowInLine = True) _
                                                   .Select(Function(s) s) _
                                                           .OrderBy(Function(y) y.SORT)
            ' Δημιουργω Column ανα subGroup
            For Each row As Service In srv
                ' Repair columns use ServiceColumn_EditValueChanged, where each service is ticked
                ' on its own. The cleaning columns instead allow a single choice.
                Dim col As BandedGridColumn = .View.Columns.AddField(String.Format("dx_bgc_{0}", row.OID.ToString))
                ' -------------------------------------------------------------------------------------------------------
                ' Φτιάχνω ενα πληκτρολόγιο το οποό συμμετέχει στην επιλογή του BandedGridColumn
                ' Περνάμε τον κωδικό της υποενότητας
                ' -------------------------------------------------------------------------------------------------------
                Dim NewCheck = New RepositoryItemCheckEdit
                With NewCheck
                    .Name = String.Format("Check_{0}", row.OID.ToString)
                    .Appearance.Options.UseBackColor = True
                    .Appearance.BackColor = System.Drawing.Color.Red
                    .Tag = col
                    AddHandler NewCheck.EditValueChanged, AddressOf ServiceColumn_EditValueChanged
                End With

                ' ------------------------------------------------------------
                ' Περνάμε στο Column ονόματα ,Ιδιότητες , Opbject και ένα 
                ' RepositoryItemCheckEdit. Για αυτό το RepositoryItemCheckEdit
                ' απαιτείται ένα Εvent (ServiceColumn_EditValueChanged)
                ' ------------------------------------------------------------
                With col
                    .Name = String.Format("dx_bgc_{0}", row.OID.ToString)
                    If Not Equals(row.Shortcut, Nothing) Then
                        .Caption = row.Shortcut
                    Else
                        .Caption = row.Counter
                    End If
                    .Visible = True
                    .UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                    .Width = 40
                    .ToolTip = row.DESCRIPTION
                    .MinWidth = 40
                    .ColumnEdit = NewCheck
                    .Tag = row
                    With .OptionsColumn
                        .FixedWidth = True
                        .AllowSize = False
                        .AllowSort = DevExpress.Utils.DefaultBoolean.False
                        .AllowGroup = DevExpress.Utils.DefaultBoolean.False
                        .AllowMove = False
                        .AllowShowHide = False
                    End With
                    ' --------------------------------------------------------
                    ' Φιλτραρισμα
                    ' --------------------------------------------------------
                    With .OptionsFilter
                        .AllowAutoFilter = False
                        .AllowFilter = False
                    End With
                End With
                .Columns.Add(col)
            Next
        End With

    End Sub
    Private WithEvents newCheck As New RepositoryItemCheckEdit
    ''' <summary>
    ''' Returns True only when exactly one task of the carpet uses the given service OID. None, or
    ''' two or more, show the box unchecked.
    ''' </summary>
    Private Function GetTask(Row As Incoming, Service As Guid) As Boolean
        Dim sfv As New With {.fvv = Service}
        Dim CheckBox As Boolean = False
        Dim Tasks = (From t As Task In Row.Carpet.CarpetDetails
                     Where t.Service.OID = sfv.fvv
                        Select t
                     ).Count = 1
        Return Tasks
    End Function
    Private Sub BandedView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)

        ' Only reading is handled here. A tick reaches the carpet through the check editors'
        ' EditValueChanged handlers, not through this event.
        If e.IsGetData Then
            ' --------------------------------------------------------------------
            ' Ψάχνει σε chekedbox για συμμετοχή και επιστρέφει Boolean value
            ' Δεν επιτρέπει αλλαγές σε πεδία στοιχεία για τα  αυτά τα χαρακτηριστικά
            ' --------------------------------------------------------------------
            If (CType(e.Column, DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn).OwnerBand.Name = "Cleaning") Or (CType(e.Column, DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn).OwnerBand.Name = "Repairs") Then
                ' The repository item's events are locked while the cell value is supplied.
                ' Filling the checkbox therefore does not run the handlers that add or delete
                ' tasks.
                CType(e.Column, DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn).RealColumnEdit.LockEvents()
                If TypeOf e.Column.Tag Is Guid Then
                    e.Value = GetTask(e.Row, e.Column.Tag)
                ElseIf TypeOf e.Column.Tag Is DevExpress.Xpo.XPCustomObject Then
                    e.Value = GetTask(e.Row, CType(e.Column.Tag, Service).OID)
                End If
                CType(e.Column, DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn).RealColumnEdit.UnLockEvents()
            End If

        End If

    End Sub

    Private Function FlyDocumentsAction() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
        Dim fa As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
        fa.Caption = "Επιλογή παραστατικού"
        fa.Description = "Θέλετε να τερματίσετε την εφαρμογή ?"
        fa.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.Yes)
        fa.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.No)

        Return fa
    End Function

    Private Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)

        ' Καθαρισμός συσκευής
        ' --------------------------------------------------------------------------
        'Επιλέγοντας απο το ευρετήριο μία εγγραφή κανε ανάκληση στο αντίστοιχο
        ' το document της περιόδου της ανάκλησης
        ' --------------------------------------------------------------------------
        Dim _uv As DevExpress.XtraGrid.Views.Grid.GridView = CType(CType(sender, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The double click is hit-tested at the current mouse position. Clicks outside a row do
        ' nothing.
        Dim pt As Point = CType(_uv.GridControl, DevExpress.XtraGrid.GridControl).PointToClient(MousePosition)
        Dim ht As GridHitInfo = _uv.CalcHitInfo(pt)
        If ht.InRow OrElse ht.InRowCell Then
            Dim Receipt As Object = CType(_uv, ColumnView).GetRow(ht.RowHandle)
            UiHelper.View.HideFlyout()
            ' The cast chain expects the active container's page to host a uc_Receipts; other
            ' content throws InvalidCastException. The record is loaded into that control, which
            ' need not be this one.
            Dim Uc As uc_Receipts = CType(CType(CType(CType(UiHelper.View.ActiveContentContainer, Receipts), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_Receipts)
            Uc.AssignDataSource(Receipt, Nothing)
            Uc.LayoutControl.Focus()
        End If

    End Sub
    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' -----------------------------------------------------------
        ' Όταν επιλέκτουμε το enter ενώ είμαστε σε κάποιο  
        ' συγκεκριμένο row του internal index τότε 
        ' π πήγαινε στο αντίστοιχο παραστατικό του τύπου
        ' -----------------------------------------------------------
        Const defCHAR As Char = ChrW(13) 'we want to test for "Return" key ("chr(13)" is "Return")
        If e.KeyChar = defCHAR Then
            e.Handled = True 'we don't want the "ding" sound everytime you hit "Return"
            '------------------------------
            '   Θέτω εστίαση στο document
            '------------------------------
            Dim _gridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.GridControl).MainView
            '-----------------------------
            '   Δίνω το document που 
            '  έκανε την κλήση (αρχει να
            '   έχει την ιδια εγγραφή)
            '-----------------------------
            Dim t As Object = CType(_gridView, ColumnView).GetFocusedRow
            '--------------------------------------------------------------------
            '   Η κλήση έχει επιστρέψει τον κωδικό της εγγραφής 
            '   που θέλετε να επανεμφανιστεί στο αντίστοιχο documment.
            '   Θέτω εστίαση στο document 
            '--------------------------------------------------------------------
            CType(CType(CType(CType(UiHelper.View.ActiveContentContainer, Receipts), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_Receipts).AssignDataSource(t, Nothing)
            ' The focused row has already been loaded into the active uc_Receipts before the
            ' flyout is hidden.
            UiHelper.View.HideFlyout()
            Dim Uc As uc_Receipts = CType(CType(CType(CType(UiHelper.View.ActiveContentContainer, Receipts), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_Receipts)
            Uc.LayoutControl.Focus()
        End If
    End Sub
    Private Sub Code_Enter(sender As Object, e As EventArgs) Handles dx_te_CustomerCode.Enter
        dx_te_CustomerCode.SelectAll()
        ' When a record is loaded and its nested session holds changes, the user is asked whether
        ' to save. Clean(False) runs whatever the answer.
        If Not Equals(Me.Datasource, Nothing) Then
            Dim dsSession As NestedUnitOfWork = CType(Me.Datasource.session, NestedUnitOfWork)
            If dsSession.GetObjectsToSave.Count > 0 AndAlso UiHelper.ShowMessageBox("Αποθήκευση αλλαγών",
                            "Θέλετε να αποθηκεύσετε τις αλλαγές ?",
                            MessageBoxButtons.YesNo,
                            MessageBoxIcon.None) = DialogResult.Yes Then
                ' Committing a nested unit of work passes its changes into its parent unit of
                ' work.
                dsSession.CommitChanges()
            End If
            ' -------------------------------------------------------------------------
            '   Σημείωση : Μην γίνεται εδώ CommitChanges του uow. Μερικές φορές οι
            '   έγγραφες σε ένα grid δεν αποθηκεύονται αφού κλείσει το χειριστήριο.
            '   Για αυτό σε αυτές τις περιπτώσεις είναι καλλύτερα να γίνεται
            '   αποθήκευση στα αντίστοιχα Validated των πεδίων. 
            '   Με αυτό τον τρόπο δεν χρειάζονται διπλές αποθηκεύσεις
            ' -------------------------------------------------------------------------
            Clean(False)
        End If
    End Sub
    Private _Customers As XPQuery(Of Data.PersistentObjects.Model.Customer)
    Private ReadOnly Property Customers As XPQuery(Of Data.PersistentObjects.Model.Customer)
        Get
            If Equals(_Customers, Nothing) Then _Customers = New XPQuery(Of Data.PersistentObjects.Model.Customer)(dbHelper.NewUnitOfWork)
            Return _Customers
        End Get
    End Property
    Private Sub dx_te_CustomerCode_Validated(sender As Object, e As EventArgs) Handles dx_te_CustomerCode.Validated

    End Sub

    Private Sub QuickFind_Enter(sender As Object, e As EventArgs)
        ' ------------------------------------------------------------------------------------------------------
        ' Όταν επιλέκτει αναζήτηση τότε αδειάζει τον τρέχοντα document (Carpets + Customer). Θέλω όμως αυτό
        ' να μην συμβαίνει όταν έρχονται εντολές (event να ανασύρουν τον τρέχων document , παράδειγμα 
        ' PreviewsDocument , NextsDocument , ). Γι αυτό αφαιρώ τα event του grid-a και του detail αλλά κάθε
        ' φορά που αυτό πραγματοποιείται (μέθοδος Clean θα αφαιρείται)
        ' ------------------------------------------------------------------------------------------------------
        If Not Equals(Me.Datasource, Nothing) Then

        End If
        ' Bindings are removed on every entry to the search field, whether or not a record is
        ' loaded.
        Me.RemoveDatabindings()
    End Sub

    ''' <summary>
    ''' sx_spn_From is the start number of the range built in dx_spe_Pieces_Validated.
    ''' </summary>
    Private Sub QuickEntry_Enter(sender As Object, e As EventArgs) Handles QuickEntry.Enter
        '------------------------------------------------------------
        ' Όταν εισαγεται η οθόνη γρήγορης καταχώρησης τότε
        ' εστίασε στο πλαισίο SPN_From
        '------------------------------------------------------------
        CType(sender, uc_QuickEntry).sx_spn_From.Focus()
    End Sub

    Dim PreviewsMax As Long
    ''' <summary>
    ''' Creates incomings for the quick-entry range. For each number it finds or creates the carpet
    ''' and gives it a task when it has none. It then adds the carpet to the shown receipt, asking
    ''' first when it sits on another receipt. It needs a current row and a data source.
    ''' </summary>
    Private Sub dx_spe_Pieces_Validated(sender As Object, e As EventArgs)
        '--------------------------------------------------------------------------------------
        '   Δημιουργεί incoming records γυρισιμο
        '--------------------------------------------------------------------------------------
        Const Modified As Boolean = True
        '----------------------------------------------------
        '   Δέσμευση αριθμού εγγραφής και ορισμός από - εώς
        '----------------------------------------------------
        Dim _From As Integer = CInt($"{Me.QuickEntry.sx_spn_Year.EditValue - 2000}{Me.QuickEntry.sx_spn_From.Text}")
        ' The first number is the year minus 2000, written as text in front of the typed start
        ' number. The range then covers Pieces numbers from there. Example: year 2024, start 15
        ' and 3 pieces give _From = CInt("24" & "15") = 2415 and _To = 2415 + 3 - 1 = 2417.
        Dim _To As Integer = CInt(_From + Me.QuickEntry.dx_spe_Pieces.EditValue - 1)
        ' ------------------------------------------------------------------------
        '   Δέσμευση αριθμού εγγραφής και ορισμός από - εώς
        ' ------------------------------------------------------------------------
        Dim i As Long
        For i = _From To _To Step 1
            Try
                Me.Cursor = Cursors.WaitCursor
                ' Each number in the range is used directly as the Carpet key. The True argument
                ' makes XPO read the carpet from the database instead of returning a cached
                ' instance. The anonymous type's property is not a Key property, so .fvx can be
                ' replaced below when the carpet has to be created.
                With New With {.fvx = CType(Me.CurrentRow.Session.GetObjectByKey(GetType(Carpet), i, True), Carpet)}
                    ' The carpet is not in the database. It is created with this number as its
                    ' OID, the quick-entry category and one task for the quick-entry service.
                    If Equals(.fvx, Nothing) Then
                        ' ----------------------------------------------------
                        ' Επιλέκτω είδος , Δεν το βρήκε - Τότε φτιαξέ το ...
                        ' ----------------------------------------------------
                        Dim Categorie As Categorie = CType(Me.CurrentRow.Session.GetObjectByKey(GetType(Categorie), Me.QuickEntry.dx_gle_Categorie.EditValue), Categorie)
                        '
                        ' Δέσμευσε νέο αριθμό
                        '======================================================================================================================================================
                        .fvx = New Carpet(Me.CurrentRow.Session) With {.OID = i, .Categorie = Categorie}
                        ' 
                        ' Δημιουργήσε το αντίστοιχο Task και πρόσθαισε το στην αντίστοιχη συλλογή
                        '
                        Dim dxService As Service = CType(.fvx.Session.GetObjectByKey(GetType(Service), Me.QuickEntry.dx_gle_Service.EditValue), Service)
                        Dim dxTask As New Task(.fvx.Session, .fvx, dxService)
                        '
                        ' Προσθέτω νέο τασκ . Για το ίδιο charge μπορεί να υπάρχουν διαφορετικά 
                        ' tasks (π.χ. καθαριότητα , retrive)
                        '
                        .fvx.CarpetDetails.Add(dxTask)

                    ElseIf Not Equals(.fvx, Nothing) AndAlso .fvx.CarpetDetails.Count = 0 Then
                        ' --------------------------------------------------------------------------------
                        ' Δέσμευσε αριθμό για το αντικείμενο και δημιούργησε εκ νέου κύριο CarpetDetail
                        ' --------------------------------------------------------------------------------
                        If .fvx.Categorie.OID = Nothing Then
                            ' -------------------------------------------------------
                            ' Δέσμευσε αριθμό για το εκρεμολόγιο
                            ' -------------------------------------------------------
                            Dim Categorie As Categorie = CType(Me.CurrentRow.Session.GetObjectByKey(GetType(Categorie), Me.QuickEntry.dx_gle_Categorie.EditValue), Categorie)
                            ' An existing carpet with no category takes the quick-entry category.
                            ' One that already has a category keeps it, and only a warning is
                            ' shown.
                            .fvx.Categorie = Categorie
                        Else
                            UiHelper.ShowMessageBox("Κατηγορία είδους",
                            "Το είδος έχει ήδη άλλη κατηγορία",
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        End If
                        ' This runs for an existing carpet that has no details, whether its
                        ' category was just filled in or the warning was shown. Either way the
                        ' carpet gets a task for the service chosen in quick entry.
                        Dim dxService As Service = CType(.fvx.Session.GetObjectByKey(GetType(Service), Me.QuickEntry.dx_gle_Service.EditValue), Service)
                        Dim dxTask As New Task(.fvx.Session, .fvx, dxService)
                        '
                        ' Προσθέτω νέο τασκ . Για το ίδιο charge μπορεί να υπάρχουν διαφορετικά 
                        ' tasks (π.χ. καθαριότητα , retrive)
                        '
                        .fvx.CarpetDetails.Add(dxTask)
                    End If
                    ' -------------------------------------------------------------
                    ' Οταν δεν είναι προστεθειμένο είδος επιλέκτω το incoming
                    ' -------------------------------------------------------------
                    Dim dxTempIncoming = (From inc As Incoming In CType(Me.Datasource, Receipt).Incomings _
                                  Where inc.Carpet.OID = .fvx.OID Select inc).FirstOrDefault()
                    ' ========================================================================================
                    ' Αν το dxTempIncomming είναι Nothing τότε
                    '   Εαν δεν είναι προστεθιμένο εκ νέου να δημιουργηθεί
                    ' Αν είναι διαφορετικό του Nothing. Δηλαδή βρέθηκε (ή δόθηκε με κάποι
                    ' άλλο τρόπο) τότε
                    '   Αν είναι στο ίδιο παραστατικό να μην κάνει τίποτα
                    '   Αν είναι σε κάποιο άλλο παραστατικό , να ρωτήσει αν θέλει να μεταφερθεί
                    '   να μεταφερθεί στο παρουσιάζομενο παραστατικό.
                    '   ==========================================================================================
                    If Equals(dxTempIncoming, Nothing) Then
                        ' --------------------------------------------------------------------------------
                        ' Δεν έχει καταχωρηθεί . Πρέπει να καταχωρηθεί είτε στο τρέχων είτε σε αντίστοιχο
                        ' --------------------------------------------------------------------------------
                        Dim t As Incoming = (From inc As Incoming In New XPQuery(Of Incoming)(Me.CurrentRow.Session) _
                                             Where inc.Carpet.OID = .fvx.OID
                                                  Select inc).FirstOrDefault()
                        ' This point is reached only when the carpet is not yet on the shown
                        ' receipt. t is the first incoming for the carpet found through the
                        ' session, on any receipt. False means one was found.
                        Select Case Equals(t, Nothing)
                            Case False
                                ' ----------------------------------------------------
                                ' Βρέθηκε . Πρέπει να ελεγχθεί αν ανήκει στο παρόν
                                ' αντικείμενο
                                ' ---------------------------------------------------
                                If Not Equals(CType(Me.Datasource, Receipt).OID, t.Receipt.OID) Then
                                    ' This runs only when that incoming belongs to another
                                    ' receipt. If it already belongs to this receipt, nothing
                                    ' happens. The message shows the owner's name, the receipt
                                    ' date as dd/MM/yyyy and the receipt number.
                                    Dim message As String = $"Το είδος με κωδικό {.fvx.OID} είναι ήδη καταχωρημένο !"
                                    Dim Line As String = $"{t.Receipt.ACCEPTER.FullName} {t.Receipt.PUBLISHED:dd/MM/yyyy} No : {t.Receipt.NUMBER}"
                                    message = $"{message}{vbLf}{Line} "
                                    message = $"{message}{vbLf}Θέλετε να μεταφερθεί σε αυτό το παραστατικό ?"

                                    Select Case UiHelper.ShowMessageBox("Ελεγχος καταχώρησης είδους",
                                                                        message,
                                                                        MessageBoxButtons.YesNo,
                                                                        MessageBoxIcon.Question)
                                        Case DialogResult.Yes
                                            ' Yes moves the incoming: its Receipt is set to the
                                            ' shown receipt and it is added to that receipt's
                                            ' collection. No leaves it on the other receipt, and
                                            ' the number is not added here.
                                            t.Receipt = CType(Me.Datasource, Receipt)
                                            CType(Me.Datasource, Receipt).Incomings.Add(t)
                                            ' ---------------------------------------------------
                                            ' Να μεταφερθεί στο τρέχων παραστατικό
                                            ' ---------------------------------------------------
                                        Case DialogResult.No
                                            ' ------------------------------------------------
                                            ' Καμία δράση . Το ID μέινει στο ίδιο αντικείμενο
                                            ' ------------------------------------------------
                                    End Select
                                End If
                            ' Modified is the constant True, so this case compares Equals(t,
                            ' Nothing) with True. It runs only when no incoming for the carpet
                            ' exists anywhere in the session. A new Incoming is then created on
                            ' the shown receipt and added to its collection.
                            Case True = Modified
                                ' -----------------------------------------------------------------------------------
                                ' Δεν βρέθηκε , πρέπει να προστεθεί στο αυτό το αντικείμενο (Event από αλλού)
                                ' ----------------------------------------------------------------------------------
                                Dim Incoming As New Incoming(CType(Me.Datasource, Receipt).Incomings.Session,
                                                       CType(Me.Datasource, Receipt),
                                                       .fvx)
                                CType(Me.Datasource, Receipt).Incomings.Add(Incoming)
                        End Select
                    End If
                End With

            Catch ex As Exception
                ' An exception while handling one number skips that number with no message, and
                ' the loop goes on to the next one. The Finally below still restores the cursor.
                Continue For
            Finally
                Me.Cursor = Cursors.Default
            End Try
        Next
        ' This is set only after the whole range is processed, to the number after the last one.
        ' Example: _To = 2417 gives 2418.
        PreviewsMax = _To + 1
    End Sub
    Private Sub BandedView_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles BandedView.PopupMenuShowing
        ' ----------------------------------------------------------------------------------------------------------------------------
        ' Πρόσθεσε εύκολη επεξεργασία για την επιλογή της κατηγορίας του είδους. Οι κατηγορίες
        '   προέρχονται από τον πίνακα Categorie
        ' ----------------------------------------------------------------------------------------------------------------------------
        If CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Categorie" Then
            '--------------------------------------------------------------------
            '   Το παρακάτω μας δίνει δυναμικά συμφωνα με την πολιτική σύνταξης   
            '   το document σύμφωνα με το οποίο έχουμε τα events 
            '--------------------------------------------------------------------
            Dim menu As New GridViewMenu(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView))
            ' Only enabled categories are listed, in SORT order, each tagged with its Categorie
            ' object.
            For Each cat As Categorie In (From c As Categorie In dbHelper.Table("Categorie", Nothing, False) _
                                       Where c.ENABLED Order By c.SORT Select c).ToList
                ' --------------------------------------------------------
                ' Να περιέχονται μόνο  τα ενεργοποιημένα
                ' Να περνώνται ως default κείμενες ίδιας σειροπόιτητας
                ' --------------------------------------------------------
                Dim mi As New DXMenuItem(cat.DESCRIPTION, AddressOf OnCategorieClick)
                With mi
                    .Tag = cat
                End With
                CType(menu, DXSubMenuItem).Items.Add(mi)
            Next
            ' The built menu replaces the grid's default menu for that cell.
            e.Menu = menu
        End If
    End Sub
    Private Sub OnCategorieClick(ByVal sender As Object, ByVal e As EventArgs)

        ' Καθαρισμός συσκευής
        ' --------------------------------------------------------------------------
        ' Αλλαγή κατηγορίας στα επιλεγμένα είδη
        ' --------------------------------------------------------------------------
        Try
            Me.FindForm.Cursor = Cursors.WaitCursor
            ' Every selected cell's row gets the category. Several selected cells on one row set
            ' it again on the same carpet.
            For Each cell As DevExpress.XtraGrid.Views.Base.GridCell In BandedView.GetSelectedCells
                ' The menu's category comes from dbHelper.Table and is mapped into the data
                ' source's nested session before it is assigned.
                Dim selectedCategorie As Categorie = CType(CType(Me.Datasource.session, NestedUnitOfWork).GetNestedObject(CType(sender, DXMenuItem).Tag), Categorie)
                Dim selectedCarpet As Carpet = CType(BandedView.GetRow(cell.RowHandle), Incoming).Carpet
                selectedCarpet.Categorie = selectedCategorie
                BandedView.RefreshRow(cell.RowHandle)
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση κατηγοριών",
                                    ex.Message,
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure, all pending changes of the nested session are dropped, including
            ' categories already changed in this loop. The grid then reloads.
            CType(Me.Datasource.session, NestedUnitOfWork).DropChanges()
            BandedView.RefreshData()
        Finally
            Me.FindForm.Cursor = Cursors.Default
        End Try

    End Sub

End Class

' Manages the carpet index page: it replaces the page's button handling, adds side-bar actions,
' and syncs carpet sizes from a production web API into the XPO unit of work. The constructor
' wires everything up once. It swaps the page's ButtonClick handler for this class's own, hooks
' the grid mouse events that start row dragging, and registers cached actions that open flyout
' dialogs or filter the grid. Data flows from the HTTP client or a chosen text file into the
' shared uow or the view's filter. Season buttons reload the grid through InitCollection on a
' background task.
#Region "Imports"

Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen
Imports System.Net.Http
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables
Imports NortaVan.UI.BaseObjects
Imports System.Linq

#End Region


Namespace Helpers.Indexes

    <oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Carpet))>
    Public Class Carpet
        Inherits BaseObjects.IndexHelper

        ''' <summary>
        ''' Takes over the page only when it is an IndexPage. The page's own ButtonClick handler is
        ''' removed before this class's handler is added, so each button press is handled exactly
        ''' once. Drag support and the Collaborator lookup editor are set up here. The four actions
        ''' are added in a fixed order.
        ''' </summary>
        Sub New(Index As BaseObjects.oIndex)
            MyBase.New(Index)
            If TypeOf Index.Page Is IndexPage Then
                With CType(Index.Page, IndexPage)
                    ' Without this removal the page's default handler would also run, and Refresh,
                    ' Edit and similar buttons would fire twice.
                    RemoveHandler .ButtonClick, AddressOf .IndexPage_ButtonClick
                    AddHandler .ButtonClick, AddressOf Me.IndexPage_ButtonClick
                    View.GridControl.AllowDrop = True
                    AddHandler View.GridControl.MouseDown, AddressOf GridControl_MouseDown
                    AddHandler View.GridControl.MouseMove, AddressOf GridControl_MouseMove
                    ' The Collaborator column shows a description while storing an integer key.
                    ' The lookup list is built once from a fresh unit of work, with CODE converted
                    ' to Integer as OID and DESCRIPTION as DES.
                    If Not .Grid.MainView.Columns.ColumnByFieldName("Collaborator") Is Nothing Then
                        Dim grid As GridColumn = .Grid.MainView.Columns.ColumnByFieldName("Collaborator")
                        With grid
                            Dim Repo As New RepositoryItemGridLookUpEdit
                            .ColumnEdit = Repo
                            With Repo
                                ' The anonymous type's property names must match the ValueMember
                                ' and DisplayMember strings set just below.
                                .DataSource = New XPQuery(Of Data.PersistentObjects.Model.Collaborator)(dbHelper.NewUnitOfWork).Select(Function(c) New With {.OID = CInt(c.CODE), .DES = c.DESCRIPTION}).ToList()
                                .ValueMember = "OID"
                                .DisplayMember = "DES"
                            End With
                        End With
                    End If
                    .Actions.Add(Actions_Workspace())
                    .Actions.Add(Actions_ShelvesFromFile())
                    .Actions.Add(Actions_ItemsFromFile())
                    .Actions.Add(ShowPhotoAction)
                End With
            End If
        End Sub

        ''' <summary>
        ''' Builds one WindowsUIButton per entry in B and appends it to the page's button bar. The
        ''' caption and image are looked up in the resource managers by the enum member's name, and
        ''' the enum value is stored in Tag for IndexPage_ButtonClick to read back.
        ''' </summary>
        Private Sub AddExtraButtons()
            Dim B() As Buttons = {}
            B = {Buttons.Download}
            For Each r In B
                Dim NewButton As New WindowsUIButton
                With NewButton
                    .Caption = Captions.Buttons.ResourceManager.GetString(r.ToString)
                    .Image = Images.ButtonImages.ResourceManager.GetObject(r.ToString)
                    .Tag = r
                    .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.Default
                End With
                Index.Page.Buttons.Add(NewButton)
            Next
        End Sub

        Overridable Sub IndexPage_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
            ' The button Tag is unboxed to Integer first and then converted to the Buttons enum. A
            ' tag that is missing or not numeric makes this cast throw.
            Select Case CType(CType(CType(e.Button, WindowsUIButton).Tag, Integer), Buttons)
                Case Buttons.Refresh
                    ' Refresh, Edit, Print and Delete are forwarded unchanged to the page. Add and
                    ' Download use this class's own logic.
                    Page.OnRefreshButtonClick()
                Case Buttons.Add
                    OnAddButtonClick()
                Case Buttons.Edit
                    Page.OnEditButtonClick()
                Case Buttons.Print
                    Page.OnPrintButtonClick()
                Case Buttons.Photo
                Case Buttons.Delete
                    Page.OnDeleteButtonClick()
                Case Buttons.Filters
                    Page.Filters.ShowPopup()
                Case Buttons.Download
                    OnDownloadButtonClick()
                Case Buttons.Import
                Case Buttons.Categorize
                Case Buttons.CopyRows
                Case Buttons.SendMessages
            End Select
        End Sub
        ''' <summary>
        ''' Fetches the carpets scanned for today from the production API and writes their sizes
        ''' into the local database. The first Try covers only the HTTP request; on failure it
        ''' closes the wait form and leaves without touching data. The second Try applies each
        ''' returned item in turn.
        ''' </summary>
        Sub OnDownloadButtonClick()
            ' The relative address is resolved against the shared client's base address, and
            ' today's date is passed as a query parameter.
            Dim CommandAddress As String = $"api/Carpets?Date={Date.Today}"
            Dim Response As Net.Http.HttpResponseMessage = Nothing
            Try
                SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.ContainerControl, True, True, "Φόρτωση δεδομένων", "Παρακαλώ περιμένετε...")
                ' .Result blocks the calling UI thread until the response arrives. The wait form
                ' is shown with the flag that keeps it responsive meanwhile.
                Response = ProductionHelper.Client.GetAsync(CommandAddress).Result
                ' Turns any non-success HTTP status into an exception, so the Catch below handles
                ' it the same way as a network failure.
                Response.EnsureSuccessStatusCode()
            Catch ex As Exception
                If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
                UiHelper.ShowMessageBox("Λήψη δεδομένων από διακομιστή", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Try
                ' The body is deserialized as ScannedCarpet records, each carrying an OID, a
                ' Length and a Width.
                Dim Content = Response.Content.ReadAsAsync(Of IEnumerable(Of Data.Tables.ScannedCarpet)).Result.ToList
                For Each item In Content
                    ' The True argument asks XPO to fetch the object from the database even if the
                    ' session already holds it, so the size comparison below works against stored
                    ' values.
                    Dim Carpet = CType(uow.GetObjectByKey(GetType(Data.PersistentObjects.Model.Carpet), item.OID, True), Data.PersistentObjects.Model.Carpet)
                    If Not Carpet Is Nothing Then
                        With Carpet
                            ' A field is assigned only when the value differs, which avoids
                            ' marking an unchanged property as modified.
                            If Not .Length = item.Length Then .Length = item.Length
                            If Not .Width = item.Width Then .Width = item.Width
                            .UpdatedFrom = UpdatedFrom.Production
                        End With
                        ' Commits after each item. If a later item throws, the earlier items stay
                        ' saved and the loop stops at the failing item.
                        uow.CommitChanges()
                        ' Every detail line of the updated carpet is recalculated with its price
                        ' list, except lines whose service OID is the fixed Guid shown. For
                        ' example, a carpet with three details, one of them on that Guid, gets two
                        ' recalculations.
                        For Each rd In Carpet.CarpetDetails.Where(Function(tsk) tsk.Service.OID <> New Guid("99999999-9999-9999-9999-999999999999")).ToList
                            Dim Service As ServiceInfos = New ServiceInfos(rd, PriceList(Carpet))
                            Service.Calculate(True, ServiceInfos.UpdateOption.All, Nothing, False)
                        Next
                        'Update analysis
                    ElseIf Carpet Is Nothing Then
                        'Insert Carpet
                        Dim NewCarpet As New Data.PersistentObjects.Model.Carpet(uow) With {
                            .OID = item.OID,
                            .Length = item.Length,
                            .Width = item.Width,
                            .UpdatedFrom = UpdatedFrom.Production}
                        ' A carpet missing locally is created with the API's OID and sizes and is
                        ' committed at once.
                        uow.CommitChanges()
                    End If
                Next
            Catch ex As Exception
                UiHelper.ShowMessageBox("Ενημέρωση από παραγωγή", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' The wait form stays open through the whole update loop and is closed here,
                ' whether the loop succeeded or not.
                If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Chooses the price list for a carpet. It finds the first Incoming record that points at
        ''' the carpet, then follows its Receipt, taken as an Invoice, to the ACCEPTER's Pricelist.
        ''' If no Incoming exists, or any link in that chain fails (for example the receipt is not
        ''' an Invoice), the session's default Pricelist is returned instead.
        ''' </summary>
        Private Function PriceList(Carpet As Data.PersistentObjects.Model.Carpet) As Data.PersistentObjects.Model.Pricelist
            If Not Equals(Carpet, Nothing) Then
                Dim Incoming = New XPQuery(Of Data.PersistentObjects.Model.Incoming)(Carpet.Session).FirstOrDefault(Function(i) i.Carpet.OID = Carpet.OID)
                If Not Equals(Incoming, Nothing) Then
                    Try
                        Return CType(Incoming.Receipt, Data.PersistentObjects.Model.Invoice).ACCEPTER.Pricelist
                    Catch ex As Exception
                        Return dbHelper.Defaults.GetDefaultValue(Carpet.Session, "Pricelist")
                    End Try
                Else
                    Return dbHelper.Defaults.GetDefaultValue(Carpet.Session, "Pricelist")
                End If
            Else
                Return dbHelper.Defaults.GetDefaultValue(Carpet.Session, "Pricelist")
            End If
        End Function

        '--------------------------------------------Create Carpets----------------------------------------------------------------
        Public Sub OnAddButtonClick()
            ' Shows the create-carpets flyout as a modal dialog.
            AddCarpets.ShowDialog()
        End Sub
        ''' <summary>
        ''' Built on first use and then reused, so the uc_CreateCarpets control and anything entered
        ''' in it persist between openings.
        ''' </summary>
        Private ReadOnly Property AddCarpets As FlyoutDialog
            Get
                If Equals(_AddCarpets, Nothing) Then
                    Dim Action As New FlyoutAction With {.Caption = "Δημιουργία κωδικών"}
                    Dim uc As New uc_CreateCarpets

                    _AddCarpets = New FlyoutDialog(CType(Me.Page, IndexPage).Manager.ContainerControl, Action, uc) With {.Height = 550, .Width = 600}
                End If
                Return _AddCarpets
            End Get
        End Property
        Private _AddCarpets As FlyoutDialog

        '--------------------------------------------PopUpActions------------------------------------------------------------------
        Protected _SeazonAction As DelegatePopupControlAction
        ''' <summary>
        ''' Builds the season pop-up once and caches it in _SeazonAction. Seasons are the distinct
        ''' first four characters of each carpet OID's string form, sorted as text. An extra first
        ''' button, tagged "0000", stands for all seasons.
        ''' </summary>
        Private Function SeazonPopUpAction() As DelegatePopupControlAction
            If Equals(_SeazonAction, Nothing) Then
                _SeazonAction = New DelegatePopupControlAction(AddressOf canShowSeazonsAction)

                Dim P As New WindowsUIButtonPanel
                With P
                    Try
                        ' The grouping runs over every carpet in uow. An OID that is shorter than
                        ' four characters makes Substring throw, which is caught below and shown
                        ' as a message.
                        Dim Query = (From c In New XPQuery(Of Data.PersistentObjects.Model.Carpet)(uow)
                                     Group By Key = c.OID.ToString.Substring(0, 4) Into Group
                                     Select New With {.Seazon = Key}).ToList()
                        Dim Seazons = Query.OrderBy(Function(s) s.Seazon).ToList
                        Dim B As New WindowsUIButton With {.Caption = "Ολα", .Tag = New With {.Seazon = "0000"}}
                        AddHandler B.Click, AddressOf ButtonSeazon_Click
                        .Buttons.Add(B)
                        For Each i In Seazons
                            B = New WindowsUIButton With {.Caption = i.Seazon.ToString, .Tag = i}
                            AddHandler B.Click, AddressOf ButtonSeazon_Click
                            .Buttons.Add(B)
                        Next
                        .Orientation = Orientation.Vertical
                        ' Height allows 50 pixels per button plus one extra row. For example, the
                        ' all-seasons button plus three seasons gives 4 * 50 + 50 = 250.
                        .Size = New System.Drawing.Size(180, .Buttons.Count * 50 + 50)
                        .WrapButtons = True
                        .ContentAlignment = System.Drawing.ContentAlignment.TopLeft
                        .Padding = New Padding(10)
                        With .AppearanceButton
                            With .Normal
                                .TextOptions.Trimming = Trimming.EllipsisCharacter
                                .TextOptions.HAlignment = HorzAlignment.Far
                            End With
                        End With
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Δημιουργία μενού ΣΕΖΟΝ", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End With

                With _SeazonAction
                    .Caption = "Σεζόν"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Images.ButtonImages.Find
                    ' The panel is attached even if building its buttons failed, in which case it
                    ' holds whatever buttons were added before the exception.
                    .Control = P
                End With
            End If
            Return _SeazonAction
        End Function
        ''' <summary>
        ''' The season pop-up is offered only to the Admin, Operator and SuperUser roles.
        ''' </summary>
        Function canShowSeazonsAction() As Boolean
            Select Case dbHelper.Defaults.CurrentUser.Role
                Case NortaVan.Core.General.UserRole.Admin, NortaVan.Core.General.UserRole.Operator, NortaVan.Core.General.UserRole.SuperUser
                    Return True
                Case Else
                    Return False
            End Select
        End Function
        Private Sub ButtonSeazon_Click(sender As Object, e As EventArgs)
            ' Tag is read late-bound through .Seazon, which works for the anonymous types set in
            ' SeazonPopUpAction. The four-character key is converted to Short, so "0000" becomes
            ' 0, meaning all seasons, and "1234" becomes 1234.
            Dim Seazon As Short = CType(CType(sender, WindowsUIButton).Tag.Seazon, Short)
            InitCollection(Seazon)
        End Sub
        ''' <summary>
        ''' A season of 0 returns every carpet in uow. Any other value returns only the carpets
        ''' whose Seazon equals it.
        ''' </summary>
        Private Function GetData(Seazon As Short) As IList
            Return If(Seazon = 0, New XPQuery(Of Data.PersistentObjects.Model.Carpet)(uow).Select(Function(c) c).ToList,
                New XPQuery(Of Data.PersistentObjects.Model.Carpet)(uow).Where(Function(c) c.Seazon = Seazon).Select(Function(c) c).ToList)
        End Function
        ''' <summary>
        ''' Reloads the grid for one season without freezing the UI. The grid is emptied first so
        ''' stale rows are not shown while loading. GetData then runs on a thread-pool task, and the
        ''' Await resumes on the UI thread to bind the result. Because this is Async Sub, callers
        ''' cannot await it; errors surface only through the message box.
        ''' </summary>
        Public Async Sub InitCollection(Seazon As Short)
            ' Reaches the oIndex control through the page's Document rather than through this
            ' class's View, and uses its form as the wait form's owner.
            Dim IndexControl As BaseObjects.oIndex = CType(CType(Page, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document.Control, BaseObjects.oIndex)
            Try
                SplashScreenManager.ShowDefaultWaitForm(IndexControl.FindForm(), True, True, "Φόρτωση στοιχείων ", "Παρακαλώ περιμένετε...")
                IndexControl.GridControl.DataSource = Nothing
                Dim Items As IList = Await System.Threading.Tasks.Task.Run(Function() GetData(Seazon))
                IndexControl.GridControl.DataSource = Items
            Catch ex As Exception
                UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End Try
        End Sub

        '-------------------------------Update Carpets sizes from production--------------------------------------------------------------------
        Private Function Actions_Workspace() As DelegateAction
            If Equals(_UpdateFromWorkspace, Nothing) Then
                _UpdateFromWorkspace = New DelegateAction(Function() True, Sub()
                                                                                Try
                                                                                    UpdateFromApi.ShowDialog()
                                                                                Catch ex As Exception
                                                                                    UiHelper.ShowMessageBox("Ενημέρωση από παραγωγη", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                                End Try
                                                                            End Sub) With {.Caption = "Παραγωγή",
                        .Type = ActionType.Navigation,
                        .Edge = ActionEdge.Right,
                        .Behavior = ActionBehavior.HideBarOnClick,
                        .Image = Images.ButtonImages.Refresh}
            End If
            Return _UpdateFromWorkspace
        End Function
        ''' <summary>
        ''' Typed as Object, but it only ever holds the DelegateAction created above.
        ''' </summary>
        Private _UpdateFromWorkspace As Object

        ''' <summary>
        ''' Each read of this property builds a new dialog and a new uc_UpdateFromApi, so nothing
        ''' carries over between openings. The control's update button is wired to its own handler
        ''' here, and the dialog is parented to the application's first open form.
        ''' </summary>
        Private ReadOnly Property UpdateFromApi As FlyoutDialog
            Get
                Dim fa As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {.Caption = "Ενημέρωση από παραγωγή"}
                Dim uc As New uc_UpdateFromApi With {.Width = 600, .Height = 300}

                With uc
                    AddHandler .dx_btn_Update.Click, AddressOf .Dx_btn_Update_Click
                End With
                Return New FlyoutDialog(Application.OpenForms(0), fa, uc)
            End Get
        End Property
        ''' <summary>
        ''' Shows the same production-update dialog as the Production action, with the same error
        ''' handling.
        ''' </summary>
        Private Sub UpdateFromWarehouse()
            Try
                UpdateFromApi.ShowDialog()
            Catch ex As Exception
                UiHelper.ShowMessageBox("Ενημέρωση από παραγωγη", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        '----------------------------Update shelfs from text file ----------------------------------------------------------
        Private Function Actions_ShelvesFromFile() As DelegateAction
            If Equals(_ShelvesFromFile, Nothing) Then
                _ShelvesFromFile = New DelegateAction(Function() True, Sub()
                                                                           Try
                                                                               UpdateShelvesFromFile.ShowDialog()
                                                                           Catch ex As Exception
                                                                               UiHelper.ShowMessageBox("Ενημέρωση θέσεων από αρχείο κειμένου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                           End Try
                                                                       End Sub) With {.Caption = "Αρχείο απογραφής",
                        .Type = ActionType.Navigation,
                        .Edge = ActionEdge.Right,
                        .Behavior = ActionBehavior.HideBarOnClick,
                        .Image = Images.ButtonImages.Refresh}
            End If
            Return _ShelvesFromFile
        End Function
        Private _ShelvesFromFile As Object

        ''' <summary>
        ''' Builds a new dialog per read. The control's update button is disabled when the control
        ''' loads; nothing here enables it again.
        ''' </summary>
        Private ReadOnly Property UpdateShelvesFromFile As FlyoutDialog
            Get
                Dim Action As New FlyoutAction With {.Caption = "Ενημέρωση θέσεων από αρχείο κειμένου"}
                Dim uc As New uc_UpdateShelvesFromFile With {.Width = 650, .Height = 320}

                AddHandler uc.Load, Sub(sender As Object, e As EventArgs) uc.dx_sb_Update.Enabled = False

                Return New FlyoutDialog(Application.OpenForms(0), Action, uc)
            End Get
        End Property
        '--------------------------------------------- Import items from csv----------------------------------------------------------------------------------
        Private Function Actions_ItemsFromFile() As DelegateAction
            If Equals(_ItemsFromFile, Nothing) Then
                _ItemsFromFile = New DelegateAction(Function() True, Sub()
                                                                         Try
                                                                             OpenFilterFile()
                                                                         Catch ex As Exception
                                                                             UiHelper.ShowMessageBox("Αναζήτηση ειδών από αρχείο κειμένου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                         End Try
                                                                     End Sub) With {.Caption = "Αρχείο ειδών",
                    .Type = ActionType.Navigation,
                    .Edge = ActionEdge.Right,
                    .Behavior = ActionBehavior.HideBarOnClick,
                    .Image = Images.ButtonImages.Refresh}
            End If
            Return _ItemsFromFile
        End Function
        ''' <summary>
        ''' Lets the user pick a text file with one numeric code per line and filters the view to
        ''' those codes. Non-empty lines are counted, but only lines that parse as Long are added to
        ''' the IN list. For example, lines "12", "34" produce "[Code] in (12,34," which becomes
        ''' "[Code] in (12,34" after the trailing comma is cut and "[Code] in (12,34)" after the
        ''' closing bracket. The parsed criteria replace any active filter on the view.
        ''' </summary>
        Private Sub OpenFilterFile()
            With New XtraOpenFileDialog
                .Title = "Επιλογή αρχείου ειδών προς φόρτωση"
                .Filter = "Αρχεία κειμένου (*.txt)|*.txt"
                .RestoreDirectory = True
                Dim Filter As String = $"[Code] in ("
                If .ShowDialog = DialogResult.OK Then
                    'read the file
                    Dim fileReader As IO.StreamReader
                    fileReader = New IO.StreamReader(.FileName)
                    Dim Counter As Integer = 0
                    While fileReader.Peek >= 0
                        Dim Line As String = fileReader.ReadLine
                        If Not String.IsNullOrEmpty(Line) Then
                            Try
                                Counter += 1
                                Dim Code As Long
                                If Long.TryParse(Line, Code) Then
                                    Filter = $"{Filter}{Code},"
                                End If
                            Catch ex As Exception
                                Continue While
                            End Try
                        End If
                    End While
                    fileReader.Close()
                    ' Cuts the single trailing comma left by the loop before the closing bracket
                    ' is appended.
                    If Counter > 0 Then Filter = Filter.Substring(0, Filter.Length - 1)
                    Filter = $"{Filter}{")"}"
                    View.ActiveFilterCriteria = CriteriaOperator.Parse(Filter)
                End If
            End With
        End Sub
        Private _ItemsFromFile As DelegateAction

        '------------------------------------------Show Photo-------------------------------------------------------------------
        Private ReadOnly Property ShowPhotoAction As DelegateAction
            Get
                If Equals(_ShowPhotoAction, Nothing) Then
                    _ShowPhotoAction = New DelegateAction(AddressOf canShowPhotoFunction, AddressOf ShowPhotoActionFunction) With {.Caption = "Φωτογραφία",
                        .Type = ActionType.Navigation,
                        .Edge = ActionEdge.Default,
                        .Behavior = ActionBehavior.HideBarOnClick,
                        .Image = Images.ButtonImages.Cancel}
                End If
                Return _ShowPhotoAction
            End Get
        End Property
        ''' <summary>
        ''' Returns False when no row is focused; otherwise it checks whether a photo exists for the
        ''' focused row.
        ''' </summary>
        Public Overloads Function canShowPhotoFunction() As Boolean
            If Equals(View.GetFocusedRow, Nothing) Then Return False
            Return PhotoHelper.PhotoExists(View.GetFocusedRow)
        End Function
        ''' <summary>
        ''' Opens the photo group on the page with a single entry, keyed by the carpet OID's string
        ''' and mapped to the photo's path.
        ''' </summary>
        Public Overloads Sub ShowPhotoActionFunction()
            Dim Carpet As Data.PersistentObjects.Model.Carpet = View.GetFocusedRow
            Dim p As KeyValuePair(Of String, String) = New KeyValuePair(Of String, String)(Carpet.OID.ToString, PhotoHelper.PhotoPath(View.GetFocusedRow))
            UiHelper.ShowPhotoGroup(Page, p)
        End Sub
        Private _ShowPhotoAction As DelegateAction


        ''' <summary>
        ''' Holds the hit info from the last left-button press on a row, or Nothing. MouseMove uses
        ''' it to decide whether a drag may begin.
        ''' </summary>
        Dim downHitInfo As GridHitInfo = Nothing
        ''' <summary>
        ''' Clears the previous press on every mouse-down, so a drag can start only from the current
        ''' press.
        ''' </summary>
        Private Sub GridControl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim hitPoint As New Point(e.X, e.Y)
            downHitInfo = Nothing
            Dim hitInfo As GridHitInfo = View.CalcHitInfo(hitPoint)
            ' Presses with Shift, Ctrl or Alt held are left to the grid's normal selection
            ' handling and never start a drag.
            If Control.ModifierKeys <> Keys.None Then
                Return
            End If
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If View.IsDataRow(hitInfo.RowHandle) Or View.IsGroupRow(hitInfo.RowHandle) Then
                    downHitInfo = hitInfo
                End If
            End If
        End Sub
        ''' <summary>
        ''' Once the left button is held after a press on a data row, this packages all selected
        ''' rows as a List(Of XPCustomObject) and starts a Copy drag from the grid. Drop targets
        ''' must read the data as that exact type.
        ''' </summary>
        Private Sub GridControl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            If downHitInfo Is Nothing Then
                Return
            End If
            If e.Button <> Windows.Forms.MouseButtons.Left Then
                Return
            End If
            Dim hitPoint As New Point(e.X, e.Y)
            Dim dragRect As New Rectangle(New Point(downHitInfo.HitPoint.X - SystemInformation.DragSize.Width \ 2, downHitInfo.HitPoint.Y - SystemInformation.DragSize.Height \ 2), SystemInformation.DragSize)
            If downHitInfo.InRow Then
                If View.IsDataRow(downHitInfo.RowHandle) Then
                    Dim cust As New List(Of XPCustomObject)
                    ' Collects every selected row, not just the one under the cursor, so a
                    ' multi-row selection is dragged as a whole.
                    For Each rowhandle In View.GetSelectedRows
                        cust.Add(CType(View.GetRow(rowhandle), XPCustomObject))
                    Next
                    View.GridControl.DoDragDrop(cust, DragDropEffects.Copy)
                End If
            ElseIf downHitInfo.InGroupRow Then

            End If
        End Sub
        ''' <summary>
        ''' Maps the drop status for the row under the cursor to an effect; only ZeroRoute_To_Route
        ''' allows Copy. Screen coordinates from the event are converted to grid client coordinates
        ''' before hit testing.
        ''' </summary>
        Private Sub GridControl_DragOver(sender As Object, e As DragEventArgs)
            Dim mousePoint As Point = View.GridControl.PointToClient(New Point(e.X, e.Y))
            Dim hi As GridHitInfo = View.CalcHitInfo(mousePoint)
            ' Reads the dragged payload back using the same List(Of XPCustomObject) type that
            ' MouseMove put into the drag data.
            Dim cust As List(Of XPCustomObject) = CType(e.Data.GetData(GetType(List(Of XPCustomObject))), List(Of XPCustomObject))
            Select Case DragDropStatus(hi, cust)
                Case NortaVan.UI.Controls.DragDropStatus.none
                    e.Effect = DragDropEffects.None
                Case NortaVan.UI.Controls.DragDropStatus.ZeroRoute_To_EmptyRow
                    e.Effect = DragDropEffects.None
                Case NortaVan.UI.Controls.DragDropStatus.ZeroRoute_To_Route
                    e.Effect = DragDropEffects.Copy
                Case NortaVan.UI.Controls.DragDropStatus.ZeroRoute_To_ZeroRouteDetails
                    e.Effect = DragDropEffects.None
                Case Else
                    e.Effect = DragDropEffects.None
            End Select
        End Sub
        Private Function DragDropStatus(hi As GridHitInfo, Rows As List(Of XPCustomObject)) As NortaVan.UI.Controls.DragDropStatus
            Dim Result As NortaVan.UI.Controls.DragDropStatus = NortaVan.UI.Controls.DragDropStatus.none

            If Rows.Count Then
                Dim F0 As XPCustomObject = Rows(0)
            End If
            Return Result
        End Function

    End Class
End Namespace

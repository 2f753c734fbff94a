' Drives the index page that lists Delivery records: it swaps the page's default double-click
' handling for its own editor launch and adds export and "My Data" actions to the page. Each
' action is built lazily on first request and cached in a field, so later calls return the same
' instance. Loading goes through InitCollection, which calls GetData on a worker task with an
' optional year filter and then puts the resulting list back into the index grid. The export
' handler reads that same grid's data source and visible rows, so it depends on InitCollection
' having filled the grid with Delivery objects.
Imports System.Data
Imports System.IO
Imports System.Linq
Imports System.Text
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.SimpleButton
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler.dbHelper.Defaults
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Namespace Helpers.Indexes
''' <summary>
''' Index helper for Delivery lists; the attribute links the class to the Delivery type, and the
''' base class supplies Index, Page, View, uow and the current user, device and branch used below.
''' </summary>
<NortaVan.Core.General.oIndexHelperInfos(GetType(Delivery))> Public Class inv_Deliveries
    Inherits IndexHelper
    ''' <summary>
    ''' Cached action instances; each one stays Nothing until its builder runs, and later calls
    ''' reuse it.
    ''' </summary>
    Private _ShowPhotoAction As DelegateAction
    Protected _YearAction As DelegatePopupControlAction
    Protected _MyDataAction As DelegateAction
    Protected _ExportAction As DelegatePopupControlAction
    ''' <summary>
    ''' Only an IndexPage gets the custom double-click and the extra actions; other page types keep
    ''' the base behaviour.
    ''' </summary>
    Public Sub New(ByVal Index As oIndex)
        MyBase.New(Index)
        If TypeOf Index.Page Is IndexPage Then
            ' The page's own handler is detached first, so a double-click opens only the delivery
            ' editor below and not a second editor.
            RemoveHandler Index.GridControl.DoubleClick, AddressOf DirectCast(Index.Page, IndexPage).IndexGrid_DoubleClick
            AddHandler Index.GridControl.DoubleClick, AddressOf IndexGrid_DoubleClick

            ' Export is added before My Data, which sets their order in the page's action list.
            DirectCast(Index.Page, IndexPage).Actions.Add(ExportAction())
            DirectCast(Index.Page, IndexPage).Actions.Add(MyDataAction())
        End If
    End Sub
    ' Διπλό κλικ
    Public Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)
        ' Hit-tests the current mouse position so the editor opens only when the double-click
        ' lands on a row or a cell, not on headers or empty grid space.
        Dim _view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(CType(sender, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim _point As Point = _view.GridControl.PointToClient(Control.MousePosition)
        Dim _info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = _view.CalcHitInfo(_point)
        If (_info.InRow OrElse _info.InRowCell) Then
            If Array.Equals(_view.GetFocusedRow(), Nothing) Then Exit Sub

            Dim _del As Delivery = CType(_view.GetFocusedRow(), Delivery)
            ' Reloads the delivery, then each outgoing's carpet and its details, then the outgoing
            ' itself, so the editor opens with current database values rather than what the grid
            ' cached.
            _del.Reload()
            For Each _or As Outgoing In _del.Outgoings
                _or.Carpet.Reload()
                For Each _Task In _or.Carpet.CarpetDetails
                    _Task.Reload()
                Next
                _or.Reload()
            Next
            ' RefreshValue is passed as the editor's callback, and it brings the index container
            ' back to the front.
            UiHelper.Editors.ShowEditor(Me.Index.Page, _del, GetType(Helpers.EditorPageHelpers.Deliveries), GetType(Helpers.RecordEditors.Delivery), AddressOf RefreshValue, Nothing, True, False)
        End If
    End Sub
    ''' <summary>
    ''' Editor callback that only reactivates the index page; it does not reload the grid data.
    ''' </summary>
    Public Sub RefreshValue(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Index.Page)
    End Sub
    ''' <summary>
    ''' Same as RefreshValue, but first gives keyboard focus back to the grid.
    ''' </summary>
    Public Sub CancelChanges(ByRef Row As Object)
        View.GridControl.Focus()
        UiHelper.View.ActivateContainer(Index.Page)
    End Sub
    ''' <summary>
    ''' Lazily builds the photo action, which is enabled only while canShowPhotoFunction returns
    ''' True.
    ''' </summary>
    Private ReadOnly Property ShowPhotoAction() As DelegateAction
        Get
            If Array.Equals(_ShowPhotoAction, Nothing) Then
                _ShowPhotoAction = New DelegateAction(New Func(Of Boolean)(AddressOf canShowPhotoFunction),
                                             New Action(AddressOf ShowPhotoActionFunction))
                With _ShowPhotoAction
                    .Caption = "Φωτογραφία"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Default
                    .Behavior = ActionBehavior.HideWhenInactive
                    .Image = ButtonImages.Cancel
                End With
            End If
            Return _ShowPhotoAction
        End Get
    End Property

    ''' <summary>
    ''' Returns False when there is no focused row; otherwise whether PhotoHelper finds a photo for
    ''' that row.
    ''' </summary>
    Public Function canShowPhotoFunction() As Boolean
        If Array.Equals(View.GetFocusedRow(), Nothing) Then Return False

        Return PhotoHelper.PhotoExists(View.GetFocusedRow())
    End Function
    Public Sub ShowPhotoActionFunction()
        Dim _refDoc As Delivery = View.GetFocusedRow
        ' Pairs the delivery's PUBLISHED value with the photo path and passes the pair to the
        ' photo display.
        Dim mCouple As New KeyValuePair(Of String, String)(_refDoc.PUBLISHED, PhotoHelper.PhotoPath(View.GetFocusedRow))
        UiHelper.ShowPhotoGroup(Page, mCouple)
    End Sub

    ''' <summary>
    ''' Builds a popup panel with an "all" button and one button per distinct publish year found
    ''' through the unit of work; the query runs only on the first call.
    ''' </summary>
    Private Function YearPopUpAction() As DelegatePopupControlAction
        If Array.Equals(_YearAction, Nothing) Then
            _YearAction = New DelegatePopupControlAction(AddressOf canShowYearsAction)

            Dim _part As New WindowsUIButtonPanel
            With _part
                Dim _btn = New WindowsUIButton
                With _btn
                    .Caption = "Ολα"
                    ' The tag "0000" converts to Int16 0 in ButtonYears_Click, and GetData reads 0
                    ' as no year filter.
                    .Tag = "0000"
                End With
                AddHandler _btn.Click, AddressOf ButtonYears_Click
                .Buttons.Add(_btn)

                ' Groups by the year as a string and sorts the strings; with four-digit years such
                ' as "2019" and "2021", string order matches numeric order.
                Dim qry = (From c In New XPQuery(Of Delivery)(uow)
                           Group c By Key = c.PUBLISHED.Year.ToString() Into Group
                           Select New With {
                                  .Year = Key
                              }).ToList.OrderBy(Function(s) s.Year).ToList

                For Each row In qry
                    _btn = New WindowsUIButton()
                    With _btn
                        .Caption = row.Year.ToString
                        ' Year strings convert to Int16 tags, e.g. "2021" becomes 2021 and is
                        ' passed to InitCollection on click.
                        .Tag = CType(row.Year, Int16)
                    End With
                    AddHandler _btn.Click, AddressOf ButtonYears_Click
                    .Buttons.Add(_btn)
                Next

                .Orientation = Orientation.Vertical
                ' Height grows with the number of buttons: the "all" button plus three years gives
                ' 4 * 50 + 50 = 250 pixels.
                .Size = New System.Drawing.Size(180, .Buttons.Count * 50 + 50)
                .WrapButtons = True
                .ContentAlignment = System.Drawing.ContentAlignment.TopLeft
                .Padding = New Padding(10)
                With .AppearanceButton.Normal
                    .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                End With
            End With
            With _YearAction
                .Caption = "Ετος"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideWhenInactive
                .Image = ButtonImages.Find
                .Control = _part
            End With
        End If
        Return _YearAction
    End Function
    Public Function _canSelect() As Boolean
        Return True
    End Function
    Public Sub _select()

    End Sub
    ''' <summary>
    ''' Only the Administrator, Salesman and God roles can see the year popup.
    ''' </summary>
    Public Function canShowYearsAction() As Boolean
        Select Case CurrentUser.Role
            Case Core.General.UserRole.Administrator, Core.General.UserRole.Salesman, Core.General.UserRole.God
                Return True
            Case Else
                Return False
        End Select
    End Function
    Private Sub ButtonYears_Click(sender As Object, e As EventArgs)
        ' Reads the year from the clicked button's Tag and reloads the grid for that year.
        Dim Seazon As Int16 = CType(CType(sender, WindowsUIButton).Tag, Int16)
        InitCollection(Seazon)
    End Sub
    ''' <summary>
    ''' Runs on a worker task from InitCollection and returns a materialized list, so the query is
    ''' done before the grid binds to it.
    ''' </summary>
    Private Function GetData(ByVal FinYear As Int16) As IList

        Try
            ' A value of 0 returns every delivery; any other value keeps only deliveries whose
            ' PUBLISHED year equals it.
            If FinYear = 0 Then Return (From c In New XPQuery(Of Delivery)(uow) Select c).ToList
            Return (From c In New XPQuery(Of Delivery)(uow)
                    Where c.PUBLISHED.Year = FinYear
                    Select c).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ' ======================================================= 
    ' Κατηγορία    : Function 
    ' Ανήκει στο   : Οποιονδήποτε 
    ' Όνομα         : MyDataAction
    ' Δημιουργί    : 17/10/2021
    ' Τροποποίηση  : 17/10/2021
    ' =======================================================
    Private Function MyDataAction() As DelegateAction
        If Array.Equals(_MyDataAction, Nothing) Then
            ' The first lambda lets the action show only when the branch company's SendRetailDocs
            ' setting is not Never.
            _MyDataAction = New DelegateAction(Function() CurrentBranch.Company.SendRetailDocs <> Core.General.MyData.SendRetailDocs.Never,
                                              Function() canShowExportAction())
            With _MyDataAction
                .Caption = "My Data"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideWhenInactive
                .Image = ButtonImages.Send
            End With
        End If
        Return _MyDataAction
    End Function
    Private Sub Button_MyData_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Builds the export popup; its buttons depend on the company's external accounting
    ''' application, and only one enum case adds a button (the income/expense export).
    ''' </summary>
    Private Function ExportAction() As DelegatePopupControlAction
        If Array.Equals(_ExportAction, Nothing) Then
            _ExportAction = New DelegatePopupControlAction(AddressOf canShowExportAction)
            Dim _part As New WindowsUIButtonPanel
            With _part
                Select Case CType(CurrentDevice, Data.PersistentObjects.Model.Device).Branch.Company.exGaccApp
                    Case Core.General.ExtAccApp.Syngrisis
                        Dim _btn = New WindowsUIButton
                        With _btn
                            .Caption = "Εσοδα έξοδα"
                        End With
                        AddHandler _btn.Click, AddressOf Button_ExportToUnionEsEx_Click
                        .Buttons.Add(_btn)
                End Select

                .Orientation = Orientation.Vertical
                ' With one button the panel is 1 * 50 + 50 = 100 pixels high; with none it is 50.
                .Size = New System.Drawing.Size(100, .Buttons.Count * 50 + 50)
                .WrapButtons = True
                .ContentAlignment = System.Drawing.ContentAlignment.TopCenter
                .Padding = New Padding(10)
                With .AppearanceButton.Normal
                    .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                End With
            End With
            With _ExportAction
                .Caption = "Εξαγωγή"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideWhenInactive
                .Image = ButtonImages.ExportToXLSX
                .Control = _part
            End With
        End If
        Return _ExportAction

    End Function
    Private Sub Button_ExportToUnionEsEx_Click(sender As Object, e As EventArgs)
        ' Gets the index through Page, Document and Control to reach the grid that InitCollection
        ' fills.
        Dim _index As oIndex = DirectCast(DirectCast(DirectCast(Page, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, oIndex)
        Dim _grid As DevExpress.XtraGrid.GridControl = _index.GridControl
        Dim _list As System.Collections.Generic.IList(Of Delivery) = DirectCast(_grid.DataSource, IList(Of Delivery))
        ' The date range comes from the whole data source. On an empty list, Min and Max throw
        ' InvalidOperationException because PUBLISHED is a non-nullable date.
        Dim start = (From o In _list
                     Select o.PUBLISHED).Min
        Dim final = (From o In _list
                     Select o.PUBLISHED).Max

        '....Αρχειο Αποστολης.....
        Dim pth As String = IIf(Not String.IsNullOrEmpty(CType(CurrentDevice, Data.PersistentObjects.Model.Device).Branch.Company.App_SynchPath),
                                CType(CurrentDevice, Data.PersistentObjects.Model.Device).Branch.Company.App_SynchPath, Application.StartupPath)
        ' The file name carries the date span, e.g. Log_20210105_20211220.dat, under the company's
        ' sync path or the application folder when that path is empty.
        Dim file As String = String.Format("{0}\Log_{1:yyyyMMdd}_{2:yyyyMMdd}.dat", pth, start, final)
        ' Writes the file in code page 737 and not in the default encoding.
        Dim _encode As Encoding = System.Text.Encoding.GetEncoding(737)
        If Not Directory.Exists(pth) = True Then Directory.CreateDirectory(pth)

        Using sw As New StreamWriter(file, False, _encode)
            ' Loops over the view's rows, which follow the grid's current sort and filter, unlike
            ' the date range above.
            For cnt As Integer = 0 To _grid.MainView.RowCount - 1
                Dim row As Delivery = CType(CType(_grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(cnt), Delivery)

                Dim mdate As String = row.PUBLISHED.ToString("dd/MM/yy")

                Dim sCode As String = IIf(Not String.IsNullOrEmpty(row.Branch.Company.exGacc_rca_Code),
                                row.Branch.Company.exGacc_rca_Code, "")
                ' Uses the accepter's full name only when the company flag is set; otherwise it
                ' writes the fixed retail-customer text.
                Dim sName As String = IIf(row.Branch.Company.exGacc_ca_UseName, row.ACCEPTER.FullName,
                                "ΠΕΛΑΤΗΣ ΛΙΑΝΙΚΗΣ")

                ' Each delivery writes three records, 01, 02 and 03; the code is padded to 11
                ' characters and the name to 40 so the fields stay at fixed columns.
                sw.WriteLine(String.Format("01 {0} {1}", sCode.PadRight(11), sName.PadRight(40)))
                sw.WriteLine(String.Format("02 {0} {1}", "73.01.00024", ""))
                sw.WriteLine(String.Format("03 {0} {1}", "85.73.00024", ""))
            Next
            sw.Close()
        End Using

        ' After the Using block has flushed and closed the file, it opens the file maximized in
        ' Notepad without waiting for it to exit.
        Dim prog As String = String.Format("notepad.exe ""{0}""", file)
        Call Shell(prog, AppWinStyle.MaximizedFocus, False, -1)

    End Sub
    ''' <summary>
    ''' Export is available whenever the device's company has an external accounting application
    ''' other than Unknown.
    ''' </summary>
    Private Function canShowExportAction() As Boolean
        Return CType(CurrentDevice, Data.PersistentObjects.Model.Device).Branch.Company.exGaccApp <> Core.General.ExtAccApp.Unknown
    End Function
    ''' <summary>
    ''' Async Sub event entry point: it shows a wait form, clears the grid, loads data off the UI
    ''' thread and rebinds after the Await.
    ''' </summary>
    Public Async Sub InitCollection(ByVal Seazon As Int16)
        Dim _index As oIndex = DirectCast(DirectCast(DirectCast(Page, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, oIndex)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(_index.FindForm(), True, True, "Φόρτωση στοιχείων ", "Παρακαλώ περιμένετε...")
            _index.GridControl.DataSource = Nothing
            ' GetData runs on the thread pool; the assignment after Await runs back on the UI
            ' thread, so the grid is updated safely.
            Dim _data As IList = Await System.Threading.Tasks.Task.Run(Function() GetData(Seazon))
            _index.GridControl.DataSource = _data
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Closes the wait form only if one is still visible, so success and failure both end
            ' with it gone.
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        End Try
    End Sub
End Class
End Namespace

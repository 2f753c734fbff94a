' Customises a receipts index page. It replaces the grid's double-click with opening a receipt
' editor, adds a photo action for the focused receipt, and builds a year menu whose buttons reload
' the grid. The constructor rewires the grid and registers the photo action, but only when the
' index's page is an IndexPage. Year buttons call InitCollection, which runs GetData off the UI
' thread while a wait form is shown, then rebinds the grid.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects

Namespace Helpers.Indexes
    <oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Receipt))>
    Public Class inv_Receipts
        Inherits IndexHelper
        ''' <summary>
        ''' Cached year popup, built on the first call to YearPopUpAction and returned as is
        ''' afterwards.
        ''' </summary>
        Protected _YearAction As DelegatePopupControlAction

        Private _ShowPhotoAction As DelegateAction

        Sub New(Index As oIndex)
            MyBase.New(Index)
            Dim p = TryCast(Index.Page, IndexPage)
            If (p IsNot Nothing) Then
                ' The page's own double-click handler is removed first, so a double-click opens
                ' only the receipt editor.
                RemoveHandler Index.GridControl.DoubleClick, AddressOf p.IndexGrid_DoubleClick

                AddHandler Index.GridControl.DoubleClick, AddressOf IndexGrid_DoubleClick
                p.Actions.Add(ShowPhotoAction)

            End If
        End Sub

        Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)
            Dim View = TryCast(CType(sender, GridControl).MainView, GridView)
            ' The mouse position is in screen coordinates, so it is converted to grid client
            ' coordinates before the hit test. Double-clicks on headers or empty space are
            ' ignored.
            Dim p = CType(View.GridControl, GridControl).PointToClient(Control.MousePosition)
            Dim hi = View.CalcHitInfo(p)
            If hi.InRow OrElse hi.InRowCell Then

                If (Not Object.Equals(View.GetFocusedRow, Nothing)) Then
                    ' RefreshValue is passed as the callback that runs after editing, and it
                    ' reactivates this index page.
                    Call UiHelper.Editors.ShowEditor(Index.Page, View.GetFocusedRow, GetType(EditorPageHelpers.Receipts), GetType(RecordEditors.Receipt), AddressOf RefreshValue, Nothing, True, False)
                End If
            End If
        End Sub

        Sub RefreshValue(ByRef Row As Object)
            Call UiHelper.View.ActivateContainer(Me.Index.Page)
        End Sub
        ''' <summary>
        ''' Moves focus back to the grid before reactivating the page.
        ''' </summary>
        Sub CancelChanges(ByRef Row As Object)
            Me.View.GridControl.Focus()
            Call UiHelper.View.ActivateContainer(Me.Index.Page)
        End Sub

        ''' <summary>
        ''' Any failure while building the menu is reported through SendError, and the result may
        ''' then be a partly set up action.
        ''' </summary>
        Private Function YearPopUpAction() As DelegatePopupControlAction
            If Object.Equals(_YearAction, Nothing) Then
                Try
                    _YearAction = New DelegatePopupControlAction(AddressOf canShowYearsAction)
                    Dim b1 As WindowsUIButtonPanel = New WindowsUIButtonPanel()
                    With b1
                        Dim bbtn As New WindowsUIButton()
                        bbtn.Caption = "Ολα"
                        ' The tag is the string "0000", so CShort gives 0 in ButtonYears_Click,
                        ' and GetData(0) loads every receipt.
                        bbtn.Tag = "0000"
                        Dim btn = bbtn
                        AddHandler btn.Click, AddressOf ButtonYears_Click
                        .Buttons.Add(btn)
                        ' Groups receipts by published year as a string, so each distinct year
                        ' gives one button.
                        Dim years = From c In New XPQuery(Of Data.PersistentObjects.Model.Receipt)(uow) Group By Key = c.PUBLISHED.Year.ToString() Into Group Select New With {.Year = Key}

                        ' Sorting is done on the year strings, and non-numeric keys are dropped so
                        ' that CShort on the tag cannot fail.
                        For Each item In years.ToList().OrderBy(Function(s) s.Year).ToList().Where(Function(y) IsNumeric(y.Year)).ToList()
                            bbtn = New WindowsUIButton()
                            bbtn.Caption = item.Year.ToString()
                            bbtn.Tag = CShort(item.Year)
                            btn = bbtn
                            AddHandler btn.Click, AddressOf ButtonYears_Click
                            .Buttons.Add(btn)

                        Next
                        .Orientation = System.Windows.Forms.Orientation.Vertical
                        ' The height grows with the number of buttons, including the first one.
                        ' For example, three years plus that button gives 4 * 50 + 50 = 250
                        ' pixels.
                        .Size = New System.Drawing.Size(180, .Buttons.Count * 50 + 50)
                        .WrapButtons = True
                        .ContentAlignment = System.Drawing.ContentAlignment.TopLeft
                        .Padding = New Padding(10)
                        With .AppearanceButton
                            With .Normal
                                .TextOptions.Trimming = Trimming.EllipsisCharacter
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                            End With
                        End With
                    End With
                    With _YearAction
                        .Caption = "Ετος"
                        .Type = ActionType.Context
                        .Edge = ActionEdge.Right
                        .Behavior = ActionBehavior.HideBarOnClick
                        .Image = Images.ButtonImages.Find
                        .Control = b1
                    End With
                Catch ex As Exception
                    UiHelper.SendError("Δημιουργία μενού ετών", ex)

                End Try
            End If
            Return _YearAction

        End Function

        ''' <summary>
        ''' Shows the year menu only to the Administrator, QuaneviaViewer and Distribution roles.
        ''' Every other role gets False.
        ''' </summary>
        Public Function canShowYearsAction() As Boolean
            Select Case dbHelper.Defaults.CurrentUser.Role
                Case NortaVan.Core.General.UserRole.Administrator, NortaVan.Core.General.UserRole.QuaneviaViewer, NortaVan.Core.General.UserRole.Distribution
                    Return True
                Case Else

                    Return False
            End Select
        End Function
        Private Sub ButtonYears_Click(sender As Object, e As EventArgs)
            ' The tag holds either the string "0000" or a Short year, and both convert to Short
            ' here.
            Dim YEar As Short = CShort(CType(sender, WindowsUIButton).Tag)
            Call InitCollection(YEar)

        End Sub


        ''' <summary>
        ''' A FinYear of 0 returns all receipts. Any other value keeps only receipts whose PUBLISHED
        ''' year equals it.
        ''' </summary>
        Private Function GetData(FinYear As Short) As IList
            If FinYear = 0 Then
                Return New XPQuery(Of Data.PersistentObjects.Model.Receipt)(uow).Select(Function(c) c).ToList
            Else
                Return New XPQuery(Of Data.PersistentObjects.Model.Receipt)(uow).Where(Function(c) c.PUBLISHED.Year = FinYear).Select(Function(c) c).ToList
            End If

        End Function

        Private ReadOnly Property ShowPhotoAction As DelegateAction

            Get
                ' Created once. Later calls return the same instance, so the page keeps a single
                ' action object.
                If Object.Equals(_ShowPhotoAction, Nothing) Then

                    _ShowPhotoAction = New Views.WindowsUI.DelegateAction(AddressOf canShowPhotoFunction, AddressOf ShowPhotoActionFunction)
                    With _ShowPhotoAction
                        .Caption = "Φωτογραφία"
                        .Type = Views.WindowsUI.ActionType.Context
                        .Edge = Views.WindowsUI.ActionEdge.Default
                        .Behavior = Views.WindowsUI.ActionBehavior.HideBarOnClick
                        .Image = Images.ButtonImages.Cancel
                    End With
                End If
                Return Me._ShowPhotoAction
            End Get
        End Property

        Function canShowPhotoFunction() As Boolean
            ' The action is available only when a row is focused and PhotoHelper reports that a
            ' photo exists for it.
            Return If(Object.Equals(View.GetFocusedRow, Nothing), False, PhotoHelper.PhotoExists(View.GetFocusedRow))
        End Function

        Public Sub ShowPhotoActionFunction()
            Dim row = CType(View.GetFocusedRow, Data.PersistentObjects.Model.Receipt)
            ' The pair's key is the receipt's PUBLISHED value as text, and its value is the photo
            ' path of the focused row.
            Dim k As New KeyValuePair(Of String, String)(CStr(row.PUBLISHED), PhotoHelper.PhotoPath(View.GetFocusedRow))
            Call UiHelper.ShowPhotoGroup(Page, k)
        End Sub

        ''' <summary>
        ''' Async Sub, so callers such as ButtonYears_Click do not wait for the load to finish, and
        ''' exceptions are handled inside.
        ''' </summary>
        Public Async Sub InitCollection(Seazon As Short)
            ' Me is captured in a local so the background lambda calls GetData on this instance.
            Dim i = Me
            Dim ind As oIndex = CType(CType(Page, WindowsUI.Page).Document.Control, oIndex)
            Dim Data As IList
            Try
                SplashScreenManager.ShowDefaultWaitForm(ind.FindForm, True, True, "Φόρτωση στοιχείων ", "Παρακαλώ περιμένετε...")
                ind.GridControl.DataSource = Nothing
                ' Clearing DataSource first leaves the grid empty during the load. GetData runs on
                ' a pool thread, and the code after Await assigns the result to the grid.
                Data = Await Task(Of IList).Run(Function() i.GetData(Seazon))
                ind.GridControl.DataSource = Data
            Catch ex As Exception
                Call UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Finally
                ' The wait form is closed only if it is still visible, so the Finally block does
                ' not fail when it has already gone.
                If Not (SplashScreenManager.Default Is Nothing) AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End Try

        End Sub

    End Class


End Namespace

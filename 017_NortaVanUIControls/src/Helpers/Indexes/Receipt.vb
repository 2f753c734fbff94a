' Three index helpers, each tied by attribute to a model type (Receipt, Sale, Shelf), take over
' parts of an index page's behaviour when they are constructed. Each constructor runs only when
' the index's page is an IndexPage, and it swaps the page's own button-click and grid double-click
' handlers for the helper's. The receipt helper builds new records through reflection in the
' helper's unit of work and stamps them with the date from the hosting search control. It then
' opens a record editor and merges the edited row back into the grid's data source. The sales
' helper opens editors by class info and OID and adds two navigation actions, while the shelf
' helper adds a wizard button that opens a modal flyout dialog.
Imports System.Reflection
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Namespace Helpers.Indexes

    <NortaVan.Core.General.oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Receipt))>
    Public Class ReceiptsQE
        Inherits UI.BaseObjects.IndexHelper

        Sub New(Index As UI.BaseObjects.oIndex)

            MyBase.New(Index)

            With Index
                ' If the page is not an IndexPage, nothing is rewired and the page keeps its
                ' default handlers.
                If TypeOf .Page Is UI.BaseObjects.IndexPage Then
                    With CType(.Page, UI.BaseObjects.IndexPage)
                        ' Each default handler is removed before the helper's is added, so a click
                        ' reaches only this helper and not both.
                        RemoveHandler .ButtonClick, AddressOf .IndexPage_ButtonClick
                        AddHandler .ButtonClick, AddressOf IndexPage_ButtonClick
                        RemoveHandler Index.GridControl.DoubleClick, AddressOf .IndexGrid_DoubleClick
                        AddHandler Index.GridControl.DoubleClick, AddressOf IndexGrid_DoubleClick
                        ' Detaches the index's own Load handler, so that handler no longer runs
                        ' when the index loads.
                        RemoveHandler Index.Load, AddressOf Index.oIndex_Load
                    End With
                End If
            End With
        End Sub

        ''' <summary>
        ''' The button's Tag holds a Buttons value; a button that is not a WindowsUIButton makes the
        ''' cast throw. Add goes to this helper's OnAddButtonClick, while Refresh, Edit and Delete
        ''' go to the page. Print, Filter and Search do nothing here.
        ''' </summary>
        Overridable Sub IndexPage_ButtonClick(sender As Object, e As ButtonEventArgs)
            Select Case CType(CType(e.Button, WindowsUIButton).Tag, NortaVan.Core.General.Buttons)
                Case NortaVan.Core.General.Buttons.Refresh
                    Page.OnRefreshButtonClick()
                Case NortaVan.Core.General.Buttons.Add
                    OnAddButtonClick()
                Case NortaVan.Core.General.Buttons.Edit
                    Page.OnEditButtonClick()
                Case NortaVan.Core.General.Buttons.Print

                Case NortaVan.Core.General.Buttons.Filter

                Case NortaVan.Core.General.Buttons.Delete
                    Page.OnDeleteButtonClick()
                Case NortaVan.Core.General.Buttons.Search

            End Select

        End Sub

        Private ReadOnly Property CurrentDate As Date
            Get
                ' Walks from the IndexPage to its parent WindowsUI Page, then to that page's
                ' Document and its hosted Control, which must be a uc_SearchReceipts or the cast
                ' throws. The search editor's EditValue is returned as the date.
                Dim PRI As UI.Controls.uc_SearchReceipts = CType(CType(CType(Page, UI.BaseObjects.IndexPage).Parent, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control
                Return PRI.dx_te_Search.EditValue
            End Get
        End Property


        Sub OnAddButtonClick()
            ' The model type is found by full name in the persistent objects assembly, with
            ' ignoreCase set to True. The helper's uow is passed as the only constructor argument,
            ' so the new record belongs to that unit of work.
            Dim asm As Assembly = System.AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
            Dim inst As Object = asm.CreateInstance(infos.FullName, True, BindingFlags.Default, Nothing, {uow}, Nothing, Nothing)
            ' Late-bound assignment, so Published is resolved at run time on the created object.
            inst.Published = CurrentDate
            ' ApplyValue is the callback that receives the edited row.
            UiHelper.Editors.ShowEditor(Index.Page, inst, GetType(UI.Controls.Helpers.EditorPageHelpers.Receipts), GetType(UI.Controls.Helpers.RecordEditors.Receipt), AddressOf ApplyValue, Nothing, True, False)
        End Sub

        ''' <summary>
        ''' The grid's DataSource type decides the branch. An XPCollection or a List(Of Receipt)
        ''' gets the row appended and focused. Any other IList gets it appended only if missing,
        ''' otherwise only the existing row is redrawn.
        ''' </summary>
        Sub ApplyValue(ByRef Row)

            ' Focus goes back to the grid before rows are added or refocused.
            Page.Grid.Focus()

            If TypeOf Page.Grid.DataSource Is DevExpress.Xpo.XPCollection Then
                ' XPCollection.Add returns the new item's index, which is then used as the focused
                ' row handle.
                Dim ROWID As Integer = CType(Page.Grid.DataSource, DevExpress.Xpo.XPCollection).Add(Row)
                CType(Page.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ROWID
            ElseIf TypeOf Page.Grid.DataSource Is List(Of Data.PersistentObjects.Model.Receipt) Then
                CType(Page.Grid.DataSource, IList).Add(Row)
                Dim ROWID As Integer = CType(Page.Grid.DataSource, IList).IndexOf(Row)
                CType(Page.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = ROWID
                With CType(Page.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    .RefreshData()
                End With
            Else
                ' Contains separates a newly created record, which must be appended, from a
                ' re-edited one that is already listed.
                If CType(Page.Grid.DataSource, IList).Contains(Row) = False Then
                    CType(Page.Grid.DataSource, IList).Add(Row)
                    With CType(Page.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                        .RefreshData()
                    End With
                Else
                    ' FindRow maps the row object to its grid row handle, so only that row is
                    ' redrawn.
                    Dim ROWID As Integer = CType(Page.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FindRow(Row)
                    CType(Page.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RefreshRow(ROWID)
                End If
            End If

            ' Returns the user to the index page container once the editor has finished.
            UI.Controls.UiHelper.View.ActivateContainer(Page)
        End Sub

        Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(CType(sender, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim Point As Point = View.GridControl.PointToClient(Control.MousePosition)
            ' The mouse position is converted to grid client coordinates and hit-tested. Only
            ' double-clicks on a row or row cell open the editor, so clicks on headers or empty
            ' space are ignored.
            Dim Info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(Point)
            If Info.InRow OrElse Info.InRowCell Then
                If Not Object.Equals(View.GetFocusedRow, Nothing) Then
                    ' The focused row object itself is edited, with RefreshValue as the callback.
                    UiHelper.Editors.ShowEditor(Index.Page, View.GetFocusedRow, GetType(UI.Controls.Helpers.EditorPageHelpers.Receipts), GetType(UI.Controls.Helpers.RecordEditors.Receipt), AddressOf RefreshValue, Nothing, True, False)
                End If
            End If
        End Sub

        Sub RefreshValue(ByRef Row)
            Dim Receipt As Data.PersistentObjects.Model.Receipt = CType(Index.GridView.GetFocusedRow, Data.PersistentObjects.Model.Receipt)
            ' The reload happens only when the returned row's OID matches the still-focused
            ' receipt. If focus has moved, the container is only reactivated.
            If Object.Equals(Receipt.OID, Row.OID) Then
                ' The receipt is reloaded through the helper's unit of work and then on the object
                ' itself, and afterwards the focused grid row is redrawn.
                Index.IndexHelper.uow.Reload(Receipt)
                Receipt.Reload()
                Index.GridView.RefreshRow(Index.GridView.FocusedRowHandle)
            End If
            UI.Controls.UiHelper.View.ActivateContainer(Index.Page)
        End Sub

    End Class

    <NortaVan.Core.General.oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Sale))>
    Public Class Sales
        Inherits UI.BaseObjects.IndexHelper

        Sub New(Index As UI.BaseObjects.oIndex)

            MyBase.New(Index)

            With Index
                If TypeOf .Page Is UI.BaseObjects.IndexPage Then
                    With CType(.Page, UI.BaseObjects.IndexPage)
                        ' Only the double-click handler is replaced here; the page's own button
                        ' handling stays in place.
                        RemoveHandler Index.GridControl.DoubleClick, AddressOf .IndexGrid_DoubleClick
                        AddHandler Index.GridControl.DoubleClick, AddressOf IndexGrid_DoubleClick
                        ' Each action getter builds its action on first call and returns the
                        ' cached instance afterwards.
                        .Actions.Add(MyDataAction)
                        .Actions.Add(MyIncomesAction)
                    End With
                End If
            End With
        End Sub

        Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(CType(sender, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim Point As Point = View.GridControl.PointToClient(Control.MousePosition)
            Dim Info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(Point)
            If Info.InRow OrElse Info.InRowCell Then
                If Not Object.Equals(View.GetFocusedRow, Nothing) Then
                    Dim S As Data.PersistentObjects.Model.Sale = CType(View.GetFocusedRow, Data.PersistentObjects.Model.Sale)
                    ' The editor opens in the active content container and is given the sale's
                    ' ClassInfo and OID rather than the row object.
                    UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, S.ClassInfo, S.OID, AddressOf RefreshValue, Nothing, False, True, False, False)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Only reactivates the index page; the grid row is not reloaded after editing a sale.
        ''' </summary>
        Sub RefreshValue(ByRef Row)
            UiHelper.View.ActivateContainer(Index.Page)
        End Sub

        ''' <summary>
        ''' Lazily created action instances, filled by MyDataAction and MyIncomesAction.
        ''' </summary>
        Protected _MyDataAction As DelegateAction
        Protected _MyIncomeAction As DelegateAction

        Private Function MyDataAction() As DelegateAction
            If Object.Equals(_MyDataAction, Nothing) Then
                ' Pairs a function that reads SendRetailDocs of the current branch's company with
                ' MyData_Click as the action's handler.
                _MyDataAction = New DelegateAction(Function() Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendRetailDocs, AddressOf MyData_Click)
                With _MyDataAction
                    .Caption = "My Data"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Core.Resources.Images.ButtonImages.Send
                End With
            End If
            Return _MyDataAction
        End Function

        Private Sub MyData_Click()

        End Sub

        Private Function MyIncomesAction() As DelegateAction
            If Object.Equals(_MyIncomeAction, Nothing) Then
                ' Uses the same SendRetailDocs function, but the handler is CheckIncomes, which
                ' opens the data-check dialog.
                _MyIncomeAction = New DelegateAction(Function() Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendRetailDocs, AddressOf CheckIncomes)
                With _MyIncomeAction
                    .Caption = "My Incomes"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Core.Resources.Images.ButtonImages.Download
                End With
            End If
            Return _MyIncomeAction
        End Function

        Private Sub MyIncome_Click()
            Try

            Catch ex As Exception
                UI.Controls.UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
                UI.Controls.UiHelper.ShowMessageBox("Αποστολή στοιχείων", ex.Message)
            Finally
                UI.Controls.UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Shows the flyout built by CheckMyData modally, through its Form base type.
        ''' </summary>
        Private Sub CheckIncomes()
            Dim Income As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog = CheckMyData()
            CType(Income, Form).ShowDialog()
        End Sub


        ''' <summary>
        ''' Builds a new popup-style FlyoutDialog on every call, hosting an 850 by 650
        ''' uc_MyDataCheck under a title action. The dialog is owned by the first open form, so at
        ''' least one form must be open or the index lookup throws.
        ''' </summary>
        Public Function CheckMyData() As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog

            Dim Details As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog = Nothing

            If Object.Equals(Details, Nothing) Then
                Dim stitle As String = "Ελεγχος δεδομένων"
                Dim tit As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
                tit.Caption = stitle
                Dim g As New UI.Controls.uc_MyDataCheck With {
                    .Size = New Size(850, 650)
                }

                Details = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(System.Windows.Forms.Application.OpenForms(0), tit, g)

                Details.Properties.Style = FlyoutStyle.Popup

            End If

            Return Details

        End Function

    End Class

    <NortaVan.Core.General.oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Shelf))>
    Public Class Shelf
        Inherits UI.BaseObjects.IndexHelper

        Sub New(Index As UI.BaseObjects.oIndex)

            MyBase.New(Index)

            With Index
                If TypeOf .Page Is UI.BaseObjects.IndexPage Then
                    With CType(.Page, UI.BaseObjects.IndexPage)

                        RemoveHandler .ButtonClick, AddressOf .IndexPage_ButtonClick
                        AddHandler .ButtonClick, AddressOf IndexPage_ButtonClick
                        ' Adds a Wizard button to the page, which the handler below routes to
                        ' OnWizardButtonClick.
                        .AddExtraButton(NortaVan.Core.General.Buttons.Wizard, 1)

                    End With
                End If
            End With
        End Sub

        ''' <summary>
        ''' Add, Edit, Print, Delete and Refresh go to the page, and Wizard goes to this helper.
        ''' Search pops up the page's Filters, which must be a FlyoutPanel. Filter, Pos, Preview,
        ''' Expand and Shrink do nothing.
        ''' </summary>
        Overridable Sub IndexPage_ButtonClick(sender As Object, e As ButtonEventArgs)

            Select Case CType(CType(e.Button, WindowsUIButton).Tag, NortaVan.Core.General.Buttons)
                Case NortaVan.Core.General.Buttons.Refresh
                    Page.OnRefreshButtonClick()
                Case NortaVan.Core.General.Buttons.Add
                    Page.OnAddButtonClick()
                Case NortaVan.Core.General.Buttons.Wizard
                    OnWizardButtonClick()
                Case NortaVan.Core.General.Buttons.Edit
                    Page.OnEditButtonClick()
                Case NortaVan.Core.General.Buttons.Print
                    Page.OnPrintButtonClick()
                Case NortaVan.Core.General.Buttons.Filter

                Case NortaVan.Core.General.Buttons.Delete
                    Page.OnDeleteButtonClick()
                Case NortaVan.Core.General.Buttons.Search
                    CType(Page.Filters, DevExpress.Utils.FlyoutPanel).ShowPopup()
                Case NortaVan.Core.General.Buttons.Pos

                Case NortaVan.Core.General.Buttons.Preview

                Case NortaVan.Core.General.Buttons.Expand

                Case NortaVan.Core.General.Buttons.Shrink

            End Select

        End Sub

        ''' <summary>
        ''' Opens a modal dialog hosting a 700 by 320 uc_CreateShelves inside an 800 by 420 frame.
        ''' The dialog is parented to the page's manager container control, so Page must be a
        ''' BaseContentContainer.
        ''' </summary>
        Sub OnWizardButtonClick()
            Dim fi As New Views.WindowsUI.FlyoutAction With {.Caption = "Δημιουργία ραφιών"}

            Dim u As New UI.Controls.uc_CreateShelves With {.Size = New Size(700, 320)}

            Dim dd As New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(CType(Page, Views.WindowsUI.BaseContentContainer).Manager.ContainerControl, fi, u)
            dd.Size = New Size(800, 420)

            dd.ShowDialog()
        End Sub

    End Class

End Namespace

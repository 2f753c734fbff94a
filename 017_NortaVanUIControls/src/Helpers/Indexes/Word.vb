' Replaces the index page's default double-click and button handlers with handlers that open Word
' records in a uc_Word editor. A double-click on a grid row loads the focused record, and the
' Create button builds a new record by reflection. Either way the editor container is activated,
' with callbacks that return to the index page on save or cancel. Each loading step runs behind a
' wait form that a Finally block closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports DevExpress.XtraSplashScreen
Imports System.Reflection
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid.Views.Base

Namespace Helpers.Indexes
    <NortaVan.Core.General.oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Word))>
    Public Class Word
        Inherits IndexHelper

        Public Sub New(ByVal Index As oIndex)
            MyBase.New(Index)
            ' Rewiring happens only when the page is an IndexPage. The page's own handlers are
            ' removed first so that a click does not run both the page's handler and this helper's
            ' handler.
            If TypeOf Index.Page Is IndexPage Then
                With CType(Index.Page, IndexPage)
                    RemoveHandler Index.GridView.DoubleClick, AddressOf .IndexGrid_DoubleClick
                    AddHandler Index.GridView.DoubleClick, AddressOf IndexGrid_DoubleClick

                    RemoveHandler Index.Page.ButtonClick, AddressOf .IndexPage_ButtonClick
                    AddHandler Index.Page.ButtonClick, AddressOf IndexPage_ButtonClick
                End With
            End If
        End Sub

        Public Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Try
                    ' The wait form is shown before any work, and the outer Finally closes it
                    ' whether loading succeeds, fails or finds no row.
                    SplashScreenManager.ShowDefaultWaitForm(Page.IndexControl.FindForm(), True, True, "Φόρτωση δεδομένων", "Παρακαλώ περιμένετε...")
                    Dim myView As GridView = sender
                    ' The mouse position is converted to grid coordinates, so only a double-click
                    ' that lands on a row or row cell opens the editor; clicks on headers or empty
                    ' space do nothing.
                    Dim pt As Point = myView.GridControl.PointToClient(Control.MousePosition)
                    Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
                    info = myView.CalcHitInfo(pt)
                    If info.InRow OrElse info.InRowCell Then
                        If Not Object.Equals(myView.GetFocusedRow(), Nothing) Then
                            Dim oRow As Model.Word = CType(myView.GetFocusedRow(), Model.Word)
                            ' The record is fetched again by its OID through uow, so the editor
                            ' receives the object as held by this helper's unit of work rather
                            ' than the grid's row instance.
                            Dim orec As Model.Word = uow.GetObjectByKey(oRow.ClassInfo, myView.GetFocusedRow().OID)
                            With UiHelper.Word
                                .Parent = Page
                                ' Both callbacks are set before Assign and activation, so the
                                ' editor can return to the index page on save or cancel.
                                .OnSaveRecord = AddressOf Me.OnSaveRecord
                                .OnCancel = AddressOf Me.OnCancelRecord
                                CType(.Document.Control, uc_Word).Assign(orec)
                                UiHelper.View.ActivateContainer(UiHelper.Word)
                            End With

                        End If
                    End If
                Catch ex As Exception
                    ' Load errors are shown in a message box and not rethrown; the outer Finally
                    ' still closes the wait form.
                    ShowMessageBox("Φόρτωση εγγράφου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Finally
                If Not SplashScreenManager.Default Is Nothing _
               AndAlso SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.CloseDefaultWaitForm()
            End Try
        End Sub

        Public Overridable Sub IndexPage_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
            ' Each button's Tag holds a Buttons value, so the click is dispatched by casting the
            ' Tag back to that enum.
            Select Case CType(CType(e.Button, WindowsUIButton).Tag, Buttons)
                Case Buttons.Refresh
                    OnRefreshButtonClick()
                Case Buttons.Create
                    OnAddButtonClick()
                Case Buttons.Copy
                Case Buttons.Post
                Case Buttons.Delete
                    OnDeleteButtonClick()
                Case Buttons.Print
            End Select
        End Sub

        Protected Friend Sub OnAddButtonClick()
            Try
                Try
                    SplashScreenManager.ShowDefaultWaitForm(Page.IndexControl.FindForm(), True, True, "Φόρτωση δεδομένων", "Παρακαλώ περιμένετε...")

                    ' The type named by infos.FullName is created from the persistent objects
                    ' assembly, matching the name case-insensitively. uow is passed as the
                    ' constructor argument, so the new record is created in the same unit of work
                    ' used for editing.
                    Dim persistentAssembly As System.Reflection.Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
                    Dim obj As Object = persistentAssembly.CreateInstance(Me.infos.FullName, True, BindingFlags.Default, Nothing, New Object() {Me.uow}, Nothing, Nothing)
                    With UiHelper.Word
                        .Parent = Page
                        CType(.Document.Control, uc_Word).Assign(CType(obj, Model.Word))
                        UiHelper.View.ActivateContainer(UiHelper.Word)
                        .OnSaveRecord = AddressOf Me.OnSaveRecord
                        .OnCancel = AddressOf Me.OnCancelRecord
                    End With
                Catch ex As Exception
                End Try
            Finally
                If Not SplashScreenManager.Default Is Nothing _
                  AndAlso SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.CloseDefaultWaitForm()
            End Try

        End Sub

        Protected Friend Sub OnRefreshButtonClick()
            With CType(Page.Document.Control, oIndex)
                ' Only an XPCollection data source is reloaded; any other data source is left as
                ' it is.
                If TypeOf .Datasource Is DevExpress.Xpo.XPCollection Then
                    .Datasource.reload()
                End If
            End With
        End Sub

        Protected Friend Sub OnPrintButtonClick()

        End Sub

        Protected Friend Sub OnDeleteButtonClick()
            Dim v As GridView = CType(CType(Page.Document.Control, oIndex).GridControl.MainView, GridView)
            Dim row = v.GetRow(v.FocusedRowHandle)
            Dim question As String = "Θέλετε να διαγράψετε την εγγραφή ?"
        End Sub

        ''' <summary>
        ''' Save and cancel both switch the view back to the index page container; Row is not used.
        ''' </summary>
        Public Sub OnSaveRecord(ByRef Row As Object)
            UiHelper.View.ActivateContainer(Page)
        End Sub
        Public Sub OnCancelRecord(ByRef Row As Object)
            UiHelper.View.ActivateContainer(Page)
        End Sub

    End Class
End Namespace

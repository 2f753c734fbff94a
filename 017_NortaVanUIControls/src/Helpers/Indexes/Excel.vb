' Adapts an index page of Excel records so that double-clicking a row or pressing Add opens the
' shared Excel editor, and routes toolbar buttons to Refresh, Add and Delete handlers. Both entry
' paths show a wait form, bind a record to the uc_Excel control inside UiHelper.Excel with this
' page as parent, activate that container, and close the wait form in Finally. The save and cancel
' callbacks set on double-click return to this index page.
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects

Namespace Helpers.Indexes
<oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Excel))> _
Public Class Excel
    Inherits IndexHelper

    Public Sub New(ByVal Index As oIndex)
        MyBase.New(Index)

        If TypeOf (Index.Page) Is IndexPage Then
            With CType(Index.Page, IndexPage)
                ' Here the default handler sits on the GridView rather than the GridControl, so
                ' both removal and addition target the view; removing first keeps the two from
                ' running together.
                RemoveHandler TryCast(Index, oIndex).GridView.DoubleClick, AddressOf .IndexGrid_DoubleClick
                AddHandler TryCast(Index, oIndex).GridView.DoubleClick, AddressOf Me.IndexGrid_DoubleClick

                RemoveHandler Index.Page.ButtonClick, AddressOf .IndexPage_ButtonClick
                AddHandler Index.Page.ButtonClick, AddressOf Me.IndexPage_ButtonClick

            End With
        End If
    End Sub

    Public Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm((Page.IndexControl).FindForm, True, True, "Φόρτωση δεδομένων", "Παρακαλώ περιμένετε...")
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' The mouse position is mapped to grid client coordinates because DoubleClick gives no
            ' location; only hits inside a row or cell go on.
            Dim Point As System.Drawing.Point = View.GridControl.PointToClient(Control.MousePosition)
            Dim HitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(Point)

            If HitInfo.InRow OrElse HitInfo.InRowCell Then

                If Equals(View.GetFocusedRow, Nothing) = False Then

                    Dim row As Data.PersistentObjects.Model.Excel = View.GetFocusedRow
                    ' Reloads the focused record through the helper's unit of work by class info
                    ' and key before it is handed to the editor.
                    Dim rw As Data.PersistentObjects.Model.Excel = uow.GetObjectByKey(row.ClassInfo, View.GetFocusedRow.OID)

                    With UiHelper.Excel
                        .Parent = Page
                        .OnSaveRecord = AddressOf Me.OnSaveRecord
                        .OnCancel = AddressOf Me.OnCancelRecord
                        CType(.Document.Control, uc_Excel).Assign(rw)
                        UiHelper.View.ActivateContainer(UiHelper.Excel)
                    End With

                End If
            End If


        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση βιβλίου εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Guarded so the close runs only when a wait form is actually showing, including the
            ' case where showing it failed.
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then _
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        End Try

    End Sub


    Public Overridable Sub IndexPage_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        ' Only Refresh, Add and Delete have actions; the other listed tags do nothing.
        Select Case CType(CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, Buttons)
            Case Buttons.Refresh
                OnRefreshButtonClick()
            Case Buttons.Add
                OnAddButtonClick()
            Case Buttons.EditSeperate
            Case Buttons.openSeperate
            Case Buttons.Delete
                OnDeleteButtonClick()
            Case Buttons.Filter
        End Select

    End Sub

    Protected Friend Sub OnAddButtonClick()
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm((CType(Page.IndexControl, Control).FindForm), True, True, "Φόρτωση δεδομένων", "Παρακαλώ περιμένετε...")
            ' The record type is created by reflection from the persistent objects assembly, using
            ' the full name from infos with case ignored and passing the unit of work as the only
            ' constructor argument.
            Dim asm As System.Reflection.Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
            Dim newrow = asm.CreateInstance(infos.FullName, True, Reflection.BindingFlags.Default, Nothing, {uow}, Nothing, Nothing)

            With UiHelper.Excel
                .Parent = Page
                DirectCast(.Document.Control, uc_Excel).Assign(newrow)
                UiHelper.View.ActivateContainer(UiHelper.Excel)
            End With

        Catch ex As Exception
        Finally
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then _
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        End Try


    End Sub

    Protected Friend Sub OnRefreshButtonClick()
        ' The index document of this page supplies the data source; only an XPO XPCollection is
        ' reloaded, and any other source is left as is.
        Dim Index As oIndex = CType(Me.Page.Document.Control, oIndex)

        If TypeOf (Index.Datasource) Is DevExpress.Xpo.XPCollection Then
            Index.Datasource.reload()
        End If

        Index = Nothing
    End Sub

    Protected Friend Sub OnPrintButtonClick()
    End Sub

    Protected Friend Sub OnDeleteButtonClick()
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(CType(Me.Page.Document.Control, oIndex).GridControl, DevExpress.XtraGrid.GridControl).MainView
        Dim Row As Object = View.GetRow(View.FocusedRowHandle)
        Dim Msg As String = "Θέλετε να διαγράψετε την εγγραφή ?"

    End Sub

    ''' <summary>
    ''' Used as the editor's save callback; it only switches back to the index page.
    ''' </summary>
    Public Sub OnSaveRecord(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Page)
    End Sub

    Public Sub OnCancelRecord(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Page)
    End Sub

End Class
End Namespace

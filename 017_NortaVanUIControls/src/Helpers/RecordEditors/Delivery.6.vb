' Handles the context-menu actions of a delivery's grid of outgoing rows, where each row is a
' Model.Outgoing with a carpet and that carpet's task list. Editing or adding a single task opens
' a Task record editor in a modal flyout. Changing the category, changing the unit or removing
' repair tasks works on every selected grid row. Each action follows the same order: change the
' tasks, recompute the row's GrossValue, Discount and NetValue (sometimes also Advance), call
' RefreshRow, and call CalculateSums once all rows are done. The handlers share the grid view, the
' editor's data source and its XPO session.
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting.Shape.Native
Imports System.Linq
Imports DevExpress.DataAccess.Excel
Imports DevExpress.DataAccess.Native.Excel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraExport
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.Parameters
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects

Namespace Helpers.RecordEditors
Partial Public Class Delivery
    Inherits BaseObjects.RecordEditorHelper

    ''' <summary>
    ''' When the clicked item's tag is a Model.Task, opens that task for editing in a modal flyout.
    ''' On OK it recalculates the focused row through CalculateRowSums, passing the advance from a
    ''' CarpetInfos built on that row's carpet, refreshes the row, and then refreshes the grand
    ''' totals.
    ''' </summary>
    Private Sub OnExtrasClick(sender As Object, e As EventArgs)
        If TypeOf CType(sender, DXMenuItem).Tag Is Boolean Then

        ElseIf TypeOf CType(sender, DXMenuItem).Tag Is Model.Task Then
            Dim fAction As New FlyoutAction With {.Caption = "Μεταβολή εργασίας"}
            fAction.Commands.Add(FlyoutCommand.OK)
            fAction.Commands.Add(FlyoutCommand.Cancel)

            ' The editor layout is read from Layouts\EditorPage\EditTask\Landscape under the
            ' application's start folder, and the editor is built from the "Task" class info.
            Dim LayoutPath As String = String.Format("{0}\Layouts\EditorPage\EditTask\Landscape\", System.Windows.Forms.Application.StartupPath)
            Dim recordEditor As New BaseObjects.oRecordEditor(Data.Controler.dbHelper.ClassInfos("Task"), LayoutPath, False) With {.Name = "ChangeTask", .Height = 450}
            recordEditor.LayoutControl.AllowCustomization = True
            ' The flyout is owned by OpenForms(0), the first form the application has open.
            Dim flyoutDialog As New FlyoutDialog(System.Windows.Forms.Application.OpenForms(0), fAction, recordEditor)
            AddHandler flyoutDialog.Closing, AddressOf OnTaskClosing
            With flyoutDialog
                recordEditor.AssignDataSource(CType(sender, DXMenuItem).Tag, Nothing)
                If .ShowDialog() = DialogResult.OK Then
                    ' The recalculated row is whichever row has focus in BandedView when the
                    ' dialog returns OK.
                    Dim O As Model.Outgoing = CType(BandedView.GetRow(BandedView.FocusedRowHandle), Model.Outgoing)
                    Dim CTR = New CarpetInfos(O.Carpet)
                    CalculateRowSums(O, CTR.Advance)
                    BandedView.RefreshRow(BandedView.FocusedRowHandle)
                    CalculateSums()
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Pending edits of the task's editor reach the task when its flyout closes, whichever button
    ''' closed it, so the sums worked out after OK see the last typed value.
    ''' </summary>
    Private Sub OnTaskClosing(sender As Object, e As System.ComponentModel.CancelEventArgs)
        ' The sender is the FlyoutDialog, and its FlyoutControl is the oRecordEditor passed in
        ' when the dialog was built. EndCurrentEdit on the binding context for the editor's
        ' Datasource writes any field still being edited into the bound object.
        With CType(CType(sender, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog).FlyoutControl, BaseObjects.oRecordEditor)
            .BindingContext(.Datasource).EndCurrentEdit()
        End With
    End Sub

    ''' <summary>
    ''' Adds a task for the service in the clicked item's tag. The carpet comes from the parent
    ''' submenu, whose tag holds the Outgoing row.
    ''' </summary>
    Private Sub OnNewClick(sender As Object, e As EventArgs)
        Dim MenuItem As DXMenuItem = sender
        Dim parent As IDXMenuItemCollectionOwner = MenuItem.Collection.Owner
        If TypeOf MenuItem.Tag Is Boolean Then

        ElseIf TypeOf MenuItem.Tag Is Model.Service Then
            Dim fAction As New FlyoutAction With {.Caption = "Προσθήκη εργασίας"}
            fAction.Commands.Add(FlyoutCommand.OK)
            fAction.Commands.Add(FlyoutCommand.Cancel)

            Dim LayoutPath As String = String.Format("{0}\Layouts\EditorPage\EditTask\Landscape\", System.Windows.Forms.Application.StartupPath)
            Dim recordEditor As New BaseObjects.oRecordEditor(Data.Controler.dbHelper.ClassInfos("Task"), LayoutPath, False) With {.Name = "ChangeTask", .Height = 450}
            recordEditor.LayoutControl.AllowCustomization = True
            Dim flyoutDialog As New FlyoutDialog(System.Windows.Forms.Application.OpenForms(0), fAction, recordEditor)
            Dim S As Model.Service = CType(sender, DXMenuItem).Tag
            ' The service is fetched again by key from Datasource.Session, so the new task and the
            ' service it refers to belong to the same XPO session.
            Dim task As New Model.Task(Datasource.Session) With {
                .Carpet = CType(DirectCast(parent, DXSubMenuItem).Tag, Model.Outgoing).Carpet,
                .Service = CType(Datasource.Session.GetObjectByKey(S.ClassInfo, S.OID), Model.Service)
            }
            Dim CarpetInfos = New CarpetInfos(task.Carpet)
            ' CalculateTask fills the task's values from its carpet. The flags passed here are
            ' False, Nothing and False.
            CarpetInfos.CalculateTask(task, False, Nothing, False)
            CarpetInfos = Nothing
            ' If both Quantity and Price came out non-zero, the task is kept as calculated and
            ' only the focused row is refreshed. If either is 0, for example Quantity 0 and Price
            ' 12, the flyout opens so the user can complete the task.
            If task.Quantity <> 0 AndAlso task.Price <> 0 Then
                BandedView.RefreshRow(BandedView.FocusedRowHandle)
            Else
                AddHandler flyoutDialog.Closing, AddressOf OnTaskClosing
                With flyoutDialog
                    recordEditor.AssignDataSource(task, Nothing)
                    If .ShowDialog() = DialogResult.OK Then
                        BandedView.RefreshRow(BandedView.FocusedRowHandle)
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the caption for a category type from the CategoryTypes resources in UiHelper's
    ''' resource assembly, using the enum member's name as the key. If building the manager or the
    ''' lookup throws, the enum name is returned instead. If the key is simply absent, GetString
    ''' returns Nothing and that is what is returned.
    ''' </summary>
    Private Function GetTypeCaption(c As CategoryTypes) As String
        Dim result As String = c.ToString

        Try

            ' The resource base name is "NortaVan.Core.Resources.CategoryTypes", and the enum
            ' member's name is used as the key.
            Dim resourceBaseName As String = String.Format("NortaVan.Core.Resources.{0}", "CategoryTypes")
            Dim resources As System.Resources.ResourceManager = Nothing
            resources = New System.Resources.ResourceManager(resourceBaseName, UiHelper.Resources.ResourceAssembly)
            result = resources.GetString(c.ToString)


        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Assigns the category in the clicked item's tag to the carpet of every selected row. Each
    ''' Laundering task is then recalculated under the new category, and the row values and Advance
    ''' are recomputed.
    ''' </summary>
    Private Sub OnCategorieClick(sender As Object, e As EventArgs)
        Dim BandedView As DevExpress.XtraGrid.Views.Grid.GridView

        Try
            UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            ' This local BandedView is the grid of the Delivery helper held by
            ' Editor.EditorHelper.
            BandedView = CType(Editor.EditorHelper, Delivery).BandedView

            Dim selectedIDs As Integer() = BandedView.GetSelectedRows

            For Each id In selectedIDs
                ' Each row has its own Try, so a row that throws is skipped silently while the
                ' other selected rows are still processed.
                Try
                    Dim Row As Model.Outgoing = BandedView.GetRow(id)
                    ' This CarpetInfos is created before the category changes, and its Advance is
                    ' the one written back to the row below.
                    Dim CarpetInfos = New CarpetInfos(Row.Carpet)
                    Row.Carpet.Categorie = CType(CType(e, DXMenuItemEventArgs).Item.Tag, Model.Categorie)
                    For Each Task In Row.Carpet.CarpetDetails
                        If Task.Service.ServiceType = ServiceTypes.Laundering Then
                            Dim CTR = New CarpetInfos(Row.Carpet)
                            CTR.CalculateTask(Task, False, Nothing, False)
                            CTR = Nothing
                        End If
                    Next
                    With Row
                        ' GrossValue is the sum of the carpet's task values, and the discount and
                        ' net are rounded to 2 decimals. Example: GrossValue 100 and DiscountRate
                        ' 0.15 give Discount 15 and NetValue 85.
                        .GrossValue = .Carpet.CarpetDetails.Select(Function(o) o.Value).Sum()
                        .Discount = Math.Round(.GrossValue * .DiscountRate, 2)
                        .NetValue = Math.Round(.GrossValue - .Discount, 2)
                        .Advance = CarpetInfos.Advance
                    End With

                    BandedView.RefreshRow(id)
                Catch ex As Exception

                End Try
            Next
            ' Grand totals are recomputed once, after all selected rows have been updated.
            CalculateSums()
        Catch ex As Exception
            UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the clicked item's tag. A Model.Service goes to ChangeService. A KeyValuePair
    ''' of unit and service goes to ChangeServiceAndUnit with the service first and the unit second.
    ''' A tag of Nothing, or any other type, does nothing.
    ''' </summary>
    Private Sub OnServiceAndUnit_Click(sender As Object, e As EventArgs)
        If TypeOf CType(e, DXMenuItemEventArgs).Item Is DXMenuItem Then
            Dim MenuItem As DXMenuItem = CType(e, DXMenuItemEventArgs).Item
            If Not Object.Equals(MenuItem.Tag, Nothing) Then
                If TypeOf MenuItem.Tag Is Model.Service Then
                    ChangeService(MenuItem.Tag)
                ElseIf TypeOf MenuItem.Tag Is KeyValuePair(Of Units, Model.Service) Then
                    Dim KVP = CType(MenuItem.Tag, KeyValuePair(Of Units, Model.Service))
                    ChangeServiceAndUnit(KVP.Value, KVP.Key)
                End If
            End If
        End If
    End Sub

    Private Sub OnUnit_Click(sender As Object, e As EventArgs)
        ' The tag is converted to Units without a type check, so it must hold a Units value.
        Dim Unit As Units = CType(e, DXMenuItemEventArgs).Item.Tag
        ChangeBasicUnit(Unit)
    End Sub

    ''' <summary>
    ''' A "DELETE" string tag removes repair tasks from every selected row and recomputes that row's
    ''' values. A Model.Service tag recomputes each selected row's values and advance.
    ''' </summary>
    Private Sub OnRepairs_Click(sender As Object, e As EventArgs)
        If TypeOf CType(e, DXMenuItemEventArgs).Item.Tag Is String AndAlso CType(e, DXMenuItemEventArgs).Item.Tag = "DELETE" Then
            Try

                UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
                Dim BandedView As DevExpress.XtraGrid.Views.Grid.GridView = CType(Editor.EditorHelper, Delivery).BandedView

                Dim selectedIDs As Integer() = BandedView.GetSelectedRows
                For Each id In selectedIDs
                    Try
                        Dim Row As Model.Outgoing = BandedView.GetRow(id)
                        ' The loop counts down, so the indices of items not yet visited stay valid
                        ' if Delete removes an item from CarpetDetails.
                        For i As Integer = Row.Carpet.CarpetDetails.Count - 1 To 0 Step -1
                            ' Compares the underlying enum values, so every service type numbered
                            ' above Laundering counts as a repair and is deleted.
                            If Row.Carpet.CarpetDetails(i).Service.ServiceType > ServiceTypes.Laundering Then
                                Row.Carpet.CarpetDetails(i).Delete()
                            End If
                        Next


                        With Row
                            .GrossValue = .Carpet.CarpetDetails.Select(Function(o) o.Value).Sum()
                            .Discount = Math.Round(.GrossValue * .DiscountRate, 2)
                            .NetValue = Math.Round(.GrossValue - .Discount, 2)
                        End With

                        BandedView.RefreshRow(id)
                    Catch ex As Exception

                    End Try
                Next
                CalculateSums()
            Catch ex As Exception
                ' Errors outside the per-row Try are shown in a message box, and the Finally block
                ' restores the default cursor either way.
                UiHelper.ShowMessageBox("Διαγραφή επισκευών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
            End Try

        ElseIf TypeOf CType(e, DXMenuItemEventArgs).Item.Tag Is Model.Service Then

            Try

                UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
                Dim BandedView As DevExpress.XtraGrid.Views.Grid.GridView = CType(Editor.EditorHelper, Delivery).BandedView

                Dim selectedIDs As Integer() = BandedView.GetSelectedRows
                For Each id In selectedIDs
                    Try
                        Dim Row As Model.Outgoing = BandedView.GetRow(id)
                        Dim CarpetInfos = New CarpetInfos(Row.Carpet)
                        For Each Task In Row.Carpet.CarpetDetails
                            If Task.Service.ServiceType = ServiceTypes.Storage Or Task.Service.ServiceType = ServiceTypes.Clone Then
                            End If
                        Next


                        ' Row values are set here first. CalculateRowSums then runs with the same
                        ' advance, taken from a CarpetInfos built before the loop.
                        With Row
                            .GrossValue = .Carpet.CarpetDetails.Select(Function(o) o.Value).Sum()
                            .Discount = Math.Round(.GrossValue * .DiscountRate, 2)
                            .NetValue = Math.Round(.GrossValue - .Discount, 2)
                            .Advance = CarpetInfos.Advance
                        End With
                        CalculateRowSums(Row, CarpetInfos.Advance)

                        BandedView.RefreshRow(id)
                    Catch ex As Exception

                    End Try
                Next
                CalculateSums()
            Catch ex As Exception
                UiHelper.ShowMessageBox("Διαγραφή επισκευών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sets the given unit on every Laundering task of each selected row, recalculates each of
    ''' those tasks, and then recomputes the row's GrossValue, Discount and NetValue. Advance is
    ''' left unchanged.
    ''' </summary>
    Private Sub ChangeBasicUnit(Unit As Units)
        Try

            UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            Dim BandedView As DevExpress.XtraGrid.Views.Grid.GridView = CType(Editor.EditorHelper, Delivery).BandedView
            Dim Pricelist = CType(Editor.Datasource, Model.Delivery).ACCEPTER.Pricelist
            Dim selectedIDs As Integer() = BandedView.GetSelectedRows

            For Each id In selectedIDs
                Try
                    Dim Row As Model.Outgoing = BandedView.GetRow(id)

                    For Each Task In Row.Carpet.CarpetDetails
                        If Task.Service.ServiceType = ServiceTypes.Laundering Then
                            Task.Unit = Unit
                            ' A new CarpetInfos is built for each task, so each calculation sees
                            ' the carpet as it stands after the earlier tasks were changed.
                            Dim CTR = New CarpetInfos(Row.Carpet)
                            CTR.CalculateTask(Task, False, Nothing, False)
                            CTR = Nothing
                        End If
                    Next
                    With Row
                        .GrossValue = .Carpet.CarpetDetails.Select(Function(o) o.Value).Sum()
                        .Discount = Math.Round(.GrossValue * .DiscountRate, 2)
                        .NetValue = Math.Round(.GrossValue - .Discount, 2)
                    End With

                    BandedView.RefreshRow(id)
                Catch ex As Exception

                End Try
            Next
            CalculateSums()
        Catch ex As Exception
            ' A failure outside the per-row Try stops the remaining rows and is reported in a
            ' message box.
            UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub

End Class
End Namespace

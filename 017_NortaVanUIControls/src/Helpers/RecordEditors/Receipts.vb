' Handles bulk edits and editor setup on the banded grid of a receipt's incoming carpets, and
' builds a price-entry dialog for a task. Double-clicking a column in the "Basic" band applies
' that column's service to every carpet, either by creating one task per incoming or by
' reassigning the existing tasks. Double-clicking the safekeeping or urgent column flips that flag
' for all rows. After a service or safekeeping change, each affected task goes through
' ServiceInfos.Calculate with the receipt's price list. Cell editing is refused for carpets that
' already have an Outgoing record, width, length and discount cells get masked editors, and
' AddPrice prepares a prefilled Price in its own unit of work inside a flyout dialog.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Xpo


Namespace Helpers.RecordEditors

    Partial Public Class Receipt

        Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

        ''' <summary>
        ''' Routes a double-click by the band that owns the clicked column, then by the column's
        ''' field name, so bands other than "Basic" and "Extra" reach the flag toggles below.
        ''' </summary>
        Private Sub BandedView_DoubleClick(sender As Object, e As EventArgs)
            Dim ea As DevExpress.Utils.DXMouseEventArgs = e
            ' The event arguments are treated as mouse arguments so the click position can be
            ' resolved to a column; clicks that hit no column do nothing.
            Dim hits As BandedGridHitInfo = BandedView.CalcHitInfo(ea.Location)
            If hits.InColumn Then
                Select Case hits.Column.OwnerBand.Name
                    Case "Basic"
                        '' Fix all services
                        Dim selectedService As NortaVan.Data.PersistentObjects.Model.Service = hits.Column.Tag
                        ' Gathers the distinct tasks of all incoming carpets so their total can be
                        ' compared with the number of incomings.
                        Dim tasks = Datasource.Incomings.SelectMany(Function(inc) inc.Carpet.CarpetDetails).Distinct.ToList
                        ' The task count selects the action. With 4 incomings and 0 tasks, a task
                        ' is created for each carpet. With 4 incomings and 4 tasks, the existing
                        ' tasks are reassigned. With 4 incomings and 6 tasks, nothing happens.
                        ' Only the totals are compared, so two tasks on one carpet and none on
                        ' another also count as a match.
                        Select Case tasks.Count
                            Case 0
                                For Each inc As Incoming In Datasource.Incomings
                                    Try
                                        ' The wait cursor is set and reset for each incoming. An
                                        ' exception on one incoming is swallowed, and the loop
                                        ' goes on to the next.
                                        BandedView.GridControl.Cursor = Cursors.WaitCursor
                                        ' The task is created in the incoming's own session so
                                        ' that it lives alongside the carpet it is attached to.
                                        Dim newtask As New Task(inc.Session)
                                        With newtask
                                            .Carpet = inc.Carpet
                                            ' The service is loaded again by OID in the incoming's
                                            ' session. The tagged Service object may belong to
                                            ' another session, and XPO references must stay within
                                            ' one session.
                                            .Service = CType(inc.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Service), selectedService.OID), NortaVan.Data.PersistentObjects.Model.Service)
                                            ' The unit comes from the carpet category's main
                                            ' service unit, not from the service.
                                            .Unit = inc.Carpet.Categorie.MainServiceUnit
                                        End With
                                        ' The new task and the receipt's price list go to
                                        ' ServiceInfos, and Calculate runs with UpdateOption.All.
                                        Dim si As New ServiceInfos(newtask, Datasource.Pricelist)
                                        si.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                                    Catch ex As Exception

                                    Finally
                                        BandedView.GridControl.Cursor = Cursors.Default
                                    End Try
                                Next

                            ' This is reached only when the number of distinct tasks equals the
                            ' number of incomings. The service of each existing task is
                            ' overwritten instead of adding new tasks.
                            Case (Datasource.Incomings.Count)
                                For Each detail In tasks
                                    Try
                                        BandedView.GridControl.Cursor = Cursors.WaitCursor
                                        ' As in the creation branch, the service is fetched in the
                                        ' task's own session before it is assigned.
                                        detail.Service = CType(detail.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Service), selectedService.OID), NortaVan.Data.PersistentObjects.Model.Service)
                                        detail.Unit = detail.Carpet.Categorie.MainServiceUnit
                                        Dim si As New ServiceInfos(detail, Datasource.Pricelist)
                                        si.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                                    Catch ex As Exception

                                    Finally
                                        BandedView.GridControl.Cursor = Cursors.Default
                                    End Try
                                Next
                                ' The grid is refreshed once after all tasks are updated so the
                                ' recalculated values appear.
                                BandedView.RefreshData()

                            Case Else

                        End Select

                    Case "Extra"


                    Case Else

                        ' Outside the "Basic" and "Extra" bands, only the safekeeping and urgent
                        ' columns react to a double-click.
                        Select Case hits.Column.FieldName
                            Case "Carpet.SafeKeeping"
                                Try
                                    BandedView.GridControl.Cursor = Cursors.WaitCursor
                                    ' The grid's DataSource is cast to XPCollection(Of Incoming),
                                    ' so this branch expects the grid to be bound to such a
                                    ' collection.
                                    Dim query = From i As Incoming In CType(BandedView.DataSource, XPCollection(Of Incoming)) Select i
                                    ' Works as a toggle for the whole grid. If no carpet is in
                                    ' safekeeping, all are set. If any carpet is, all are cleared:
                                    ' with 5 rows and 1 flagged, all 5 end up False. Every task of
                                    ' every carpet is then recalculated, because the flag feeds
                                    ' into the price calculation.
                                    Select Case query.Count(Function(x) x.Carpet.SafeKeeping)
                                        Case 0
                                            For Each i As Incoming In CType(BandedView.DataSource, XPCollection(Of Incoming))
                                                i.Carpet.SafeKeeping = True
                                                For Each detail As Task In i.Carpet.CarpetDetails
                                                    Dim si As New ServiceInfos(detail, Datasource.Pricelist)
                                                    si.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                                                Next
                                            Next
                                        Case Else
                                            For Each i As Incoming In CType(BandedView.DataSource, XPCollection(Of Incoming))
                                                i.Carpet.SafeKeeping = False
                                                For Each detail As Task In i.Carpet.CarpetDetails
                                                    Dim si As New ServiceInfos(detail, Datasource.Pricelist)
                                                    si.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                                                Next
                                            Next
                                    End Select

                                Catch ex As Exception

                                Finally
                                    ' The grid is refreshed and the cursor restored in Finally, so
                                    ' both happen even when an update fails partway.
                                    BandedView.RefreshData()
                                    BandedView.GridControl.Cursor = Cursors.Default
                                End Try

                            Case "Carpet.Urgent"
                                Try
                                    BandedView.GridControl.Cursor = Cursors.WaitCursor
                                    Dim query = From i As Incoming In CType(BandedView.DataSource, XPCollection(Of Incoming)) Select i
                                    ' Same all-or-nothing toggle as safekeeping, but no
                                    ' ServiceInfos recalculation follows the urgent flag.
                                    Select Case query.Count(Function(x) x.Carpet.Urgent)
                                        Case 0
                                            For Each i As Incoming In CType(BandedView.DataSource, XPCollection(Of Incoming))
                                                i.Carpet.Urgent = True
                                            Next
                                        Case Else
                                            For Each i As Incoming In CType(BandedView.DataSource, XPCollection(Of Incoming))
                                                i.Carpet.Urgent = False
                                            Next
                                    End Select
                                Catch ex As Exception

                                Finally
                                    BandedView.RefreshData()
                                    BandedView.GridControl.Cursor = Cursors.Default
                                End Try
                        End Select
                End Select
            End If
        End Sub

        ''' <summary>
        ''' Replaces the default editor for specific columns while a cell is being edited. A new
        ''' repository item is built on each call. Columns not listed, including safekeeping, keep
        ''' the grid's default editor.
        ''' </summary>
        Private Sub BandedView_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
            Select Case e.Column.FieldName

                ' Width and length get a numeric mask with two decimals ("n2"), and the mask also
                ' serves as the display format.
                Case "Carpet.Width", "Carpet.Length"
                    Dim ri As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
                    With ri
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                        .Mask.EditMask = "n2"
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = True
                    End With
                    e.RepositoryItem = ri

                ' The final discount is edited as currency with two decimals ("c2").
                Case "Carpet.FinalDiscount"

                    Dim ri As New RepositoryItemTextEdit
                    With ri
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                        .Mask.EditMask = "c2"
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = True
                    End With
                    e.RepositoryItem = ri

                Case "Carpet.SafeKeeping"

                Case Else

            End Select


        End Sub

        Private Sub Receipts_CustomRowCellEditForEditing(sender As Object, e As CustomRowCellEditEventArgs)


        End Sub

        ''' <summary>
        ''' Refuses to open an editor on the focused row when IsCarpetTimo reports an Outgoing
        ''' record for its carpet.
        ''' </summary>
        Private Sub BandedView_ShowingEditor(sender As Object, e As CancelEventArgs)
            e.Cancel = IsCarpetTimo(BandedView.FocusedRowHandle)
        End Sub

        ''' <summary>
        ''' Returns True when the row at the given handle is an Incoming with a carpet and at least
        ''' one Outgoing in the datasource session points to that carpet's OID. A missing row or
        ''' missing carpet yields False, so editing stays allowed.
        ''' </summary>
        Private ReadOnly Property IsCarpetTimo(idx As Integer) As Boolean
            Get
                Dim i As Incoming = BandedView.GetRow(idx)
                If Not Object.Equals(i, Nothing) AndAlso Not Object.Equals(i.Carpet, Nothing) Then
                    ' The query runs against the database through Datasource.Session on every
                    ' check, which happens each time an editor is about to open.
                    Dim query = New XPQuery(Of Outgoing)(Datasource.Session).Where(Function(x) x.Carpet.OID = CType(BandedView.GetRow(idx), Incoming).Carpet.OID)
                    Return query.Count > 0
                Else
                    Return False
                End If
            End Get
        End Property

        Partial Public Class CategoryTile

            Inherits DevExpress.XtraEditors.TileItem

            Private Size As DevExpress.XtraEditors.TileItemSize = DevExpress.XtraEditors.TileItemSize.Wide

            ''' <summary>
            ''' Builds a wide tile with a title element and a total element, plus a padding of 2 on
            ''' all sides.
            ''' </summary>
            Public Sub New()

                MyBase.New()

                With Me
                    .Size = DevExpress.XtraEditors.TileItemSize.Wide
                End With

                With MyBase.Elements
                    .Add(dx_tle_Title)
                    .Add(dx_tle_Total)
                End With

                MyBase.Padding = New System.Windows.Forms.Padding(2)

                With MyBase.AppearanceItem
                End With

            End Sub

            ''' <summary>
            ''' The piece count is held only as the total element's text. The setter writes the
            ''' number as text, and the getter converts the text back with CInt, so it needs the
            ''' text to hold an integer.
            ''' </summary>
            Public Property Pieces As Integer
                Get
                    Return CInt(dx_tle_Total.Text)
                End Get
                Set(value As Integer)
                    dx_tle_Total.Text = value.ToString

                End Set
            End Property

        End Class

        ''' <summary>
        ''' Every read of this property builds a fresh unit of work, a new Price and a new dialog.
        ''' The caller receives the dialog unshown and decides whether to show it.
        ''' </summary>
        Private ReadOnly Property AddPrice(ByVal currentTask As Task) As FlyoutDialog
            Get
                Dim isTrue As Boolean = True
                Dim flAction As New FlyoutAction
                Dim flAddJob As FlyoutDialog

                With flAction
                    ' The caption is shown to the user as the flyout title, and OK and Cancel are
                    ' the only commands.
                    .Caption = "Καταχώρηση τιμής εργασίας"
                    .Commands.Add(FlyoutCommand.OK)
                    .Commands.Add(FlyoutCommand.Cancel)
                End With


                ' The editor layout is read from a folder below the application's startup path.
                Dim LayoutFile As String = String.Format("{0}\Layouts\EditorPage\AddPrice\Landscape\", Application.StartupPath)
                Dim recordEditor As New oRecordEditor(dbHelper.ClassInfos("Price"), LayoutFile, False) With {.Name = "AddPrice", .Height = 520, .Width = 350}

                With recordEditor.LayoutControl
                    .AllowCustomization = True
                End With

                ' The new Price and everything it references are loaded into this separate unit of
                ' work. Nothing reaches the database unless that unit of work is committed.
                Dim uow As NortaVan.Data.BaseObjects.oUnitOfWork = dbHelper.NewUnitOfWork
                Dim newprice As NortaVan.Data.PersistentObjects.Model.Price = New NortaVan.Data.PersistentObjects.Model.Price(uow)

                Dim category As NortaVan.Data.PersistentObjects.Model.Categorie = Nothing
                ' When the service does not require a category, the price is attached to the
                ' Categorie whose key is Guid.Empty. Otherwise it is attached to the carpet's own
                ' category.
                Dim pricePerCategorie As Boolean = currentTask.Service.RequiresCategory
                If pricePerCategorie = False Then
                    category = CType(uow.GetObjectByKey(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Categorie)), System.Guid.Empty, True), NortaVan.Data.PersistentObjects.Model.Categorie)
                Else
                    If pricePerCategorie = isTrue Then
                        category = CType(uow.GetObjectByKey(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Categorie)), currentTask.Carpet.Categorie.OID, True), NortaVan.Data.PersistentObjects.Model.Categorie)
                    End If
                End If

                Dim carpetSize As NortaVan.Data.PersistentObjects.Model.Size = Nothing
                ' Size follows the same pattern, driven by the category's PricePerSize flag. The
                ' carpet's size is used only when pricing is per size.
                Dim pricePerSize As Boolean = currentTask.Carpet.Categorie.PricePerSize
                If pricePerSize = False Then
                    carpetSize = CType(uow.GetObjectByKey(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Size)), System.Guid.Empty, True), NortaVan.Data.PersistentObjects.Model.Size)
                Else
                    If pricePerSize = isTrue Then
                        carpetSize = CType(uow.GetObjectByKey(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Size)), currentTask.Carpet.Size.OID, True), NortaVan.Data.PersistentObjects.Model.Size)
                    End If
                End If

                ' The task's unit is used when it is set. For Units.None, it is derived from the
                ' service type: per category uses the category's main unit, specific and per bag
                ' use square metres, and per carpet uses pieces. Any other service type leaves it
                ' None.
                Dim priceUnit = currentTask.Unit
                If priceUnit = Units.None Then
                    Select Case currentTask.Service.ServiceType
                        Case NortaVan.Core.General.ServiceTypes.UnitPerCategory
                            priceUnit = currentTask.Carpet.Categorie.MainServiceUnit
                        Case NortaVan.Core.General.ServiceTypes.UnitSpecific
                            priceUnit = NortaVan.Core.General.Units.SquareMeter
                        Case NortaVan.Core.General.ServiceTypes.UnitPerCarpet
                            priceUnit = NortaVan.Core.General.Units.Piece
                        Case NortaVan.Core.General.ServiceTypes.UnitPerBag
                            priceUnit = NortaVan.Core.General.Units.SquareMeter
                    End Select
                End If

                ' The price list comes from the Receipt currently loaded in the editor, so the
                ' price is filed under that receipt's price list.
                Dim receiptPricelist As NortaVan.Data.PersistentObjects.Model.Pricelist = CType(Me.Editor.CurrentRow, NortaVan.Data.PersistentObjects.Model.Receipt).Pricelist

                With newprice
                    .Year = currentTask.Carpet.Seazon
                    ' The price list, quality and service are each fetched again by key in the new
                    ' unit of work so that all references of the new Price share its session.
                    .Pricelist = CType(uow.GetObjectByKey(receiptPricelist.ClassInfo, receiptPricelist.OID, True), NortaVan.Data.PersistentObjects.Model.Pricelist)
                    .Categorie = category
                    .Quality = CType(uow.GetObjectByKey(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Quality)), currentTask.Carpet.Quality.OID, True), NortaVan.Data.PersistentObjects.Model.Quality)
                    .Size = carpetSize
                    .Service = CType(uow.GetObjectByKey(currentTask.Service.ClassInfo, currentTask.Service.OID, True), NortaVan.Data.PersistentObjects.Model.Service)
                    ' The year comes from the carpet's season. Currency and value start empty, to
                    ' be filled in through the dialog.
                    .Currency = Currencies.None
                    .Unit = priceUnit
                    .Value = 0
                End With
                recordEditor.AssignDataSource(newprice, Nothing)

                ' The dialog is owned by the first form in the application's open-forms list.
                flAddJob = New FlyoutDialog(Application.OpenForms.Item(0), flAction, recordEditor)
                Return flAddJob
            End Get
        End Property

    End Class

End Namespace

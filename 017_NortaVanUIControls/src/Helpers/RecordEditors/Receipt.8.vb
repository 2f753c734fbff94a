' Handles context-menu actions in a receipt editor's banded grid. It bulk-updates the colour text,
' colour or category of the carpets behind the selected cells, and adds new incoming rows whose
' carpet codes are built from the year and the collaborator code. Each menu item's Tag carries the
' payload: a plain string, a persistent object, a category key, or a comma-separated id list. All
' edits go into the receipt's unit of work. The colour and category handlers show a wait cursor on
' the hosting form, restore it in Finally, and on an unexpected error discard the session's
' pending changes and reload the grid.
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.Forms
Imports NortaVan.Utils.MyData
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports NortaVan.UI.Controls.Helpers.Forms.FormHandlers
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports NortaVan.Data.BaseObjects

Namespace Helpers.RecordEditors

    Partial Public Class Receipt
        Inherits RecordEditorHelper


        ''' <summary>
        ''' Writes the clicked item's Tag text into Carpet.Colors for the row of every selected
        ''' cell. Several selected cells in one row write the same value to that row more than once.
        ''' </summary>
        Private Sub OnColorLevel_Click(sender As System.Object, e As System.EventArgs)
            Try
                CType(Me.Editor, Control).FindForm.Cursor = Cursors.WaitCursor
                Dim gridcells() As GridCell = CType(Me.BandedView, GridView).GetSelectedCells
                For Each cell As GridCell In gridcells
                    Dim nl As Incoming = CType(Me.BandedView.GetRow(cell.RowHandle), Incoming)
                    Dim i As Data.PersistentObjects.Model.Carpet = nl.Carpet
                    ' The event args must be DXMenuItemEventArgs. Any other type throws here, and
                    ' the Catch block then rolls back the session.
                    i.Colors = CType(e, DevExpress.Utils.Menu.DXMenuItemEventArgs).Item.Tag.ToString
                    Me.BandedView.RefreshRow(cell.RowHandle)
                Next
                ' The popup is hidden only after every selected row has been updated.
                CType(sender, GridViewMenu).HidePopup()
            Catch ex As Exception
                ShowMessageBox("Ενημέρωση Χρωμάτων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' DropChanges discards the uncommitted changes held by the editor's session, and
                ' RefreshData reloads the grid so it stops showing the discarded values.
                CType(Editor.Datasource.session, oUnitOfWork).DropChanges()
                CType(Me.BandedView, ColumnView).RefreshData()
            Finally
                CType(Me.Editor, Control).FindForm.Cursor = Cursors.Default
            End Try
        End Sub

        Private Sub AddIncomings(Categorie As Guid, Optional Pieces As Integer = 1)

        End Sub


        ''' <summary>
        ''' The Tag holds five comma-separated parts in the order category, quality, size, model and
        ''' piece count. If a part is missing or is not a valid GUID or integer, this handler
        ''' throws, because it has no Catch block.
        ''' </summary>
        Private Sub OnAddItemByCategorieAndPieces(sender As System.Object, e As System.EventArgs)
            Dim GridMenuItem As DXMenuItem = CType(sender, DXMenuItem)
            ' Keeping the submenu open lets the user click this item several times in a row.
            CType(GridMenuItem.Owner, BarBaseButtonItem).CloseSubMenuOnClick = False
            Dim ids() As String = GridMenuItem.Tag.ToString.Split(",")
            Dim currentReceipt As Global.NortaVan.Data.PersistentObjects.Model.Receipt = Me.Datasource
            Dim s As Session = currentReceipt.Session
            Dim CategorieId As Guid = Guid.Parse(ids(0))
            Dim QualityId As Guid = Guid.Parse(ids(1))
            Dim SizeId As Guid = Guid.Parse(ids(2))
            Dim ModelId As Guid = Guid.Parse(ids(3))
            Dim Pieces As Integer = Integer.Parse(ids(4))

            ' GetObjectByKey returns Nothing for an unknown key. The ?. operator prevents a null
            ' dereference before the checks below run.
            Dim catg As Categorie = CType(s.GetObjectByKey(GetType(Categorie), CategorieId), Categorie)
            Dim user As Collaborator = catg?.Collaborator

            Dim qual As Quality = CType(s.GetObjectByKey(GetType(Quality), QualityId), Quality)
            Dim sz As Size = CType(s.GetObjectByKey(GetType(Size), SizeId), Size)

            ' The lookups are validated in a fixed order: category, then quality, then size. The
            ' first one that is missing shows its message and stops the handler.
            If Equals(catg, Nothing) Then
                ShowMessageBox("Αναζήτηση κατηγορίας", "Δεν βρέθηκε η κατηγορία")
                Return
            End If
            If Equals(qual, Nothing) Then
                ShowMessageBox("Αναζήτηση ποιότητας", "Δεν βρέθηκε η ποιότητα")
                Return
            End If
            If Equals(sz, Nothing) Then
                ShowMessageBox("Αναζήτηση μεγέθους", "Δεν βρέθηκε το μέγεθος")
                Return
            End If
            Dim Collaborator As Collaborator = catg.Collaborator
            If catg.UseCodeExt = True Then

            Else
                Dim newCode As Long = 0
                Dim qu As XPCollection(Of Incoming) = currentReceipt.Incomings
                Dim al As List(Of Long) = qu.Select(Function(o) o.Carpet.OID).ToList
                ' This is the fallback code: the year followed by eight zeros. For example, 2024
                ' gives 202400000000, a 12-digit value.
                newCode = CLng(String.Format("{0}00000000", Date.Today.Year))
                ' FreeNums receives the category's collaborator and the carpet codes already on
                ' this receipt. When it returns any codes, the smallest one replaces the fallback.
                Dim freeCodes = Data.PersistentObjects.dbHelper.Tools.FreeNums(user, al)
                If freeCodes.Count > 0 Then newCode = Data.PersistentObjects.dbHelper.Tools.FreeNums(user, al).Min
                ' Characters 7 to 11 are the last five digits of a 12-digit code. If they are
                ' still "00000", as with the fallback 202400000000, the user is warned and nothing
                ' is added.
                If newCode.ToString.Substring(7, 5) = "00000" Then
                    ShowMessageBox("Αναζήτηση κωδικών", "Δεν υπάρχουν διαθέσιμοι κωδικοί", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                ' BeginInvoke queues the add on the grid's UI thread, so it runs after this menu
                ' event has finished.
                CType(BandedView.GridControl, Control).BeginInvoke(Sub()
                                                                       Me.AddIncomings(Guid.Parse(ids(0)))
                                                                   End Sub)
            End If

        End Sub

        ''' <summary>
        ''' The Tag is the category key and the Caption is the number of carpets to add. CInt throws
        ''' on a non-numeric caption, and CShort limits the count to 32767.
        ''' </summary>
        Private Sub OnAddItemByCategoryClick(sender As System.Object, e As System.EventArgs)
            Dim GridMenuItem As DXMenuItem = CType(sender, DXMenuItem)
            Dim s As oUnitOfWork = CType(Me.Datasource.Session, oUnitOfWork)
            Dim c As Categorie = CType(s.GetObjectByKey(GetType(Categorie), GridMenuItem.Tag), Categorie)
            Dim CategorieUser As Collaborator = c.Collaborator

            Dim itemCount As Short = 0
            Dim lastOID As Int64 = 0

            itemCount = CShort(CInt(GridMenuItem.Caption))

            Dim query As XPQuery(Of Data.PersistentObjects.Model.Carpet) = New XPQuery(Of Data.PersistentObjects.Model.Carpet)(Me.Datasource.Session)
            ' Selects the stored carpets whose season equals the receipt's publish year and whose
            ' collaborator equals the category user's code. Their highest OID is where numbering
            ' continues.
            Dim q2 = From i In query Where i.Seazon = Me.Datasource.PUBLISHED.Year AndAlso i.Collaborator = CategorieUser.CODE
            lastOID = q2.Select(Function(i) i.OID).Max()

            If lastOID = 0 Then
                ' When no stored code exists, a base is built from the 4-digit year, the 3-digit
                ' collaborator code and five zeros. For example, year 2024 and code 7 give
                ' 202400700000.
                lastOID = CLng(String.Format("{0:0000}{1:000}{2:00000}", CType(Me.Datasource, Invoice).PUBLISHED.Year, CType(CategorieUser, Data.PersistentObjects.Model.Auxiliary).CODE, lastOID))
            End If

            Dim i01 As List(Of Long) = (From iIc In Me.Datasource.Incomings Select iIc.Carpet.OID).ToList
            If i01.Count > 0 Then
                ' Keeps the receipt's codes whose three characters after the year match the
                ' collaborator code text, so that codes already on the receipt also push the
                ' numbering forward.
                Dim j01 = From i As Long In i01 Where i.ToString.Substring(4, 3) = CategorieUser.CODE.ToString Select i
                Dim k01 As List(Of Long) = (From ii As Long In j01 Select ii).ToList
                Dim max01 As Long = 0
                If k01.Count > 0 Then max01 = k01.Max
                ' The larger of the stored maximum and the receipt maximum wins, so new codes
                ' never start below either one.
                If max01 > lastOID Then
                    lastOID = max01
                End If
            End If
            Dim NewNums As New List(Of Long)
            ' Requests itemCount consecutive codes starting at lastOID + 1. For example,
            ' 202400700005 with a count of 3 gives 202400700006 to 202400700008.
            Dim ids As List(Of Long) = Enumerable.ToList(Int64Enumerable.Range((lastOID + 1), itemCount))
            ' Except removes codes already present on the receipt, so no carpet is added twice.
            For Each it In Enumerable.Except(ids, i01)
                Dim newincoming As Incoming = New Incoming(s)
                ' An existing carpet with this code is reused. Only a carpet that does not exist
                ' yet is created and given the category.
                Dim Carp As Data.PersistentObjects.Model.Carpet = New XPQuery(Of Data.PersistentObjects.Model.Carpet)(s).Where(Function(oo) oo.OID = it).FirstOrDefault
                If Equals(Carp, Nothing) Then
                    Carp = New Data.PersistentObjects.Model.Carpet(s)
                    Carp.OID = it
                    Carp.Categorie = c
                End If
                Dim serviceId As Guid
                Dim selectedService As Data.PersistentObjects.Model.Service = Nothing

                ' If the category's DefaultServices text parses as a GUID, that service is loaded.
                ' Otherwise the configured default "Service" value is used.
                If Not Guid.TryParse(c.DefaultServices, serviceId) Then
                    selectedService = CType(dbHelper.Defaults.GetDefaultValue(s, "Service"), Data.PersistentObjects.Model.Service)
                Else
                    selectedService = CType(s.GetObjectByKey(GetType(Data.PersistentObjects.Model.Service), serviceId), Data.PersistentObjects.Model.Service)
                End If
                Dim item As Task = New Task(s)
                item.Carpet = Carp
                item.Service = selectedService

                ' The task is priced against the receipt's price list before it is attached to the
                ' carpet, and the carpet is then attached to a new incoming row on the receipt.
                Dim carpetCalculator As New CarpetInfos(Carp)
                carpetCalculator.CalculateTask(item, False, Me.Datasource.Pricelist, False)
                carpetCalculator = Nothing
                Carp.CarpetDetails.Add(item)
                newincoming.Carpet = Carp
                Me.Datasource.Incomings.Add(newincoming)
            Next
            For i As Short = 1 To itemCount
            Next
            GridMenuItem = Nothing

        End Sub

        ''' <summary>
        ''' Assigns the clicked category to the carpet of each selected row, then recalculates that
        ''' carpet's tasks with the receipt's price list.
        ''' </summary>
        Private Sub OnCategorieClick(sender As System.Object, e As System.EventArgs)
            Try
                CType(Me.Editor, Control).FindForm.Cursor = Cursors.WaitCursor
                Dim gridcells() As GridCell = CType(Me.BandedView, GridView).GetSelectedCells
                For Each cell As GridCell In gridcells
                    Try
                        Dim cat As Categorie = CType(CType(sender, DXMenuItem).Tag, Categorie)
                        Dim rowIncoming As Incoming = CType(Me.BandedView.GetRow(cell.RowHandle), Incoming)
                        Dim i As Data.PersistentObjects.Model.Carpet = rowIncoming.Carpet
                        ' A disabled row ends the whole loop, so the selected cells after it are
                        ' left unchanged.
                        If Me.Disabled(cell.RowHandle) Then
                            Exit For
                        End If
                        i.Categorie = cat
                        For Each t As Task In i.CarpetDetails.OrderBy(Function(x) x.Service.ServiceType)
                            ' Tasks whose service has an empty OID are skipped and keep their
                            ' current values.
                            If t.Service.OID = Guid.Empty Then
                                Continue For
                            End If

                            ' Mending tasks take the category's main service unit before
                            ' recalculation, so their price reflects the new category.
                            If t.Service.ServiceType = ServiceTypes.Mending Then
                                t.Unit = cat.MainServiceUnit
                            End If

                            Try
                                Dim taskcalculator As New ServiceInfos(t, Me.Datasource.Pricelist)
                                taskcalculator.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)

                            Catch ex As PriceNotFoundExeption
                                ' A missing price or a calculation failure affects only this task.
                                ' The user is told, and the remaining tasks are still calculated.
                                ShowMessageBox("Εύρεση τιμής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Continue For
                            Catch ex As TaskCalculationExeption
                                ShowMessageBox("Υπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Continue For
                            End Try
                        Next
                        Me.BandedView.RefreshRow(cell.RowHandle)
                    Catch ex As Exception
                        ' Errors in one row are reported and the next cell is processed. Unlike
                        ' the outer Catch, this one keeps the session's pending changes.
                        ShowMessageBox("Ενημέρωση κατηγοριών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
            Catch ex As Exception
                ShowMessageBox("Ενημέρωση κατηγοριών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(Editor.Datasource.session, oUnitOfWork).DropChanges()
                CType(Me.BandedView, ColumnView).RefreshData()
            Finally
                CType(Me.Editor, Control).FindForm.Cursor = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' The Tag is a persistent object. Its key is used to load the matching Color in the
        ''' editor's own session, which is then assigned to each selected row's carpet.
        ''' </summary>
        Private Sub OnColorClick(sender As System.Object, e As System.EventArgs)
            Try
                CType(Me.Editor, Control).FindForm.Cursor = Cursors.WaitCursor
                Dim gridcells() As GridCell = CType(Me.BandedView, GridView).GetSelectedCells
                For Each cell As GridCell In gridcells
                    Dim colorItem As Collaborator = CType(CType(sender, DXMenuItem).Tag, Collaborator)
                    ' Loading by class info and OID through the editor's unit of work gives an
                    ' object that belongs to the same session as the carpets it is assigned to.
                    Dim C As Color = CType(CType(Editor.Datasource.session, oUnitOfWork).GetObjectByKey(colorItem.ClassInfo, colorItem.OID), Color)
                    Dim nl As Incoming = CType(Me.BandedView.GetRow(cell.RowHandle), Incoming)
                    Dim i As Data.PersistentObjects.Model.Carpet = nl.Carpet
                    i.Color = C
                    Me.BandedView.RefreshRow(cell.RowHandle)
                Next
            Catch ex As Exception
                ShowMessageBox("Ενημέρωση Χρωμάτων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(Editor.Datasource.session, oUnitOfWork).DropChanges()
                CType(Me.BandedView, ColumnView).RefreshData()
            Finally
                CType(Me.Editor, Control).FindForm.Cursor = Cursors.Default
            End Try
        End Sub

    End Class

End Namespace

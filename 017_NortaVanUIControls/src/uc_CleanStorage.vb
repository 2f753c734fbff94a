' Provides a maintenance panel that applies bulk actions to carpet records for the seasons the
' user checks, against one of two targets picked in the first combo box. Choosing a target refills
' the action list and the season checklist from the database. The action and season handlers
' enable the Ok button only when at least one season is checked. Ok runs the chosen action: for
' the first target on Carpet objects (delete those with no incoming record, or mark finalized
' those with outgoings), and for the second on ScannedCarpet objects (archive or unarchive),
' stepping a progress bar as it goes. All queries and commits go through one shared unit of work.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects


Public Class uc_CleanStorage
    Inherits oXtraUserControl

    Private _uow As oUnitOfWork
    ''' <summary>
    ''' Created on first use and then kept for the control's lifetime, so every query, deletion and
    ''' commit in the handlers shares one unit of work and its object cache.
    ''' </summary>
    Private ReadOnly Property uow() As oUnitOfWork
        Get
            If Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    ''' <summary>
    ''' Values 0 to 3 follow the order in which the first target's action names are added, so they
    ''' are compared directly with the action combo's SelectedIndex.
    ''' </summary>
    Private Enum StorageCommands As Short
        DeleteOrphans
        Finalize
        UnFinalize
        ClearShelves
    End Enum


    Private Sub uc_CleanStorage_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        With dx_cbe_Target
            .Properties.Items.AddRange(New String() {"Αποθήκη", "Παραγωγή"})
        End With

    End Sub


    Private Sub dx_sb_Ok_Click(sender As Object, e As EventArgs) Handles dx_sb_Ok.Click

        ' Resetting and repainting the bar, then pumping messages, shows the cleared bar before
        ' the long-running loop blocks the UI thread.
        dx_pbc_Progress.EditValue = 0
        dx_pbc_Progress.Refresh()
        Application.DoEvents()

        ' Checked season values, converted to Short so they can be compared with the Seazon
        ' property in the queries below.
        Dim Seazons = (From b In dx_ccbe_Years.Properties.Items Where b.CheckState = CheckState.Checked Select CType(b.Value, Short)).ToList

        Select Case dx_cbe_Target.SelectedIndex
            Case 0
                Dim carpets = New XPQuery(Of Carpet)(uow).Where(Function(k) Seazons.Contains(k.Seazon)).Select(Function(k) k).ToList

                Select Case dx_cbe_Actions.SelectedIndex
                    Case StorageCommands.DeleteOrphans
                        ' The button stays disabled during the loop, so a click processed by
                        ' DoEvents cannot start a second run.
                        dx_sb_Ok.Enabled = False

                        'Carpets of the selected years that have no incoming record
                        Dim carpets2 = New XPQuery(Of Carpet)(uow).Where(Function(k) Seazons.Contains(k.Seazon)).
                            Select(Function(k) k).ToList.
                            Where(Function(k) Not (From inc In New XPQuery(Of Incoming)(uow)
                                                   Select inc.Carpet.OID).Contains(k.OID)).
                           Select(Function(k) k).ToList

                        Dim i As Long = 0
                        For Each k In carpets2
                            ' Details are deleted from the last index down, so each deletion
                            ' cannot shift the positions still to be visited; the carpet itself is
                            ' deleted after its details.
                            For ii = k.CarpetDetails.Count - 1 To 0 Step -1
                                k.CarpetDetails(ii).Delete()
                            Next
                            k.Delete()

                            i = i + 1
                            ' Percentage done, computed in floating point and rounded into an
                            ' Integer; with 4 carpets the first pass gives (1+1)/4*100 = 50. The
                            ' division only happens inside the loop, so an empty list never
                            ' divides by zero.
                            Dim v As Integer = (i + 1) / carpets2.Count * 100
                            ' Repaints and pumps messages only when the whole-percent value
                            ' changes, not on every record.
                            If Not CInt(dx_pbc_Progress.EditValue) = v Then
                                dx_pbc_Progress.EditValue = v
                                dx_pbc_Progress.Refresh()
                                Application.DoEvents()
                            End If
                        Next

                        ' All deletions of the run are saved in one commit after the loop.
                        uow.CommitChanges()
                        dx_sb_Ok.Enabled = True

                    Case StorageCommands.Finalize

                        dx_sb_Ok.Enabled = False

                        Dim InnerSeazons = dx_ccbe_Years.Properties.Items.Where(Function(x) x.CheckState = CheckState.Checked).Select(Function(xx) CType(xx.Value, Short)).ToList

                        Dim i As Long = 0
                        ' The whole Carpet collection is loaded and then filtered in memory to the
                        ' checked seasons and to carpets not yet finalized.
                        Dim carpets0 = New XPCollection(Of Carpet)(uow).Where(
                            Function(c) InnerSeazons.Contains(c.Seazon) AndAlso c.Finalized = False
                        ).Select(Function(c) c).ToList
                        Try
                            Me.Cursor = Cursors.WaitCursor
                            For Each k In carpets0
                                ' Raw SQL counts rows of the outgoings table whose Carpet column
                                ' equals this carpet's OID; a carpet with at least one is marked
                                ' finalized, and others stay as they are.
                                If uow.ExecuteScalar(String.Format("Select count(*) from outgoings where Carpet={0}", k.OID)) > 0 Then k.Finalized = True
                                ' Committing per carpet keeps each finalization saved even if a
                                ' later iteration throws and the Catch ends the loop.
                                uow.CommitChanges()

                                i = i + 1
                                Dim v As Integer = (i + 1) / carpets0.Count * 100
                                If Not CInt(dx_pbc_Progress.EditValue) = v Then
                                    dx_pbc_Progress.EditValue = v
                                    dx_pbc_Progress.Refresh()
                                    Application.DoEvents()
                                End If
                            Next
                        Catch ex As Exception
                            ' The cursor is restored before the error message so the dialog is not
                            ' shown under the wait cursor; Finally restores it again on both
                            ' paths.
                            Me.Cursor = Cursors.Default
                            UiHelper.SendError("Ενημέρωση αποθήκης", ex)
                        Finally
                            Me.Cursor = Cursors.Default
                        End Try

                        dx_sb_Ok.Enabled = True
                    Case StorageCommands.UnFinalize

                    Case StorageCommands.ClearShelves

                End Select

            Case 1
                ' For the second target the action list has only archive and unarchive, so indexes
                ' 0 and 1 are tested directly instead of StorageCommands.
                Dim carpets = New XPQuery(Of ScannedCarpet)(uow).Where(Function(k) Seazons.Contains(k.Seazon)).Select(Function(k) k).ToList

                dx_sb_Ok.Enabled = False
                Dim i As Long = 0
                Try
                    Me.Cursor = Cursors.WaitCursor
                    For Each k In carpets
                        Select Case dx_cbe_Actions.SelectedIndex
                            Case 0
                                k.Archived = True
                            Case 1
                                k.Archived = False
                        End Select
                        ' Each scanned carpet is committed on its own; any other action index
                        ' leaves Archived unchanged but still commits.
                        uow.CommitChanges()

                        i = i + 1
                        Dim v As Integer = (i + 1) / carpets.Count * 100
                        If Not CInt(dx_pbc_Progress.EditValue) = v Then
                            dx_pbc_Progress.EditValue = v
                            dx_pbc_Progress.Refresh()
                            Application.DoEvents()
                        End If
                    Next
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    UiHelper.SendError("Ενημέρωση αποθήκης", ex)
                Finally
                    Me.Cursor = Cursors.Default
                End Try

                dx_sb_Ok.Enabled = True
        End Select


    End Sub


    ''' <summary>
    ''' Clearing the actions first keeps only the selected target's action names in the combo.
    ''' </summary>
    Private Sub dx_cbe_Target_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dx_cbe_Target.SelectedIndexChanged
        dx_cbe_Actions.Properties.Items.Clear()
        Select Case dx_cbe_Target.SelectedIndex
            Case 0
                dx_lci_Actions.Enabled = True
                dx_lci_Years.Enabled = True
                dx_lci_DateFrom.Enabled = False
                dx_lci_DateTo.Enabled = False
                dx_lci_Statuses.Enabled = True

                With dx_cbe_Actions
                    ' Listed in StorageCommands order, so an entry's index equals its command
                    ' value.
                    .Properties.Items.AddRange(New String() {"Διαγραφή ορφανών", "Οριστικοποίηση", "Αναίρεση οριστικοποίησης", "Μηδενισμός θέσεων"})
                End With

                ' The current year followed by eight nines is the largest 12-digit OID whose first
                ' four digits are this year, so only OIDs up to that bound are read.
                Dim currentyear = String.Format("{0}99999999", Date.Today.Year)

                ' The season comes from the OID: for a 12-digit OID its first four digits (OID /
                ' 100000000), otherwise OID / 10000 plus 2000, so 151234 gives 15 + 2000 = 2015.
                ' Ordering by the anonymous object's text sorts seasons of equal width ascending.
                Dim carpets = New XPQuery(Of Carpet)(uow).
                    Where(Function(c) c.OID <= CLng(currentyear) AndAlso c.Finalized = False).
                    Select(Function(c) New With {.Seazon = If(c.OID.ToString.Length = 12, CInt(c.OID / 100000000), CInt(c.OID / 10000) + 2000)}).
                    Distinct.ToList.
                    OrderBy(Function(x) x.ToString)

                For Each c In carpets
                    dx_ccbe_Years.Properties.Items.Add(c.Seazon)
                Next

                With dx_ccbe_Statuses.Properties
                    ' The status checklist is bound to a table built from the CarpetStates enum,
                    ' with OID as the value and DES as the shown text.
                    .DataSource = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(GetType(Core.General.CarpetStates), Core.Resources.Enumerations.CarpetStates.ResourceManager, False, False, Nothing)
                    .ValueMember = "OID"
                    .DisplayMember = "DES"
                End With

                dx_de_to.Properties.MaxValue = Date.Today

                dx_sb_Ok.Enabled = dx_ccbe_Years.Properties.Items.Where(Function(b) b.CheckState = CheckState.Checked).Count > 0

            Case 1
                dx_lci_Actions.Enabled = True
                dx_lci_Years.Enabled = True
                dx_lci_DateFrom.Enabled = False
                dx_lci_DateTo.Enabled = False
                dx_lci_Statuses.Enabled = False

                With dx_cbe_Actions
                    .Properties.Items.AddRange(New String() {"Αρχειοθέτηση", "Αναίρεση αρχειοθέτησης"})
                End With

                Dim currentyear = String.Format("{0}99999999", Date.Today.Year)

                ' Same season listing as for the first target, but over ScannedCarpet and without
                ' the finalized filter; this branch leaves the Ok button as it is.
                Dim carpets = New XPQuery(Of ScannedCarpet)(uow).
                    Where(Function(c) c.OID <= CLng(currentyear)).
                    Select(Function(c) New With {.Seazon = If(c.OID.ToString.Length = 12, CInt(c.OID / 100000000), CInt(c.OID / 10000) + 2000)}).
                    Distinct.ToList.
                    OrderBy(Function(x) x.ToString)

                For Each c In carpets
                    dx_ccbe_Years.Properties.Items.Add(c.Seazon)
                Next

        End Select

    End Sub


    Private Sub dx_cbe_Actions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dx_cbe_Actions.SelectedIndexChanged
        Select Case dx_cbe_Actions.SelectedIndex
            Case 0, 1
                ' Only the first two action indexes can enable Ok, and only with a season checked;
                ' other indexes leave the button unchanged.
                dx_sb_Ok.Enabled = dx_ccbe_Years.Properties.Items.Where(Function(b) b.CheckState = CheckState.Checked).Count > 0
        End Select

    End Sub
    Private Sub dx_ccbe_Statuses_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dx_ccbe_Statuses.EditValueChanging

    End Sub


    ''' <summary>
    ''' For the first target, a single checked season equal to the current year opens a date range
    ''' limited to the current year up to today.
    ''' </summary>
    Private Sub dx_ccbe_Years_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles dx_ccbe_Years.EditValueChanging
        Select Case dx_cbe_Target.SelectedIndex
            Case 0
                Dim year As CheckedListBoxItem = Nothing

                Dim selected = dx_ccbe_Years.Properties.Items.Where(Function(x) x.CheckState = CheckState.Checked)
                If selected.Count > 0 Then
                    Try
                        ' First throws when no checked item holds the current year; the empty
                        ' Catch then leaves year as Nothing, which skips the date-range setup.
                        year = selected.Where(Function(x) x.Value = Date.Today.Year).First
                    Catch ex As Exception

                    End Try
                End If


                ' year is a checked item here, so its CheckState converts to True for Enabled.
                If Not Equals(year, Nothing) AndAlso selected.Count = 1 Then
                    dx_lci_DateTo.Enabled = year.CheckState
                    With dx_lci_DateFrom
                        .Enabled = year.CheckState
                        With CType(.Control, DevExpress.XtraEditors.DateEdit)
                            ' The from-date starts at the first of January of the current year and
                            ' cannot go earlier than that or later than today.
                            .EditValue = New Date(Date.Today.Year, 1, 1)
                            .Properties.MinValue = .EditValue
                            .Properties.MaxValue = Date.Today
                        End With
                    End With

                    With dx_lci_DateTo
                        .Enabled = year.CheckState
                        With CType(.Control, DevExpress.XtraEditors.DateEdit)
                            .EditValue = Date.Today
                            .Properties.MinValue = New Date(Date.Today.Year, 1, 1)
                            .Properties.MaxValue = Date.Today
                        End With
                    End With

                End If

                ' Ok is enabled only for DeleteOrphans or Finalize with a season checked; the
                ' unfinalize and clear-shelves entries keep it disabled.
                dx_sb_Ok.Enabled = If(dx_cbe_Actions.SelectedIndex = StorageCommands.DeleteOrphans Or dx_cbe_Actions.SelectedIndex = StorageCommands.Finalize,
                    dx_ccbe_Years.Properties.Items.Where(Function(b) b.CheckState = CheckState.Checked).Count > 0,
                    False)

            Case 1
                ' For the second target these two enum values equal indexes 0 and 1, the archive
                ' and unarchive entries.
                dx_sb_Ok.Enabled = If(dx_cbe_Actions.SelectedIndex = StorageCommands.DeleteOrphans Or dx_cbe_Actions.SelectedIndex = StorageCommands.Finalize,
                    dx_ccbe_Years.Properties.Items.Where(Function(b) b.CheckState = CheckState.Checked).Count > 0,
                    False)

        End Select
    End Sub
End Class

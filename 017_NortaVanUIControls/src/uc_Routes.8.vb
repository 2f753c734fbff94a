' Keeps a route's appointment grid, its unit of work and its map layer in step, and builds a
' document menu for a grid row. Editing an Arrival cell recomputes the arrival of every later
' appointment. After any cell edit, pending changes are committed and the route's map layer is
' reloaded. Detail views get their focused-row handler attached when they are registered and
' detached when they are removed. The document menu is rebuilt from the appointment under the
' mouse pointer each time it is requested.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.DevX

Partial Public Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub dx_views_details_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles dx_views_details.CellValueChanged
        'Με αφορμή την αλλαγή στο χρόνο άφιξης ενημερώνω τα δεδομένα
        Dim App As Appointment = CType(CType(sender, GridView).GetRow(e.RowHandle), Appointment)
        ' Only Arrival starts the cascade; edits to other columns skip straight to the commit
        ' below.
        Select Case e.Column.FieldName
            Case "Arrival"
                Try
                    Me.FindForm.Cursor = Cursors.WaitCursor
                    ' Each pass sets the next row's arrival from the current row's arrival, so one
                    ' change ripples down to the last row. On the last row, GetRow(i + 1) gives
                    ' Nothing and nothing is set.
                    For i = e.RowHandle To CType(sender, BandedGridView).RowCount - 1
                        Dim A1 = CType(CType(sender, BandedGridView).GetRow(i), Appointment)
                        Dim A2 As Appointment = CType(CType(sender, BandedGridView).GetRow(i + 1), Appointment)
                        'Υπολογισμός του νέου χρόνου άφιξης
                        If Not Equals(A2, Nothing) Then
                            ' Only the Minute part of each value is summed. Example: A1 arrives at
                            ' 09:00, A2's duration is 0:15, delivery is 0:10, extra time is 0:05
                            ' and ExtraWork is False. That gives 30, so A2 arrives at 09:30.
                            Dim NewTime = A2.Duration.Minute + A1.Route.DeliveryTime.Minute + A1.ExtraTime.Minute + IIf(A1.ExtraWork, A1.Route.ExtraTime.Minute, 0)
                            Dim newArrival As Date = A1.Arrival.AddMinutes(NewTime)
                            A2.Arrival = newArrival
                        End If
                    Next
                Catch ex As Exception
                Finally
                    ' This runs even when a failure above is swallowed, so the wait cursor is
                    ' always reset.
                    Me.FindForm.Cursor = Cursors.Default
                End Try
        End Select
        ' The commit happens only when objects are pending. The map layer is found by the route's
        ' OID string, so it must have been added under that key.
        Dim uofw As oUnitOfWork = CType(App.Session, oUnitOfWork)
        If uofw.GetObjectsToSave.Count > 0 Then
            uofw.CommitChanges()
            'Ενημερώνω και το UI
            Dim l As PlanLayer = CType(Map.Layers.Item(App.Route.OID.ToString), PlanLayer)
            l.LoadRoute(False, App.Route.AllowUTurns)
            l = Nothing
        End If
        uofw = Nothing
    End Sub

    Private Sub dx_GridControl_ViewRegistered(sender As Object, e As DevExpress.XtraGrid.ViewOperationEventArgs) Handles dx_GridControl.ViewRegistered
        If TypeOf e.View Is BandedGridView Then
            Grid.Initialize(e.View, "Routes")
            ' The matching RemoveHandler in ViewRemoved stops handlers from piling up as detail
            ' views are created and discarded.
            AddHandler CType(e.View, BandedGridView).FocusedRowObjectChanged, AddressOf dx_views_details_FocusedRowObjectChanged

        End If

    End Sub

    Private Sub dx_GridControl_ViewRemoved(sender As Object, e As DevExpress.XtraGrid.ViewOperationEventArgs) Handles dx_GridControl.ViewRemoved
        If TypeOf e.View Is BandedGridView Then
            RemoveHandler CType(e.View, BandedGridView).FocusedRowObjectChanged, AddressOf dx_views_details_FocusedRowObjectChanged
        End If
    End Sub

    Private ReadOnly Property DetailRow As Appointment
        Get
            Dim o As Appointment = Nothing
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            ' The hit test uses the current mouse position, so the result follows the pointer
            ' rather than the focused row. It is recomputed on every read.
            info = dx_GridControl.FocusedView.CalcHitInfo(PointToClient(Control.MousePosition))
            If info.InRow Then o = CType(info.View.GetRow(info.RowHandle), Appointment)
            Return o
        End Get
    End Property

    Private Function OnDocumentsActionChange() As Boolean
        ' The list is cleared first, so a call that returns False leaves an empty menu rather than
        ' actions from an earlier row.
        _DocumentsAction.Actions.Clear()
        'Αν πρόκειται για τον κατάλληλο view
        If Equals(dx_GridControl.FocusedView.Name, dx_views_details.Name) AndAlso Not Equals(DetailRow, Nothing) Then
            If DetailRow.Documents.Count > 0 Then
                For Each doc As AppDocs In DetailRow.Documents
                    ' The can-execute function always returns True. Clicking opens the document's
                    ' record editor in SplitGroup and reloads the data afterwards.
                    Dim del_action = New DelegateAction(Function() True,
                                                        Sub()
                                                            Try
                                                                NortaVan.UI.BaseObjects.UIHelper.RecordEditors.ShowEditor(SplitGroup, doc.Document.ClassInfo, doc.Document.OID, New EditorPage.DoAfter(Sub() ReloadData()), Nothing, False, True)
                                                            Catch ex As Exception
                                                                UiHelper.ShowMessageBox("Φόρτωση παραστατικού δρομολογίου", ex.Message)
                                                            End Try
                                                        End Sub) With {.Caption = doc.Document.TYPE.DESCRIPTION}
                    With del_action
                        .ImageOptions.Image = Images.ButtonImages.Send
                        .Behavior = ActionBehavior.HideBarOnClick
                    End With
                    _DocumentsAction.Actions.Add(del_action)
                Next
                ' True means at least one document action was added.
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' The members hold Short values 0 through 6.
    ''' </summary>
    Friend Enum ExportAs As Short
        tsv = 0
        gpx = 1
        asc = 2
        csv = 3
        xml = 4
        klm = 5
        vcf = 6
    End Enum

End Class

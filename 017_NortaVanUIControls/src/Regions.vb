' Extends an index grid of Region objects with row dragging and a right-edge popup action for
' ordering regions. The constructor wires the grid's mouse and drag events and adds the popup. The
' popup's panel holds one button that resets SORT on the selected regions and one that sets SORT
' from an OSRM round trip starting at the current branch's company. A left-button press with no
' modifier keys on a row is kept in downHitInfo. A later left-button move on a data row then
' starts a copy drag carrying all selected rows, which DragOver reads back by type. Buttons and
' actions are created on first use and cached in fields, so each Click handler is attached once.
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler
Imports System.Windows.Forms
Imports Osrm.Client
Imports Osrm.Client.Models

<oIndexHelperInfos(GetType(Region))> Public Class Regions
    Inherits IndexHelper


    Public Sub New(Index As oIndex)
        MyBase.New(Index)

        ' CType throws InvalidCastException if the index's page is not an IndexPage, so this
        ' helper can only be built on such pages.
        Dim t = CType(Index.Page, IndexPage)


        AddHandler Index.GridControl.MouseDown, AddressOf dx_GridControl_MouseDown
        AddHandler Index.GridControl.MouseMove, AddressOf dx_GridControl_MouseMove
        AddHandler Index.GridControl.DragOver, AddressOf dx_GridControl_DragOver
        AddHandler Index.GridControl.DragDrop, AddressOf dx_GridControl_DragDrop
        ' OptimizeAction() builds the popup action on this first call and caches it in
        ' _OptimizeAction.
        t.Actions.Add(OptimizeAction)
    End Sub
    ''' <summary>
    ''' Set by MouseDown and read by MouseMove. A value of Nothing means the last press cannot start
    ''' a drag.
    ''' </summary>
    Private downHitInfo As GridHitInfo = Nothing
    Private Sub dx_GridControl_MouseDown(sender As Object, e As MouseEventArgs)
        Dim pt As New Point(e.X, e.Y)
        Dim targetView As GridView = Index.GridControl.GetViewAt(pt)


        ' Cleared before any early exit, so a hit stored by an earlier press can never start a
        ' drag for this one.
        downHitInfo = Nothing
        Dim Info As GridHitInfo = targetView.CalcHitInfo(pt)

        ' If Ctrl, Shift or Alt is held, the press does not prepare a drag.
        If Control.ModifierKeys <> 0 Then Exit Sub
        If e.Button = MouseButtons.Left Then


            If targetView.IsDataRow(Info.RowHandle) Or targetView.IsGroupRow(Info.RowHandle) Then
                downHitInfo = Info
            End If
        End If
    End Sub
    Private Sub dx_GridControl_MouseMove(sender As Object, e As MouseEventArgs)
        If downHitInfo Is Nothing Then Exit Sub
        If e.Button <> MouseButtons.Left Then Return
        Dim pt As New Point(e.X, e.Y)
        Dim targetView As GridView = Index.GridControl.GetViewAt(pt)
        Dim dragRect As New Rectangle(New Point(downHitInfo.HitPoint.X - SystemInformation.DragSize.Width \ 2,
                                                downHitInfo.HitPoint.Y - SystemInformation.DragSize.Height \ 2),
                                      SystemInformation.DragSize)


        ' Although MouseDown also stores group-row hits, only a press inside a data row leads to a
        ' drag.
        If downHitInfo.InRow Then
            If targetView.IsDataRow(downHitInfo.RowHandle) Then
                Dim Data As New List(Of XPCustomObject)
                ' The payload holds every selected row, not just the pressed one. Each row object
                ' is converted implicitly to XPCustomObject.
                For Each selected As Integer In targetView.GetSelectedRows
                    Data.Add(targetView.GetRow(selected))
                Next

                ' DoDragDrop runs until the drop ends or is cancelled. The receiver gets the list
                ' under the type List(Of XPCustomObject).
                Index.GridControl.DoDragDrop(Data, DragDropEffects.Copy)

            End If
        End If
    End Sub
    Private Sub dx_GridControl_DragOver(sender As Object, e As DragEventArgs)
        ' DragEventArgs coordinates are in screen space, so they are converted to grid client
        ' coordinates before the hit test.
        Dim pt As Point = Index.GridControl.PointToClient(New Point(e.X, e.Y))

        Dim targetView As GridView = Index.GridControl.GetViewAt(pt)
        Dim targetInfo As GridHitInfo = targetView.CalcHitInfo(pt)
        ' GetData by type returns the list placed by MouseMove, or Nothing when the dragged data
        ' holds no such list.
        Dim data As List(Of XPCustomObject) = e.Data.GetData(GetType(List(Of XPCustomObject)))


    End Sub

    Private Sub dx_GridControl_DragDrop(sender As Object, e As DragEventArgs)

    End Sub


    Protected _OptimizeAction As WindowsUI.DelegatePopupControlAction
    Private Function OptimizeAction() As WindowsUI.DelegatePopupControlAction
        If Equals(_OptimizeAction, Nothing) Then
            ' The delegate gates the action: it can run only while at least one row of
            ' Index.GridView is selected.
            _OptimizeAction = New WindowsUI.DelegatePopupControlAction(Function() Index.GridView.GetSelectedRows.Count > 0)
            Dim OptimizePanel As New WindowsUIButtonPanel
            With OptimizePanel
                ' Reading these properties creates both buttons on first use.
                .Buttons.AddRange(New WindowsUIButton() {CleanButton, SortByCompanyButton})
                .Orientation = Orientation.Vertical
                .Size = New System.Drawing.Size(90, 180)
                .WrapButtons = True
            End With
            With _OptimizeAction
                .Caption = "Ταξινόμηση"
                .Type = WindowsUI.ActionType.Navigation
                .Edge = WindowsUI.ActionEdge.Right
                .Behavior = WindowsUI.ActionBehavior.Default
                .Image = NortaVan.Core.Resources.Images.ButtonImages.Import
                .Control = OptimizePanel
            End With

        End If
        Return _OptimizeAction
    End Function
    Protected _CleanButton As WindowsUIButton
    ''' <summary>
    ''' The button is built and its Click handler attached only while the field is Nothing, so
    ''' repeated reads neither duplicate it nor stack handlers.
    ''' </summary>
    Private ReadOnly Property CleanButton As WindowsUIButton
        Get
            If Equals(_CleanButton, Nothing) Then
                _CleanButton = New WindowsUIButton With
            {
                .Caption = "Καθαρισμός",
                .Image = NortaVan.Core.Resources.Images.ButtonImages.Clear
                }
                AddHandler _CleanButton.Click, AddressOf _CleanButton_Click

            End If
            Return _CleanButton
        End Get
    End Property
    ''' <summary>
    ''' Sets SORT to 0 on each selected region and commits its session one region at a time. If one
    ''' commit fails, the regions already processed stay saved, and the error is reported through
    ''' SendError.
    ''' </summary>
    Private Sub _CleanButton_Click(sender As Object, e As EventArgs)
        Try
            ' The wait cursor is restored in Finally, whether the loop completes or throws.
            Index.GridControl.FindForm.Cursor = Cursors.WaitCursor

            For Each iRow As Integer In View.GetSelectedRows
                Dim Region As Region = View.GetRow(iRow)
                Region.SORT = 0
                Region.Session.CommitTransaction()
            Next
        Catch ex As Exception
            UiHelper.SendError("Καθαρισμός ταξινόμησης περιοχών", ex)

        Finally
            Index.GridControl.FindForm.Cursor = Cursors.Default
        End Try
    End Sub
    Protected _SortByCompanyButton As WindowsUIButton
    Private ReadOnly Property SortByCompanyButton As WindowsUIButton
        Get
            If Equals(_SortByCompanyButton, Nothing) Then
                _SortByCompanyButton = New WindowsUIButton With
            {
                .Caption = "Εταιρεία",
                .Image = NortaVan.Core.Resources.Images.ButtonImages.Sort
                }
                AddHandler _SortByCompanyButton.Click, AddressOf _SortByCompanyButton_Click

            End If
            Return _SortByCompanyButton
        End Get
    End Property
    ''' <summary>
    ''' Orders the selected regions by their place in an OSRM round trip that starts at the current
    ''' branch's company, storing that place in each region's SORT.
    ''' </summary>
    Private Sub _SortByCompanyButton_Click(sender As Object, e As EventArgs)
        Try
            Index.GridControl.FindForm.Cursor = Cursors.WaitCursor
            Dim Regions As New List(Of Region)
            For Each iRow As Integer In View.GetSelectedRows
                Dim Region As Region = View.GetRow(iRow)
                Regions.Add(Region)
            Next

            Dim List = New List(Of Osrm.Client.Location)
            Dim response As Responses.NearestResponse = UiHelper.osrm.Nearest(New Osrm.Client.Location() {New Osrm.Client.Location(dbHelper.Defaults.CurrentBranch.Company.Lat, dbHelper.Defaults.CurrentBranch.Company.Lon)})
            ' The company is the first coordinate and the regions follow in the order of Regions,
            ' so coordinate i belongs to Regions(i - 1).
            List.Add(New Osrm.Client.Location(dbHelper.Defaults.CurrentBranch.Company.Lat, dbHelper.Defaults.CurrentBranch.Company.Lon))
            List.AddRange(Regions.Select(Function(a) New Osrm.Client.Location(a.Lat, a.Lon)))

            Dim req As TripRequest = New TripRequest()
            req.Coordinates = List.ToArray
            req.Steps = True
            req.Overview = "full"
            req.Annotate = True
            req.RoundTrip = True
            ' Source "first" makes the trip begin at the company coordinate.
            req.Source = "first"
            req.Destination = "last"
            If List.Count > 0 Then
                Try
                    Dim a As Responses.TripResponse = UiHelper.osrm.Trip(req)
                    If Not Equals(a, Nothing) AndAlso a.Trips.Count > 0 Then
                        ' OSRM returns waypoints in input order, and each WaypointIndex is that
                        ' point's position within the trip.
                        Dim Waypoints = a.Waypoints.ToList
                        Dim Route = a.Trips(0)
                        ' The loop starts at 1 to skip the company's waypoint, which is waypoint
                        ' 0.
                        For i = 1 To Waypoints.Count - 1
                            Dim Region = Regions(i - 1)
                            Dim Waypoint = Waypoints(i)
                            Try

                                ' SORT is a region's distance after the company along the trip,
                                ' wrapping past the end. With 4 waypoints and the company at index
                                ' 2, a region at index 3 gets 1, at index 0 gets 0 + (4 - 2) = 2,
                                ' and at index 1 gets 3. An index equal to the company's leaves
                                ' SORT unchanged.
                                If Waypoint.WaypointIndex > Waypoints(0).WaypointIndex Then
                                    Region.SORT = Waypoint.WaypointIndex - Waypoints(0).WaypointIndex
                                ElseIf Waypoint.WaypointIndex < Waypoints(0).WaypointIndex Then
                                    Region.SORT = Waypoint.WaypointIndex + (Waypoints.Count - Waypoints(0).WaypointIndex)
                                End If
                                ' Changes are committed only when uow holds objects to save. A
                                ' failure for one region drops only that region's pending changes
                                ' and the loop goes on.
                                If uow.GetObjectsToSave.Count > 0 Then
                                    uow.CommitChanges()
                                End If
                            Catch ex As Exception
                                uow.DropChanges()
                            Finally
                                ' Reload refreshes the region from the data store, whether its
                                ' change was committed or dropped.
                                Region.Reload()
                            End Try

                        Next

                    End If
                Catch ex As Exception
                    ' Failures of the trip request or of its processing are shown to the user as a
                    ' message. Other failures reach the outer Catch and are sent through
                    ' SendError.
                    UiHelper.ShowMessageBox("Φόρτωση διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try

            End If

        Catch ex As Exception
            UiHelper.SendError("Ταξινόμησης περιοχών", ex)

        Finally
            Index.GridControl.FindForm.Cursor = Cursors.Default
        End Try
    End Sub
    Protected _SortByAction As WindowsUI.DelegateAction
    ''' <summary>
    ''' Lazily builds a delegate action that can run only while View has selected rows and that
    ''' hides the bar when clicked.
    ''' </summary>
    Private Function SortByAction() As WindowsUI.DelegateAction
        If Equals(_SortByAction, Nothing) Then
            _SortByAction = New WindowsUI.DelegateAction(
            Function() View.GetSelectedRows.Count > 0,
            Sub()
                Try
                    Index.GridControl.FindForm.Cursor = Cursors.WaitCursor

                Catch ex As Exception
                    UiHelper.SendError("Καθαρισμός ταξινόμησης περιοχών", ex)

                Finally
                    Index.GridControl.FindForm.Cursor = Cursors.WaitCursor
                End Try
            End Sub) With {
            .Caption = "Εταιρεία",
            .Type = WindowsUI.ActionType.Navigation,
            .Edge = WindowsUI.ActionEdge.Right,
            .Behavior = WindowsUI.ActionBehavior.HideBarOnClick,
            .Image = NortaVan.Core.Resources.Images.ButtonImages.Sort}
        End If
        Return _SortByAction
    End Function

End Class

' A WindowsUI page for assigning hour groups to map polygons, per weekday, within one route plan.
' The constructor builds the map, adds the hour-group overlays, one check button per weekday, the
' plans layer and a clear action. After Assign hands in the plan, checking a day button recolours
' every polygon through ApplyPlan. Double-clicking a polygon while a day and an overlay hour group
' are selected creates or changes a RoutePlanDetail in the plan's own session, commits it and
' recolours. Plan details always go through CurrentPlan.Session, while region edits and the
' XPQuery sources use a separate, lazily created unit of work.
Imports DevExpress.XtraMap
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Xpo
Imports DevExpress.XtraSplashScreen

Imports NortaVan.Data.Controler
Imports NortaVan.Data.Tables
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Drawing
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Layers
Imports DevExpress.XtraBars
Imports System.Globalization
Public Class pg_DesignRoutes
    Inherits Views.WindowsUI.Page

#Region "Fields"

    ''' <summary>
    ''' Created on first read of the uow property and kept for the page's lifetime; it is a
    ''' different session from CurrentPlan.Session, so commits on it and on the plan are
    ''' independent.
    ''' </summary>
    Private _uow As Data.BaseObjects.oUnitOfWork
    ''' <summary>
    ''' Set only by Assign; ApplyPlan, CleanDayFunction and the polygon double-click all dereference
    ''' it, so Assign must run before the user picks a day or double-clicks.
    ''' </summary>
    Dim CurrentPlan As NortaVan.Data.PersistentObjects.Model.RoutePlan

#Region "ClearAction"
    Dim _ClearAction As Views.WindowsUI.DelegateAction

#End Region

#Region "Layers"

    Dim _PlansLayer As RoutePlans
#End Region

#End Region
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then
                ' The unit of work is created lazily, so queries and region edits share this one
                ' session.
                _uow = dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property

    Sub New()
        MyBase.New(UiHelper.Manager.Container)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Name = "RouteDesigner"

        ' Reading Map here creates the map control, so the document and everything added below
        ' refer to that same instance.
        Document = UiHelper.View.AddDocument(Map)
        UiHelper.View.ContentContainers.Add(Me)
        'add buttons for weekDays


        Map.Overlays.AddRange(HoursOverlay.GetOverlays)

        Dim names As String() = System.Globalization.DateTimeFormatInfo.CurrentInfo.DayNames

        ' OID is the name's index in DayNames, which runs from Sunday at 0 to Saturday at 6,
        ' matching DayOfWeek; e.g. the third name gets OID 2, i.e. Tuesday.
        Dim Structs = names.Select(Function(m) New With {.OID = System.Globalization.DateTimeFormatInfo.CurrentInfo.DayNames.ToList.IndexOf(m), .DESC = m}).ToList

        For Each st In Structs

            Dim Button As New WindowsUIButton
            With Button
                ' The integer index is stored in Tag; SelectedDay, CleanDayFunction and the
                ' ButtonChecked handler later read it back as a DayOfWeek.
                .Tag = st.OID
                .Caption = st.DESC
                ' Check buttons sharing GroupIndex 0 behave as one group, so checking a day
                ' unchecks the previously checked one and DayButton sees at most one.
                .Style = DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton
                .GroupIndex = 0
                .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                .IsLeft = False
            End With
            Buttons.Add(Button)
        Next
        ' Reading PlansLayer creates the layer and hooks DataLoaded before it is added to the map.
        Map.Layers.Add(PlansLayer)
        If Map.HourGroupsLayer.Visible Then
            ' BeginInvoke queues RegionsFromDB on the map's message loop, so it runs after
            ' construction has finished rather than inside it.
            Map.BeginInvoke(New MethodInvoker(AddressOf Map.RegionsFromDB))
        End If
        Actions.Add(ClearAction)
    End Sub

    Sub Assign(ByVal Plan As NortaVan.Data.PersistentObjects.Model.RoutePlan)
        CurrentPlan = Plan
        Me.Subtitle = String.Format("Σχεδιασμός δρομολογίου ( {0} )", CurrentPlan.DESCRIPTION)
        ' Items can be selected and highlighted but not edited; the plan is then handed to the
        ' layer, whose loaded shapes are styled in Polygons_DataLoaded.
        With PlansLayer
            .EnableSelection = True
            .EnableHighlighting = True
            .AllowEditItems = False
            .Assign(Plan)
        End With
    End Sub


    ReadOnly Property DayButton As WindowsUIButton
        Get
            ' Returns the checked weekday button, or Nothing when no day is checked; the TypeOf
            ' filter skips any entries in Buttons that are not WindowsUIButton.
            Return Buttons.Where(Function(b) TypeOf b Is WindowsUIButton AndAlso CType(b, WindowsUIButton).Checked).Select(Function(b) b).FirstOrDefault
        End Get
    End Property

    ReadOnly Property SelectedDay As DayOfWeek
        Get
            ' For an enum, Nothing becomes 0 (Sunday), so callers that must tell "no day" apart
            ' from Sunday test DayButton or IsDaySelected instead.
            If Object.Equals(DayButton, Nothing) Then Return Nothing
            Return DayButton.Tag
        End Get
    End Property

    Private ReadOnly Property IsDaySelected As Boolean
        Get
            Return Not Object.Equals(DayButton, Nothing)
        End Get
    End Property


    Private ReadOnly Property ClearAction As Views.WindowsUI.DelegateAction
        Get
            If Object.Equals(_ClearAction, Nothing) Then
                ' canExecuteFunction makes the action available only while a day button is
                ' checked, which CleanDayFunction relies on when it reads DayButton.Tag.
                _ClearAction = New Views.WindowsUI.DelegateAction(AddressOf canExecuteFunction, AddressOf CleanDayFunction)
                With _ClearAction
                    .Type = Views.WindowsUI.ActionType.Navigation
                    .Edge = Views.WindowsUI.ActionEdge.Right
                    .Behavior = Views.WindowsUI.ActionBehavior.AlwaysShow
                    .Image = Core.Resources.Images.ButtonImages.Delete
                    .Caption = "Καθαρισμός"
                End With
            End If
            Return _ClearAction
        End Get
    End Property
    Function canExecuteFunction() As Boolean
        Return Not Object.Equals(DayButton, Nothing)
    End Function
    Sub CleanDayFunction()

        Try

            SplashScreenManager.ShowDefaultWaitForm(Me.Map.FindForm, True, True, "Καθαρισμός πλάνου", "Παρακαλώ περιμένετε...")
            ' ToList takes a snapshot of the day's details before any deletion, and the loop runs
            ' from the end so each Delete cannot shift entries still to be visited.
            Dim plandetlist = CurrentPlan.RoutePlanDetails.Where(Function(pd) pd.DayOfWeek = DayButton.Tag).ToList
            For kk As Integer = plandetlist.Count - 1 To 0 Step -1
                plandetlist(kk).Delete()
            Next
            ' One commit persists all deletions together; if it throws, the message box below
            ' shows the error.
            CurrentPlan.Session.CommitChanges()

        Catch ex As Exception
            UiHelper.ShowMessageBox("Καθαρισμός πλάνου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)


        Finally
            ' Runs whether or not the clear succeeded, so the map always reflects what is now in
            ' the plan; the wait form is closed only when one is actually showing.
            ApplyPlan(SelectedDay)
            If (Not SplashScreenManager.Default Is Nothing) Then

                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        End Try
    End Sub
#Region "MapItemsLayers"


    Protected Friend ReadOnly Property PlansLayer As Layers.RoutePlans
        Get
            If Object.Equals(_PlansLayer, Nothing) Then
                _PlansLayer = New Layers.RoutePlans(Me.Map)
                ' Every load of the layer passes its shapes through Polygons_DataLoaded for the
                ' default grey styling and titles.
                AddHandler _PlansLayer.DataLoaded, AddressOf Polygons_DataLoaded

            End If
            Return _PlansLayer
        End Get
    End Property

    Private Sub Polygons_DataLoaded(sender As Object, e As DataLoadedEventArgs)
        Dim item = CType(e, MapItemsLoadedEventArgs)
        For Each PolygonShape As MapShape In item.Items

            ' Each loaded shape carries its Polygon object in the "Tag" attribute; its DESCRIPTION
            ' is copied into a "Title" attribute that the "{Title}" pattern then displays on the
            ' shape.
            Dim planPolygon As NortaVan.Data.PersistentObjects.Model.Polygon = PolygonShape.Attributes.Where(Function(a) a.Name = "Tag").Select(Function(a) a.Value).FirstOrDefault
            PolygonShape.Fill = System.Drawing.Color.FromArgb(120, System.Drawing.Color.Gray)
            PolygonShape.Stroke = System.Drawing.Color.FromArgb(120, System.Drawing.Color.DarkGray)
            PolygonShape.TitleOptions.Pattern = "{Title}"
            PolygonShape.Attributes.Add(New MapItemAttribute With {.Name = "Title", .Value = planPolygon.DESCRIPTION})
        Next
    End Sub

#End Region


    Private Sub DesignOverlay_OverlayClicked()

    End Sub
    ''' <summary>
    ''' Returns the overlay item under the hit point when the hit landed on an overlay UI element;
    ''' for a click on plain map area it returns Nothing.
    ''' </summary>
    Public Function GetClickedOverlayItem(ByVal hitInfo As MapHitInfo) As MapOverlayItemBase
        If hitInfo.InUIElement Then
            Dim overlayHitInfo As MapOverlayHitInfo = TryCast(hitInfo.UiHitInfo, MapOverlayHitInfo)
            If overlayHitInfo IsNot Nothing Then
                Return overlayHitInfo.OverlayItem
            End If
        End If
        Return Nothing
    End Function


    Private Sub _Map_MouseClick(sender As Object, e As MouseEventArgs) Handles _Map.MouseClick
        If Not e.Button = MouseButtons.Left Then Return
        Dim hitInfo As MapHitInfo = _Map.CalcHitInfo(e.Location)
        Dim clickedItem As MapOverlayItemBase = GetClickedOverlayItem(hitInfo)
        If clickedItem Is Nothing Then
            Return
        End If
        ' A left click on an hour-group text item, while a day is checked, makes that item's
        ' parent the selected hour group that the double-click handler later assigns.
        If TypeOf clickedItem Is HourGroupOverlay.HourGroupOverlayTextItem AndAlso Not Object.Equals(DayButton, Nothing) Then
            HoursOverlay.SelectedHourGroup = CType(clickedItem, HourGroupOverlay.HourGroupOverlayTextItem).Parent
        End If

    End Sub


#Region "MapMethods"


    ''' <summary>
    ''' Recolours every plans-layer item for the given day: an item whose tagged polygon has a
    ''' detail for that day gets the detail's hour-group COLOR at alpha 120, any other item gets
    ''' grey. The CType assumes every item in the layer is a MapPath; any other item type throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub ApplyPlan(ByVal WeekDay As DayOfWeek)

        For Each item As MapItem In PlansLayer.Data.Items
            Dim pathItem = CType(item, MapPath)
            ' Stays Guid.Empty when the item has no "Tag" attribute.
            Dim Found = Guid.Empty
            Dim polygn = item.Attributes.Where(Function(a) a.Name = "Tag").Select(Function(a) a).FirstOrDefault
            If Not Object.Equals(polygn, Nothing) Then
                Found = CType(polygn.Value, NortaVan.Data.PersistentObjects.Model.Polygon).OID
            End If
            Dim plandet = CurrentPlan.RoutePlanDetails.Where(Function(pd) pd.DayOfWeek = WeekDay AndAlso pd.Polygon.OID = Found).Select(Function(pd) pd).FirstOrDefault
            If Not Object.Equals(plandet, Nothing) Then


                ' COLOR is read as an ARGB integer, and its alpha is then replaced by 120; the
                ' stroke is left as it was in this branch.
                pathItem.Fill = Drawing.Color.FromArgb(CByte(120), Drawing.Color.FromArgb(plandet.HourGroup.COLOR))


            Else

                pathItem.Fill = Drawing.Color.FromArgb(CByte(120), Drawing.Color.Gray)
                pathItem.Stroke = Drawing.Color.FromArgb(CByte(120), Drawing.Color.DarkGray)

            End If


        Next


    End Sub

    ''' <summary>
    ''' On a polygon (MapPath), this adds or updates the detail for the selected day and hour group.
    ''' On a region dot (MapDot), it links the region to the polygon under the cursor.
    ''' </summary>
    Private Sub _Map_MapItemDoubleClick(sender As Object, e As MapItemClickEventArgs) Handles _Map.MapItemDoubleClick
        If TypeOf e.Item Is MapPath Then
            Dim pPolygonID = e.Item.Attributes.Where(Function(a) a.Name = "Tag").FirstOrDefault
            Dim pHourGroup As HourGroup = Nothing
            Dim day = SelectedDay
            Dim Polygn As NortaVan.Data.PersistentObjects.Model.Polygon = If(Not Object.Equals(pPolygonID, Nothing), pPolygonID.Value, Nothing)


            If Not Object.Equals(HoursOverlay.SelectedHourGroup, Nothing) Then


                pHourGroup = HoursOverlay.SelectedHourGroup.HourGroup

            End If

            ' All three are required: a selected overlay hour group, a checked day and a polygon
            ' tag on the item; if any is missing, nothing is changed.
            If Object.Equals(pHourGroup, Nothing) OrElse
               Object.Equals(DayButton, Nothing) OrElse
               Object.Equals(Polygn, Nothing) Then Return

            ' At most one detail per day and polygon is looked for; the first match decides
            ' between the create and update branches.
            Dim plan = CurrentPlan.RoutePlanDetails.Where(Function(p) p.DayOfWeek = day AndAlso p.Polygon.OID = Polygn.OID).Select(Function(p) p).FirstOrDefault

            If Object.Equals(plan, Nothing) Then


                Dim pDetail As NortaVan.Data.PersistentObjects.Model.RoutePlanDetail

                Try
                    ' The hour group and polygon are re-fetched by key into CurrentPlan.Session,
                    ' because XPO references must belong to the same session as the object that
                    ' holds them.
                    pDetail = New NortaVan.Data.PersistentObjects.Model.RoutePlanDetail(CurrentPlan.Session)
                    With pDetail
                        .RoutePlan = CurrentPlan
                        .DayOfWeek = day
                        .HourGroup = CurrentPlan.Session.GetObjectByKey(pHourGroup.ClassInfo, pHourGroup.OID)
                        .Polygon = CurrentPlan.Session.GetObjectByKey(Polygn.ClassInfo, Polygn.OID)
                    End With
                    CurrentPlan.RoutePlanDetails.Add(pDetail)
                    CurrentPlan.Session.CommitChanges()
                Catch ex As Exception
                    ' DropChanges discards the session's uncommitted edits, so a failed save does
                    ' not linger into the next commit.
                    CurrentPlan.Session.DropChanges()
                    UiHelper.ShowMessageBox("Σχεδιασμός δρομολογίων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else


                Try


                    ' The detail's hour group is reassigned according to its current key and then
                    ' committed in the same way as a new detail.
                    If Object.Equals(plan.HourGroup.OID, Guid.Empty) Then
                        plan.HourGroup = CurrentPlan.Session.GetObjectByKey(pHourGroup.ClassInfo, pHourGroup.OID)
                    Else
                        plan.HourGroup = CurrentPlan.Session.GetObjectByKey(GetType(HourGroup), Guid.Empty)


                    End If

                    CurrentPlan.Session.CommitChanges()
                Catch ex As Exception
                    CurrentPlan.Session.DropChanges()
                    UiHelper.ShowMessageBox("Σχεδιασμός δρομολογίων", ex.Message)
                End Try

            End If
            ' Recolours for the day used in the edit, including when the save failed and was
            ' rolled back.
            ApplyPlan(day)
        ElseIf TypeOf e.Item Is MapDot Then
            Dim hitInfo As MapHitInfo = Map.CalcHitInfo(e.MouseArgs.Location)
            ' The dot's own hit info is not used; a second hit test at the mouse position finds
            ' the polygon path lying beneath the dot.
            Dim clickedItem As MapPath = hitInfo.HitObjects.Where(Function(mp) TypeOf mp Is MapPath).Select(Function(mp) mp).FirstOrDefault
            If Object.Equals(clickedItem, Nothing) Then Return
            ' The region is loaded through uow by the dot's "OID" attribute, with the last
            ' argument forcing a read from the database.
            Dim pRegion As NortaVan.Data.PersistentObjects.Model.Region = uow.GetObjectByKey(dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Region)), e.Item.Attributes.Item("OID").Value, True)
            If Not Object.Equals(pRegion, Nothing) Then

                ' The polygon's "OBJECTID" attribute becomes the region's PolygonID; once this is
                ' committed, the dot is hidden.
                pRegion.PolygonID = clickedItem.Attributes.Item("OBJECTID").Value
                uow.CommitChanges()
                e.Item.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses on _Map attach once the Map getter creates it.
    ''' </summary>
    Private WithEvents _Map As oMapControl
    Public ReadOnly Property Map As oMapControl
        Get
            If _Map Is Nothing Then
                _Map = New oMapControl
                _Map.SelectionMode = DevExpress.XtraMap.ElementSelectionMode.Multiple
                ' Items drawn with the map editor are routed to ApplyColors, so they start
                ' semi-transparent grey.
                AddHandler CType(_Map, MapControl).MapEditor.MapItemCreating, AddressOf OnMapItemCreating
                _Map.Show()
                ' BeginInit and EndInit wrap docking, Initialize and the tooltip setup so they are
                ' applied as one initialization.
                _Map.BeginInit()
                With _Map
                    .Dock = DockStyle.Fill
                    .Initialize(False)
                    .ToolTipController = New DevExpress.Utils.ToolTipController() With {.AllowHtmlText = True, .ShowBeak = True}
                End With

                _Map.EndInit()


            End If

            Return _Map
        End Get
    End Property


    Private Sub OnMapItemCreating(ByVal sender As Object, ByVal e As MapItemCreatingEventArgs)
        ApplyColors(e.Item)
    End Sub

    Private Sub ApplyColors(ByVal item As MapItem)
        ' Fill alpha 100 is a little lighter than the stroke's 120.
        item.Fill = Drawing.Color.FromArgb(CByte(100), Drawing.Color.Gray)
        item.Stroke = Drawing.Color.FromArgb(CByte(120), Drawing.Color.Gray)
    End Sub

#End Region


    ''' <summary>
    ''' Its overlays are added to the map in the constructor; SelectedHourGroup is written by left
    ''' clicks and read by the polygon double-click.
    ''' </summary>
    Private WithEvents HoursOverlay As New HourGroupOverlays
#Region "Layers"

    Dim _HourGroups As XPQuery(Of HourGroup)
    ''' <summary>
    ''' Query over HourGroup bound to uow, created on first access.
    ''' </summary>
    Private ReadOnly Property HourGroups As XPQuery(Of HourGroup)
        Get
            If Object.Equals(_HourGroups, Nothing) Then
                _HourGroups = New XPQuery(Of HourGroup)(uow)
            End If
            Return _HourGroups
        End Get
    End Property

    Private _Regions As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Region)
    ''' <summary>
    ''' Query over Region bound to uow, created on first access.
    ''' </summary>
    Private ReadOnly Property Regions As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Region)
        Get
            If Object.Equals(_Regions, Nothing) Then
                _Regions = New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Region)(uow)
            End If
            Return _Regions
        End Get
    End Property
#End Region

#Region "ClassHelpers"
    ''' <summary>
    ''' Parametric segments: points are p1+t1·(p2−p1) and p3+t2·(p4−p3). Example: p1=(0,0),
    ''' p2=(2,0), p3=(1,−1), p4=(1,1) give denominator −4 and t1=t2=0.5, so the intersection is
    ''' (1,0) and the segments intersect.
    ''' </summary>
    Private Sub FindIntersection(ByVal p1 As PointF, ByVal p2 As PointF, ByVal p3 As PointF, ByVal p4 As PointF, ByRef lines_intersect As Boolean, ByRef segments_intersect As Boolean, ByRef intersection As PointF, ByRef close_p1 As PointF, ByRef close_p2 As PointF, ByRef t1 As Single, ByRef t2 As Single)
        ' Get the segments' parameters.
        Dim dx12 As Single = p2.X - p1.X
        Dim dy12 As Single = p2.Y - p1.Y
        Dim dx34 As Single = p4.X - p3.X
        Dim dy34 As Single = p4.Y - p3.Y

        ' Solve for t1 and t2
        Dim denominator As Single = (dy12 * dx34 - dx12 * dy34)

        t1 = ((p1.X - p3.X) * dy34 + (p3.Y - p1.Y) * dx34) / denominator
        ' A zero denominator makes t1 infinite; every output is then set to NaN, with t2 infinite,
        ' and the method returns early.
        If [Single].IsInfinity(t1) Then
            ' The lines are parallel (or close enough to it).
            lines_intersect = False
            segments_intersect = False
            intersection = New PointF([Single].NaN, [Single].NaN)
            close_p1 = New PointF([Single].NaN, [Single].NaN)
            close_p2 = New PointF([Single].NaN, [Single].NaN)
            t2 = [Single].PositiveInfinity
            Return
        End If
        lines_intersect = True

        t2 = ((p3.X - p1.X) * dy12 + (p1.Y - p3.Y) * dx12) / -denominator

        ' Find the point of intersection.
        intersection = New PointF(p1.X + dx12 * t1, p1.Y + dy12 * t1)

        ' The segments intersect if t1 and t2 are between 0 and 1.
        segments_intersect = ((t1 >= 0) AndAlso (t1 <= 1) AndAlso (t2 >= 0) AndAlso (t2 <= 1))

        ' Find the closest points on the segments.
        If t1 < 0 Then
            ' Clamping t1 and t2 to [0,1] turns them into parameters of the nearest points on each
            ' segment; they are no longer the line-crossing values.
            t1 = 0
        ElseIf t1 > 1 Then
            t1 = 1
        End If

        If t2 < 0 Then
            t2 = 0
        ElseIf t2 > 1 Then
            t2 = 1
        End If

        close_p1 = New PointF(p1.X + dx12 * t1, p1.Y + dy12 * t1)
        close_p2 = New PointF(p3.X + dx34 * t2, p3.Y + dy34 * t2)
    End Sub


    ''' <summary>
    ''' Traces the outline of the first two polygons only; it needs at least two, each with at least
    ''' one vertex. It starts at the leftmost vertex and follows the current polygon's edges. At the
    ''' nearest crossing with the other polygon, it adds the crossing and continues along that
    ''' polygon. It stops when it returns to the start vertex.
    ''' </summary>
    Private Function FindPolygonUnion(ByVal polygons As List(Of List(Of PointF))) As List(Of PointF)
        Dim poly1% = 0
        Dim poly1_pt% = 0
        Dim best_pt As PointF = polygons(poly1)(poly1_pt)

        ' Find the polygons' leftmost vertex (largest Y on ties).
        For p As Integer = 0 To 1
            For i As Integer = 0 To polygons(p).Count - 1
                Dim pt As PointF = polygons(p)(i)
                If ((pt.X < best_pt.X) OrElse ((pt.X = best_pt.X) AndAlso (pt.Y > best_pt.Y))) Then
                    poly1 = p
                    poly1_pt = i
                    best_pt = polygons(poly1)(poly1_pt)
                End If
            Next
        Next

        ' Make the result list.
        Dim result As New List(Of PointF)
        Dim start_pt As PointF = best_pt
        result.Add(start_pt)
        While (True)
            ' Find an intersection with the other polygon's edges.
            Dim poly1_pt2% = ((poly1_pt + 1) Mod polygons(poly1).Count)
            Dim poly1_b As PointF = polygons(poly1)(poly1_pt2)
            Dim poly2% = (poly1 + 1) Mod 2

            Dim intersection As New PointF(0, 0)
            Dim intersection_number% = -1
            ' 2 acts as a sentinel, since a real t1 on the edge is never above 1.
            Dim best_t2 As Single = 2

            For poly2_pt As Integer = 0 To polygons(poly2).Count - 1

                ' Perform the polygons' intersection.
                Dim poly2_pt2% = (poly2_pt + 1) Mod (polygons(poly2).Count)
                Dim poly2_a As PointF = polygons(poly2)(poly2_pt)
                Dim poly2_b As PointF = polygons(poly2)(poly2_pt2)
                Dim lines_intersect As Boolean
                Dim segments_intersect As Boolean
                Dim edge_intersection As PointF
                Dim close1, close2 As PointF
                Dim t1, t2 As Single
                FindIntersection(best_pt, poly1_b, poly2_a, poly2_b, lines_intersect, segments_intersect, edge_intersection, close1, close2, t1, t2)
                ' See if they intersect.
                If (segments_intersect AndAlso t1 > 0.001 AndAlso t1 < best_t2) Then
                    ' See if this is really the closest intersection 
                    ' or if it just ended at the same point.
                    If t1 < best_t2 Then
                        ' This is the closest intersection so far.
                        best_t2 = t1
                        intersection_number = poly2_pt
                        intersection = edge_intersection
                    End If
                End If
            Next

            If best_t2 < 2 Then
                ' Add the point to the result polygon.
                result.Add(intersection)

                ' Switch polygons.
                poly1 = (poly1 + 1) Mod 2

                ' Continue from the intersection point.
                best_pt = intersection
                ' The walk continues from the crossing along the other polygon's edge that was
                ' hit, heading to that edge's next vertex.
                poly1_pt = intersection_number
            Else
                ' We didn't find an intersection.
                ' Move to the next point on this polygon.
                best_pt = poly1_b
                poly1_pt = poly1_pt2

                ' See if we are back at the beginning.
                If best_pt = start_pt Then
                    Exit While
                Else
                    ' Add the next vertex to the result polygon.
                    result.Add(best_pt)
                End If
            End If
        End While

        Return result

    End Function

    ''' <summary>
    ''' With more than one selected MapPath, the first segment of each becomes a PointF list (X from
    ''' GetX, Y from GetY). The union of the first two is built into a new MapPath, and the layer
    ''' named "Imported" and its shapefile adapter are then located.
    ''' </summary>
    Private Sub _Map_SelectionChanged(sender As Object, e As MapSelectionChangedEventArgs)
        If e.Selection.Count > 1 Then
            Dim paths = e.Selection.Where(Function(o) o.GetType Is GetType(MapPath)).Select(Function(o) DirectCast(o, MapPath)).ToList
            If paths.Count > 1 Then
                Dim polygons = New List(Of List(Of PointF))
                For Each p In paths
                    Dim pointList = p.Segments.Item(0).Points.ToList.Select(Function(z) New PointF(z.GetX, z.GetY)).ToList
                    polygons.Add(pointList)
                Next

                ' Make the union polygon.
                Dim unionPoly As List(Of PointF) = FindPolygonUnion(polygons)
                Dim res = New MapPath()
                Dim seg = New MapPathSegment()
                Dim geo = unionPoly.Select(Function(j) New GeoPoint(j.X, j.Y))
                seg.Points.AddRange(geo.ToArray())
                res.Segments.Add(seg)
                Dim LA = CType(_Map, MapControl).Layers.Where(Function(layer) layer.Name = "Imported").Select(Function(layer) layer).FirstOrDefault
                Dim vectorLayer As VectorItemsLayer = CType(LA, VectorItemsLayer)
                Dim shapefileDataAdapter As ShapefileDataAdapter = CType(vectorLayer.Data, ShapefileDataAdapter)

            End If
        End If

    End Sub
#End Region

    Private Sub pg_DesignRoutes_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles Me.ButtonChecked
        ' The button's Tag holds the weekday index, so checking a day recolours the map for that
        ' day.
        ApplyPlan(CType(CType(e.Button, WindowsUIButton).Tag, DayOfWeek))
    End Sub

    Private Sub pg_DesignRoutes_ButtonUnchecked(sender As Object, e As ButtonEventArgs) Handles Me.ButtonUnchecked

    End Sub
End Class

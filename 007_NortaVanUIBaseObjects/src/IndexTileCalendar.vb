''' <summary>
''' Shows a calendar-style tile index for one date column, with tiles grouped by distinct years, by
''' months of the current year and by the fifteen most recent dates. A container is created for one
''' CalendarTarget and registered with the shared UIHelper view. Assign then fills it from a tile
''' chosen in a parent IndexTileContainer. The tile's dbQueryInfos tag gives the table, column and
''' date part, and those values go into SQL run through a lazily created unit of work. Every Assign
''' call clears and rebuilds the tiles.
''' </summary>
Public Class IndexTileCalendar
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Private _uow As Data.BaseObjects.oUnitOfWork
    Protected _CalendarTarget As Core.General.CalendarTarget
    Protected Friend ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            ' Created on first access and then reused, so all three queries and any later Assign
            ' calls share one unit of work.
            If Object.Equals(_uow, Nothing) Then _uow = Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property
    Public ReadOnly Property CalendarTarget As Core.General.CalendarTarget
        Get
            Return _CalendarTarget
        End Get
    End Property

    Sub New(Target As Core.General.CalendarTarget)
        MyBase.New()
        _CalendarTarget = Target
        ' The target's text makes the control name unique per calendar target.
        Me.Name = String.Format("idx_CalendarTiles_{0}", Target.ToString)
        With Properties
            .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
            .ShowGroupText = DevExpress.Utils.DefaultBoolean.False
            .Padding = New System.Windows.Forms.Padding(20)
            .AllowDrag = DevExpress.Utils.DefaultBoolean.True
        End With
        ' Registering with the view's content containers is what lets the view navigate to this
        ' container.
        UIHelper.View.ContentContainers.Add(Me)
    End Sub
    Public Overloads Sub Assign(Tile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile, Parent As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer)
        ' Clearing first means a repeated Assign replaces the tiles instead of adding to them.
        Items.Clear()
        Me.Parent = Parent

        ' Only an IndexTileContainer parent fills the tiles; any other parent leaves the container
        ' empty after the clear.
        If TypeOf (Parent) Is IndexTileContainer Then
            Dim IndexParent As IndexTileContainer = Parent
            Me.Caption = Parent.Caption
            ' The chosen tile must have at least one element, whose text is appended to the
            ' parent's subtitle.
            Me.Subtitle = String.Format("{0} - {1}", IndexParent.Subtitle, Tile.Elements(0).Text)
            Dim dbInfos As IndexTileContainer.dbQueryInfos = Tile.Tag
            ' With table Orders, column OrderDate and date part yyyy, this yields "Select distinct
            ' Datepart(yyyy,OrderDate) as OrderDate from Orders", one row per distinct year.
            Dim qString As String = String.Format("Select distinct Datepart({2},{1}) as {1} from {0}", dbInfos.Table, dbInfos.Column, dbInfos.TargetProthema)
            Dim Years As DevExpress.Xpo.DB.SelectedData = uow.ExecuteQuery(qString)

            For Each yr As DevExpress.Xpo.DB.SelectStatementResultRow In Years.ResultSet(0).Rows
                Dim xTile As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile()
                With xTile
                    .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                    .Group = "Ετη"
                    ' Each year tile keeps the source field plus a Year/value pair in its tag, so
                    ' a later step knows which year was picked.
                    .Tag = New IndexTileContainer.dbQueryInfos(dbInfos.Field, New KeyValuePair(Of Core.General.CalendarTarget, Object)(Core.General.CalendarTarget.Year, yr.Values(0)))
                End With
                Dim xTileElemet As New DevExpress.XtraEditors.TileItemElement()
                With xTileElemet
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    .Text = yr.Values(0)
                End With
                xTile.Elements.Add(xTileElemet)

                Items.Add(xTile)
            Next

            ' The year filter is the current calendar year, not a year chosen from the tiles, so
            ' the month group always covers this year.
            Dim qMonths As String = String.Format("Select distinct Datepart({3},{1}) as {1} from {2} where Datepart({0},{1})={4}", "yyyy", dbInfos.Column, dbInfos.Table, "MM", Date.Today.Year)
            Dim Months As DevExpress.Xpo.DB.SelectedData = uow.ExecuteQuery(qMonths)

            For Each mn As DevExpress.Xpo.DB.SelectStatementResultRow In Months.ResultSet(0).Rows
                Dim xTile As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile()
                With xTile
                    .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                    .Group = String.Format("{0} - Μήνες", Date.Today.Year)
                End With
                Dim xTileElemet As New DevExpress.XtraEditors.TileItemElement()
                With xTileElemet
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    ' Datepart with MM returns 1 to 12, which GetMonthName turns into the current
                    ' culture's name, so 3 becomes that culture's March.
                    .Text = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(mn.Values(0))
                End With
                xTile.Elements.Add(xTileElemet)

                Items.Add(xTile)
            Next

            ' Casting to Date drops the time part, so several timestamps on one day collapse into
            ' one tile, newest first, fifteen at most.
            Dim qDates As String = String.Format("Select distinct top 15 cast({1} as  Date) as {1} from {0} order by {1} desc", dbInfos.Table, dbInfos.Column)
            Dim Dates As DevExpress.Xpo.DB.SelectedData = uow.ExecuteQuery(qDates)

            For Each dt As DevExpress.Xpo.DB.SelectStatementResultRow In Dates.ResultSet(0).Rows
                Dim xTile As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile()
                With xTile
                    .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                    .Group = "Πρόσφατες ημερομηνίες"
                End With
                Dim xTileElemet As New DevExpress.XtraEditors.TileItemElement()
                With xTileElemet
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    ' The Date value becomes tile text through an implicit conversion, which
                    ' formats it with the current culture.
                    .Text = dt.Values(0)
                End With
                xTile.Elements.Add(xTileElemet)
                Items.Add(xTile)
            Next

        Else

        End If

    End Sub

    Private Sub IndexTileCalendar_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles Me.Click
        Select Case CalendarTarget
            Case Core.General.CalendarTarget.Year

            Case Else


                Exit Sub
        End Select
    End Sub
End Class

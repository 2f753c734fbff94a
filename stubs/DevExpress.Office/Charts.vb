' Stand-in for the charts: series bound to a data source (one series per SeriesDataMember value, values summed per argument), kept settings for looks, shown as a plain table that is hit-tested by cell.
Namespace DevExpress.XtraCharts

    Public Enum ChartAnimationMode
        OnLoad = 0
        OnDataChanged
        OnDataChanges = OnDataChanged
        Disabled
    End Enum

    Public Enum ChartTitleDockStyle
        Top = 0
        Bottom
        Left
        Right
    End Enum

    Public Enum ElementSelectionMode
        None = 0
        [Single]
        Multiple
        Extended
    End Enum

    Public Enum FillMode
        Empty = 0
        Solid
        Gradient
        Hatch
    End Enum

    Public Enum LegendAlignmentHorizontal
        Left = 0
        LeftOutside
        Center
        Right
        RightOutside
    End Enum

    Public Enum LegendAlignmentVertical
        Top = 0
        TopOutside
        Center
        Bottom
        BottomOutside
    End Enum

    Public Enum LegendDirection
        TopToBottom = 0
        BottomToTop
        LeftToRight
        RightToLeft
    End Enum

    Public Enum NumericGridAlignment
        Ones = 0
        Tens
        Hundreds
        Thousands
        Millions
        Billions
    End Enum

    Public Enum NumericMeasureUnit
        Ones = 0
        Tens
        Hundreds
        Thousands
    End Enum

    Public Enum PaletteScaleMode
        Repeat = 0
        Extrapolate
    End Enum

    Public Enum PieExplodeMode
        None = 0
        All
        UsePoints
        UseFilters
    End Enum

    Public Enum PieSeriesLabelPosition
        Inside = 0
        Outside
        Radial
        TwoColumns
    End Enum

    Public Enum ScaleMode
        Automatic = 0
        Manual
        Continuous
        Interval
    End Enum

    Public Enum ScaleType
        Qualitative = 0
        Numerical
        DateTime
        Auto
    End Enum

    Public Enum ChartHitTest
        None = 0
        Chart
        Diagram
        Series
        Legend
        Title
    End Enum

    Public Class RectangleFillStyle
        Public Property FillMode As FillMode = FillMode.Solid
    End Class

    Public Class BorderOptions
        Public Property Visibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property Color As Color
    End Class

    Public Class ChartTitle
        Public Property Text As String
        Public Property Font As Font
        Public Property Dock As ChartTitleDockStyle = ChartTitleDockStyle.Top
        Public Property Visibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class

    Public Class ChartTitleCollection
        Inherits Collection(Of ChartTitle)
        Public Sub AddRange(titles As IEnumerable)
            For Each t As ChartTitle In titles.Cast(Of Object)().ToList()
                Add(t)
            Next
        End Sub
    End Class

    Public Class Legend
        Public Property AlignmentHorizontal As LegendAlignmentHorizontal = LegendAlignmentHorizontal.RightOutside
        Public Property AlignmentVertical As LegendAlignmentVertical = LegendAlignmentVertical.Top
        Public Property Direction As LegendDirection = LegendDirection.TopToBottom
        Public Property EnableAntialiasing As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property Visibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property LegendID As Integer = -1
        Public Property Name As String
    End Class

    Public Class EmptyChartText
        Public Property Text As String
    End Class

    Public Class ToolTipOptions
        Public Property ShowForSeries As Boolean
        Public Property ShowForPoints As Boolean = True
    End Class

    Public Class SeriesLabelBase
        Implements ISupportInitialize
        ''' <summary>The designer's initialisation brackets; settings apply as they are set.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Font As Font
        Public Property DXFont As Object
        Public Property TextColor As Color
        Public Property TextPattern As String
        Public Property EnableAntialiasing As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public ReadOnly Property Border As New BorderOptions()
        Public ReadOnly Property FillStyle As New RectangleFillStyle()
        Public Property LineLength As Integer = 10
    End Class

    Public Class SideBySideBarSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class DoughnutSeriesLabel
        Inherits SeriesLabelBase
        Public Property Position As PieSeriesLabelPosition = PieSeriesLabelPosition.Outside
    End Class

    Public MustInherit Class SeriesViewBase
        Implements ISupportInitialize
        ''' <summary>The designer's initialisation brackets; settings apply as they are set.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Color As Color = Color.Empty
    End Class

    Public Class BarSeriesView
        Inherits SeriesViewBase
        Public Property BarWidth As Double = 0.6
    End Class

    Public Class SideBySideBarSeriesView
        Inherits BarSeriesView
    End Class

    Public Class StackedBarSeriesView
        Inherits BarSeriesView
    End Class

    Public Class DoughnutSeriesView
        Inherits SeriesViewBase
        Public Property ExplodeMode As PieExplodeMode = PieExplodeMode.None
    End Class

    Public Class TopNOptions
        Public Property Enabled As Boolean
        Public Property Count As Integer = 5
    End Class

    Public Class SeriesPoint
        Public Sub New()
        End Sub
        Public Sub New(argument As Object, ParamArray values As Double())
            Me.Argument = argument
            Me.Values = values
        End Sub
        Public Property Argument As Object
        Public Property Values As Double()
        Public Property Tag As Object
        Public ReadOnly Property Value As Double
            Get
                Return If(Values Is Nothing OrElse Values.Length = 0, 0, Values(0))
            End Get
        End Property
    End Class

    Public Class SeriesPointCollection
        Inherits Collection(Of SeriesPoint)
        Public Sub AddRange(points As IEnumerable)
            For Each p As SeriesPoint In points.Cast(Of Object)().ToList()
                Add(p)
            Next
        End Sub
    End Class

    Public Class ValueDataMemberCollection
        Inherits Collection(Of String)
        Public Sub AddRange(members As IEnumerable)
            For Each m In members
                Add(CStr(m))
            Next
        End Sub
    End Class

    Public Class SeriesBase
        Implements ISupportInitialize
        ''' <summary>The designer's initialisation brackets; settings apply as they are set.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property ArgumentDataMember As String
        Public ReadOnly Property ValueDataMembers As New ValueDataMemberCollection()
        Public Property ArgumentScaleType As ScaleType = ScaleType.Auto
        Public Property View As SeriesViewBase = New SideBySideBarSeriesView()
        Public Property Label As SeriesLabelBase = New SideBySideBarSeriesLabel()
        Public Property LabelsVisibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property LegendTextPattern As String
        Public ReadOnly Property TopNOptions As New TopNOptions()
    End Class

    Public Class NumericSummaryOptions
        ''' <summary>SUM([member]), COUNT(), AVG([member]), MIN([member]) or MAX([member]).</summary>
        Public Property SummaryFunction As String
    End Class

    Public Class Series
        Inherits SeriesBase

        Private _dataSource As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, view As SeriesViewBase)
            Me.Name = name
            Me.View = view
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public ReadOnly Property Points As New SeriesPointCollection()
        Public ReadOnly Property NumericSummaryOptions As New NumericSummaryOptions()
        Friend Owner As ChartControl

        ''' <summary>Binds the series alone: one point per argument value, summarised by SummaryFunction or else the value members summed.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Points.Clear()
                Dim rows = DevExpress.Office.Internal.Data.Rows(value)
                Dim m = System.Text.RegularExpressions.Regex.Match(If(NumericSummaryOptions.SummaryFunction, ""), "^\s*(\w+)\s*\(\s*(?:\[([^\]]+)\])?\s*\)\s*$")
                For Each g In rows.GroupBy(Function(r) DevExpress.Office.Internal.Data.Member(r, ArgumentDataMember))
                    Dim v As Double()
                    If m.Success Then
                        Dim values = g.Select(Function(r) DevExpress.Office.Internal.Data.ToDouble(DevExpress.Office.Internal.Data.Member(r, m.Groups(2).Value))).ToList()
                        Select Case m.Groups(1).Value.ToUpperInvariant()
                            Case "COUNT" : v = {CDbl(g.Count())}
                            Case "AVG", "AVERAGE" : v = {If(values.Count = 0, 0, values.Average())}
                            Case "MIN" : v = {If(values.Count = 0, 0, values.Min())}
                            Case "MAX" : v = {If(values.Count = 0, 0, values.Max())}
                            Case Else : v = {values.Sum()}
                        End Select
                    ElseIf ValueDataMembers.Count = 0 Then
                        v = {CDbl(g.Count())}
                    Else
                        v = ValueDataMembers.Select(Function(x) g.Sum(Function(r) DevExpress.Office.Internal.Data.ToDouble(DevExpress.Office.Internal.Data.Member(r, x)))).ToArray()
                    End If
                    Points.Add(New SeriesPoint(g.Key, v))
                Next
                If Owner IsNot Nothing Then Owner.ShowTable()
            End Set
        End Property
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Friend Owner As ChartControl
        Private _updating As Integer

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.FirstOrDefault(Function(s) s.Name = name)
            End Get
        End Property

        ''' <summary>
        ''' Adding, inserting or removing a series does not refresh the table in this stub, and
        ''' neither does changing a series' Points. The grid is redrawn only by binding, by
        ''' SeriesSerializable, by a series' DataSource setter, or when EndUpdate brings the count
        ''' back to zero. DevExpress instead redraws after collection changes made outside a
        ''' BeginUpdate/EndUpdate pair.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            item.Owner = Owner
        End Sub

        Public Sub AddRange(series As IEnumerable)
            For Each s As Series In series.Cast(Of Object)().ToList()
                Add(s)
            Next
        End Sub

        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            _updating = Math.Max(0, _updating - 1)
            If _updating = 0 AndAlso Owner IsNot Nothing Then Owner.ShowTable()
        End Sub
    End Class

    Public Class NumericScaleOptions
        Public Property ScaleMode As ScaleMode = ScaleMode.Automatic
        Public Property MeasureUnit As NumericMeasureUnit = NumericMeasureUnit.Ones
        Public Property GridAlignment As NumericGridAlignment = NumericGridAlignment.Ones
        Public Property AutoGrid As Boolean = True
        Public Property GridSpacing As Double = 1
    End Class

    Public Class AxisRange
        Public Property Auto As Boolean = True
        Public Property MinValue As Object
        Public Property MaxValue As Object
        Public Sub SetMinMaxValues(min As Object, max As Object)
            MinValue = min
            MaxValue = max
            Auto = False
        End Sub
    End Class

    Public Class Axis
        Public ReadOnly Property NumericScaleOptions As New NumericScaleOptions()
        Public ReadOnly Property VisualRange As New AxisRange()
        Public ReadOnly Property WholeRange As New AxisRange()
        Public Property MinorCount As Integer = 2
        Public Property Visibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class

    Public Class StackedBarTotalLabel
        Public Property Visible As Boolean
        Public Property ShowConnector As Boolean
        Public Property TextPattern As String
        Public Property EnableAntialiasing As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property Font As Font
    End Class

    Public Class XYDiagramPane
        Public ReadOnly Property StackedBarTotalLabel As New StackedBarTotalLabel()
    End Class

    Public Class Diagram
    End Class

    Public Class XYDiagram
        Inherits Diagram
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property DefaultPane As New XYDiagramPane()
        Public Property Rotated As Boolean
    End Class

    Public Class PaletteEntry
        Public Sub New()
        End Sub
        Public Sub New(color As Color)
            Me.Color = color
        End Sub
        Public Sub New(color As Color, color2 As Color)
            Me.Color = color
            Me.Color2 = color2
        End Sub
        Public Property Color As Color
        Public Property Color2 As Color
    End Class

    Public Class Palette
        Inherits Collection(Of PaletteEntry)
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Sub New(name As String, scaleMode As PaletteScaleMode)
            Me.Name = name
            Me.ScaleMode = scaleMode
        End Sub
        Public Sub New(name As String, scaleMode As PaletteScaleMode, entries As PaletteEntry())
            Me.New(name, scaleMode)
            For Each e In entries
                Add(e)
            Next
        End Sub
        Public Property Name As String
        Public Property ScaleMode As PaletteScaleMode = PaletteScaleMode.Repeat
        Public Sub AddRange(entries As IEnumerable)
            For Each e As PaletteEntry In entries.Cast(Of Object)().ToList()
                Add(e)
            Next
        End Sub
    End Class

    Public Class PaletteRepository
        Inherits Dictionary(Of String, Palette)
        Public Overloads Sub Add(name As String, palette As Palette)
            Me(name) = palette
        End Sub
    End Class

    Public Class ChartHitInfo
        Public Sub New(hitTest As ChartHitTest, series As Series, point As SeriesPoint)
            Me.HitTest = hitTest
            Me.Series = series
            Me.SeriesPoint = point
        End Sub
        Public ReadOnly Property HitTest As ChartHitTest
        Public ReadOnly Property Series As Series
        Public ReadOnly Property SeriesPoint As SeriesPoint
        Public ReadOnly Property InSeries As Boolean
            Get
                Return Series IsNot Nothing
            End Get
        End Property
    End Class

    ''' <summary>A chart shown as a table: one row per argument, one column per series, the summed values in the cells.</summary>
    Public Class ChartControl
        Inherits UserControl
        Implements ISupportInitialize
        ''' <summary>The designer's initialisation brackets; settings apply as they are set.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' This stub draws no chart: the series are shown as columns of this read-only grid, one
        ''' row per argument, whereas the DevExpress ChartControl renders bars, doughnuts, axes and
        ''' legends graphically.
        ''' </summary>
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.CellSelect}
        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleCenter}
        Private _dataSource As Object
        Private _seriesDataMember As String

        Public Sub New()
            Controls.Add(_grid)
            Controls.Add(_title)
            Series.Owner = Me
            AddHandler _grid.MouseClick, Sub(s, e) OnMouseClick(New MouseEventArgs(e.Button, e.Clicks, e.X + _grid.Left, e.Y + _grid.Top, e.Delta))
        End Sub

        Public ReadOnly Property Series As New SeriesCollection()
        Public ReadOnly Property SeriesTemplate As New SeriesBase()
        Public ReadOnly Property Titles As New ChartTitleCollection()
        ''' <summary>
        ''' Legend, palettes, diagram and axis options, animation, tooltip, selection, border and
        ''' layout settings are only stored in this stub; ShowTable reads none of them, unlike
        ''' DevExpress, which applies them when drawing the chart.
        ''' </summary>
        Public ReadOnly Property Legend As New Legend()
        Public ReadOnly Property BorderOptions As New BorderOptions()
        Public ReadOnly Property EmptyChartText As New EmptyChartText()
        Public ReadOnly Property ToolTipOptions As New ToolTipOptions()
        Public ReadOnly Property PaletteRepository As New PaletteRepository()
        Public Property Diagram As Diagram = New XYDiagram()
        Public Property PaletteName As String
        Public Property AnimationStartMode As ChartAnimationMode = ChartAnimationMode.OnLoad
        Public Property AutoLayout As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property RuntimeHitTesting As Boolean
        Public Property SelectionMode As ElementSelectionMode = ElementSelectionMode.None

        Public Event BoundDataChanged As EventHandler

        ''' <summary>Series added through the designer's serializer.</summary>
        Public Property SeriesSerializable As Series()
            Get
                Return Series.ToArray()
            End Get
            Set(value As Series())
                Series.Clear()
                If value IsNot Nothing Then Series.AddRange(value)
                ShowTable()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property SeriesDataMember As String
            Get
                Return _seriesDataMember
            End Get
            Set(value As String)
                _seriesDataMember = value
                Bind()
            End Set
        End Property

        Public Sub RefreshData()
            Bind()
        End Sub

        ''' <summary>Makes the series from the data source: grouped by SeriesDataMember, one point per argument holding the sums of the value members.</summary>
        Private Sub Bind()
            If _dataSource Is Nothing OrElse String.IsNullOrEmpty(SeriesTemplate.ArgumentDataMember) Then
                ShowTable()
                Return
            End If
            Dim rows = DevExpress.Office.Internal.Data.Rows(_dataSource)
            Series.Clear()
            Dim groups = rows.GroupBy(Function(r) If(String.IsNullOrEmpty(_seriesDataMember), "", Convert.ToString(DevExpress.Office.Internal.Data.Member(r, _seriesDataMember))))
            For Each g In groups
                ' Unlike the view, the template's Label object is assigned by reference rather
                ' than recreated, so every generated series shares that one label instance.
                Dim s As New Series(g.Key, CreateView(SeriesTemplate.View)) With {.Tag = g.Key, .ArgumentDataMember = SeriesTemplate.ArgumentDataMember,
                    .ArgumentScaleType = SeriesTemplate.ArgumentScaleType, .Label = SeriesTemplate.Label, .LabelsVisibility = SeriesTemplate.LabelsVisibility}
                s.ValueDataMembers.AddRange(SeriesTemplate.ValueDataMembers)
                For Each a In g.GroupBy(Function(r) DevExpress.Office.Internal.Data.Member(r, SeriesTemplate.ArgumentDataMember))
                    Dim values = SeriesTemplate.ValueDataMembers.Select(Function(m) a.Sum(Function(r) DevExpress.Office.Internal.Data.ToDouble(DevExpress.Office.Internal.Data.Member(r, m)))).ToArray()
                    s.Points.Add(New SeriesPoint(a.Key, values))
                Next
                Series.Add(s)
            Next
            RaiseEvent BoundDataChanged(Me, EventArgs.Empty)
            ShowTable()
        End Sub

        ''' <summary>
        ''' Only the template view's type carries over. A fresh instance starts with default
        ''' settings, so Color, BarWidth or ExplodeMode set on SeriesTemplate.View never reach the
        ''' generated series. DevExpress applies the template view's settings to every series it
        ''' generates.
        ''' </summary>
        Private Shared Function CreateView(template As SeriesViewBase) As SeriesViewBase
            If template Is Nothing Then Return New SideBySideBarSeriesView()
            Return CType(Activator.CreateInstance(template.GetType()), SeriesViewBase)
        End Function

        ''' <summary>
        ''' Every call rebuilds the whole grid from Series. Besides the grid, only the titles' texts
        ''' are shown, joined into one label regardless of each title's Dock or Visibility, plus
        ''' EmptyChartText when there is no series. DevExpress positions and hides titles by their
        ''' Dock and Visibility.
        ''' </summary>
        Friend Sub ShowTable()
            _title.Text = String.Join(" - ", Titles.Select(Function(t) t.Text))
            _title.Visible = Titles.Count > 0
            _grid.Columns.Clear()
            _grid.Rows.Clear()
            If Series.Count = 0 Then
                If Not String.IsNullOrEmpty(EmptyChartText.Text) Then
                    _grid.Columns.Add("empty", "")
                    _grid.Rows.Add(EmptyChartText.Text)
                End If
                Return
            End If
            _grid.Columns.Add("argument", "")
            For Each s In Series
                _grid.Columns.Add(If(s.Name, ""), If(s.Name, ""))
            Next
            Dim arguments = Series.SelectMany(Function(s) s.Points.Select(Function(p) p.Argument)).Distinct().ToList()
            For Each a In arguments
                Dim cells As New List(Of Object) From {a}
                For Each s In Series
                    Dim p = s.Points.FirstOrDefault(Function(x) Equals(x.Argument, a))
                    cells.Add(If(p Is Nothing, Nothing, CObj(p.Value)))
                Next
                _grid.Rows.Add(cells.ToArray())
            Next
        End Sub

        ''' <summary>The series and point of the table cell under the point; the header row counts as the legend.</summary>
        Public Function CalcHitInfo(point As Point) As ChartHitInfo
            Dim p = _grid.PointToClient(PointToScreen(point))
            Dim hit = _grid.HitTest(p.X, p.Y)
            If hit.Type = DataGridViewHitTestType.ColumnHeader AndAlso hit.ColumnIndex > 0 Then Return New ChartHitInfo(ChartHitTest.Legend, Series(hit.ColumnIndex - 1), Nothing)
            If hit.Type = DataGridViewHitTestType.Cell AndAlso hit.ColumnIndex > 0 Then
                Dim s = Series(hit.ColumnIndex - 1)
                Dim argument = _grid.Rows(hit.RowIndex).Cells(0).Value
                Return New ChartHitInfo(ChartHitTest.Series, s, s.Points.FirstOrDefault(Function(x) Equals(x.Argument, argument)))
            End If
            ' This stub never reports Title or Chart. A point over the title label lies outside
            ' the grid and gives None. A cell in the argument column, or an empty part of the
            ' grid, gives Diagram. DevExpress reports whichever element is actually drawn under
            ' the point.
            Return New ChartHitInfo(If(hit.Type = DataGridViewHitTestType.None, ChartHitTest.None, ChartHitTest.Diagram), Nothing, Nothing)
        End Function
    End Class

End Namespace

Namespace DevExpress.Sparkline
    Public Class SparklineViewBase
        Public Property Color As Color
    End Class

    Public Class LineSparklineView
        Inherits SparklineViewBase
        Public Property ScaleFactor As Single = 1
    End Class
End Namespace

Namespace DevExpress.Office.Internal
    ''' <summary>Reading rows and members of the data sources the stand-in's controls are bound to.</summary>
    Friend Module Data
        Friend Function Rows(source As Object) As List(Of Object)
            If source Is Nothing Then Return New List(Of Object)
            If TypeOf source Is IListSource Then source = CType(source, IListSource).GetList()
            If TypeOf source Is IEnumerable AndAlso Not TypeOf source Is String Then Return CType(source, IEnumerable).Cast(Of Object)().ToList()
            Return New List(Of Object) From {source}
        End Function

        Friend Function Member(row As Object, path As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(path) Then Return Nothing
            Dim current = row
            For Each part In path.Split("."c)
                If current Is Nothing Then Return Nothing
                Dim p = TypeDescriptor.GetProperties(current).Find(part, True)
                If p Is Nothing Then Return Nothing
                current = p.GetValue(current)
            Next
            Return current
        End Function

        Friend Function ToDouble(value As Object) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            Dim d As Double
            If TypeOf value Is String Then
                Double.TryParse(CStr(value), Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, d)
                Return d
            End If
            Try
                Return Convert.ToDouble(value)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                Return 0
            End Try
        End Function
    End Module
End Namespace

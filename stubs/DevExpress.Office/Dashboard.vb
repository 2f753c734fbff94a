' Stand-in for dashboards: SQL data sources and grid items (dimensions and summed measures) saved as the stand-in's own XML, computed on load and shown as plain tables in the viewer and designer.
Imports System.IO
Imports System.Xml.Linq

Namespace DevExpress.DashboardCommon

    Public Interface IDashboardDataSource
        Property Name As String
        Property ComponentName As String
    End Interface

    ''' <summary>A SQL data source of a dashboard (the data access stand-in's source with a dashboard name).</summary>
    Public Class DashboardSqlDataSource
        Inherits DevExpress.DataAccess.Sql.SqlDataSource
        Implements IDashboardDataSource

        Public Property ComponentName As String Implements IDashboardDataSource.ComponentName

        Private Property Name1 As String Implements IDashboardDataSource.Name
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
    End Class

    Public Enum SummaryType
        Sum = 0
        Count
        Min
        Max
        Average
    End Enum

    Public Class Measure
        Public Sub New(dataMember As String, Optional summaryType As SummaryType = SummaryType.Sum)
            Me.DataMember = dataMember
            Me.SummaryType = summaryType
        End Sub
        Public Property DataMember As String
        Public Property SummaryType As SummaryType
    End Class

    ''' <summary>A table item: its rows are the distinct values of the dimensions, its other columns the measures summed over them.</summary>
    Public Class GridDashboardItem
        Public Property ComponentName As String
        Public Property Name As String
        Public Property DataSourceName As String
        Public Property DataMember As String
        Public ReadOnly Property Dimensions As New List(Of String)
        Public ReadOnly Property Measures As New List(Of Measure)

        Public Function Compute(source As IDashboardDataSource) As DataTable
            Dim table As New DataTable(If(Name, ComponentName))
            For Each d In Dimensions
                table.Columns.Add(d, GetType(String))
            Next
            For Each m In Measures
                table.Columns.Add(m.DataMember & " (" & m.SummaryType.ToString() & ")", GetType(Double))
            Next
            Dim sql = TryCast(source, DevExpress.DataAccess.Sql.SqlDataSource)
            If sql Is Nothing Then Return table
            Dim result = If(String.IsNullOrEmpty(DataMember), sql.Result.FirstOrDefault(), sql.Result(DataMember))
            If result Is Nothing Then Return table
            Dim rows = result.Cast(Of Object)().ToList()
            For Each g In rows.GroupBy(Function(r) String.Join(ChrW(1), Dimensions.Select(Function(d) Convert.ToString(DevExpress.Office.Internal.Data.Member(r, d)))))
                Dim cells As New List(Of Object)
                cells.AddRange(If(Dimensions.Count = 0, New String() {}, g.Key.Split(ChrW(1))))
                For Each m In Measures
                    Dim values = g.Select(Function(r) DevExpress.Office.Internal.Data.ToDouble(DevExpress.Office.Internal.Data.Member(r, m.DataMember))).ToList()
                    Select Case m.SummaryType
                        Case SummaryType.Count : cells.Add(CDbl(values.Count))
                        Case SummaryType.Min : cells.Add(If(values.Count = 0, 0, values.Min()))
                        Case SummaryType.Max : cells.Add(If(values.Count = 0, 0, values.Max()))
                        Case SummaryType.Average : cells.Add(If(values.Count = 0, 0, values.Average()))
                        Case Else : cells.Add(values.Sum())
                    End Select
                Next
                table.Rows.Add(cells.ToArray())
            Next
            Return table
        End Function
    End Class

    Public Class DashboardTitle
        Public Property Text As String
        Public Property Visible As Boolean = True
    End Class

    Public Class DashboardOptionsChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class CustomPropertyChangedEventArgs
        Inherits EventArgs
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
    End Class

    ''' <summary>The dashboard: title, data sources, grid items and user data, in the stand-in's XML.</summary>
    Public Class Dashboard
        Implements IDisposable

        Public ReadOnly Property Title As New DashboardTitle()
        Public ReadOnly Property DataSources As New List(Of IDashboardDataSource)
        Public ReadOnly Property Items As New List(Of GridDashboardItem)
        Public Property UserData As XElement

        Public Event OptionsChanged As EventHandler(Of DashboardOptionsChangedEventArgs)

        Friend Sub OnOptionsChanged()
            RaiseEvent OptionsChanged(Me, New DashboardOptionsChangedEventArgs())
        End Sub

        Public Function SaveToXml() As XDocument
            Return New XDocument(New XElement("Dashboard",
                New XElement("Title", New XAttribute("Text", If(Title.Text, "")), New XAttribute("Visible", Title.Visible)),
                New XElement("DataSources", DataSources.OfType(Of DevExpress.DataAccess.Sql.SqlDataSource)().Select(Function(d) New XElement("SqlDataSource", New XAttribute("ComponentName", If(TryCast(d, DevExpress.DashboardCommon.IDashboardDataSource)?.ComponentName, "")), d.SaveToXml()))),
                New XElement("Items", Items.Select(Function(i) New XElement("Grid",
                    New XAttribute("ComponentName", If(i.ComponentName, "")), New XAttribute("Name", If(i.Name, "")),
                    New XAttribute("DataSource", If(i.DataSourceName, "")), New XAttribute("DataMember", If(i.DataMember, "")),
                    i.Dimensions.Select(Function(d) New XElement("Dimension", New XAttribute("DataMember", d))),
                    i.Measures.Select(Function(m) New XElement("Measure", New XAttribute("DataMember", m.DataMember), New XAttribute("SummaryType", m.SummaryType.ToString())))))),
                If(UserData Is Nothing, Nothing, New XElement("UserData", UserData))))
        End Function

        Public Sub SaveToXml(stream As Stream)
            SaveToXml().Save(stream)
        End Sub

        Public Sub SaveToXml(fileName As String)
            SaveToXml().Save(fileName)
        End Sub

        Public Sub LoadFromXml(stream As Stream)
            LoadFromXml(XDocument.Load(stream))
        End Sub

        Public Sub LoadFromXml(fileName As String)
            LoadFromXml(XDocument.Load(fileName))
        End Sub

        Public Sub LoadFromXml(doc As XDocument)
            DataSources.Clear()
            Items.Clear()
            Dim root = doc.Root
            ' Only the title text is read back here. Title.Visible, although SaveToXml writes it,
            ' keeps whatever value the object already had, whereas a dashboard loaded by the
            ' library restores the title's visibility too.
            Title.Text = CStr(root.Element("Title")?.Attribute("Text"))
            For Each d In root.Element("DataSources")?.Elements("SqlDataSource")
                Dim source As New DashboardSqlDataSource With {.ComponentName = CStr(d.Attribute("ComponentName"))}
                source.LoadFromXml(d.Elements().First())
                DataSources.Add(source)
            Next
            For Each g In root.Element("Items")?.Elements("Grid")
                Dim item As New GridDashboardItem With {.ComponentName = CStr(g.Attribute("ComponentName")), .Name = CStr(g.Attribute("Name")),
                    .DataSourceName = CStr(g.Attribute("DataSource")), .DataMember = CStr(g.Attribute("DataMember"))}
                item.Dimensions.AddRange(g.Elements("Dimension").Select(Function(x) CStr(x.Attribute("DataMember"))))
                item.Measures.AddRange(g.Elements("Measure").Select(Function(x) New Measure(CStr(x.Attribute("DataMember")), CType([Enum].Parse(GetType(SummaryType), CStr(x.Attribute("SummaryType"))), SummaryType))))
                Items.Add(item)
            Next
            UserData = root.Element("UserData")?.Elements().FirstOrDefault()
        End Sub

        ''' <summary>
        ''' Dispose does nothing in this stub, unlike the library's Dashboard, which disposes of its
        ''' data sources and items when it is disposed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The viewer's state (selected values and the like) as name/value pairs, saved as XML.</summary>
    Public Class DashboardState
        Public ReadOnly Property Items As New Dictionary(Of String, String)

        Public Function SaveToXml() As XDocument
            Return New XDocument(New XElement("DashboardState", Items.Select(Function(kv) New XElement("Item", New XAttribute("Name", kv.Key), New XAttribute("Value", If(kv.Value, ""))))))
        End Function

        Public Sub LoadFromXml(doc As XDocument)
            Items.Clear()
            If doc?.Root Is Nothing Then Return
            For Each e In doc.Root.Elements("Item")
                Items(CStr(e.Attribute("Name"))) = CStr(e.Attribute("Value"))
            Next
        End Sub
    End Class

    Public Class DashboardConfigureDataConnectionEventArgs
        Inherits EventArgs
        Public Sub New(dataSourceName As String, connectionName As String, parameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase)
            Me.DataSourceName = dataSourceName
            Me.ConnectionName = connectionName
            Me.ConnectionParameters = parameters
        End Sub
        Public ReadOnly Property DataSourceName As String
        Public ReadOnly Property ConnectionName As String
        Public Property ConnectionParameters As DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase
    End Class

    Public Class DashboardConnectionErrorEventArgs
        Inherits EventArgs
        Public Sub New(dataSourceName As String, exception As Exception)
            Me.DataSourceName = dataSourceName
            Me.Exception = exception
        End Sub
        Public ReadOnly Property DataSourceName As String
        Public ReadOnly Property Exception As Exception
        Public Property Handled As Boolean
        Public Property Cancel As Boolean
    End Class

End Namespace

Namespace DevExpress.DashboardWin

    Public Enum DashboardSaveCommand
        Save = 0
        SaveAs
    End Enum

    Public Enum DashboardDesignerDataSourceType
        Sql = 1
        Olap = 2
        Excel = 4
        [Object] = 8
        All = 15
    End Enum

    Public Class DashboardLoadedEventArgs
        Inherits EventArgs
        Public Sub New(dashboard As DevExpress.DashboardCommon.Dashboard)
            Me.Dashboard = dashboard
        End Sub
        Public ReadOnly Property Dashboard As DevExpress.DashboardCommon.Dashboard
    End Class

    Public Class SetInitialDashboardStateEventArgs
        Inherits EventArgs
        Public Property InitialState As DevExpress.DashboardCommon.DashboardState
    End Class

    Public Class DashboardSavingEventArgs
        Inherits EventArgs
        Public Sub New(dashboard As DevExpress.DashboardCommon.Dashboard, command As DashboardSaveCommand)
            Me.Dashboard = dashboard
            Me.Command = command
        End Sub
        Public ReadOnly Property Dashboard As DevExpress.DashboardCommon.Dashboard
        Public ReadOnly Property Command As DashboardSaveCommand
        Public Property Handled As Boolean
        Public Property Saved As Boolean
    End Class

    Public Class DashboardSavedEventArgs
        Inherits EventArgs
    End Class

    Public Class DashboardClosingEventArgs
        Inherits CancelEventArgs
        Public Property IsDashboardModified As Boolean
    End Class

    Public Class DashboardCreatingEventArgs
        Inherits EventArgs
        Public Property Handled As Boolean
    End Class

    ''' <summary>Shows each grid item of its dashboard as a plain table, computed from the item's data source.</summary>
    Public Class DashboardViewer
        Inherits UserControl

        Private ReadOnly _panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .AutoScroll = True, .WrapContents = False}
        Private _dashboard As New DevExpress.DashboardCommon.Dashboard()
        Private _state As New DevExpress.DashboardCommon.DashboardState()

        Public Sub New()
            Controls.Add(_panel)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Event ConfigureDataConnection As EventHandler(Of DevExpress.DashboardCommon.DashboardConfigureDataConnectionEventArgs)
        Public Event ConnectionError As EventHandler(Of DevExpress.DashboardCommon.DashboardConnectionErrorEventArgs)
        Public Event DashboardLoaded As EventHandler(Of DashboardLoadedEventArgs)
        Public Event SetInitialDashboardState As EventHandler(Of SetInitialDashboardStateEventArgs)

        Public Property Dashboard As DevExpress.DashboardCommon.Dashboard
            Get
                Return _dashboard
            End Get
            Set(value As DevExpress.DashboardCommon.Dashboard)
                _dashboard = If(value, New DevExpress.DashboardCommon.Dashboard())
                OnDashboardLoaded()
            End Set
        End Property

        Public Sub LoadDashboard(stream As Stream)
            Dim d As New DevExpress.DashboardCommon.Dashboard()
            d.LoadFromXml(stream)
            Dashboard = d
        End Sub

        Public Sub LoadDashboard(fileName As String)
            Using s = File.OpenRead(fileName)
                LoadDashboard(s)
            End Using
        End Sub

        ''' <summary>The layout is the dashboard itself in the stand-in.</summary>
        Public Sub LoadDashboardLayout(stream As Stream)
            LoadDashboard(stream)
        End Sub

        Public Sub SaveDashboardLayout(stream As Stream)
            _dashboard.SaveToXml(stream)
        End Sub

        Public Function GetDashboardState() As DevExpress.DashboardCommon.DashboardState
            Return _state
        End Function

        Public Sub SetDashboardState(state As DevExpress.DashboardCommon.DashboardState)
            ' The state is only stored and handed back by GetDashboardState; nothing shown
            ' changes. In the library, setting the state applies it to the viewer's items, such as
            ' their selections and filters.
            _state = If(state, New DevExpress.DashboardCommon.DashboardState())
        End Sub

        Private Sub OnDashboardLoaded()
            RaiseEvent DashboardLoaded(Me, New DashboardLoadedEventArgs(_dashboard))
            Dim e As New SetInitialDashboardStateEventArgs()
            RaiseEvent SetInitialDashboardState(Me, e)
            If e.InitialState IsNot Nothing Then _state = e.InitialState
            For Each d In _dashboard.DataSources
                ReloadDataSource(d)
            Next
            ShowItems()
        End Sub

        ''' <summary>Runs the data source's queries again, with the connection the handlers give.</summary>
        Public Sub ReloadDataSource(source As DevExpress.DashboardCommon.IDashboardDataSource)
            Dim sql = TryCast(source, DevExpress.DataAccess.Sql.SqlDataSource)
            If sql Is Nothing Then Return
            Dim e As New DevExpress.DashboardCommon.DashboardConfigureDataConnectionEventArgs(source.Name, sql.ConnectionName, sql.ConnectionParameters)
            RaiseEvent ConfigureDataConnection(Me, e)
            sql.ConnectionParameters = e.ConnectionParameters
            Try
                sql.Fill()
            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is System.Data.Common.DbException OrElse TypeOf ex Is IO.IOException
                Dim err As New DevExpress.DashboardCommon.DashboardConnectionErrorEventArgs(source.Name, ex)
                RaiseEvent ConnectionError(Me, err)
                If Not (err.Handled OrElse err.Cancel) Then Throw
            End Try
            ShowItems()
        End Sub

        Public Sub ReloadData()
            For Each d In _dashboard.DataSources
                ReloadDataSource(d)
            Next
        End Sub

        Friend Sub ShowItems()
            _panel.Controls.Clear()
            If Not String.IsNullOrEmpty(_dashboard.Title.Text) Then _panel.Controls.Add(New Label With {.Text = _dashboard.Title.Text, .AutoSize = True, .Font = New Font(Font.FontFamily, 12, FontStyle.Bold)})
            For Each item In _dashboard.Items
                Dim source = _dashboard.DataSources.FirstOrDefault(Function(d) d.ComponentName = item.DataSourceName OrElse d.Name = item.DataSourceName)
                _panel.Controls.Add(New DataGridView With {.DataSource = item.Compute(source), .ReadOnly = True, .Width = Math.Max(300, _panel.ClientSize.Width - 25), .Height = 200, .AllowUserToAddRows = False})
            Next
        End Sub

        ''' <summary>
        ''' Lists each item's computed table as tab-joined text lines, one label per line. The
        ''' library's print preview instead prints the dashboard items as they are laid out on
        ''' screen.
        ''' </summary>
        Public Sub ShowPrintPreview()
            Dim report As New DevExpress.XtraReports.UI.XtraReport()
            Dim detail = report.GetOrAddBand(Of DevExpress.XtraReports.UI.DetailBand)()
            Dim y As Single = 0
            Dim lines As New List(Of String)
            lines.Add(If(_dashboard.Title.Text, ""))
            For Each item In _dashboard.Items
                Dim t = item.Compute(_dashboard.DataSources.FirstOrDefault(Function(d) d.ComponentName = item.DataSourceName OrElse d.Name = item.DataSourceName))
                lines.Add(String.Join(vbTab, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    lines.Add(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            For Each l In lines
                detail.Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = l, .LocationF = New PointF(0, y), .SizeF = New SizeF(727, 20)})
                y += 20
            Next
            detail.HeightF = y + 10
            Call New DevExpress.XtraReports.UI.ReportPrintTool(report).ShowPreview()
        End Sub
    End Class

    Public Class SqlWizardSettings
        Public Property EnableCustomSql As Boolean
        Public Property DisableNewConnections As Boolean
        Public Property AvailableDataProviders As DevExpress.DataAccess.UI.Wizard.SqlDataProviders = DevExpress.DataAccess.UI.Wizard.SqlDataProviders.All
    End Class

    Public Class DataSourceWizardSettings
        ''' <summary>
        ''' These wizard settings, like CustomDataConnections, are only stored and never read, since
        ''' this stub has no data source wizard. The library's designer applies them when its wizard
        ''' opens.
        ''' </summary>
        Public ReadOnly Property SqlWizardSettings As New SqlWizardSettings()
        Public Property AvailableDataSourceTypes As DashboardDesignerDataSourceType = DashboardDesignerDataSourceType.All
        Public Property ShowDataSourceNamePage As Boolean = True
    End Class

    ''' <summary>The viewer with a plain Save command; its data sources and items are kept as loaded.</summary>
    Public Class DashboardDesigner
        Inherits DashboardViewer

        Private ReadOnly _services As New System.ComponentModel.Design.ServiceContainer()

        Public Sub New()
            Dim bar As New ToolStrip With {.Dock = DockStyle.Top}
            bar.Items.Add(New ToolStripButton("Save", Nothing, Sub() Save(DashboardSaveCommand.Save)))
            bar.Items.Add(New ToolStripButton("Save as", Nothing, Sub() Save(DashboardSaveCommand.SaveAs)))
            Controls.Add(bar)
        End Sub

        Public ReadOnly Property DataSourceWizard As New DataSourceWizardSettings()
        Public ReadOnly Property CustomDataConnections As New List(Of DevExpress.DataAccess.DataConnection)
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl

        Public ReadOnly Property ServiceContainer As System.ComponentModel.Design.IServiceContainer
            Get
                Return _services
            End Get
        End Property

        Public Event DashboardSaving As EventHandler(Of DashboardSavingEventArgs)
        Public Event DashboardSaved As EventHandler(Of DashboardSavedEventArgs)
        Public Event DashboardClosing As EventHandler(Of DashboardClosingEventArgs)
        Public Event DashboardCreating As EventHandler(Of DashboardCreatingEventArgs)
        Public Event DashboardCustomPropertyChanged As EventHandler(Of DevExpress.DashboardCommon.CustomPropertyChangedEventArgs)
        ''' <summary>
        ''' DashboardCustomPropertyChanged and DashboardOptionsChanged are never raised in this
        ''' stub, unlike the library's designer, which raises them when a custom property or the
        ''' dashboard's options change.
        ''' </summary>
        Public Event DashboardOptionsChanged As EventHandler(Of DevExpress.DashboardCommon.DashboardOptionsChangedEventArgs)

        Public Sub CreateRibbon()
            ' Only creates an empty RibbonControl, which is neither added to any form nor given
            ' commands. The library's CreateRibbon builds a ribbon filled with the designer's
            ' command pages.
            If Ribbon Is Nothing Then Ribbon = New DevExpress.XtraBars.Ribbon.RibbonControl()
        End Sub

        ''' <summary>Lets the handlers save; without a handler that does, asks for a file.</summary>
        Public Sub Save(command As DashboardSaveCommand)
            Dim e As New DashboardSavingEventArgs(Dashboard, command)
            RaiseEvent DashboardSaving(Me, e)
            If Not e.Handled Then
                Using d As New SaveFileDialog With {.Filter = "Dashboards (*.xml)|*.xml"}
                    If d.ShowDialog(Me) <> DialogResult.OK Then Return
                    Dashboard.SaveToXml(d.FileName)
                End Using
            End If
            RaiseEvent DashboardSaved(Me, New DashboardSavedEventArgs())
        End Sub
    End Class

End Namespace

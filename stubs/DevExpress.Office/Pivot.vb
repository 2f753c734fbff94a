' Stand-in for the pivot grid: fields taken from the bound data, data-area fields summed by the row and column fields' values, shown as a plain table; its layout saved as XML.
Imports System.IO
Imports System.Xml.Linq

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea = 0
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotSummaryType
        Count = 0
        Sum
        Min
        Max
        Average
    End Enum

    Public Enum CustomizationFormStyle
        Simple = 0
        Excel2007
    End Enum

    Public Enum PivotGridHitTest
        None = 0
        HeadersArea
        Value
        Cell
    End Enum

    Public Class PivotGridField
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, area As PivotArea)
            Me.FieldName = fieldName
            Me.Name = "field" & fieldName
            Me.Area = area
        End Sub
        Public Property Name As String
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Area As PivotArea = PivotArea.FilterArea
        Public Property AreaIndex As Integer
        Public Property SummaryType As PivotSummaryType = PivotSummaryType.Sum
        Public Property Visible As Boolean = True
        Public Overrides Function ToString() As String
            Return If(Caption, FieldName)
        End Function
    End Class

    Public Class PivotGridFieldCollection
        Inherits Collection(Of PivotGridField)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                Return Me.FirstOrDefault(Function(f) f.FieldName = fieldName OrElse f.Name = fieldName)
            End Get
        End Property
        Public Sub AddRange(fields As IEnumerable)
            For Each f As PivotGridField In fields.Cast(Of Object)().ToList()
                Add(f)
            Next
        End Sub
    End Class

    Public Class PivotGridOptionsCustomization
        Public Property CustomizationFormLayout As DevExpress.XtraPivotGrid.Customization.CustomizationFormLayout
        Public Property CustomizationFormStyle As CustomizationFormStyle = CustomizationFormStyle.Simple
    End Class

    Public Class PivotGridOptionsMenu
        Public Property EnableFieldValueMenu As Boolean = True
        Public Property EnableFormatRulesMenu As Boolean
        Public Property EnableHeaderAreaMenu As Boolean = True
        Public Property EnableHeaderMenu As Boolean = True
    End Class

    Public Class PivotGridHitInfo
        Public Sub New(hitTest As PivotGridHitTest, headerField As PivotGridField)
            Me.HitTest = hitTest
            Me.HeaderField = headerField
        End Sub
        Public ReadOnly Property HitTest As PivotGridHitTest
        Public ReadOnly Property HeaderField As PivotGridField
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(hitInfo As PivotGridHitInfo)
            Me.HitInfo = hitInfo
        End Sub
        Public ReadOnly Property HitInfo As PivotGridHitInfo
        Public Property Allow As Boolean = True
    End Class

    ''' <summary>Summed values of the data fields, one table row per combination of row-field values, one column group per column-field value.</summary>
    Public Class PivotGridControl
        Inherits UserControl

        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
        Private _dataSource As Object
        Private _headerFields As New List(Of PivotGridField)

        Public Sub New()
            Controls.Add(_grid)
            AddHandler _grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler _grid.MouseUp, Sub(s, e)
                                          If e.Button = MouseButtons.Right Then RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(CalcHitInfo(PointToClient(_grid.PointToScreen(e.Location)))))
                                      End Sub
        End Sub

        Public ReadOnly Property Fields As New PivotGridFieldCollection()
        Public ReadOnly Property OptionsCustomization As New PivotGridOptionsCustomization()
        Public ReadOnly Property OptionsMenu As New PivotGridOptionsMenu()

        Public Event PopupMenuShowing As EventHandler(Of PopupMenuShowingEventArgs)

        ''' <summary>The bound rows; with no fields yet, one field is made per column of the data (numbers go to the data area, the rest to the filter area).</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If Fields.Count = 0 Then RetrieveFields()
                RefreshData()
            End Set
        End Property

        Public Sub RetrieveFields()
            Fields.Clear()
            Dim first = DevExpress.Office.Internal.Data.Rows(_dataSource).FirstOrDefault()
            If first Is Nothing Then Return
            For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(first)
                Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                Dim numeric = t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Short)
                Fields.Add(New PivotGridField(p.Name, If(numeric, PivotArea.DataArea, PivotArea.FilterArea)) With {.Caption = p.DisplayName})
            Next
        End Sub

        ''' <summary>The pivot's cells: for each row key (the row fields' values) and column key, the summaries of the data fields.</summary>
        Public Function GetSummaries() As Dictionary(Of Tuple(Of String, String, String), Double)
            Dim rows = DevExpress.Office.Internal.Data.Rows(_dataSource)
            Dim rowFields = Fields.Where(Function(f) f.Visible AndAlso f.Area = PivotArea.RowArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim colFields = Fields.Where(Function(f) f.Visible AndAlso f.Area = PivotArea.ColumnArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim dataFields = Fields.Where(Function(f) f.Visible AndAlso f.Area = PivotArea.DataArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim result As New Dictionary(Of Tuple(Of String, String, String), Double)
            Dim key = Function(r As Object, fs As List(Of PivotGridField)) String.Join(" | ", fs.Select(Function(f) Convert.ToString(DevExpress.Office.Internal.Data.Member(r, f.FieldName))))
            For Each g In rows.GroupBy(Function(r) Tuple.Create(key(r, rowFields), key(r, colFields)))
                For Each d In dataFields
                    Dim values = g.Select(Function(r) DevExpress.Office.Internal.Data.ToDouble(DevExpress.Office.Internal.Data.Member(r, d.FieldName))).ToList()
                    Dim v As Double
                    Select Case d.SummaryType
                        Case PivotSummaryType.Count : v = values.Count
                        Case PivotSummaryType.Min : v = If(values.Count = 0, 0, values.Min())
                        Case PivotSummaryType.Max : v = If(values.Count = 0, 0, values.Max())
                        Case PivotSummaryType.Average : v = If(values.Count = 0, 0, values.Average())
                        Case Else : v = values.Sum()
                    End Select
                    result(Tuple.Create(g.Key.Item1, g.Key.Item2, d.FieldName)) = v
                Next
            Next
            Return result
        End Function

        Public Function GetCellValue(rowKey As String, columnKey As String, dataField As PivotGridField) As Object
            Dim v As Double
            Return If(GetSummaries().TryGetValue(Tuple.Create(rowKey, columnKey, dataField.FieldName), v), CObj(v), Nothing)
        End Function

        Public Sub RefreshData()
            ' Every table this stub builds has no total or grand-total rows and columns. The
            ' DevExpress pivot grid shows both by default.
            Dim sums = GetSummaries()
            _grid.Columns.Clear()
            _grid.Rows.Clear()
            _headerFields.Clear()
            Dim rowFields = Fields.Where(Function(f) f.Visible AndAlso f.Area = PivotArea.RowArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim dataFields = Fields.Where(Function(f) f.Visible AndAlso f.Area = PivotArea.DataArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim columnKeys = sums.Keys.Select(Function(k) k.Item2).Distinct().OrderBy(Function(k) k).ToList()
            _grid.Columns.Add("row", String.Join(" | ", rowFields.Select(Function(f) f.ToString())))
            _headerFields.Add(rowFields.FirstOrDefault())
            For Each c In columnKeys
                For Each d In dataFields
                    _grid.Columns.Add(c & "/" & d.FieldName, If(String.IsNullOrEmpty(c), d.ToString(), c & " - " & d.ToString()))
                    _headerFields.Add(d)
                Next
            Next
            For Each r In sums.Keys.Select(Function(k) k.Item1).Distinct().OrderBy(Function(k) k)
                Dim cells As New List(Of Object) From {r}
                For Each c In columnKeys
                    For Each d In dataFields
                        Dim v As Double
                        cells.Add(If(sums.TryGetValue(Tuple.Create(r, c, d.FieldName), v), CObj(v), Nothing))
                    Next
                Next
                _grid.Rows.Add(cells.ToArray())
            Next
        End Sub

        ''' <summary>A column header gives its field (HeadersArea); a cell gives Cell.</summary>
        Public Function CalcHitInfo(point As Point) As PivotGridHitInfo
            Dim p = _grid.PointToClient(PointToScreen(point))
            Dim hit = _grid.HitTest(p.X, p.Y)
            If hit.Type = DataGridViewHitTestType.ColumnHeader AndAlso hit.ColumnIndex >= 0 AndAlso hit.ColumnIndex < _headerFields.Count Then
                Return New PivotGridHitInfo(PivotGridHitTest.HeadersArea, _headerFields(hit.ColumnIndex))
            End If
            If hit.Type = DataGridViewHitTestType.Cell Then Return New PivotGridHitInfo(If(hit.ColumnIndex = 0, PivotGridHitTest.Value, PivotGridHitTest.Cell), Nothing)
            Return New PivotGridHitInfo(PivotGridHitTest.None, Nothing)
        End Function

        ''' <summary>Writes the fields (name, caption, area, order, summary) as XML.</summary>
        Public Sub SaveLayoutToStream(stream As Stream, Optional options As Object = Nothing)
            ' The options argument is ignored, so every field's settings are always written.
            ' DevExpress uses its layout options argument to choose which parts of the layout are
            ' saved.
            Dim doc As New XDocument(New XElement("PivotLayout", Fields.Select(Function(f) New XElement("Field",
                New XAttribute("Name", If(f.Name, "")), New XAttribute("FieldName", If(f.FieldName, "")), New XAttribute("Caption", If(f.Caption, "")),
                New XAttribute("Area", f.Area.ToString()), New XAttribute("AreaIndex", f.AreaIndex), New XAttribute("SummaryType", f.SummaryType.ToString()),
                New XAttribute("Visible", f.Visible)))))
            doc.Save(stream)
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream, Optional options As Object = Nothing)
            ' The options argument is ignored here too. Every field is replaced by the ones read
            ' from the XML, whatever layout options DevExpress would apply on restore.
            Dim doc = XDocument.Load(stream)
            Fields.Clear()
            For Each e In doc.Root.Elements("Field")
                Fields.Add(New PivotGridField(CStr(e.Attribute("FieldName")), CType([Enum].Parse(GetType(PivotArea), CStr(e.Attribute("Area"))), PivotArea)) With {
                    .Name = CStr(e.Attribute("Name")), .Caption = CStr(e.Attribute("Caption")), .AreaIndex = CInt(e.Attribute("AreaIndex")),
                    .SummaryType = CType([Enum].Parse(GetType(PivotSummaryType), CStr(e.Attribute("SummaryType"))), PivotSummaryType), .Visible = CBool(e.Attribute("Visible"))})
            Next
            RefreshData()
        End Sub

        ''' <summary>Writes the table as it is shown to an .xlsx file.</summary>
        Public Sub ExportToXlsx(fileName As String)
            Using wb As New DevExpress.Spreadsheet.Workbook()
                Dim sheet = wb.Worksheets(0)
                For c = 0 To _grid.Columns.Count - 1
                    sheet.Cells(0, c).Value = _grid.Columns(c).HeaderText
                Next
                For r = 0 To _grid.Rows.Count - 1
                    For c = 0 To _grid.Columns.Count - 1
                        sheet.Cells(r + 1, c).Value = _grid.Rows(r).Cells(c).Value
                    Next
                Next
                wb.SaveDocument(fileName, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
            End Using
        End Sub

        ''' <summary>Shows the table in the report stand-in's preview.</summary>
        Public Sub ShowPrintPreview()
            Dim report As New DevExpress.XtraReports.UI.XtraReport()
            Dim header = report.GetOrAddBand(Of DevExpress.XtraReports.UI.PageHeaderBand)()
            Dim detail = report.GetOrAddBand(Of DevExpress.XtraReports.UI.DetailBand)()
            header.HeightF = 25
            detail.HeightF = 25
            Dim width As Single = If(_grid.Columns.Count = 0, 100, 727.0F / _grid.Columns.Count)
            Dim rows As New List(Of Dictionary(Of String, Object))
            For c = 0 To _grid.Columns.Count - 1
                header.Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = _grid.Columns(c).HeaderText, .LocationF = New PointF(c * width, 0), .SizeF = New SizeF(width, 23)})
                detail.Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = "[C" & c & "]", .LocationF = New PointF(c * width, 0), .SizeF = New SizeF(width, 23)})
            Next
            Dim table As New DataTable()
            For c = 0 To _grid.Columns.Count - 1
                table.Columns.Add("C" & c, GetType(Object))
            Next
            For Each r As DataGridViewRow In _grid.Rows
                table.Rows.Add(r.Cells.Cast(Of DataGridViewCell)().Select(Function(x) x.Value).ToArray())
            Next
            report.DataSource = table
            Call New DevExpress.XtraReports.UI.ReportPrintTool(report).ShowPreview()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraPivotGrid.Customization
    Public Enum CustomizationFormLayout
        StackedDefault = 0
        StackedSideBySide
        TopPanelOnly
        BottomPanelOnly2by2
    End Enum
End Namespace

Namespace DevExpress.XtraPivotGrid.Localization

    Public Enum PivotGridStringId
        GrandTotal
        Total
    End Enum

    Public Class PivotGridLocalizer
        Private Shared _active As PivotGridLocalizer = New PivotGridLocalizer()

        Public Shared Property Active As PivotGridLocalizer
            Get
                Return _active
            End Get
            Set(value As PivotGridLocalizer)
                _active = If(value, New PivotGridLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As PivotGridStringId) As String
            ' This stub returns Nothing for every id. DevExpress's default localizer returns its
            ' built-in English text for the id.
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Localization

    Public Enum XtraRichEditStringId
        Caption_Document
    End Enum

    Public Class XtraRichEditLocalizer
        Private Shared _active As XtraRichEditLocalizer = New XtraRichEditLocalizer()

        Public Shared Property Active As XtraRichEditLocalizer
            Get
                Return _active
            End Get
            Set(value As XtraRichEditLocalizer)
                _active = If(value, New XtraRichEditLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As XtraRichEditStringId) As String
            ' This stub returns Nothing for every id. DevExpress's default localizer returns its
            ' built-in English text for the id.
            Return Nothing
        End Function
    End Class

End Namespace

' Stand-in for the spreadsheet document and control: a workbook of sheets of cells, read from and saved to .xlsx (Open XML) or CSV, shown in a plain grid.
Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports S = DocumentFormat.OpenXml.Spreadsheet

Namespace DevExpress.Export.Xl
    Public Enum XlBorderLineStyle
        None = 0
        Thin
        Medium
        Dashed
        Dotted
        Thick
        [Double]
        Hair
        MediumDashed
        DashDot
        MediumDashDot
        DashDotDot
        MediumDashDotDot
        SlantDashDot
    End Enum
End Namespace

Namespace DevExpress.Spreadsheet

    Public Enum DocumentFormat
        Undefined = 0
        OpenXml
        Xlsx = OpenXml
        Csv
        Text
    End Enum

    ''' <summary>A cell's value: empty, a number (dates and booleans kept as numbers the way sheets keep them) or text.</summary>
    Public Class CellValue
        Public Shared ReadOnly Empty As New CellValue(Nothing)

        Private ReadOnly _value As Object

        Friend Sub New(value As Object)
            If TypeOf value Is CellValue Then value = CType(value, CellValue)._value
            If TypeOf value Is DBNull Then value = Nothing
            _value = value
        End Sub

        Public Shared Function FromObject(value As Object) As CellValue
            Return New CellValue(value)
        End Function

        Friend ReadOnly Property Raw As Object
            Get
                Return _value
            End Get
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _value Is Nothing OrElse (TypeOf _value Is String AndAlso CStr(_value).Length = 0)
            End Get
        End Property

        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return TypeOf _value Is Double OrElse TypeOf _value Is Single OrElse TypeOf _value Is Decimal OrElse TypeOf _value Is Integer OrElse
                       TypeOf _value Is Long OrElse TypeOf _value Is Short OrElse TypeOf _value Is Byte
            End Get
        End Property

        Public ReadOnly Property IsText As Boolean
            Get
                Return TypeOf _value Is String AndAlso Not IsEmpty
            End Get
        End Property

        Public ReadOnly Property IsBoolean As Boolean
            Get
                Return TypeOf _value Is Boolean
            End Get
        End Property

        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return TypeOf _value Is Date
            End Get
        End Property

        Public ReadOnly Property NumericValue As Double
            Get
                If IsNumeric Then Return Convert.ToDouble(_value)
                If IsDateTime Then Return CDate(_value).ToOADate()
                If IsBoolean Then Return If(CBool(_value), 1, 0)
                Return 0
            End Get
        End Property

        Public ReadOnly Property BooleanValue As Boolean
            Get
                Return IsBoolean AndAlso CBool(_value)
            End Get
        End Property

        Public ReadOnly Property DateTimeValue As Date
            Get
                If IsDateTime Then Return CDate(_value)
                If IsNumeric Then Return Date.FromOADate(NumericValue)
                Return Date.MinValue
            End Get
        End Property

        ''' <summary>The text of a text cell; Nothing for any other kind.</summary>
        Public ReadOnly Property TextValue As String
            Get
                Return If(TypeOf _value Is String, CStr(_value), Nothing)
            End Get
        End Property

        Public Overrides Function ToString() As String
            If _value Is Nothing Then Return ""
            Return Convert.ToString(_value, Globalization.CultureInfo.CurrentCulture)
        End Function

        Public Shared Widening Operator CType(value As String) As CellValue
            Return New CellValue(value)
        End Operator
        Public Shared Widening Operator CType(value As Double) As CellValue
            Return New CellValue(value)
        End Operator
        Public Shared Widening Operator CType(value As Integer) As CellValue
            Return New CellValue(value)
        End Operator
        Public Shared Widening Operator CType(value As Decimal) As CellValue
            Return New CellValue(value)
        End Operator
        Public Shared Widening Operator CType(value As Boolean) As CellValue
            Return New CellValue(value)
        End Operator
        Public Shared Widening Operator CType(value As Date) As CellValue
            Return New CellValue(value)
        End Operator
    End Class

    Public Class Cell
        Private ReadOnly _sheet As Worksheet
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            _sheet = sheet
            RowIndex = row
            ColumnIndex = column
        End Sub

        ''' <summary>The cell's value; any value given is kept as a CellValue.</summary>
        Public Property Value As Object
            Get
                Return _sheet.GetCellValue(ColumnIndex, RowIndex)
            End Get
            Set(value As Object)
                _sheet.SetCellValue(ColumnIndex, RowIndex, value)
            End Set
        End Property

        ''' <summary>
        ''' Gives CellValue.ToString in the current culture, ignoring any number format. The
        ''' library's DisplayText applies the cell's number format, so dates and formatted numbers
        ''' can show differently.
        ''' </summary>
        Public ReadOnly Property DisplayText As String
            Get
                Return _sheet.GetCellValue(ColumnIndex, RowIndex).ToString()
            End Get
        End Property
    End Class

    Public Class CellCollection
        Private ReadOnly _sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            _sheet = sheet
        End Sub

        ''' <summary>A cell by its A1 reference.</summary>
        Default Public ReadOnly Property Item(reference As String) As Cell
            Get
                Dim p = Worksheet.ParseReference(reference)
                Return New Cell(_sheet, p.Y, p.X)
            End Get
        End Property

        Default Public ReadOnly Property Item(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Return New Cell(_sheet, rowIndex, columnIndex)
            End Get
        End Property
    End Class

    Public Class RowCollection
        Private ReadOnly _sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            _sheet = sheet
        End Sub
        ''' <summary>The index of the last row holding a value (-1 on an empty sheet).</summary>
        Public ReadOnly Property LastUsedIndex As Integer
            Get
                Return If(_sheet.Values.Count = 0, -1, _sheet.Values.Keys.Max(Function(k) k.Y))
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(_sheet, index)
            End Get
        End Property
    End Class

    Public Class Row
        Private ReadOnly _sheet As Worksheet
        Public ReadOnly Property Index As Integer
        Friend Sub New(sheet As Worksheet, index As Integer)
            _sheet = sheet
            Me.Index = index
        End Sub
        Default Public ReadOnly Property Item(column As Integer) As Cell
            Get
                Return New Cell(_sheet, Index, column)
            End Get
        End Property
        Public Property Value As Object
            Get
                Return _sheet.GetCellValue(0, Index)
            End Get
            Set(value As Object)
                _sheet.SetCellValue(0, Index, value)
            End Set
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly _sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            _sheet = sheet
        End Sub
        ''' <summary>The index of the last column holding a value (-1 on an empty sheet).</summary>
        Public ReadOnly Property LastUsedIndex As Integer
            Get
                Return If(_sheet.Values.Count = 0, -1, _sheet.Values.Keys.Max(Function(k) k.X))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of Point, CellValue)
        Friend Workbook As Workbook

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String

        Public ReadOnly Property Cells As CellCollection
            Get
                Return New CellCollection(Me)
            End Get
        End Property

        Public ReadOnly Property Rows As RowCollection
            Get
                Return New RowCollection(Me)
            End Get
        End Property

        Public ReadOnly Property Columns As ColumnCollection
            Get
                Return New ColumnCollection(Me)
            End Get
        End Property

        Default Public ReadOnly Property Item(reference As String) As Cell
            Get
                Return Cells(reference)
            End Get
        End Property

        ''' <summary>The value at a column and row (both from 0); CellValue.Empty where nothing is stored.</summary>
        Public Function GetCellValue(ColumnIndex As Integer, RowIndex As Integer) As CellValue
            Dim v As CellValue = Nothing
            Return If(Values.TryGetValue(New Point(ColumnIndex, RowIndex), v), v, CellValue.Empty)
        End Function

        Friend Sub SetCellValue(column As Integer, row As Integer, value As Object)
            Dim v = New CellValue(value)
            If v.Raw Is Nothing Then
                Values.Remove(New Point(column, row))
            Else
                Values(New Point(column, row)) = v
            End If
            If Workbook IsNot Nothing Then Workbook.OnChanged()
        End Sub

        ''' <summary>"B3" to column 1, row 2.</summary>
        Friend Shared Function ParseReference(reference As String) As Point
            Dim m = System.Text.RegularExpressions.Regex.Match(reference.Trim().Replace("$", ""), "^([A-Za-z]+)(\d+)$")
            If Not m.Success Then Throw New ArgumentException("Not a cell reference: " & reference)
            Return New Point(ColumnFromLetters(m.Groups(1).Value), Integer.Parse(m.Groups(2).Value) - 1)
        End Function

        Friend Shared Function ColumnFromLetters(letters As String) As Integer
            Dim c = 0
            For Each ch In letters.ToUpperInvariant()
                c = c * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return c - 1
        End Function

        Friend Shared Function LettersFromColumn(column As Integer) As String
            Dim s = ""
            Dim n = column + 1
            Do While n > 0
                Dim r = (n - 1) Mod 26
                s = ChrW(AscW("A"c) + r) & s
                n = (n - 1) \ 26
            Loop
            Return s
        End Function
    End Class

    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)

        Private ReadOnly _owner As Workbook
        Friend ReadOnly List As New List(Of Worksheet)

        Friend Sub New(owner As Workbook)
            _owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                Return List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Worksheet
            Get
                Return List.FirstOrDefault(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function Add(Optional name As String = Nothing) As Worksheet
            Dim s As New Worksheet(If(name, "Sheet" & (List.Count + 1))) With {.Workbook = _owner}
            List.Add(s)
            Return s
        End Function

        Public Sub Remove(sheet As Worksheet)
            List.Remove(sheet)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A workbook: sheets of cells, loaded from and saved to .xlsx (Open XML) or CSV.</summary>
    Public Class Workbook
        Implements IDisposable

        Private _updates As Integer

        Public Sub New()
            Worksheets = New WorksheetCollection(Me)
            Worksheets.Add()
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection

        Public ReadOnly Property Sheets As WorksheetCollection
            Get
                Return Worksheets
            End Get
        End Property

        Public Event ContentChanged As EventHandler

        Friend Sub OnChanged()
            If _updates = 0 Then RaiseEvent ContentChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginUpdate()
            _updates += 1
        End Sub

        Public Sub EndUpdate()
            _updates = System.Math.Max(0, _updates - 1)
            OnChanged()
        End Sub

        Public Sub CreateNewDocument()
            Worksheets.List.Clear()
            Worksheets.Add()
            OnChanged()
        End Sub

        ' ----- loading -----

        Public Function LoadDocument(fileName As String) As Boolean
            Return LoadDocument(fileName, If(Path.GetExtension(fileName).Equals(".csv", StringComparison.OrdinalIgnoreCase), DocumentFormat.Csv, DocumentFormat.OpenXml))
        End Function

        Public Function LoadDocument(fileName As String, format As DocumentFormat) As Boolean
            Using s = File.OpenRead(fileName)
                Return LoadDocument(s, format)
            End Using
        End Function

        Public Function LoadDocument(content As Byte(), format As DocumentFormat) As Boolean
            If content Is Nothing OrElse content.Length = 0 Then
                CreateNewDocument()
                Return True
            End If
            Using ms As New MemoryStream(content)
                Return LoadDocument(ms, format)
            End Using
        End Function

        Public Function LoadDocument(stream As Stream, format As DocumentFormat) As Boolean
            Worksheets.List.Clear()
            If format = DocumentFormat.Csv OrElse format = DocumentFormat.Text Then
                ReadCsv(stream)
            Else
                ReadXlsx(stream)
            End If
            If Worksheets.Count = 0 Then Worksheets.Add()
            OnChanged()
            Return True
        End Function

        Private Sub ReadCsv(stream As Stream)
            Dim sheet = Worksheets.Add()
            Using r As New StreamReader(stream, System.Text.Encoding.UTF8, True, 4096, True)
                Dim row = 0
                Do
                    Dim line = r.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim fields = line.Split(If(line.Contains(";"c) AndAlso Not line.Contains(","c), ";"c, ","c))
                    For c = 0 To fields.Length - 1
                        Dim f = fields(c).Trim(""""c)
                        Dim d As Double
                        If Double.TryParse(f, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                            sheet.Values(New Point(c, row)) = New CellValue(d)
                        ElseIf f.Length > 0 Then
                            sheet.Values(New Point(c, row)) = New CellValue(f)
                        End If
                    Next
                    row += 1
                Loop
            End Using
        End Sub

        Private Sub ReadXlsx(stream As Stream)
            Using doc = SpreadsheetDocument.Open(stream, False)
                Dim wbPart = doc.WorkbookPart
                Dim sharedStrings = wbPart.SharedStringTablePart?.SharedStringTable?.Elements(Of S.SharedStringItem)().Select(Function(i) i.InnerText).ToList()
                For Each sh In wbPart.Workbook.Sheets.Elements(Of S.Sheet)()
                    Dim sheet = Worksheets.Add(sh.Name?.Value)
                    Dim part = TryCast(wbPart.GetPartById(sh.Id.Value), WorksheetPart)
                    If part Is Nothing Then Continue For
                    ' Only cell values are read here. Formulas, styles and merged cells are
                    ' dropped, while the library keeps them. Since number formats are not read, a
                    ' date cell loads as a plain serial number and IsDateTime is false for it.
                    For Each c In part.Worksheet.Descendants(Of S.Cell)()
                        If c.CellReference Is Nothing Then Continue For
                        Dim p = Worksheet.ParseReference(c.CellReference.Value)
                        Dim raw = c.CellValue?.Text
                        Dim kind = If(c.DataType Is Nothing, Nothing, c.DataType.Value.ToString())
                        Dim value As Object = Nothing
                        If c.DataType IsNot Nothing AndAlso c.DataType.Value = S.CellValues.SharedString Then
                            Dim i As Integer
                            If sharedStrings IsNot Nothing AndAlso Integer.TryParse(raw, i) AndAlso i < sharedStrings.Count Then value = sharedStrings(i)
                        ElseIf c.DataType IsNot Nothing AndAlso c.DataType.Value = S.CellValues.InlineString Then
                            value = c.InlineString?.InnerText
                        ElseIf c.DataType IsNot Nothing AndAlso c.DataType.Value = S.CellValues.String Then
                            value = raw
                        ElseIf c.DataType IsNot Nothing AndAlso c.DataType.Value = S.CellValues.Boolean Then
                            value = raw = "1"
                        ElseIf raw IsNot Nothing Then
                            Dim d As Double
                            If Double.TryParse(raw, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then value = d Else value = raw
                        End If
                        If value IsNot Nothing Then sheet.Values(p) = New CellValue(value)
                    Next
                Next
            End Using
        End Sub

        ' ----- saving -----

        Public Function SaveDocument(format As DocumentFormat) As Byte()
            Using ms As New MemoryStream()
                SaveDocument(ms, format)
                Return ms.ToArray()
            End Using
        End Function

        Public Sub SaveDocument(fileName As String)
            SaveDocument(fileName, If(Path.GetExtension(fileName).Equals(".csv", StringComparison.OrdinalIgnoreCase), DocumentFormat.Csv, DocumentFormat.OpenXml))
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            Using s = File.Create(fileName)
                SaveDocument(s, format)
            End Using
        End Sub

        Public Sub SaveDocument(stream As Stream, format As DocumentFormat)
            If format = DocumentFormat.Csv OrElse format = DocumentFormat.Text Then
                WriteCsv(stream)
            Else
                WriteXlsx(stream)
            End If
        End Sub

        Private Sub WriteCsv(stream As Stream)
            ' Only the first worksheet is written. The library's CSV export writes the active
            ' worksheet.
            Dim sheet = Worksheets(0)
            Dim w As New StreamWriter(stream, New System.Text.UTF8Encoding(True))
            For r = 0 To sheet.Rows.LastUsedIndex
                Dim fields As New List(Of String)
                For c = 0 To sheet.Columns.LastUsedIndex
                    Dim v = sheet.GetCellValue(c, r)
                    Dim s = If(v.IsNumeric, v.NumericValue.ToString(Globalization.CultureInfo.InvariantCulture), v.ToString())
                    fields.Add(If(s.Contains(",") OrElse s.Contains("""") OrElse s.Contains(vbLf), """" & s.Replace("""", """""") & """", s))
                Next
                w.WriteLine(String.Join(",", fields))
            Next
            w.Flush()
        End Sub

        Private Sub WriteXlsx(stream As Stream)
            Using ms As New MemoryStream()
                Using doc = SpreadsheetDocument.Create(ms, SpreadsheetDocumentType.Workbook)
                    Dim wbPart = doc.AddWorkbookPart()
                    wbPart.Workbook = New S.Workbook()
                    Dim sheets = wbPart.Workbook.AppendChild(New S.Sheets())
                    Dim id As UInteger = 1
                    For Each sheet In Worksheets
                        Dim part = wbPart.AddNewPart(Of WorksheetPart)()
                        Dim data As New S.SheetData()
                        For Each rowGroup In sheet.Values.GroupBy(Function(kv) kv.Key.Y).OrderBy(Function(g) g.Key)
                            Dim row As New S.Row With {.RowIndex = CUInt(rowGroup.Key + 1)}
                            For Each kv In rowGroup.OrderBy(Function(x) x.Key.X)
                                Dim reference = Worksheet.LettersFromColumn(kv.Key.X) & (kv.Key.Y + 1)
                                Dim v = kv.Value
                                Dim cell As New S.Cell With {.CellReference = reference}
                                If v.IsNumeric OrElse v.IsDateTime Then
                                    ' Dates are written as bare serial numbers with no date number
                                    ' format. Excel then shows them as numbers, whereas the
                                    ' library writes a date format with them.
                                    cell.CellValue = New S.CellValue(v.NumericValue.ToString("R", Globalization.CultureInfo.InvariantCulture))
                                ElseIf v.IsBoolean Then
                                    cell.DataType = S.CellValues.Boolean
                                    cell.CellValue = New S.CellValue(If(v.BooleanValue, "1", "0"))
                                Else
                                    cell.DataType = S.CellValues.InlineString
                                    cell.InlineString = New S.InlineString(New S.Text(v.ToString()) With {.Space = SpaceProcessingModeValues.Preserve})
                                End If
                                row.Append(cell)
                            Next
                            data.Append(row)
                        Next
                        part.Worksheet = New S.Worksheet(data)
                        sheets.Append(New S.Sheet With {.Id = wbPart.GetIdOfPart(part), .SheetId = id, .Name = sheet.Name})
                        id += 1UI
                    Next
                    wbPart.Workbook.Save()
                End Using
                ms.Position = 0
                ms.CopyTo(stream)
            End Using
        End Sub

        ''' <summary>
        ''' Does nothing in this stub. The library's Workbook releases the document's resources
        ''' here, so the object is of no further use after disposal.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet

    ''' <summary>Shows the active sheet of its workbook in a plain grid; edits go back into the cells.</summary>
    Public Class SpreadsheetControl
        Inherits UserControl

        ''' <summary>
        ''' The grid shows only the first worksheet and has no sheet tabs. The library's control
        ''' shows the active worksheet and lets the user switch between sheets.
        ''' </summary>
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersWidth = 60}
        Private _document As New DevExpress.Spreadsheet.Workbook()
        Private _filling As Boolean

        Public Sub New()
            Controls.Add(_grid)
            AddHandler _grid.CellValueChanged, AddressOf OnCellEdited
            ShowSheet()
        End Sub

        Public ReadOnly Property Document As DevExpress.Spreadsheet.Workbook
            Get
                Return _document
            End Get
        End Property

        ''' <summary>
        ''' Only stored and never read in this stub. The library's control uses the assigned menu
        ''' manager for its menus.
        ''' </summary>
        Public Property MenuManager As Object

        Public Function LoadDocument(content As Byte(), format As DevExpress.Spreadsheet.DocumentFormat) As Boolean
            Dim r = _document.LoadDocument(content, format)
            ShowSheet()
            Return r
        End Function

        Public Function LoadDocument(stream As Stream, format As DevExpress.Spreadsheet.DocumentFormat) As Boolean
            Dim r = _document.LoadDocument(stream, format)
            ShowSheet()
            Return r
        End Function

        Public Function LoadDocument(fileName As String) As Boolean
            Dim r = _document.LoadDocument(fileName)
            ShowSheet()
            Return r
        End Function

        Public Function SaveDocument(format As DevExpress.Spreadsheet.DocumentFormat) As Byte()
            _grid.EndEdit()
            Return _document.SaveDocument(format)
        End Function

        Public Sub SaveDocument(fileName As String, format As DevExpress.Spreadsheet.DocumentFormat)
            _grid.EndEdit()
            _document.SaveDocument(fileName, format)
        End Sub

        Public Sub CreateNewDocument()
            _document.CreateNewDocument()
            ShowSheet()
        End Sub

        Private Sub ShowSheet()
            _filling = True
            Try
                Dim sheet = _document.Worksheets(0)
                Dim cols = System.Math.Max(26, sheet.Columns.LastUsedIndex + 2)
                Dim rows = System.Math.Max(100, sheet.Rows.LastUsedIndex + 2)
                _grid.Columns.Clear()
                For c = 0 To cols - 1
                    _grid.Columns.Add(DevExpress.Spreadsheet.Worksheet.LettersFromColumn(c), DevExpress.Spreadsheet.Worksheet.LettersFromColumn(c))
                Next
                _grid.Rows.Add(rows)
                For r = 0 To rows - 1
                    _grid.Rows(r).HeaderCell.Value = (r + 1).ToString()
                Next
                For Each kv In sheet.Values
                    _grid.Rows(kv.Key.Y).Cells(kv.Key.X).Value = kv.Value.ToString()
                Next
            Finally
                _filling = False
            End Try
        End Sub

        Private Sub OnCellEdited(sender As Object, e As DataGridViewCellEventArgs)
            If _filling OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim text = Convert.ToString(_grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            Dim d As Double
            Dim value As Object = If(Double.TryParse(text, d), CObj(d), text)
            _document.Worksheets(0).Cells(e.RowIndex, e.ColumnIndex).Value = value
        End Sub
    End Class

End Namespace

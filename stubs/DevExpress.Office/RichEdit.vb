' Stand-in for the rich text document: text made of paragraphs and tables with live positions, read from and saved to .docx (Open XML) or plain text, edited in a plain text box.
Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        Undefined = 0
        PlainText
        Rtf
        OpenXml
    End Enum

End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    ''' <summary>A place in the document's text; it moves when text is inserted or removed before it.</summary>
    Public Class DocumentPosition
        Friend Offset As Integer
        Friend Sub New(offset As Integer)
            Me.Offset = offset
        End Sub
        Public Function ToInt() As Integer
            Return Offset
        End Function
        Public Overrides Function ToString() As String
            Return Offset.ToString()
        End Function
    End Class

    Public Class DocumentRange
        Friend Sub New(start As DocumentPosition, [end] As DocumentPosition)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer
            Get
                Return [End].Offset - Start.Offset
            End Get
        End Property
    End Class

    Public Class Paragraph
        Friend Sub New(range As DocumentRange)
            Me.Range = range
        End Sub
        Public ReadOnly Property Range As DocumentRange
    End Class

    Public Class TableCell
        Friend Sub New(row As TableRow, range As DocumentRange)
            Me.Row = row
            Me.Range = range
        End Sub
        Public ReadOnly Property Row As TableRow
        Public ReadOnly Property Range As DocumentRange
        Public Property ColumnSpan As Integer = 1

        ''' <summary>The next cell of the same row, or Nothing for the last one.</summary>
        Public ReadOnly Property [Next] As TableCell
            Get
                Dim i = Row.Cells.IndexOf(Me)
                Return If(i >= 0 AndAlso i < Row.Cells.Count - 1, Row.Cells(i + 1), Nothing)
            End Get
        End Property
    End Class

    Public Class TableRow
        Public ReadOnly Property Cells As New List(Of TableCell)
    End Class

    Public Class Table
        Friend Sub New(range As DocumentRange)
            Me.Range = range
        End Sub
        Public ReadOnly Property Range As DocumentRange
        Public ReadOnly Property Rows As New List(Of TableRow)
    End Class

    Public Class TableCollection
        Implements IEnumerable(Of Table)
        Private ReadOnly _doc As Document
        Friend ReadOnly List As New List(Of Table)

        Friend Sub New(doc As Document)
            _doc = doc
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Table
            Get
                Return List(index)
            End Get
        End Property

        ''' <summary>Removes the table and its text from the document.</summary>
        Public Sub RemoveTableAt(index As Integer)
            Dim t = List(index)
            List.RemoveAt(index)
            _doc.Delete(t.Range.Start.Offset, t.Range.Length)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Table) Implements IEnumerable(Of Table).GetEnumerator
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class ParagraphCollection
        Implements IEnumerable(Of Paragraph)
        Private ReadOnly _doc As Document

        Friend Sub New(doc As Document)
            _doc = doc
        End Sub

        Private Function All() As List(Of Paragraph)
            Dim result As New List(Of Paragraph)
            Dim start = 0
            Dim text = _doc.Text
            For i = 0 To text.Length - 1
                If text(i) = Document.ParagraphMark Then
                    result.Add(New Paragraph(New DocumentRange(_doc.Track(start), _doc.Track(i + 1))))
                    start = i + 1
                End If
            Next
            If start < text.Length OrElse result.Count = 0 Then result.Add(New Paragraph(New DocumentRange(_doc.Track(start), _doc.Track(text.Length))))
            Return result
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return All().Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Paragraph
            Get
                Return All()(index)
            End Get
        End Property

        ''' <summary>Starts a new paragraph at the position; the new paragraph's range is the empty one after the mark.</summary>
        Public Function Insert(position As DocumentPosition) As Paragraph
            Dim at = position.Offset
            _doc.InsertAt(at, Document.ParagraphMark.ToString())
            Return New Paragraph(New DocumentRange(_doc.Track(at + 1), _doc.Track(at + 1)))
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Paragraph) Implements IEnumerable(Of Paragraph).GetEnumerator
            Return All().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The document: its text (paragraphs end with a paragraph mark, table cells with a cell mark) and its tables.</summary>
    Public Class Document
        Friend Const ParagraphMark As Char = ChrW(10)
        Friend Const CellMark As Char = ChrW(7)

        Private _text As New System.Text.StringBuilder()
        Private ReadOnly _positions As New List(Of WeakReference(Of DocumentPosition))

        Public Sub New()
            Tables = New TableCollection(Me)
            Paragraphs = New ParagraphCollection(Me)
        End Sub

        Public ReadOnly Property Tables As TableCollection
        Public ReadOnly Property Paragraphs As ParagraphCollection

        Public Event ContentChanged As EventHandler

        Friend ReadOnly Property Text As String
            Get
                Return _text.ToString()
            End Get
        End Property

        ''' <summary>A position that follows later edits.</summary>
        Friend Function Track(offset As Integer) As DocumentPosition
            Dim p As New DocumentPosition(offset)
            _positions.Add(New WeakReference(Of DocumentPosition)(p))
            Return p
        End Function

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(Track(0), Track(_text.Length))
            End Get
        End Property

        Public Function CreatePosition(offset As Integer) As DocumentPosition
            Return Track(System.Math.Max(0, System.Math.Min(offset, _text.Length)))
        End Function

        Public Function CreateRange(start As DocumentPosition, length As Integer) As DocumentRange
            Return CreateRange(start.Offset, length)
        End Function

        Public Function CreateRange(start As Integer, length As Integer) As DocumentRange
            Return New DocumentRange(Track(start), Track(start + System.Math.Max(0, length)))
        End Function

        ''' <summary>The range's text with paragraph marks as line breaks and cell marks left out.</summary>
        Public Function GetText(range As DocumentRange) As String
            Dim start = System.Math.Max(0, System.Math.Min(range.Start.Offset, _text.Length))
            Dim length = System.Math.Max(0, System.Math.Min(range.End.Offset, _text.Length) - start)
            Return _text.ToString(start, length).Replace(CellMark.ToString(), "").Replace(ParagraphMark.ToString(), vbCrLf)
        End Function

        Public Function InsertText(position As DocumentPosition, text As String) As DocumentRange
            Dim at = position.Offset
            Dim clean = If(text, "").Replace(vbCrLf, ParagraphMark.ToString()).Replace(vbCr, ParagraphMark.ToString())
            InsertAt(at, clean)
            Return New DocumentRange(Track(at), Track(at + clean.Length))
        End Function

        Public Function AppendText(text As String) As DocumentRange
            Return InsertText(Track(_text.Length), text)
        End Function

        Friend Sub InsertAt(at As Integer, text As String)
            _text.Insert(at, text)
            Shift(at, text.Length, False)
            RaiseEvent ContentChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub Delete(at As Integer, length As Integer)
            _text.Remove(at, length)
            Shift(at, -length, True)
            RaiseEvent ContentChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Moves the live positions after an edit: those past the edit point move by delta (positions inside a deleted span go to its start).</summary>
        Private Sub Shift(at As Integer, delta As Integer, deleting As Boolean)
            _positions.RemoveAll(Function(w)
                                     Dim p As DocumentPosition = Nothing
                                     If Not w.TryGetTarget(p) Then Return True
                                     If deleting Then
                                         If p.Offset >= at - delta Then
                                             p.Offset += delta
                                         ElseIf p.Offset > at Then
                                             p.Offset = at
                                         End If
                                     ElseIf p.Offset > at Then
                                         p.Offset += delta
                                     End If
                                     Return False
                                 End Function)
        End Sub

        Friend Sub Clear()
            _text.Clear()
            Tables.List.Clear()
            _positions.Clear()
        End Sub

        Friend Function AddTable(rows As IEnumerable(Of IEnumerable(Of String))) As Table
            Dim start = _text.Length
            Dim cells As New List(Of Tuple(Of Integer, Integer, Integer))
            Dim rowIndex = 0
            For Each r In rows
                Dim c = 0
                For Each cellText In r
                    Dim s = _text.Length
                    _text.Append(If(cellText, "").Replace(vbCrLf, ParagraphMark.ToString()))
                    _text.Append(CellMark)
                    cells.Add(Tuple.Create(rowIndex, s, _text.Length))
                    c += 1
                Next
                rowIndex += 1
            Next
            Dim t As New Table(New DocumentRange(Track(start), Track(_text.Length)))
            For Each g In cells.GroupBy(Function(x) x.Item1).OrderBy(Function(x) x.Key)
                Dim row As New TableRow()
                For Each c In g
                    row.Cells.Add(New TableCell(row, New DocumentRange(Track(c.Item2), Track(c.Item3))))
                Next
                t.Rows.Add(row)
            Next
            Tables.List.Add(t)
            Return t
        End Function

        ' ----- load and save -----

        Public Sub LoadDocument(stream As Stream, format As DevExpress.XtraRichEdit.DocumentFormat)
            Clear()
            If format = DevExpress.XtraRichEdit.DocumentFormat.OpenXml Then
                Using doc = WordprocessingDocument.Open(stream, False)
                    Dim body = doc.MainDocumentPart?.Document?.Body
                    If body IsNot Nothing Then
                        ' Only the text of body paragraphs and tables is kept; formatting, styles,
                        ' images and other body elements are dropped. The library loads all of
                        ' these into the document.
                        For Each block In body.ChildElements
                            If TypeOf block Is W.Paragraph Then
                                _text.Append(ParagraphText(CType(block, W.Paragraph)))
                                _text.Append(ParagraphMark)
                            ElseIf TypeOf block Is W.Table Then
                                AddTable(block.Elements(Of W.TableRow)().Select(Function(r) r.Elements(Of W.TableCell)().Select(Function(c) String.Join(vbCrLf, c.Elements(Of W.Paragraph)().Select(AddressOf ParagraphText)))))
                            End If
                        Next
                    End If
                End Using
            Else
                ' RTF, and any format other than OpenXml, is read here as raw text with its markup
                ' left in. The library parses RTF into formatted content.
                Using r As New StreamReader(stream, System.Text.Encoding.UTF8, True, 4096, True)
                    _text.Append(r.ReadToEnd().Replace(vbCrLf, ParagraphMark.ToString()))
                End Using
            End If
            RaiseEvent ContentChanged(Me, EventArgs.Empty)
        End Sub

        Private Shared Function ParagraphText(p As W.Paragraph) As String
            Dim sb As New System.Text.StringBuilder()
            For Each e In p.Descendants()
                If TypeOf e Is W.Text Then
                    sb.Append(CType(e, W.Text).Text)
                ElseIf TypeOf e Is W.TabChar Then
                    sb.Append(vbTab)
                ElseIf TypeOf e Is W.Break Then
                    sb.Append(vbLf)
                End If
            Next
            Return sb.ToString()
        End Function

        Public Sub LoadDocument(content As Byte(), format As DevExpress.XtraRichEdit.DocumentFormat)
            If content Is Nothing OrElse content.Length = 0 Then
                Clear()
                Return
            End If
            Using ms As New MemoryStream(content)
                LoadDocument(ms, format)
            End Using
        End Sub

        Public Sub SaveDocument(stream As Stream, format As DevExpress.XtraRichEdit.DocumentFormat)
            If format = DevExpress.XtraRichEdit.DocumentFormat.OpenXml Then
                Using ms As New MemoryStream()
                    Using doc = WordprocessingDocument.Create(ms, WordprocessingDocumentType.Document)
                        Dim main = doc.AddMainDocumentPart()
                        Dim body As New W.Body()
                        Dim at = 0
                        Dim text = _text.ToString()
                        For Each t In Tables.List.OrderBy(Function(x) x.Range.Start.Offset)
                            AppendParagraphs(body, text.Substring(at, System.Math.Max(0, t.Range.Start.Offset - at)))
                            Dim table As New W.Table()
                            For Each r In t.Rows
                                Dim row As New W.TableRow()
                                For Each c In r.Cells
                                    Dim cellText = text.Substring(c.Range.Start.Offset, System.Math.Max(0, c.Range.Length - 1))
                                    row.Append(New W.TableCell(New W.Paragraph(New W.Run(New W.Text(cellText) With {.Space = SpaceProcessingModeValues.Preserve}))))
                                Next
                                table.Append(row)
                            Next
                            body.Append(table)
                            at = t.Range.End.Offset
                        Next
                        AppendParagraphs(body, text.Substring(System.Math.Min(at, text.Length)))
                        main.Document = New W.Document(body)
                        main.Document.Save()
                    End Using
                    ms.Position = 0
                    ms.CopyTo(stream)
                End Using
            Else
                ' A request for RTF still gets plain UTF-8 text here. The library writes RTF
                ' markup for that format.
                Dim w As New StreamWriter(stream, New System.Text.UTF8Encoding(False))
                w.Write(GetText(Range))
                w.Flush()
            End If
        End Sub

        Private Shared Sub AppendParagraphs(body As W.Body, text As String)
            If text.Length = 0 Then Return
            If text.EndsWith(ParagraphMark) Then text = text.Substring(0, text.Length - 1)
            For Each line In text.Split(ParagraphMark)
                Dim run As New W.Run()
                Dim parts = line.Split(ChrW(9))
                For i = 0 To parts.Length - 1
                    If i > 0 Then run.Append(New W.TabChar())
                    run.Append(New W.Text(parts(i)) With {.Space = SpaceProcessingModeValues.Preserve})
                Next
                body.Append(New W.Paragraph(run))
            Next
        End Sub

        Public Function SaveDocument(format As DevExpress.XtraRichEdit.DocumentFormat) As Byte()
            Using ms As New MemoryStream()
                SaveDocument(ms, format)
                Return ms.ToArray()
            End Using
        End Function

        Public Property PlainText As String
            Get
                Return GetText(Range)
            End Get
            Set(value As String)
                Clear()
                InsertAt(0, If(value, "").Replace(vbCrLf, ParagraphMark.ToString()))
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit

    ''' <summary>A document without a window: load, edit through the document's API, save.</summary>
    Public Class RichEditDocumentServer
        Implements IDisposable

        Public ReadOnly Property Document As New DevExpress.XtraRichEdit.API.Native.Document()

        Public Sub LoadDocument(stream As Stream, format As DocumentFormat)
            Document.LoadDocument(stream, format)
        End Sub

        Public Sub LoadDocument(fileName As String, format As DocumentFormat)
            Using s = File.OpenRead(fileName)
                Document.LoadDocument(s, format)
            End Using
        End Sub

        Public Sub LoadDocument(content As Byte(), format As DocumentFormat)
            Document.LoadDocument(content, format)
        End Sub

        Public Sub SaveDocument(stream As Stream, format As DocumentFormat)
            Document.SaveDocument(stream, format)
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            Using s = File.Create(fileName)
                Document.SaveDocument(s, format)
            End Using
        End Sub

        Public Property Text As String
            Get
                Return Document.PlainText
            End Get
            Set(value As String)
                Document.PlainText = value
            End Set
        End Property

        ''' <summary>
        ''' This Dispose is empty, so nothing is released. The library's document server frees its
        ''' document when disposed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The document in a plain text box; what is typed goes back into the document.</summary>
    Public Class RichEditControl
        Inherits UserControl

        Private ReadOnly _box As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Both, .AcceptsTab = True}
        Private _updating As Boolean

        Public Sub New()
            Controls.Add(_box)
            AddHandler Document.ContentChanged, Sub()
                                                    If _updating Then Return
                                                    _updating = True
                                                    _box.Text = Document.PlainText
                                                    _updating = False
                                                End Sub
            AddHandler _box.TextChanged, Sub()
                                             If _updating Then Return
                                             _updating = True
                                             ' Each change in the box rebuilds the whole document
                                             ' from the box's text. Clear empties the table list
                                             ' and the tracked positions, so tables are lost and
                                             ' positions taken earlier stop following edits. The
                                             ' library's control edits its document in place.
                                             Document.PlainText = _box.Text
                                             _updating = False
                                             RaiseEvent ContentChanged(Me, EventArgs.Empty)
                                         End Sub
        End Sub

        Public ReadOnly Property Document As New DevExpress.XtraRichEdit.API.Native.Document()
        Public Event ContentChanged As EventHandler

        Public Sub LoadDocument(content As Byte(), format As DocumentFormat)
            Document.LoadDocument(content, format)
        End Sub

        Public Sub LoadDocument(stream As Stream, format As DocumentFormat)
            Document.LoadDocument(stream, format)
        End Sub

        Public Sub SaveDocument(stream As Stream, format As DocumentFormat)
            Document.SaveDocument(stream, format)
        End Sub
    End Class

End Namespace

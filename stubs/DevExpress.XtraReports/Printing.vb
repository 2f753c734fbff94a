' Stand-in for the printing engine: a built document is pages of placed texts; it exports to PDF (PDFsharp), DOCX (Open XML) and text, prints through System.Drawing.Printing and shows in a plain viewer.
Imports System.Drawing.Printing
Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing

Namespace DevExpress.XtraPrinting

    Public Enum ExportFormat
        Pdf = 0
        Docx
        Rtf
        Txt
        Csv
        Xls
        Xlsx
        Html
        Image
        Mht
        Xps
    End Enum

    Public Enum PdfJpegImageQuality
        Lowest = 10
        Low = 25
        Medium = 50
        High = 75
        Highest = 100
    End Enum

    Public Enum TextExportMode
        Value = 0
        Text
    End Enum

    Public Enum PrintingSystemCommand
        None = 0
        Print
        PrintDirect
        ExportPdf
        ExportDocx
        ExportTxt
    End Enum

    Public Class PdfExportOptions
        Public Property Compressed As Boolean = True
        Public Property ImageQuality As PdfJpegImageQuality = PdfJpegImageQuality.Highest
    End Class

    Public Class DocxExportOptions
        Public Property TableLayout As Boolean
        Public Property KeepRowHeight As Boolean
    End Class

    Public Class TextExportOptions
        Public Property Encoding As Text.Encoding = Text.Encoding.UTF8
        Public Property TextExportMode As TextExportMode = TextExportMode.Text
        Public Property Separator As String = vbTab
    End Class

    Public Class ExportOptions
        Public ReadOnly Property Pdf As New PdfExportOptions()
        Public ReadOnly Property Docx As New DocxExportOptions()
        Public ReadOnly Property Text As New TextExportOptions()
    End Class

    ''' <summary>One text placed on a page, in hundredths of an inch from the page's top left corner.</summary>
    Public Class DocumentText
        Public Property Text As String
        Public Property Bounds As RectangleF
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class DocumentPage
        Public ReadOnly Property Texts As New List(Of DocumentText)
    End Class

    ''' <summary>The built pages of a report, with the writers and the printer job that read them.</summary>
    Public Class PrintingSystemBase
        Inherits Component

        Public Property PageSize As SizeF = New SizeF(827, 1169)
        Public Property Landscape As Boolean
        Public ReadOnly Property Pages As New List(Of DocumentPage)
        Public Property PrinterName As String
        Public ReadOnly Property ExportOptions As New ExportOptions()

        Public Event AfterBuildPages As EventHandler
        Public Event StartPrint As EventHandler(Of PrintDocumentEventArgs)

        ''' <summary>Set by the document's owner to rebuild pages before printing or export.</summary>
        Friend Property Builder As Action

        Friend Sub OnAfterBuildPages()
            RaiseEvent AfterBuildPages(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Only Print and PrintDirect do anything in this stub, and both print straight to
        ''' PrinterName with no dialog. The export commands are ignored. In DevExpress, Print opens
        ''' the print dialog, and the export commands carry out the export.
        ''' </summary>
        Public Sub ExecCommand(command As PrintingSystemCommand)
            Select Case command
                Case PrintingSystemCommand.Print, PrintingSystemCommand.PrintDirect
                    Print(PrinterName)
            End Select
        End Sub

        Private Sub EnsurePages()
            If Pages.Count = 0 AndAlso Builder IsNot Nothing Then Builder.Invoke()
        End Sub

        ''' <summary>The texts of each page as lines: texts at the same height joined by the separator, left to right.</summary>
        Public Function GetLines(Optional separator As String = vbTab) As List(Of String)
            EnsurePages()
            Dim lines As New List(Of String)
            For Each p In Pages
                For Each row In p.Texts.Where(Function(t) Not String.IsNullOrEmpty(t.Text)).GroupBy(Function(t) System.Math.Round(t.Bounds.Top / 5)).OrderBy(Function(g) g.Key)
                    lines.Add(String.Join(separator, row.OrderBy(Function(t) t.Bounds.Left).Select(Function(t) t.Text)))
                Next
            Next
            Return lines
        End Function

        Public Sub ExportToText(stream As Stream, options As TextExportOptions)
            options = If(options, ExportOptions.Text)
            Dim w As New StreamWriter(stream, If(options.Encoding, Text.Encoding.UTF8))
            ' Only Encoding and Separator are read. TextExportMode is ignored, so Value and Text
            ' give the same output here, unlike DevExpress, where Value writes the underlying
            ' values instead of the displayed text.
            For Each l In GetLines(If(options.Separator, vbTab))
                w.WriteLine(l)
            Next
            w.Flush()
        End Sub

        ''' <summary>Writes a real PDF: each text at its place, in a TrueType font found on this machine.</summary>
        Public Sub ExportToPdf(stream As Stream, options As PdfExportOptions)
            EnsurePages()
            PdfFonts.Register()
            Using doc As New PdfSharp.Pdf.PdfDocument()
                ' Of the options, only Compressed is read. ImageQuality has no effect because
                ' pages here hold only text, while in DevExpress it sets the JPEG quality of
                ' images in the exported PDF.
                doc.Options.CompressContentStreams = If(options Is Nothing, True, options.Compressed)
                Dim list = If(Pages.Count = 0, New List(Of DocumentPage) From {New DocumentPage()}, Pages)
                For Each p In list
                    Dim page = doc.AddPage()
                    page.Width = PdfSharp.Drawing.XUnit.FromPoint(PageSize.Width * 0.72)
                    page.Height = PdfSharp.Drawing.XUnit.FromPoint(PageSize.Height * 0.72)
                    Using gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                        For Each t In p.Texts.Where(Function(x) Not String.IsNullOrEmpty(x.Text))
                            Dim size = If(t.Font Is Nothing, 9.75, t.Font.SizeInPoints)
                            Dim style = If(t.Font IsNot Nothing AndAlso t.Font.Bold, PdfSharp.Drawing.XFontStyleEx.Bold, PdfSharp.Drawing.XFontStyleEx.Regular)
                            Dim f As New PdfSharp.Drawing.XFont(PdfFonts.FamilyName, size, style)
                            Dim b As New PdfSharp.Drawing.XSolidBrush(PdfSharp.Drawing.XColor.FromArgb(t.ForeColor.ToArgb()))
                            Dim r = t.Bounds
                            Dim lineY = r.Top * 0.72
                            For Each line In t.Text.Replace(vbCr, "").Split(ChrW(10))
                                gfx.DrawString(line, f, b, New PdfSharp.Drawing.XRect(r.Left * 0.72, lineY, System.Math.Max(1, r.Width * 0.72), size * 1.3), PdfSharp.Drawing.XStringFormats.TopLeft)
                                lineY += size * 1.3
                            Next
                        Next
                    End Using
                Next
                doc.Save(stream, False)
            End Using
        End Sub

        ''' <summary>Writes a real DOCX: one paragraph per line of the pages, the texts of a line separated by tabs.</summary>
        Public Sub ExportToDocx(stream As Stream, options As DocxExportOptions)
            ' The options argument is never read, so TableLayout and KeepRowHeight change nothing
            ' in this stub. In DevExpress they choose between a table-based and a free layout and
            ' control row heights.
            Using ms As New MemoryStream()
                Using doc = WordprocessingDocument.Create(ms, WordprocessingDocumentType.Document)
                    Dim main = doc.AddMainDocumentPart()
                    Dim body As New W.Body()
                    For Each l In GetLines(vbTab)
                        Dim p As New W.Paragraph()
                        Dim parts = l.Split(ChrW(9))
                        For i = 0 To parts.Length - 1
                            Dim run As New W.Run()
                            If i > 0 Then run.Append(New W.TabChar())
                            run.Append(New W.Text(parts(i)) With {.Space = SpaceProcessingModeValues.Preserve})
                            p.Append(run)
                        Next
                        body.Append(p)
                    Next
                    main.Document = New W.Document(body)
                    main.Document.Save()
                End Using
                ms.Position = 0
                ms.CopyTo(stream)
            End Using
        End Sub

        ''' <summary>Sends the pages to a printer (the default one when none is named), as far as the platform's printing goes.</summary>
        Public Sub Print(Optional printerName As String = Nothing)
            EnsurePages()
            ' A printer this machine does not have gets the pages as a text file instead, in NORTAVAN_PRINT_FOLDER
            ' (environment variable or appSettings key; by default the temporary folder's NortaVan/Printed).
            If Not PrinterSettings.InstalledPrinters.Cast(Of String)().Any(Function(p) String.IsNullOrEmpty(printerName) OrElse p = printerName) Then
                Dim folder = If(Environment.GetEnvironmentVariable("NORTAVAN_PRINT_FOLDER"), Configuration.ConfigurationManager.AppSettings("NORTAVAN_PRINT_FOLDER"))
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "NortaVan", "Printed")
                Directory.CreateDirectory(folder)
                Dim name = String.Concat(If(String.IsNullOrEmpty(printerName), "default", printerName).Select(Function(c) If(Path.GetInvalidFileNameChars().Contains(c), "_"c, c)))
                Using s = File.Create(Path.Combine(folder, $"{name}-{Date.Now:yyyyMMdd-HHmmss-fff}.txt"))
                    ExportToText(s, ExportOptions.Text)
                End Using
                Return
            End If
            Using pd As New PrintDocument()
                If Not String.IsNullOrEmpty(printerName) Then pd.PrinterSettings.PrinterName = printerName
                pd.DefaultPageSettings.Landscape = Landscape
                RaiseEvent StartPrint(Me, New PrintDocumentEventArgs(pd))
                Dim index = 0
                AddHandler pd.PrintPage, Sub(sender, e)
                                             If index < Pages.Count Then DrawPage(e.Graphics, Pages(index))
                                             index += 1
                                             e.HasMorePages = index < Pages.Count
                                         End Sub
                pd.Print()
            End Using
        End Sub

        Friend Shared Sub DrawPage(g As Graphics, page As DocumentPage)
            For Each t In page.Texts.Where(Function(x) Not String.IsNullOrEmpty(x.Text))
                Using b As New SolidBrush(t.ForeColor)
                    g.DrawString(t.Text, If(t.Font, SystemFonts.DefaultFont), b, t.Bounds)
                End Using
            Next
        End Sub
    End Class

    Public Class PrintingSystem
        Inherits PrintingSystemBase
    End Class

    Public Class PrintDocumentEventArgs
        Inherits EventArgs
        Public Sub New(printDocument As PrintDocument)
            Me.PrintDocument = printDocument
        End Sub
        Public ReadOnly Property PrintDocument As PrintDocument
    End Class

    ''' <summary>Finds a TrueType font on this machine for PDFsharp, which ships none of its own.</summary>
    Friend NotInheritable Class PdfFonts
        Implements PdfSharp.Fonts.IFontResolver

        Friend Const FamilyName As String = "Report Sans"
        Private Shared _registered As Boolean

        Friend Shared Sub Register()
            If _registered Then Return
            _registered = True
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PdfFonts()
        End Sub

        Private Shared Function FindFile(bold As Boolean) As String
            Dim names = If(bold, {"DejaVuSans-Bold.ttf", "LiberationSans-Bold.ttf", "arialbd.ttf", "FreeSansBold.ttf"}, {"DejaVuSans.ttf", "LiberationSans-Regular.ttf", "arial.ttf", "FreeSans.ttf"})
            Dim roots = {"/usr/share/fonts", "/usr/local/share/fonts", Environment.GetFolderPath(Environment.SpecialFolder.Fonts)}
            For Each root In roots.Where(Function(r) Not String.IsNullOrEmpty(r) AndAlso Directory.Exists(r))
                For Each n In names
                    Dim found = Directory.EnumerateFiles(root, n, SearchOption.AllDirectories).FirstOrDefault()
                    If found IsNot Nothing Then Return found
                Next
            Next
            If bold Then Return FindFile(False)
            For Each root In roots.Where(Function(r) Not String.IsNullOrEmpty(r) AndAlso Directory.Exists(r))
                Dim any = Directory.EnumerateFiles(root, "*.ttf", SearchOption.AllDirectories).FirstOrDefault()
                If any IsNot Nothing Then Return any
            Next
            Throw New FileNotFoundException("No TrueType font was found for the PDF export.")
        End Function

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Return New PdfSharp.Fonts.FontResolverInfo(If(bold, "bold", "regular"))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Return File.ReadAllBytes(FindFile(faceName = "bold"))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Preview

    ''' <summary>Shows the pages of its document source, one under the other, as plain drawn pages.</summary>
    Public Class DocumentViewer
        Inherits Panel

        Private _source As Object

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.DarkGray
        End Sub

        Public Property DocumentSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                UpdateScroll()
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                Dim r = TryCast(_source, DevExpress.XtraReports.UI.XtraReport)
                If r IsNot Nothing Then Return r.PrintingSystem
                Return TryCast(_source, PrintingSystemBase)
            End Get
        End Property

        Friend Sub UpdateScroll()
            Dim ps = PrintingSystem
            If ps Is Nothing Then
                AutoScrollMinSize = Size.Empty
            Else
                AutoScrollMinSize = New Size(CInt(ps.PageSize.Width) + 40, CInt((ps.PageSize.Height + 20) * System.Math.Max(1, ps.Pages.Count)) + 20)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim ps = PrintingSystem
            If ps Is Nothing Then Return
            Dim g = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X + 20, AutoScrollPosition.Y + 20)
            For Each p In ps.Pages
                Dim state = g.Save()
                g.FillRectangle(Brushes.White, 0, 0, ps.PageSize.Width, ps.PageSize.Height)
                g.PageUnit = GraphicsUnit.Pixel
                PrintingSystemBase.DrawPage(g, p)
                g.Restore(state)
                g.TranslateTransform(0, ps.PageSize.Height + 20)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.BarCode

    Public Enum QRCodeCompactionMode
        AlphaNumeric = 0
        Numeric
        [Byte]
    End Enum

    Public Enum QRCodeVersion
        ''' <summary>
        ''' This stub lists only AutoVersion. DevExpress also lists the fixed sizes Version1 to
        ''' Version40.
        ''' </summary>
        AutoVersion = 0
    End Enum

    Public MustInherit Class BarCodeGeneratorBase
        ''' <summary>Whether the check digit is computed and added to the text.</summary>
        Public Property CalcCheckSum As Boolean = True
    End Class

    Public Class QRCodeGenerator
        Inherits BarCodeGeneratorBase
        Public Property CompactionMode As QRCodeCompactionMode = QRCodeCompactionMode.AlphaNumeric
        Public Property Version As QRCodeVersion = QRCodeVersion.AutoVersion
    End Class

    Public Class EAN8Generator
        Inherits BarCodeGeneratorBase

        ''' <summary>The EAN-8 check digit of the first seven digits: weights 3,1,3,1… from the left, then the complement to ten.</summary>
        Public Shared Function CheckDigit(text As String) As Char
            Dim digits = text.Where(Function(c) Char.IsDigit(c)).Take(7).Select(Function(c) AscW(c) - 48).ToList()
            Dim sum = 0
            For i = 0 To digits.Count - 1
                sum += digits(i) * If(i Mod 2 = 0, 3, 1)
            Next
            Return ChrW(48 + (10 - sum Mod 10) Mod 10)
        End Function
    End Class

End Namespace

' Stand-in for the report engine: an XtraReport of bands and labels bound to a data source and parameters, built into pages, saved to and loaded from the stand-in's own XML layout.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Xml.Linq
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports

    Public Interface IReport
        Inherits IComponent
        ReadOnly Property PrintingSystem As PrintingSystemBase
        Sub CreateDocument()
    End Interface

End Namespace

Namespace DevExpress.XtraReports.Serialization
    ''' <summary>Holds the layout reader and writer of the stand-in.</summary>
    Friend Module LayoutNames
        Friend Const Root As String = "NortaVanReportLayout"
    End Module
End Namespace

Namespace DevExpress.XtraReports.Parameters

    Public Class Parameter
        Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property Value As Object
        Public Property Visible As Boolean = True
        Public Property MultiValue As Boolean
    End Class

    Public Class ParameterCollection
        Inherits Collection(Of Parameter)

        ''' <summary>The parameter of that name, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.Ordinal))
            End Get
        End Property

        Public Sub AddRange(parameters As IEnumerable)
            If parameters Is Nothing Then Return
            For Each p As Parameter In parameters.Cast(Of Object)().ToList()
                Add(p)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum SerializationFormat
        Code = 0
        Xml
        CodeDom
    End Enum

    Public Class XRControlCollection
        Inherits Collection(Of XRControl)
        Friend Owner As XRControl
        Public Sub AddRange(controls As IEnumerable)
            For Each c As XRControl In controls.Cast(Of Object)().ToList()
                Add(c)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As XRControl)
            MyBase.InsertItem(index, item)
            item.Parent = Owner
        End Sub
    End Class

    Public Class XRControl
        Inherits Component

        Public Sub New()
            Controls.Owner = Me
        End Sub

        Public Property Name As String
        Public Overridable Property Text As String = ""
        Public Property LocationF As PointF
        Public Property SizeF As SizeF = New SizeF(100, 23)
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Transparent
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property Parent As XRControl
        Public ReadOnly Property Controls As New XRControlCollection()

        Public Event BeforePrint As EventHandler(Of PrintEventArgs)
        Public Event AfterPrint As EventHandler

        Public ReadOnly Property Report As XtraReportBase
            Get
                Dim c = Me
                Do While c IsNot Nothing AndAlso Not TypeOf c Is XtraReportBase
                    c = c.Parent
                Loop
                Return CType(c, XtraReportBase)
            End Get
        End Property

        ''' <summary>Raises BeforePrint and tells whether a handler cancelled the printing of the control.</summary>
        Friend Function OnBeforePrint() As Boolean
            Dim e As New PrintEventArgs()
            RaiseEvent BeforePrint(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub OnAfterPrint()
            RaiseEvent AfterPrint(Me, EventArgs.Empty)
        End Sub

        Public Function AllControls(Of T As XRControl)() As IEnumerable(Of T)
            Return Descendants().OfType(Of T)()
        End Function

        Friend Iterator Function Descendants() As IEnumerable(Of XRControl)
            For Each c In Controls
                Yield c
                For Each d In c.Descendants()
                    Yield d
                Next
            Next
        End Function
    End Class

    Public Class XRLabel
        Inherits XRControl
        ''' <summary>A format for the text's value, as in String.Format ("{0:N2}").</summary>
        Public Property TextFormatString As String
    End Class

    Public Enum BandKind
        TopMargin = 0
        ReportHeader
        PageHeader
        GroupHeader
        Detail
        GroupFooter
        ReportFooter
        PageFooter
        BottomMargin
    End Enum

    Public MustInherit Class Band
        Inherits XRControl
        Public Property HeightF As Single = 50
        Public MustOverride ReadOnly Property Kind As BandKind
    End Class

    Public Class TopMarginBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.TopMargin
    End Class

    Public Class BottomMarginBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.BottomMargin
    End Class

    Public Class ReportHeaderBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportHeader
    End Class

    Public Class PageHeaderBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageHeader
    End Class

    Public Class DetailBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
    End Class

    Public Class ReportFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportFooter
    End Class

    Public Class PageFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageFooter
    End Class

    Public Class XRSubreport
        Inherits XRControl
        Public Property ReportSource As XtraReport
        Public Property ReportSourceUrl As String
    End Class

    Public Class XtraReportBase
        Inherits Band

        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FilterString As String

        Public ReadOnly Property Bands As IEnumerable(Of Band)
            Get
                Return Controls.OfType(Of Band)()
            End Get
        End Property

        ''' <summary>The band of a kind, made and added when the report has none.</summary>
        Public Function GetOrAddBand(Of T As {Band, New})() As T
            Dim b = Controls.OfType(Of T)().FirstOrDefault()
            If b Is Nothing Then
                b = New T()
                Controls.Add(b)
            End If
            Return b
        End Function
    End Class

    Public Class ComponentStorageCollection
        Inherits Collection(Of IComponent)
        Public Function ToList() As List(Of IComponent)
            Return Me.Cast(Of IComponent)().ToList()
        End Function
    End Class

    Public Class XtraReport
        Inherits XtraReportBase
        Implements IReport

        Private ReadOnly _printingSystem As New PrintingSystem()

        Public Sub New()
            _printingSystem.Builder = Sub() CreateDocument()
        End Sub

        Public ReadOnly Property Parameters As New DevExpress.XtraReports.Parameters.ParameterCollection()
        Public ReadOnly Property ComponentStorage As New ComponentStorageCollection()
        Public Property ShowPrintMarginsWarning As Boolean = True
        Public Property ShowPrintStatusDialog As Boolean = True
        Public Property DisplayName As String
        Public Property Landscape As Boolean
        Public Property PageWidth As Integer = 827
        Public Property PageHeight As Integer = 1169
        Public Property Margins As New Margins(50, 50, 50, 50)

        Public Event DataSourceDemanded As EventHandler(Of EventArgs)

        Public Property PrinterName As String
            Get
                Return _printingSystem.PrinterName
            End Get
            Set(value As String)
                _printingSystem.PrinterName = value
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystemBase Implements IReport.PrintingSystem
            Get
                Return _printingSystem
            End Get
        End Property

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return _printingSystem.ExportOptions
            End Get
        End Property

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout()
        End Sub

        Public Sub ResumeLayout(performLayout As Boolean)
        End Sub

        Public Sub CreateDocument() Implements IReport.CreateDocument
            ReportBuilder.Build(Me, _printingSystem)
        End Sub

        ''' <summary>
        ''' The argument is ignored in this stub and pages are always built at once on the calling
        ''' thread, while the library's overload builds pages in the background when it is true.
        ''' </summary>
        Public Sub CreateDocument(buildPagesInBackground As Boolean)
            CreateDocument()
        End Sub

        Friend Sub OnDataSourceDemanded()
            RaiseEvent DataSourceDemanded(Me, EventArgs.Empty)
        End Sub

        ' ----- layouts -----

        Public Sub SaveLayout(fileName As String)
            Using s = File.Create(fileName)
                SaveLayout(s)
            End Using
        End Sub

        ''' <summary>
        ''' Writes the stub's own XML, whose root is the LayoutNames.Root element, rather than the
        ''' library's REPX layout, so a layout saved here is read back only by this stub's loader
        ''' and the library cannot open it.
        ''' </summary>
        Public Sub SaveLayout(stream As Stream)
            ReportLayout.Write(Me, stream)
        End Sub

        ''' <summary>
        ''' These overloads do the same as SaveLayout and write the same stub XML; in the library
        ''' they write the XML serialization format.
        ''' </summary>
        Public Sub SaveLayoutToXml(fileName As String)
            SaveLayout(fileName)
        End Sub

        Public Sub SaveLayoutToXml(stream As Stream)
            SaveLayout(stream)
        End Sub

        Public Sub LoadLayout(fileName As String)
            Using s = File.OpenRead(fileName)
                LoadLayout(s)
            End Using
        End Sub

        Public Sub LoadLayout(stream As Stream)
            ReportLayout.Read(Me, stream)
        End Sub

        Public Sub LoadLayoutFromXml(fileName As String)
            LoadLayout(fileName)
        End Sub

        Public Sub LoadLayoutFromXml(stream As Stream)
            LoadLayout(stream)
        End Sub

        ''' <summary>
        ''' The loadState argument is ignored here, as it is in FromFile below, while the library
        ''' uses it to decide whether to restore the report's saved state.
        ''' </summary>
        Public Shared Function FromStream(stream As Stream, loadState As Boolean) As XtraReport
            Dim r As New XtraReport()
            r.LoadLayout(stream)
            Return r
        End Function

        Public Shared Function FromFile(path As String, loadState As Boolean) As XtraReport
            Dim r As New XtraReport()
            r.LoadLayout(path)
            Return r
        End Function

        ' ----- export and print -----

        Private Sub EnsureDocument()
            If _printingSystem.Pages.Count = 0 Then CreateDocument()
        End Sub

        Public Sub ExportToPdf(path As String, Optional options As PdfExportOptions = Nothing)
            Using s = File.Create(path)
                ExportToPdf(s, options)
            End Using
        End Sub

        Public Sub ExportToPdf(stream As Stream, Optional options As PdfExportOptions = Nothing)
            EnsureDocument()
            _printingSystem.ExportToPdf(stream, If(options, ExportOptions.Pdf))
        End Sub

        Public Sub ExportToDocx(path As String, Optional options As DocxExportOptions = Nothing)
            Using s = File.Create(path)
                ExportToDocx(s, options)
            End Using
        End Sub

        Public Sub ExportToDocx(stream As Stream, Optional options As DocxExportOptions = Nothing)
            EnsureDocument()
            _printingSystem.ExportToDocx(stream, If(options, ExportOptions.Docx))
        End Sub

        Public Sub ExportToText(path As String, Optional options As TextExportOptions = Nothing)
            Using s = File.Create(path)
                ExportToText(s, options)
            End Using
        End Sub

        Public Sub ExportToText(stream As Stream, Optional options As TextExportOptions = Nothing)
            EnsureDocument()
            _printingSystem.ExportToText(stream, If(options, ExportOptions.Text))
        End Sub

        Public Sub Print(Optional printerName As String = "")
            CreateDocument()
            _printingSystem.Print(If(String.IsNullOrEmpty(printerName), Me.PrinterName, printerName))
        End Sub

        ''' <summary>
        ''' This runs Print synchronously and then returns a completed task, unlike the library,
        ''' whose call runs asynchronously and returns before printing ends.
        ''' </summary>
        Public Function PrintAsync(Optional printerName As String = "") As Threading.Tasks.Task
            Print(printerName)
            Return Threading.Tasks.Task.FromResult(0)
        End Function
    End Class

    ''' <summary>Builds the pages of a report: report header, page header, one detail band per data row, report footer.</summary>
    Friend NotInheritable Class ReportBuilder

        Friend Shared Sub Build(report As XtraReport, ps As PrintingSystemBase)
            ps.Pages.Clear()
            ps.Landscape = report.Landscape
            ps.PageSize = If(report.Landscape, New SizeF(report.PageHeight, report.PageWidth), New SizeF(report.PageWidth, report.PageHeight))
            ' DataSourceDemanded is raised only when DataSource is Nothing in this stub, while the
            ' library raises it each time a document is created, whether or not a data source is
            ' already set.
            If report.DataSource Is Nothing Then report.OnDataSourceDemanded()
            ' FilterString is stored but never applied in this stub, so every row is printed,
            ' unlike the library, which filters the rows by it.
            Dim rows = DataRows(report.DataSource, report.DataMember)
            Dim page As New DocumentPage()
            ps.Pages.Add(page)
            Dim y As Single = report.Margins.Top
            Dim bottom = ps.PageSize.Height - report.Margins.Bottom
            Dim header = report.Controls.OfType(Of PageHeaderBand)().FirstOrDefault()

            Dim place = Sub(band As Band, row As Object)
                            If band Is Nothing OrElse Not band.Visible OrElse Not band.OnBeforePrint() Then Return
                            If y + band.HeightF > bottom AndAlso page.Texts.Count > 0 Then
                                page = New DocumentPage()
                                ps.Pages.Add(page)
                                y = report.Margins.Top
                                If header IsNot Nothing AndAlso band IsNot header Then
                                    Emit(report, header, Nothing, page, report.Margins.Left, y)
                                    y += header.HeightF
                                End If
                            End If
                            Emit(report, band, row, page, report.Margins.Left, y)
                            y += band.HeightF
                            band.OnAfterPrint()
                        End Sub

            ' Only the first band of each kind is placed. Group bands and the top and bottom
            ' margin bands are never printed here, while the library prints margin bands on every
            ' page.
            If Not report.OnBeforePrint() Then Return
            place(report.Controls.OfType(Of ReportHeaderBand)().FirstOrDefault(), rows.FirstOrDefault())
            place(header, rows.FirstOrDefault())
            Dim detail = report.Controls.OfType(Of DetailBand)().FirstOrDefault()
            If rows.Count = 0 Then
                place(detail, Nothing)
            Else
                For Each r In rows
                    place(detail, r)
                Next
            End If
            place(report.Controls.OfType(Of ReportFooterBand)().FirstOrDefault(), rows.LastOrDefault())
            ' The page footer is placed once after the report footer, on the last page only,
            ' unlike the library, which repeats it at the bottom of every page.
            place(report.Controls.OfType(Of PageFooterBand)().FirstOrDefault(), rows.LastOrDefault())
            report.OnAfterPrint()
            ps.OnAfterBuildPages()
        End Sub

        Private Shared Sub Emit(report As XtraReport, container As XRControl, row As Object, page As DocumentPage, x As Single, y As Single)
            For Each c In container.Controls.Where(Function(v) v.Visible)
                If Not c.OnBeforePrint() Then Continue For
                ' A subreport's texts from all its pages are copied onto the current page at the
                ' control's offset. Its height is not added to y here, so no page break is made
                ' for it, unlike the library, which flows a subreport across pages.
                Dim sub1 = TryCast(c, XRSubreport)
                If sub1 IsNot Nothing AndAlso sub1.ReportSource IsNot Nothing Then
                    sub1.ReportSource.CreateDocument()
                    For Each t In sub1.ReportSource.PrintingSystem.Pages.SelectMany(Function(p) p.Texts)
                        page.Texts.Add(New DocumentText With {.Text = t.Text, .Font = t.Font, .ForeColor = t.ForeColor,
                            .Bounds = New RectangleF(x + c.LocationF.X + t.Bounds.X - sub1.ReportSource.Margins.Left, y + c.LocationF.Y + t.Bounds.Y - sub1.ReportSource.Margins.Top, t.Bounds.Width, t.Bounds.Height)})
                    Next
                    Continue For
                End If
                page.Texts.Add(New DocumentText With {.Text = Expand(report, c, row), .Font = c.Font, .ForeColor = c.ForeColor,
                                                      .Bounds = New RectangleF(x + c.LocationF.X, y + c.LocationF.Y, c.SizeF.Width, c.SizeF.Height)})
                Emit(report, c, row, page, x + c.LocationF.X, y + c.LocationF.Y)
                c.OnAfterPrint()
            Next
        End Sub

        ''' <summary>The label's text with [Field.Path] taken from the row and [?Name] or [Parameters.Name] from the parameters.</summary>
        Friend Shared Function Expand(report As XtraReport, c As XRControl, row As Object) As String
            Dim text = If(c.Text, "")
            Dim result = System.Text.RegularExpressions.Regex.Replace(text, "\[([^\[\]]+)\]",
                Function(m)
                    Dim key = m.Groups(1).Value.Trim()
                    Dim value As Object
                    If key.StartsWith("?") Then
                        value = report.Parameters(key.Substring(1))?.Value
                    ElseIf key.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) Then
                        value = report.Parameters(key.Substring(11))?.Value
                    Else
                        value = Member(row, key)
                    End If
                    Return FormatValue(value, TryCast(c, XRLabel)?.TextFormatString)
                End Function)
            Return result
        End Function

        Private Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(format) Then Return String.Format(format, value)
            Return Convert.ToString(value)
        End Function

        Friend Shared Function Member(row As Object, path As String) As Object
            Dim current = row
            For Each part In path.Split("."c)
                If current Is Nothing Then Return Nothing
                Dim prop = TypeDescriptor.GetProperties(current).Find(part, True)
                If prop Is Nothing Then Return Nothing
                current = prop.GetValue(current)
            Next
            Return current
        End Function

        Friend Shared Function DataRows(source As Object, member As String) As List(Of Object)
            If source Is Nothing Then Return New List(Of Object)
            Dim sql = TryCast(source, DevExpress.DataAccess.Sql.SqlDataSource)
            If sql IsNot Nothing Then
                If sql.Result.Count = 0 Then sql.Fill()
                Dim table = If(String.IsNullOrEmpty(member), sql.Result.FirstOrDefault(), sql.Result(member))
                Return If(table Is Nothing, New List(Of Object), table.Cast(Of Object)().ToList())
            End If
            If TypeOf source Is DataSet AndAlso Not String.IsNullOrEmpty(member) Then source = CType(source, DataSet).Tables(member)
            If TypeOf source Is IListSource Then source = CType(source, IListSource).GetList()
            If TypeOf source Is String Then Return New List(Of Object) From {source}
            If TypeOf source Is IEnumerable Then Return CType(source, IEnumerable).Cast(Of Object)().ToList()
            Return New List(Of Object) From {source}
        End Function
    End Class

    ''' <summary>Reads and writes the stand-in's XML layout: parameters, bands with their labels, and SQL data sources.</summary>
    Friend NotInheritable Class ReportLayout
        Private Shared ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

        Friend Shared Sub Write(report As XtraReport, stream As Stream)
            Dim root As New XElement(DevExpress.XtraReports.Serialization.LayoutNames.Root,
                New XAttribute("Name", If(report.Name, "")),
                New XAttribute("DataMember", If(report.DataMember, "")),
                New XAttribute("Landscape", report.Landscape),
                New XElement("Parameters", report.Parameters.Select(Function(p) New XElement("Parameter",
                    New XAttribute("Name", If(p.Name, "")), New XAttribute("Type", If(p.Type, GetType(String)).FullName),
                    New XAttribute("Visible", p.Visible), New XAttribute("Description", If(p.Description, "")),
                    New XAttribute("Value", If(p.Value Is Nothing, "", Convert.ToString(p.Value, Inv)))))),
                New XElement("Bands", report.Bands.Select(Function(b) New XElement("Band",
                    New XAttribute("Kind", b.GetType().Name), New XAttribute("HeightF", b.HeightF.ToString(Inv)),
                    b.Controls.Select(Function(c) WriteControl(c))))),
                New XElement("DataSources", report.ComponentStorage.OfType(Of DevExpress.DataAccess.Sql.SqlDataSource)().Select(Function(d) d.ToXml())))
            Dim sql = TryCast(report.DataSource, DevExpress.DataAccess.Sql.SqlDataSource)
            If sql IsNot Nothing AndAlso Not report.ComponentStorage.Contains(sql) Then root.Element("DataSources").Add(sql.ToXml())
            If sql IsNot Nothing Then root.Add(New XAttribute("DataSource", If(sql.Name, "")))
            Dim doc As New XDocument(root)
            doc.Save(stream)
        End Sub

        Private Shared Function WriteControl(c As XRControl) As XElement
            Dim e As New XElement(If(TypeOf c Is XRSubreport, "Subreport", "Label"),
                New XAttribute("Name", If(c.Name, "")), New XAttribute("Text", If(c.Text, "")),
                New XAttribute("X", c.LocationF.X.ToString(Inv)), New XAttribute("Y", c.LocationF.Y.ToString(Inv)),
                New XAttribute("Width", c.SizeF.Width.ToString(Inv)), New XAttribute("Height", c.SizeF.Height.ToString(Inv)))
            If c.Font IsNot Nothing Then
                e.Add(New XAttribute("Font", c.Font.FontFamily.Name), New XAttribute("FontSize", c.Font.SizeInPoints.ToString(Inv)), New XAttribute("Bold", c.Font.Bold))
            End If
            Dim l = TryCast(c, XRLabel)
            If l IsNot Nothing AndAlso Not String.IsNullOrEmpty(l.TextFormatString) Then e.Add(New XAttribute("Format", l.TextFormatString))
            Dim s = TryCast(c, XRSubreport)
            If s IsNot Nothing AndAlso Not String.IsNullOrEmpty(s.ReportSourceUrl) Then e.Add(New XAttribute("Source", s.ReportSourceUrl))
            Return e
        End Function

        Friend Shared Sub Read(report As XtraReport, stream As Stream)
            Dim doc As XDocument
            Try
                doc = XDocument.Load(stream)
            Catch ex As Xml.XmlException
                Throw New InvalidDataException("The layout is not in the stand-in's XML layout format.", ex)
            End Try
            Dim root = doc.Root
            If root Is Nothing OrElse root.Name.LocalName <> DevExpress.XtraReports.Serialization.LayoutNames.Root Then
                Throw New InvalidDataException("The layout is not in the stand-in's XML layout format.")
            End If
            report.Controls.Clear()
            report.Parameters.Clear()
            report.ComponentStorage.Clear()
            report.Name = CStr(root.Attribute("Name"))
            report.DataMember = CStr(root.Attribute("DataMember"))
            report.Landscape = If(CType(root.Attribute("Landscape"), Boolean?), False)
            For Each p In root.Element("Parameters")?.Elements("Parameter")
                Dim t = If(Type.GetType(CStr(p.Attribute("Type"))), GetType(String))
                Dim raw = CStr(p.Attribute("Value"))
                Dim value As Object = Nothing
                If Not String.IsNullOrEmpty(raw) Then
                    Try
                        value = If(t Is GetType(Guid), CObj(Guid.Parse(raw)), Convert.ChangeType(raw, t, Inv))
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                        value = raw
                    End Try
                End If
                report.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = CStr(p.Attribute("Name")), .Type = t, .Value = value,
                    .Visible = If(CType(p.Attribute("Visible"), Boolean?), True), .Description = CStr(p.Attribute("Description"))})
            Next
            For Each b In root.Element("Bands")?.Elements("Band")
                Dim band As Band
                Select Case CStr(b.Attribute("Kind"))
                    Case NameOf(TopMarginBand) : band = New TopMarginBand()
                    Case NameOf(BottomMarginBand) : band = New BottomMarginBand()
                    Case NameOf(ReportHeaderBand) : band = New ReportHeaderBand()
                    Case NameOf(PageHeaderBand) : band = New PageHeaderBand()
                    Case NameOf(ReportFooterBand) : band = New ReportFooterBand()
                    Case NameOf(PageFooterBand) : band = New PageFooterBand()
                    Case Else : band = New DetailBand()
                End Select
                band.HeightF = Single.Parse(If(CStr(b.Attribute("HeightF")), "50"), Inv)
                For Each c In b.Elements()
                    band.Controls.Add(ReadControl(c))
                Next
                report.Controls.Add(band)
            Next
            Dim main = CStr(root.Attribute("DataSource"))
            For Each d In root.Element("DataSources")?.Elements()
                Dim ds = DevExpress.DataAccess.Sql.SqlDataSource.FromXml(d)
                report.ComponentStorage.Add(ds)
                If main IsNot Nothing AndAlso ds.Name = main Then report.DataSource = ds
            Next
        End Sub

        Private Shared Function ReadControl(e As XElement) As XRControl
            Dim c As XRControl
            If e.Name.LocalName = "Subreport" Then
                Dim s As New XRSubreport With {.ReportSourceUrl = CStr(e.Attribute("Source"))}
                If Not String.IsNullOrEmpty(s.ReportSourceUrl) AndAlso File.Exists(s.ReportSourceUrl) Then s.ReportSource = XtraReport.FromFile(s.ReportSourceUrl, True)
                c = s
            Else
                c = New XRLabel With {.TextFormatString = CStr(e.Attribute("Format"))}
            End If
            c.Name = CStr(e.Attribute("Name"))
            c.Text = CStr(e.Attribute("Text"))
            c.LocationF = New PointF(Single.Parse(If(CStr(e.Attribute("X")), "0"), Inv), Single.Parse(If(CStr(e.Attribute("Y")), "0"), Inv))
            c.SizeF = New SizeF(Single.Parse(If(CStr(e.Attribute("Width")), "100"), Inv), Single.Parse(If(CStr(e.Attribute("Height")), "23"), Inv))
            If e.Attribute("Font") IsNot Nothing Then
                c.Font = New Font(CStr(e.Attribute("Font")), Single.Parse(CStr(e.Attribute("FontSize")), Inv), If(If(CType(e.Attribute("Bold"), Boolean?), False), FontStyle.Bold, FontStyle.Regular))
            End If
            Return c
        End Function
    End Class

    ''' <summary>Shows or prints a report through a plain preview window.</summary>
    Public Class ReportPrintTool
        Implements IDisposable

        Public Sub New(report As IReport)
            Me.Report = report
        End Sub

        Public Sub New(report As IReport, createDocument As Boolean)
            Me.Report = report
            If createDocument Then report.CreateDocument()
        End Sub

        Public ReadOnly Property Report As IReport
        ''' <summary>
        ''' The value is stored but no parameters panel is ever shown by this stub's preview, unlike
        ''' the library's preview, which can show one.
        ''' </summary>
        Public Property AutoShowParametersPanel As Boolean = True

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                Return Report.PrintingSystem
            End Get
        End Property

        Private Function PreviewForm() As Form
            Report.CreateDocument()
            Dim f As New Form With {.Text = If(DevExpress.XtraReports.Localization.ReportLocalizer.Active.GetLocalizedString(DevExpress.XtraReports.Localization.ReportStringId.PreviewFormCaption), "Print Preview"), .Width = 900, .Height = 800, .StartPosition = FormStartPosition.CenterScreen}
            Dim viewer As New DevExpress.XtraPrinting.Preview.DocumentViewer With {.Dock = DockStyle.Fill, .DocumentSource = Report}
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            Dim printButton As New Button With {.Text = "Print", .AutoSize = True}
            AddHandler printButton.Click, Sub() Print()
            Dim pdfButton As New Button With {.Text = "PDF…", .AutoSize = True}
            AddHandler pdfButton.Click, Sub()
                                            Using d As New SaveFileDialog With {.Filter = "PDF|*.pdf"}
                                                If d.ShowDialog(f) = DialogResult.OK Then
                                                    Using s = File.Create(d.FileName)
                                                        Report.PrintingSystem.ExportToPdf(s, Report.PrintingSystem.ExportOptions.Pdf)
                                                    End Using
                                                End If
                                            End Using
                                        End Sub
            bar.Controls.AddRange({printButton, pdfButton})
            f.Controls.Add(viewer)
            f.Controls.Add(bar)
            Return f
        End Function

        Public Sub ShowPreview()
            PreviewForm().Show()
        End Sub

        Public Sub ShowPreviewDialog()
            Using f = PreviewForm()
                f.ShowDialog()
            End Using
        End Sub

        ''' <summary>
        ''' The ribbon variants open the same plain window as ShowPreview and ShowPreviewDialog
        ''' here, with no ribbon toolbar as in the library.
        ''' </summary>
        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            ShowPreviewDialog()
        End Sub

        Public Sub Print(Optional printerName As String = "")
            Dim r = TryCast(Report, XtraReport)
            If r IsNot Nothing Then
                r.Print(printerName)
            Else
                Report.CreateDocument()
                Report.PrintingSystem.Print(printerName)
            End If
        End Sub

        Public Function PrintDialog() As Boolean?
            Using d As New PrintDialog()
                If d.ShowDialog() <> DialogResult.OK Then Return False
                Print(d.PrinterSettings.PrinterName)
                Return True
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ReportDesignTool
        Implements IDisposable

        Public Sub New(report As XtraReport)
            Me.Report = report
        End Sub

        Public ReadOnly Property Report As XtraReport

        Public Sub ShowDesignerDialog()
            Using f As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx()
                f.OpenReport(Report)
                f.ShowDialog()
            End Using
        End Sub

        ''' <summary>
        ''' This opens the same designer form as ShowDesignerDialog, with no ribbon designer as in
        ''' the library.
        ''' </summary>
        Public Sub ShowRibbonDesignerDialog()
            ShowDesignerDialog()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.Serialization

    Public NotInheritable Class FileFormatDetector
        ''' <summary>Xml when the stream starts (after white space and a byte-order mark) with '&lt;', else Code; the stream's position is kept.</summary>
        Public Shared Function GetSerializationFormat(stream As Stream) As DevExpress.XtraReports.UI.SerializationFormat
            Dim start = stream.Position
            Try
                Do
                    Dim b = stream.ReadByte()
                    If b < 0 Then Return DevExpress.XtraReports.UI.SerializationFormat.Code
                    If b = AscW("<"c) Then Return DevExpress.XtraReports.UI.SerializationFormat.Xml
                    If Not (b = &HEF OrElse b = &HBB OrElse b = &HBF OrElse b = &HFE OrElse b = &HFF OrElse b = 0 OrElse Char.IsWhiteSpace(ChrW(b))) Then Return DevExpress.XtraReports.UI.SerializationFormat.Code
                Loop
            Finally
                If stream.CanSeek Then stream.Position = start
            End Try
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraReports.Configuration

    Public Class StorageOptions
        Public Property SavingFormat As DevExpress.XtraReports.UI.SerializationFormat = DevExpress.XtraReports.UI.SerializationFormat.Xml
        Public Property ShouldKeepLoadingFormat As Boolean = True
    End Class

    Public Class Settings
        Public Shared ReadOnly Property [Default] As New Settings()
        Public ReadOnly Property StorageOptions As New StorageOptions()
        ''' <summary>Kept as a setting; the stand-in reads only its own XML layouts.</summary>
        Public Property AllowCodeDomLayoutDeserialization As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraReports.Security

    Public Enum ExecutionMode
        Unrestricted = 0
        Deny
    End Enum

    ''' <summary>Keeps the script policy; the stand-in runs no report scripts at all.</summary>
    Public Class ScriptPermissionManager
        Public Sub New(mode As ExecutionMode)
            Me.Mode = mode
        End Sub
        Public ReadOnly Property Mode As ExecutionMode
        Public Shared Property GlobalInstance As ScriptPermissionManager = New ScriptPermissionManager(ExecutionMode.Unrestricted)
    End Class

End Namespace

Namespace DevExpress.XtraReports.ReportGeneration

    ''' <summary>Makes a report whose detail band lists the visible columns of a grid view (read by name through late binding).</summary>
    Public Class ReportGenerator
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Shared Function GenerateReport(view As Object) As DevExpress.XtraReports.UI.XtraReport
            Dim report As New DevExpress.XtraReports.UI.XtraReport()
            Dim header = report.GetOrAddBand(Of DevExpress.XtraReports.UI.PageHeaderBand)()
            Dim detail = report.GetOrAddBand(Of DevExpress.XtraReports.UI.DetailBand)()
            header.HeightF = 25 : detail.HeightF = 25
            Dim x As Single = 0
            Dim columns As New List(Of Object)
            Try
                For Each c As Object In CType(view, Object).VisibleColumns
                    columns.Add(c)
                Next
            Catch ex As MissingMemberException
            End Try
            Dim width As Single = If(columns.Count = 0, 100, 727 / columns.Count)
            For Each c As Object In columns
                header.Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = CStr(c.Caption), .LocationF = New PointF(x, 0), .SizeF = New SizeF(width, 23)})
                detail.Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = "[" & CStr(c.FieldName) & "]", .LocationF = New PointF(x, 0), .SizeF = New SizeF(width, 23)})
                x += width
            Next
            Try
                report.DataSource = CType(view, Object).DataSource
            Catch ex As MissingMemberException
            End Try
            Return report
        End Function
    End Class

End Namespace

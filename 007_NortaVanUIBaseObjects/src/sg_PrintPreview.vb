' Shows report layouts (.repx) in a split view, with a vertical tile list of layout files on the
' left and a DevExpress document viewer on the right. The Initialize overloads fill the tile list
' from a file, a file array or a directory, and tag each tile with either a path string or one of
' several tag types that say how the report gets its data. Selecting a tile builds a new
' XtraReport from that file, binds data according to the tag type, merges the shared Parameters,
' and renders the report into the viewer. The Create, Design and Print buttons work on the same
' shared state: Datasource, Path, File, Parameters, OID and the lazily created _Report.
Imports DevExpress.Data.Filtering
Imports DevExpress.DataAccess.Sql
Imports DevExpress.DataProcessing
Imports DevExpress.Utils.Serializing.Helpers
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.Serialization
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraVerticalGrid.Rows
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler

Public Class sg_PrintPreview : Inherits SplitGroup

    Private Const NewReport As String = "New"
    Private _wuib_Create As WindowsUIButton
    Private _wuib_design As WindowsUIButton
    Private _wuib_Print As WindowsUIButton
    Protected _TileBar As TileBar
    Protected _DocumentViewer As DevExpress.XtraPrinting.Preview.DocumentViewer
    ''' <summary>
    ''' Data bound to the report when a tile is tagged with a plain path string, and handed to newly
    ''' created layouts by the Create button.
    ''' </summary>
    Protected Friend Datasource As Object
    ''' <summary>
    ''' Directory that InitializeTiles scans and that the Create button writes new layouts into.
    ''' </summary>
    Protected Friend Path As String
    ''' <summary>
    ''' Full path of the last directly loaded layout; the Design button falls back to it when no
    ''' tile is selected.
    ''' </summary>
    Protected Friend File As String
    ''' <summary>
    ''' Extra report parameters, merged by name into every report loaded on tile selection and
    ''' before printing; a same-named value here overrides the value the layout carries.
    ''' </summary>
    Protected Friend Parameters() As Parameter
    ''' <summary>
    ''' Filled from an InvoiceTag whenever GetFileFromTag resolves one.
    ''' </summary>
    Protected Friend OID As Guid = Guid.Empty
    Private _Report As XtraReport

#Region "Methods"

    Public Sub New()
        MyBase.New(UIHelper.Manager.Container)
        ' Layouts are saved as XML and not kept in their loading format, so any code-format layout
        ' that gets re-saved is written as XML.
        DevExpress.Utils.DeserializationSettings.EnableSafeDeserialization()
        DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.SavingFormat = SerializationFormat.Xml
        DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.ShouldKeepLoadingFormat = False



        ' Only assemblies already loaded into the AppDomain when this constructor runs are
        ' registered as trusted for layout deserialization; assemblies loaded later are not
        ' covered.
        Dim pAssemblies = AppDomain.CurrentDomain.GetAssemblies().Where(Function(x) x.FullName.StartsWith("NortaVan")).ToList()
        For Each pAssembly As Reflection.Assembly In pAssemblies
            DevExpress.Utils.DeserializationSettings.RegisterTrustedAssembly(pAssembly)
        Next pAssembly

        Dim pDXAssemblies = AppDomain.CurrentDomain.GetAssemblies().Where(Function(x) x.FullName.StartsWith("DevExpress")).ToList()
        For Each pAssembly As Reflection.Assembly In pDXAssemblies
            DevExpress.Utils.DeserializationSettings.RegisterTrustedAssembly(pAssembly)
        Next pAssembly

        Name = "PrintPreview"
        BeginUpdate()


        ' Item order matters: index 0 is the tile list and index 1 is the viewer, and every
        ' GetDocument(0) and GetDocument(1) call below relies on it.
        Items.Add(
            UIHelper.Manager.View.AddDocument(
            TileBar(),
            Nothing))


        Items.Add(
           UIHelper.Manager.View.AddDocument(
            DocumentViewer(),
            Nothing))

        Items(0).Caption = "Αναφορές"
        Items(1).Caption = "Προεπισκόπηση"


        Subtitle = "Προεπισκόπηση αναφορών"

        Properties.Margin = New Padding(10)

        SetLength(GetDocument(0), 220)
        ' The viewer takes the rest of the screen width, e.g. a 1920-pixel screen with the 220
        ' tile pane and a margin of 10 gives 1920 - 220 - 20 - 100 = 1580.
        SetLength(GetDocument(1), My.Computer.Screen.Bounds.Width - GetLength(GetDocument(0)) - (Properties.Margin.Value.All * 2) - 100)

        EndUpdate()
        DirectCast(UIHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)


        ' The button properties create their instances lazily, so these are the same objects that
        ' ButtonClick later compares with Is.
        Buttons.AddRange(New IBaseButton() {wuib_Create, wuib_design, wuib_Print})

        ' The handler is attached to the report that exists now; tile selection later replaces
        ' _Report, and that handler merges Parameters into the new instance itself.
        AddHandler Report.BeforePrint, AddressOf Report_BeforePrint
    End Sub

    ''' <summary>
    ''' Creates the tile list once, with a single group; all other code addresses that group as
    ''' Groups(0). The 220 maximum width matches the pane length set by the constructor and the
    ''' Initialize overloads.
    ''' </summary>
    Protected Friend Function TileBar() As TileBar
        If _TileBar Is Nothing Then
            _TileBar = New TileBar
            With _TileBar
                .Orientation = System.Windows.Forms.Orientation.Vertical
                .AllowSelectedItem = True
                .Groups.Add(New TileBarGroup)
                With .AppearanceItem.Selected
                    .BackColor = Color.Orange
                End With
                .MaximumSize = New Size(220, 0)
                .Dock = DockStyle.Fill
            End With
            AddHandler _TileBar.SelectedItemChanged, AddressOf TileBar_SelectedItemChanged
        End If
        Return _TileBar
    End Function

    ''' <summary>
    ''' Creates the viewer once and returns that same instance on every later call.
    ''' </summary>
    Protected Friend Function DocumentViewer() As DevExpress.XtraPrinting.Preview.DocumentViewer
        If _DocumentViewer Is Nothing Then
            _DocumentViewer = New DevExpress.XtraPrinting.Preview.DocumentViewer
            With _DocumentViewer
                .BorderStyle = BorderStyle.None
            End With
        End If
        Return _DocumentViewer
    End Function

    ''' <summary>
    ''' Each file becomes an InvoiceTag tile carrying the record OID and business type. A tile is
    ''' pre-selected only when exactly one file is passed, so with two or more files the user must
    ''' pick one.
    ''' </summary>
    Public Sub Initialize(Type As Type, OID As Guid, files As IO.FileInfo(), Optional Parameters As Parameter() = Nothing, Optional HideFiles As Boolean = False)
        ' HideFiles shrinks the tile pane to length 1 rather than removing it; every overload
        ' repeats this check.
        If HideFiles Then
            SetLength(GetDocument(0), 1)
        Else
            SetLength(GetDocument(0), 220)
        End If
        ' Clearing DocumentSource removes any previous report from the viewer before the tiles are
        ' rebuilt.
        DocumentViewer.SuspendLayout()
        DocumentViewer.DocumentSource = Nothing
        DocumentViewer.ResumeLayout()
        Path = Path
        Me.Parameters = Parameters
        TileBar.Groups(0).Items.Clear()
        For Each pFile In files
            InitializeTile(New InvoiceTag With {.OID = OID, .File = pFile, .Type = Type}, files.Count = 1)
        Next pFile
    End Sub

    ''' <summary>
    ''' Binds Datasource to the current report and lists every .repx file in Path as a tile tagged
    ''' with its path string; these tiles fall through to Case Else on selection and are bound to
    ''' the Datasource field.
    ''' </summary>
    Public Sub Initialize(Datasource As Object, Path As String, Optional Parameters As Parameter() = Nothing, Optional HideFiles As Boolean = False)
        If HideFiles Then
            SetLength(GetDocument(0), 1)
        Else
            SetLength(GetDocument(0), 220)
        End If
        DocumentViewer.SuspendLayout()
        DocumentViewer.DocumentSource = Nothing
        DocumentViewer.ResumeLayout()
        Me.Datasource = Datasource
        Me.Path = Path
        Me.Parameters = Parameters
        Report.DataSource = Datasource
        InitializeTiles()
    End Sub

    ''' <summary>
    ''' Loads and renders one layout at once instead of waiting for a tile selection, then shows it
    ''' as the only, selected tile. Any failure is reported in a message box and the cursor is
    ''' restored in Finally.
    ''' </summary>
    Public Sub Initialize(Datasource As Object, File As IO.FileInfo, Optional Parameters As Parameter() = Nothing, Optional HideFiles As Boolean = False)
        Me.Parameters = Parameters
        If HideFiles Then
            SetLength(GetDocument(0), 1)
        Else
            SetLength(GetDocument(0), 220)
        End If
        Try
            DocumentViewer.SuspendLayout()
            DocumentViewer.DocumentSource = Nothing
            DocumentViewer.ResumeLayout()
            Me.Datasource = Datasource
            Report.DataSource = Datasource
            DocumentViewer.FindForm.Cursor = Cursors.WaitCursor
            Report.SuspendLayout()
            Path = File.DirectoryName
            Me.File = File.FullName
            ' The stream is opened only to detect the layout format and is closed before the file
            ' is loaded again by path.
            Dim pStream As IO.FileStream = IO.File.Open(File.FullName, IO.FileMode.Open)
            ' A code-format layout is loaded and then written back over the same file as XML, so
            ' the file on disk changes format after the first load.
            If FileFormatDetector.GetSerializationFormat(pStream) = SerializationFormat.Code Then
                pStream.Close()
                Report.LoadLayout(File.FullName)
                Report.SaveLayoutToXml(File.FullName)
            Else
                pStream.Close()
                Report.LoadLayoutFromXml(File.FullName)
            End If
            DocumentViewer.DocumentSource = Report
            ' Parameters are appended to whatever parameters the loaded layout already defines.
            If Not (Parameters Is Nothing) Then
                Report.Parameters.AddRange(Parameters)
            End If
            Report.CreateDocument()
            Report.ResumeLayout()
            TileBar.Groups(0).Items.Clear()
            InitializeTile(File, True)
        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DocumentViewer.FindForm.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Lists every file in Tag.Dir as a ReportTag tile that copies Type and Criteria. Only the file
    ''' at index 0 is pre-selected, and InitializeTile skips files that are not .repx, so when the
    ''' first file is not a layout no tile is selected.
    ''' </summary>
    Public Sub Initialize(Tag As ReportTag, Optional HideFiles As Boolean = False)
        If HideFiles Then
            SetLength(GetDocument(0), 1)
        Else
            SetLength(GetDocument(0), 220)
        End If
        DocumentViewer.SuspendLayout()
        DocumentViewer.DocumentSource = Nothing
        DocumentViewer.ResumeLayout()
        Parameters = Parameters
        Report.Parameters.Clear()
        If Not (Parameters Is Nothing) Then
            Report.Parameters.AddRange(Parameters)
        End If
        TileBar.Groups(0).Items.Clear()
        Dim pFiles As IO.FileInfo() = Tag.Dir.GetFiles()
        For Each pFile In pFiles
            InitializeTile(New ReportTag With {.Type = Tag.Type, .Criteria = Tag.Criteria, .File = pFile}, pFiles.ToList.IndexOf(pFile) = 0)
        Next pFile
    End Sub

    ''' <summary>
    ''' Same as the ReportTag overload, but each CustomerReportTag tile also carries the data
    ''' source, OID and parameters. Path is set to the tag directory so the Create button writes
    ''' there.
    ''' </summary>
    Public Sub Initialize(Tag As CustomerReportTag, Optional HideFiles As Boolean = False)
        If HideFiles Then
            SetLength(GetDocument(0), 1)
        Else
            SetLength(GetDocument(0), 220)
        End If
        Path = Tag.Dir.FullName
        DocumentViewer.SuspendLayout()
        DocumentViewer.DocumentSource = Nothing
        DocumentViewer.ResumeLayout()
        TileBar.Groups(0).Items.Clear()
        Dim pFiles As IO.FileInfo() = Tag.Dir.GetFiles()
        For Each pFile In pFiles
            InitializeTile(New CustomerReportTag With {.Type = Tag.Type, .Criteria = Tag.Criteria, .File = pFile, .DataSource = Tag.DataSource, .OID = Tag.OID, .Parameters = Tag.Parameters}, pFiles.ToList.IndexOf(pFile) = 0)
        Next pFile
    End Sub

    ''' <summary>
    ''' Each ObjectReportTag tile carries only the file, the data source and the parameters, which
    ''' on selection replace the report's own data source and parameter list.
    ''' </summary>
    Public Sub Initialize(Tag As ObjectReportTag, Optional HideFiles As Boolean = False)
        If HideFiles Then
            SetLength(GetDocument(0), 1)
        Else
            SetLength(GetDocument(0), 220)
        End If
        DocumentViewer.SuspendLayout()
        DocumentViewer.DocumentSource = Nothing
        DocumentViewer.ResumeLayout()
        TileBar.Groups(0).Items.Clear()
        Dim pFiles As IO.FileInfo() = Tag.Dir.GetFiles()
        For Each pFile In pFiles
            InitializeTile(New ObjectReportTag With {.File = pFile, .DataSource = Tag.DataSource, .Parameters = Tag.Parameters}, pFiles.ToList.IndexOf(pFile) = 0)
        Next pFile
    End Sub

    ''' <summary>
    ''' Loads Files(0) at once and then lists every .repx file from the array, pre-selecting the
    ''' first. Files(0) is read before the Try, so an empty array throws out of this method rather
    ''' than showing the message box.
    ''' </summary>
    Public Sub Initialize(Datasource As Object, Files As IO.FileInfo(), Optional Parameters As Parameter() = Nothing, Optional HideFiles As Boolean = False)
        Me.Parameters = Parameters
        If HideFiles Then
            SetLength(GetDocument(0), 1)
        Else
            SetLength(GetDocument(0), 220)
        End If
        Dim pFile As IO.FileInfo = Files(0)
        Try
            DocumentViewer.SuspendLayout()
            DocumentViewer.DocumentSource = Nothing
            DocumentViewer.ResumeLayout()
            Me.Datasource = Datasource
            Report.DataSource = Datasource
            DocumentViewer.FindForm.Cursor = Cursors.WaitCursor
            Report.SuspendLayout()
            Path = pFile.DirectoryName
            File = pFile.FullName
            ' Format detection and conversion work the same way as in the single-file overload.
            Dim pStream As IO.FileStream = IO.File.Open(pFile.FullName, IO.FileMode.Open)
            If FileFormatDetector.GetSerializationFormat(pStream) = SerializationFormat.Code Then
                pStream.Close()
                Report.LoadLayout(pFile.FullName)
                Report.SaveLayoutToXml(pFile.FullName)
            Else
                pStream.Close()
                Report.LoadLayoutFromXml(pFile.FullName)
            End If
            DocumentViewer.DocumentSource = Report
            If Not (Parameters Is Nothing) Then
                Report.Parameters.AddRange(Parameters)
            End If
            Report.CreateDocument()
            Report.ResumeLayout()
            TileBar.Groups(0).Items.Clear()
            InitializeTile(Files, True)
        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DocumentViewer.FindForm.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Merges the Parameters field into the report by name before printing. For example, a field
    ''' entry "OID" updates the report's existing "OID" parameter, while an entry whose name the
    ''' report lacks is added as a new parameter.
    ''' </summary>
    Private Sub Report_BeforePrint(sender As Object, e As ComponentModel.CancelEventArgs)

        If Not (Parameters Is Nothing) Then
            For Each pParameter In Parameters
                ' Items are cast to Object, so Name and Value are resolved at run time through
                ' late binding.
                Dim prm = Report.Parameters.Cast(Of Object).Where(Function(pr) pr.Name = pParameter.Name).Select(Function(pr) pr).FirstOrDefault
                If Not (prm Is Nothing) Then
                    prm.Value = pParameter.Value
                Else
                    Report.Parameters.Add(pParameter)
                End If
            Next pParameter
        End If
    End Sub


    ''' <summary>
    ''' Creates Path if it is missing, then adds one tile per top-level *.repx file, tagged with its
    ''' full path string. No tile is pre-selected, and any exception is swallowed, which can leave
    ''' the list partly filled.
    ''' </summary>
    Private Sub InitializeTiles()
        Try
            TileBar.Groups(0).Items.Clear()

            If Not System.IO.Directory.Exists(Path) Then
                System.IO.Directory.CreateDirectory(Path)
            End If

            Dim pFiles As String() = System.IO.Directory.GetFiles(Path, "*.repx", System.IO.SearchOption.TopDirectoryOnly)
            TileBar.Groups(0).Items.Clear()
            For Each pFile In pFiles
                Dim pFileInfo As IO.FileInfo = New IO.FileInfo(pFile)
                InitializeTile(pFileInfo)
            Next pFile
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The InitializeTile overloads differ only in what they store in Tag. Each one skips files
    ''' whose extension is not .repx and uses the file name without its extension as the tile text.
    ''' </summary>
    Private Sub InitializeTile(Tag As InvoiceTag, Optional Selected As Boolean = False)
        Try
            If Tag.File.Extension = ".repx" Then
                Dim item As New TileBarItem
                With item
                    ' Replace removes every occurrence of the extension, e.g. "Old.repx.repx"
                    ' becomes "Old", not "Old.repx".
                    .Text = Tag.File.Name.Replace(Tag.File.Extension, "")
                    .Tag = Tag
                End With
                TileBar.Groups(0).Items.Add(item)
                If Selected Then
                    TileBar.SelectedItem = item
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub InitializeTile(Tag As ObjectReportTag, Optional Selected As Boolean = False)
        Try
            If Tag.File.Extension = ".repx" Then
                Dim item As New TileBarItem
                With item
                    .Text = Tag.File.Name.Replace(Tag.File.Extension, "")
                    .Tag = Tag
                End With
                TileBar.Groups(0).Items.Add(item)
                If Selected Then
                    TileBar.SelectedItem = item
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub InitializeTile(Tag As ReportTag, Optional Selected As Boolean = False)
        Try
            If Tag.File.Extension = ".repx" Then
                Dim item As New TileBarItem
                With item
                    .Text = Tag.File.Name.Replace(Tag.File.Extension, "")
                    .Tag = Tag
                End With
                TileBar.Groups(0).Items.Add(item)
                If Selected Then
                    TileBar.SelectedItem = item
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub InitializeTile(Tag As CustomerReportTag, Optional Selected As Boolean = False)
        Try
            If Tag.File.Extension = ".repx" Then
                Dim item As New TileBarItem
                With item
                    .Text = Tag.File.Name.Replace(Tag.File.Extension, "")
                    .Tag = Tag
                End With
                TileBar.Groups(0).Items.Add(item)
                If Selected Then
                    TileBar.SelectedItem = item
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Tags the tile with the path string, which GetFileFromTag turns back into a FileInfo.
    ''' </summary>
    Private Sub InitializeTile(info As IO.FileInfo, Optional Selected As Boolean = False)
        Try
            If info.Extension = ".repx" Then
                Dim item As New TileBarItem
                With item
                    .Text = info.Name.Replace(info.Extension, "")
                    .Tag = info.FullName
                End With
                TileBar.Groups(0).Items.Add(item)
                If Selected Then
                    TileBar.SelectedItem = item
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds a tile for each .repx entry, but only the array's index-0 element can be pre-selected;
    ''' if that element is not .repx, no tile is selected.
    ''' </summary>
    Private Sub InitializeTile(infos As IO.FileInfo(), Optional Selected As Boolean = False)
        Try
            For Each info In infos
                If info.Extension = ".repx" Then
                    Dim item As New TileBarItem
                    With item
                        .Text = info.Name.Replace(info.Extension, "")
                        .Tag = info.FullName
                    End With
                    TileBar.Groups(0).Items.Add(item)

                    If infos.ToList.IndexOf(info) = 0 AndAlso Selected Then
                        TileBar.SelectedItem = item
                    End If

                End If
            Next info

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lazily creates the report. TileBar_SelectedItemChanged replaces _Report with a new instance
    ''' on every selection, so callers should fetch Report() again rather than keep a reference.
    ''' </summary>
    Protected Friend Function Report() As XtraReport
        If _Report Is Nothing Then
            _Report = New XtraReport
        End If
        Return _Report
    End Function
    Private Sub Report_DataSourceDemanded(sender As Object, e As EventArgs)
        Dim pReport As XtraReport = sender

        If TypeOf pReport.DataSource Is SqlDataSource Then
            Dim pdatasource As SqlDataSource = pReport.DataSource
            pdatasource.Queries(0).Parameters(0).Value = Guid.Empty
        End If
    End Sub
    ''' <summary>
    ''' Resolves the layout file behind a tile tag. For an InvoiceTag it also copies the tag's OID
    ''' into the OID field, and it returns Nothing for any tag type it does not handle.
    ''' </summary>
    Private Function GetFileFromTag(e As TileItemEventArgs) As System.IO.FileInfo
        Dim pFileInfo As System.IO.FileInfo = Nothing
        If TypeOf e.Item.Tag Is String Then
            pFileInfo = New System.IO.FileInfo(e.Item.Tag)
        ElseIf TypeOf e.Item.Tag Is IO.FileInfo Then
            File = e.Item.Tag
        ElseIf TypeOf e.Item.Tag Is InvoiceTag Then
            Dim pInvoiceTag As InvoiceTag = e.Item.Tag
            pFileInfo = pInvoiceTag.File
            OID = pInvoiceTag.OID
        ElseIf TypeOf e.Item.Tag Is ReportTag Then
            Dim pReportTag As ReportTag = e.Item.Tag
            pFileInfo = pReportTag.File
        ElseIf TypeOf e.Item.Tag Is CustomerReportTag Then
            Dim pReportTag As CustomerReportTag = e.Item.Tag
            pFileInfo = pReportTag.File

        ElseIf TypeOf e.Item.Tag Is ObjectReportTag Then
            Dim pObjectReportTag As ObjectReportTag = e.Item.Tag
            pFileInfo = pObjectReportTag.File
        End If
        Return pFileInfo
    End Function
    ''' <summary>
    ''' Same mapping as the event-args overload, but takes the tag directly; the Design button uses
    ''' it with the selected tile's tag.
    ''' </summary>
    Private Function GetFileFromTag(tag As Object) As System.IO.FileInfo
        Dim pFileInfo As System.IO.FileInfo = Nothing
        If TypeOf tag Is String Then
            pFileInfo = New System.IO.FileInfo(tag)
        ElseIf TypeOf tag Is IO.FileInfo Then
            File = tag
        ElseIf TypeOf tag Is InvoiceTag Then
            Dim pInvoiceTag As InvoiceTag = tag
            pFileInfo = pInvoiceTag.File
            OID = pInvoiceTag.OID
        ElseIf TypeOf tag Is ReportTag Then
            Dim pReportTag As ReportTag = tag
            pFileInfo = pReportTag.File
        ElseIf TypeOf tag Is CustomerReportTag Then
            Dim pReportTag As CustomerReportTag = tag
            pFileInfo = pReportTag.File
        ElseIf TypeOf tag Is ObjectReportTag Then
            Dim pObjectReportTag As ObjectReportTag = tag
            pFileInfo = pObjectReportTag.File
        End If
        Return pFileInfo
    End Function

    Private WithEvents sr As DevExpress.XtraReports.UI.XRSubreport

    ''' <summary>
    ''' Builds a new report for the selected tile. It loads the layout, binds data by tag type, runs
    ''' subreport setup, merges Parameters, adds FileParam and renders into the viewer. Any
    ''' exception stops the load and is shown in a message box.
    ''' </summary>
    Private Sub TileBar_SelectedItemChanged(sender As Object, e As TileItemEventArgs)




        Try
            DocumentViewer.DocumentSource = Nothing
            DocumentViewer.FindForm.Cursor = Cursors.WaitCursor
            ' A new report for each selection keeps the layout, data source and parameters of the
            ' previous file from carrying over.
            _Report = New XtraReport
            Report.SuspendLayout()

            Dim FileInfo As IO.FileInfo = GetFileFromTag(e)
            Dim pStream As IO.FileStream = IO.File.Open(FileInfo.FullName, IO.FileMode.Open)
            If FileFormatDetector.GetSerializationFormat(pStream) = SerializationFormat.Code Then
                pStream.Close()
                Report.LoadLayout(FileInfo.FullName)
                Report.SaveLayoutToXml(FileInfo.FullName)
            Else
                pStream.Close()
                Report.LoadLayoutFromXml(FileInfo.FullName)
            End If


            ' Select Case True runs the first branch whose TypeOf test matches the tile's tag.
            Select Case True
                Case TypeOf e.Item.Tag Is ReportTag
                    Dim pReportTag As ReportTag = DirectCast(e.Item.Tag, ReportTag)
                    ' The type is matched exactly with Is, so only components whose type is
                    ' SqlDataSource itself count, not derived types.
                    Dim pDatasource = Report.ComponentStorage.ToList.Where(Function(x) x.GetType Is GetType(SqlDataSource))
                    If pDatasource.Count > 0 Then

                        ReportHelper.ApplyConnectionString(Report)
                        Dim pCriteria As CriteriaOperator = pReportTag.Criteria
                        ' When the tag criteria is a single binary operator, its right-hand value
                        ' goes into the parameter named like its left-hand property. For example,
                        ' [Customer] = 5 sets parameter "Customer" to 5. A left operand that is
                        ' not a property makes the CType throw, which ends in the error message
                        ' box.
                        For Each pParameter In Report.Parameters
                            If TypeOf pReportTag.Criteria Is BinaryOperator Then
                                Dim bin As BinaryOperator = pReportTag.Criteria
                                If CType(bin.LeftOperand, OperandProperty).PropertyName = pParameter.Name Then
                                    pParameter.Value = DirectCast(bin.RightOperand, OperandValue).Value
                                End If
                            End If
                        Next pParameter
                    Else
                        ' A layout without an SQL source is bound to an XPO collection of the
                        ' tag's type, filtered by the tag criteria.
                        Dim pColl As New DevExpress.Xpo.XPCollection(dbHelper.NewUnitOfWork, pReportTag.Type)
                        pColl.Criteria = pReportTag.Criteria
                        Report.DataSource = pColl
                    End If
                Case TypeOf e.Item.Tag Is InvoiceTag
                    Dim pReportTag As InvoiceTag = DirectCast(e.Item.Tag, InvoiceTag)
                    Dim pDatasource = Report.ComponentStorage.ToList.Where(Function(x) x.GetType Is GetType(SqlDataSource))
                    If pDatasource.Count > 0 Then

                        ReportHelper.ApplyConnectionString(Report)
                        Dim pOID = CType(e.Item.Tag, InvoiceTag).OID
                        For Each p In Report.Parameters
                            ' Only the first parameter named "OID" receives the record key.
                            If p.Name = "OID" Then
                                p.Value = pOID
                                Exit For
                            End If
                        Next p
                    Else
                        Dim pColl As New DevExpress.Xpo.XPCollection(dbHelper.NewUnitOfWork, pReportTag.Type)
                        ' Without an SQL source, the collection is limited to the single record
                        ' whose OID matches the tag.
                        pColl.Criteria = New BinaryOperator("OID", pReportTag.OID)
                        Report.DataSource = pColl
                    End If
                Case TypeOf e.Item.Tag Is CustomerReportTag
                    Dim pReportTag As CustomerReportTag = DirectCast(e.Item.Tag, CustomerReportTag)
                    Dim pDatasource = Report.ComponentStorage.ToList.Where(Function(x) x.GetType Is GetType(SqlDataSource))
                    ' This case also takes the SQL path when the report's DataSource itself is an
                    ' SqlDataSource, not only when one sits in component storage.
                    If pDatasource.Count > 0 OrElse TypeOf Report.DataSource Is SqlDataSource Then
                        ReportHelper.ApplyConnectionString(Report)

                        Dim pParameter = Report.Parameters("OID")
                        If Not pParameter Is Nothing Then
                            pParameter.Value = pReportTag.OID
                        End If
                    Else
                        ' Otherwise the tag's own data source is used, and the layout's parameters
                        ' are replaced by the tag's parameters.
                        Report.DataSource = pReportTag.DataSource
                        Report.Parameters.Clear()
                        If Not (pReportTag.Parameters Is Nothing) Then
                            Report.Parameters.AddRange(pReportTag.Parameters)
                        End If
                    End If
                Case TypeOf e.Item.Tag Is ObjectReportTag
                    Dim pReportTag As ObjectReportTag = DirectCast(e.Item.Tag, ObjectReportTag)
                    Report.DataSource = pReportTag.DataSource
                    Report.Parameters.Clear()
                    Report.Parameters.AddRange(pReportTag.Parameters)
                Case Else
                    ' Tiles tagged with a path string end up here and use the shared Datasource
                    ' field.
                    Report.DataSource = Datasource

            End Select
            ReportHelper.InitializeSubReports(Report)
            ' The merge runs after the tag-specific setup, so a same-named entry in Parameters
            ' overrides any value set above.
            If Not (Parameters Is Nothing) Then
                For Each pParameter In Parameters
                    Dim prm = Report.Parameters(pParameter.Name)
                    If prm Is Nothing Then
                        Report.Parameters.Add(pParameter)
                    Else
                        Report.Parameters(pParameter.Name).Value = pParameter.Value
                    End If
                Next pParameter
            End If

            ' A hidden string parameter carries the layout's file name without extension, e.g.
            ' "Invoice.repx" gives "Invoice", so expressions in the layout can read which file is
            ' shown.
            Dim pReportFileParameter = Report.Parameters("FileParam")
            Dim pFileParam As String = FileInfo.Name.Replace(".repx", "")
            If pReportFileParameter Is Nothing Then
                Report.Parameters.Add(New Parameter With {.Name = "FileParam", .Type = GetType(String), .Visible = False, .Value = pFileParam})
            Else
                pReportFileParameter.Value = pFileParam
            End If

            DocumentViewer.DocumentSource = Report
            Report.CreateDocument(True)
            Report.ResumeLayout()

        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DocumentViewer.FindForm.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The three buttons are told apart by object identity against the lazily created instances.
    ''' </summary>
    Private Sub sg_PrintPreview_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        If e.Button Is wuib_Create Then
            Dim directory As New IO.DirectoryInfo(Path)
            Dim sName As String = Nothing
            ' The new name uses the count of files already in Path minus one, e.g. four existing
            ' files give "Νέα αναφορά 3".
            sName = String.Format("Νέα αναφορά {0}", directory.GetFiles.Count - 1)
            Dim sFileName As String = String.Format("{0}\{1}.repx", Path, sName)
            Dim pReport As New XtraReport
            Try
                ' If a file with that name already exists, the click does nothing.
                If Not System.IO.File.Exists(sFileName) Then
                    pReport.CreateDocument()
                    pReport.SaveLayout(sName)
                    pReport.DataSource = Datasource
                    Using designform As New XRDesignFormEx

                        Try
                            Dim x = designform
                            Control.CheckForIllegalCrossThreadCalls = False

                            ' FileName points the designer at the full path inside Path; the
                            ' designer then opens as a modal dialog over the application's first
                            ' open form.
                            x.FileName = sFileName
                            x.AllowTransparency = True
                            x.Opacity = 50
                            x.OpenReport(pReport)
                            x.ShowDialog(Application.OpenForms(0))
                            x = Nothing
                        Catch ex As Exception

                        End Try

                    End Using
                End If

            Catch ex As Exception

            End Try
        ElseIf e.Button Is wuib_design Then
            ' Opens the selected tile's layout, or the File field when no tile is selected, in the
            ' designer. The data binding follows the selection handler so the designer preview
            ' shows comparable data.
            Dim pReport As New XtraReport
            Try
                Dim sFileName As String = Nothing

                If TileBar.SelectedItem Is Nothing Then
                    sFileName = Me.File
                Else
                    sFileName = GetFileFromTag(TileBar.SelectedItem.Tag).FullName
                End If

                If IO.File.Exists(sFileName) Then
                    pReport.LoadLayout(sFileName)
                    Dim pTag = TileBar.SelectedItem.Tag
                    If TypeOf pTag Is String Then
                        pReport.DataSource = Datasource
                    ElseIf TypeOf pTag Is ReportTag Then
                        Dim pColl As New DevExpress.Xpo.XPCollection(dbHelper.NewUnitOfWork, CType(pTag, ReportTag).Type)
                        pColl.Criteria = CType(pTag, ReportTag).Criteria
                        pReport.DataSource = pColl
                    ElseIf TypeOf pTag Is InvoiceTag Then
                        Dim tag As InvoiceTag = pTag

                        ' Same-named values from the Parameters field are copied into the layout's
                        ' parameters before OID is set.
                        For Each p In pReport.Parameters
                            Dim prm = Parameters.Where(Function(x) x.Name = p.Name).FirstOrDefault
                            If Not prm Is Nothing Then
                                p.Value = prm.Value
                            End If
                        Next p

                        Dim pDatasource = pReport.ComponentStorage.ToList.Where(Function(x) x.GetType Is GetType(SqlDataSource))
                        If pDatasource.Count > 0 Then

                            ReportHelper.ApplyConnectionString(pReport)
                            Dim pOID = CType(pTag, InvoiceTag).OID
                            For Each p In pReport.Parameters
                                If p.Name = "OID" Then
                                    p.Value = pOID
                                    Exit For
                                End If
                            Next p
                        Else
                            Dim pColl As New DevExpress.Xpo.XPCollection(dbHelper.NewUnitOfWork, tag.Type)
                            pColl.Criteria = New BinaryOperator("OID", tag.OID)
                            pReport.DataSource = pColl
                        End If
                    ElseIf TypeOf pTag Is CustomerReportTag Then
                        Dim tag As CustomerReportTag = pTag
                        ' For a CustomerReportTag, whether to use the SQL path depends on the
                        ' tag's DataSource, not on the layout's component storage.
                        If TypeOf (DirectCast(pTag, CustomerReportTag).DataSource) Is SqlDataSource Then
                            ReportHelper.ApplyConnectionString(pReport)
                        Else
                            pReport.DataSource = DirectCast(pTag, CustomerReportTag).DataSource
                            If Not (tag.Parameters Is Nothing) AndAlso tag.Parameters.Count > 0 Then
                                pReport.Parameters.Clear()
                                pReport.Parameters.AddRange(tag.Parameters)
                            End If
                        End If

                    ElseIf TypeOf pTag Is ObjectReportTag Then
                        Dim tag As ObjectReportTag = pTag
                        pReport.DataSource = DirectCast(pTag, ObjectReportTag).DataSource
                        pReport.Parameters.Clear()
                        pReport.Parameters.AddRange(tag.Parameters)
                    End If

                    Using designform As New XRDesignFormEx
                        Try
                            Dim x = designform
                            Control.CheckForIllegalCrossThreadCalls = False

                            x.FileName = sFileName
                            x.AllowTransparency = True
                            x.Opacity = 50
                            x.OpenReport(pReport)
                            x.ShowDialog(Application.OpenForms(0))
                            x = Nothing
                        Catch ex As Exception

                        End Try
                    End Using
                End If
            Catch ex As Exception

            End Try
        ElseIf e.Button Is wuib_Print Then
            ' PrintDirect prints the shown document without a print dialog; when no document has
            ' been shown, the user is asked to pick a layout first.
            If Not DocumentViewer.PrintingSystem Is Nothing Then
                DocumentViewer.PrintingSystem.ExecCommand(PrintingSystemCommand.PrintDirect)
            Else
                UIHelper.ShowMessageBox("Εκτύπωση αναφοράς", "Παρακαλώ επιλέξτε κάποια από τις διαθέσιμες φόρμες εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes the built-in actions whose runtime type name is "DetailAction" or "OverviewAction"
    ''' from this container's action bar.
    ''' </summary>
    Private Sub sg_Invoicing_ActionCustomization(sender As Object, e As ContentContainerActionCustomizationEventArgs) Handles Me.ActionCustomization
        Dim pCount = e.Actions.Count
        ' Walking backwards keeps the indexes of entries not yet visited valid after a removal,
        ' e.g. with 5 actions i runs 4, 3, 2, 1, 0.
        For i = pCount - 1 To 0 Step -1
            Dim pAction As Object = e.Actions(i)
            If pAction.GetType.Name = "DetailAction" Or pAction.GetType.Name = "OverviewAction" Then
                e.Remove(pAction)
            End If
        Next i

    End Sub
#End Region


#Region "Buttons"


    ''' <summary>
    ''' Each button property creates its button once and returns that same instance afterwards;
    ''' ButtonClick relies on this because it compares buttons with Is.
    ''' </summary>
    Private ReadOnly Property wuib_Create As WindowsUIButton
        Get
            If _wuib_Create Is Nothing Then
                _wuib_Create = New WindowsUIButton With {.Caption = "Δημιουργία", .Image = Images.ButtonImages.Add}
            End If
            Return _wuib_Create
        End Get

    End Property

    Private ReadOnly Property wuib_design As WindowsUIButton
        Get
            If _wuib_design Is Nothing Then
                _wuib_design = New WindowsUIButton With {.Caption = "Σχεδιασμός", .Image = Images.ButtonImages.tools}
            End If
            Return _wuib_design
        End Get

    End Property

    Private ReadOnly Property wuib_Print As WindowsUIButton
        Get
            If _wuib_Print Is Nothing Then
                _wuib_Print = New WindowsUIButton With {.Caption = "Εκτύπωση", .Image = Images.ButtonImages.Print}
            End If
            Return _wuib_Print
        End Get

    End Property


#End Region

End Class

' Shows a vertical tile list of .repx report layouts beside a document viewer, and loads the
' chosen layout into one shared XtraReport bound to the caller's data source. Callers start it
' with one of the Initialize overloads. The folder overload lists every layout in a folder as a
' tile. The file overload loads a single layout at once and shows it as the only tile, selected.
' Selecting a tile reloads the layout, applies the stored parameters and a hidden FileParam, and
' rebuilds the preview. Header buttons open the designer, print or show a settings flyout, and
' every component is created on first access and then reused.
Imports DevExpress.XtraReports.Parameters

Public Class sg_PrintPreview
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.SplitGroup
    Private Const NewReport As String = "New"

#Region "Shapes"
    Private _wuib_Create As DevExpress.XtraBars.Docking2010.WindowsUIButton
    ''' <summary>
    ''' Built once and cached, so the ButtonClick handler can recognise this exact instance with Is.
    ''' The other button properties follow the same pattern.
    ''' </summary>
    Private ReadOnly Property wuib_Create As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If _wuib_Create Is Nothing Then
                _wuib_Create = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _wuib_Create
                    .Caption = "Δημιουργία"
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Add
                End With
            End If
            Return _wuib_Create
        End Get
    End Property
    Private _wuib_design As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property wuib_design As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If _wuib_design Is Nothing Then
                _wuib_design = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _wuib_design
                    .Caption = "Σχεδιασμός"
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.tools
                End With
            End If
            Return _wuib_design
        End Get
    End Property
    Private _wuib_Print As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property wuib_Print As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If _wuib_Print Is Nothing Then
                _wuib_Print = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _wuib_Print
                    .Caption = "Εκτύπωση"
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Print
                End With
            End If
            Return _wuib_Print
        End Get
    End Property

    Private _wuib_Settings As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property wuib_Settings As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If _wuib_Settings Is Nothing Then
                _wuib_Settings = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _wuib_Settings
                    .Caption = "Ρυθμίσεις"
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.settings
                End With
            End If
            Return _wuib_Settings
        End Get
    End Property
#End Region

#Region "Components"
    Protected _TileBar As DevExpress.XtraBars.Navigation.TileBar
    ''' <summary>
    ''' Lazily builds the report list. Its single group is reached everywhere as Groups(0). The
    ''' 220-pixel maximum width matches the length given to document 0. The selection handler is
    ''' attached only once, because creation happens only once.
    ''' </summary>
    Protected Friend Function TileBar() As DevExpress.XtraBars.Navigation.TileBar
        If _TileBar Is Nothing Then
            _TileBar = New DevExpress.XtraBars.Navigation.TileBar
            With _TileBar
                .Orientation = Orientation.Vertical
                .AllowSelectedItem = True
                .Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup)
                .AppearanceItem.Selected.BackColor = Color.Orange
                .MaximumSize = New Size(220, 0)
                .Dock = DockStyle.Fill
            End With
            AddHandler _TileBar.SelectedItemChanged, AddressOf TileBar_SelectedItemChanged
        End If
        Return _TileBar
    End Function

#End Region


    ''' <summary>
    ''' Bound to the shared report and to every report opened in the designer.
    ''' </summary>
    Protected Friend Datasource As Object
    ''' <summary>
    ''' Path is the folder scanned for layouts and where new ones are created. File is set only by
    ''' the file overload of Initialize and is the Design button's fallback when no tile is
    ''' selected.
    ''' </summary>
    Protected Friend Path, File As String
    ''' <summary>
    ''' Reapplied to the report on every tile selection and again before printing.
    ''' </summary>
    Protected Friend Parameters As DevExpress.XtraReports.Parameters.Parameter()
    ''' <summary>
    ''' Requires UiHelper.Manager to be set up. The tile bar must be added before the viewer,
    ''' because the captions and GetDocument calls address them by index 0 and 1.
    ''' </summary>
    Sub New()
        MyBase.New(UiHelper.Manager.Container)
        Name = "PrintPreview"
        BeginUpdate()
        Items.Add(UiHelper.Manager.View.AddDocument(TileBar))

        Items.Add(UiHelper.Manager.View.AddDocument(DocumentViewer))

        Items.Item(0).Caption = "Αναφορές"
        Items.Item(1).Caption = "Προεπισκόπηση"
        Me.Subtitle = "Προεπισκόπηση αναφορών"
        CType(Me.Properties, DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainerDefaultProperties).Margin = New Padding(10)
        SetLength(Me.GetDocument(0), 220)
        ' The viewer takes the rest of the screen width. For example, on a 1920-pixel screen: 1920
        ' - 220 - 10*2 - 100 = 1580.
        SetLength(Me.GetDocument(1), My.Computer.Screen.Bounds.Width - Me.GetLength(Me.GetDocument(0)) - Me.Properties.Margin.Value.All * 2 - 100)
        EndUpdate()

        DirectCast(UiHelper.Manager.View, DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView).ContentContainers.Add(Me)
        Me.Buttons.AddRange({wuib_Create, wuib_design, wuib_Print, wuib_Settings})
        ' Calling Report() here creates the shared report while Datasource is still Nothing.
        ' Initialize assigns the real source later.
        AddHandler CType(Report(), DevExpress.XtraReports.UI.XRControl).BeforePrint, AddressOf Report_BeforePrint
    End Sub

    Protected Friend Function DocumentViewer() As DevExpress.XtraPrinting.Preview.DocumentViewer
        If _DocumentViewer Is Nothing Then
            _DocumentViewer = New DevExpress.XtraPrinting.Preview.DocumentViewer
            With _DocumentViewer
                .BorderStyle = BorderStyle.None
            End With
        End If
        Return _DocumentViewer
    End Function
    Protected _DocumentViewer As DevExpress.XtraPrinting.Preview.DocumentViewer

    ''' <summary>
    ''' Sets up the folder mode. HideFiles shrinks the list column to 1 pixel instead of removing
    ''' it. The viewer is emptied so the previous report does not remain while no tile is chosen. No
    ''' layout is loaded until the user picks a tile.
    ''' </summary>
    Sub Initialize(ByVal Datasource As Object, ByVal Path As String, Optional Parameters As Parameter() = Nothing, Optional HideFiles As Boolean = False)
        If HideFiles Then
            SetLength(Me.GetDocument(0), 1)
        Else
            SetLength(Me.GetDocument(0), 220)
        End If
        DocumentViewer.SuspendLayout()
        DocumentViewer.DocumentSource = Nothing
        DocumentViewer.ResumeLayout()
        Me.Datasource = Datasource
        Me.Path = Path
        Me.Parameters = Parameters
        CType(Report(), DevExpress.XtraReports.UI.XtraReportBase).DataSource = Datasource
        InitializeTiles()
    End Sub
    ''' <summary>
    ''' Loads one layout file directly. Path becomes the file's folder, so the Create button writes
    ''' new layouts beside it. The wait cursor is restored in Finally even when loading fails.
    ''' </summary>
    Sub Initialize(ByVal Datasource As Object, ByVal File As IO.FileInfo, Optional Parameters As Parameter() = Nothing, Optional HideFiles As Boolean = False)
        Me.Parameters = Parameters
        If HideFiles Then
            SetLength(Me.GetDocument(0), 1)
        Else
            SetLength(Me.GetDocument(0), 220)
        End If
        Try
            DocumentViewer.SuspendLayout()
            DocumentViewer.DocumentSource = Nothing
            DocumentViewer.ResumeLayout()
            Me.Datasource = Datasource
            CType(Report(), DevExpress.XtraReports.UI.XtraReportBase).DataSource = Datasource
            DocumentViewer.FindForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Report.SuspendLayout()
            Path = File.DirectoryName
            Me.File = File.FullName
            Me.Report.LoadLayout(File.FullName)
            DocumentViewer.DocumentSource = Report()
            ' The parameters are added after LoadLayout, so they are added on top of whatever
            ' parameters the layout file itself defines.
            If Not Parameters Is Nothing Then Me.Report.Parameters.AddRange(Parameters)
            Me.Report.CreateDocument()
            Me.Report.ResumeLayout()
            ' Replaces the whole list with just this file's tile, marked as selected.
            TileBar.Groups(0).Items.Clear()
            InitializeTile(File, True)

        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DocumentViewer.FindForm.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Before printing, each stored parameter is matched by Name through late binding over the
    ''' collection. An existing report parameter only takes over the value, and a missing one is
    ''' added as the same Parameter instance.
    ''' </summary>
    Private Sub Report_BeforePrint(sender As Object, e As Printing.PrintEventArgs)

        If Not Parameters Is Nothing Then
            For Each p In Parameters
                Dim pr As Object = (From _p In Report.Parameters.Cast(Of Object) Where _p.Name = p.Name Select _p).FirstOrDefault
                If Not pr Is Nothing Then
                    pr.Value = p.Value
                Else
                    Report.Parameters.Add(p)
                End If

            Next
        End If

    End Sub
    ''' <summary>
    ''' A missing folder is created, so an unknown path gives an empty list instead of an error.
    ''' Only the top level of the folder is searched.
    ''' </summary>
    Private Sub InitializeTiles()
        Try
            TileBar.Groups(0).Items.Clear()
            If Not IO.Directory.Exists(Path) Then
                IO.Directory.CreateDirectory(Path)
            End If
            Dim FileInfos As String() = IO.Directory.GetFiles(Path, "*.repx", IO.SearchOption.TopDirectoryOnly)
            TileBar.Groups(0).Items.Clear()
            For Each FilePath As String In FileInfos
                Dim info As New IO.FileInfo(FilePath)
                InitializeTile(info)
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The extension comparison is case-sensitive, so a file reported as ".REPX" gets no tile.
    ''' </summary>
    Private Sub InitializeTile(ByVal info As IO.FileInfo, Optional Selected As Boolean = False)
        Try
            If info.Extension = ".repx" Then
                Dim itm As New DevExpress.XtraBars.Navigation.TileBarItem
                With itm
                    ' The tile text is the name with every ".repx" occurrence removed, for example
                    ' "Invoice.repx" gives "Invoice". Tag keeps the full path, which the selection
                    ' handler and the Design button read.
                    .Text = info.Name.Replace(info.Extension, "")
                    .Tag = info.FullName
                End With
                TileBar.Groups(0).Items.Add(itm)
                If Selected Then
                    TileBar.SelectedItem = itm
                End If
            End If
        Catch ex As Exception
            UiHelper.ShowMessageBox("Προσθήκη πλακιδίου", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The report is created once and reused for every layout. Its DataSource is whatever
    ''' Datasource holds at the moment of first creation.
    ''' </summary>
    Protected Friend Function Report() As DevExpress.XtraReports.UI.XtraReport
        If _Report Is Nothing Then
            _Report = New DevExpress.XtraReports.UI.XtraReport With {.DataSource = Datasource}

        End If
        Return _Report
    End Function
    Private _Report As DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Loads the layout stored in the tile's Tag into the shared report. Stored parameters are then
    ''' applied after the load, either by updating a same-named parameter or by adding it.
    ''' </summary>
    Private Sub TileBar_SelectedItemChanged(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            DocumentViewer.FindForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Report.SuspendLayout()
            Report.LoadLayout(e.Item.Tag)
            If Not Parameters Is Nothing Then
                For Each p In Parameters
                    ' Relies on Item returning Nothing for an unknown name.
                    If Report.Parameters.Item(p.Name) Is Nothing Then
                        Report.Parameters.Add(p)
                    Else
                        Report.Parameters.Item(p.Name).Value = p.Value
                    End If

                Next
            End If
            Dim FileInfo As IO.FileInfo = New IO.FileInfo(e.Item.Tag)
            ' Every loaded layout gets a hidden string parameter FileParam holding the file name
            ' without its extension. It is created on the first load and only updated after that.
            Dim parFileName As Parameter = Report.Parameters.Item("FileParam")
            Dim fname = FileInfo.Name.Replace(".repx", "")
            If parFileName Is Nothing Then
                Report.Parameters.Add(New Parameter With {.Name = "FileParam", .Type = GetType(String), .Visible = False, .Value = fname})
            Else
                parFileName.Value = fname
            End If


            DocumentViewer.DocumentSource = Report()
            ' Passing True asks the report to build its pages in the background.
            Report.CreateDocument(True)
            Report.ResumeLayout()
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DocumentViewer.FindForm.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    Private Sub sg_PrintPreview_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles Me.ButtonClick
        ' Creates a new layout. The file name is set only when the folder has no files at all; for
        ' example, an empty folder gives "Path\Νέα αναφορά.repx". The designer opens only if that
        ' target does not exist yet.
        If e.Button Is wuib_Create Then
            Dim dirs As New IO.DirectoryInfo(Path)
            Dim FileName As String = Nothing
            If dirs.GetFiles.Count = 0 Then FileName = "Νέα αναφορά"
            Dim NewFullFileName As String = String.Format("{0}\{1}.repx", Path, FileName)
            Dim rp As New DevExpress.XtraReports.UI.XtraReport
            Try
                If IO.File.Exists(NewFullFileName) = False Then
                    rp.CreateDocument()
                    rp.SaveLayout(FileName)
                    rp.DataSource = Datasource
                    Using designer As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx
                        Try
                            With designer
                                System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
                                .FileName = NewFullFileName
                                .AllowTransparency = True
                                .Opacity = 50
                                .OpenReport(rp)
                                ' The designer is shown modally, owned by the first open form.
                                ' Errors inside it are swallowed by the inner Catch.
                                .ShowDialog(Application.OpenForms.Item(0))
                            End With
                        Catch ex As Exception
                        End Try

                    End Using

                End If
            Catch ex As Exception
                UiHelper.ShowMessageBox("Σχεδιασμός", ex.Message)
            End Try

        ElseIf e.Button Is wuib_design Then
            Dim rp As New DevExpress.XtraReports.UI.XtraReport
            Try
                Dim FileName As String = Nothing
                If Object.Equals(TileBar.SelectedItem, Nothing) Then
                    FileName = File
                Else
                    FileName = TileBar.SelectedItem.Tag
                End If

                If IO.File.Exists(FileName) = True Then
                    rp.LoadLayout(FileName)
                    rp.DataSource = Datasource
                    Using designer As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx
                        Try
                            With designer
                                System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
                                .FileName = FileName
                                .AllowTransparency = True
                                .Opacity = 50
                                .OpenReport(rp)
                                .ShowDialog(Application.OpenForms.Item(0))
                            End With
                        Catch ex As Exception
                        End Try

                    End Using
                End If
            Catch ex As Exception
                UiHelper.ShowMessageBox("Σχεδιασμός", ex.Message)
            End Try
        ElseIf e.Button Is wuib_Print Then
            ' A PrintingSystem exists only once a document source has been shown. Otherwise the
            ' user is asked to choose a report first.
            If Not Object.Equals(DocumentViewer.PrintingSystem, Nothing) Then
                DocumentViewer.PrintingSystem.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.Print)
            Else
                UiHelper.ShowMessageBox("Εκτύπωση αναφοράς", "Παρακαλώ επιλέξτε κάποια από τις διαθέσιμες φόρμες εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        ElseIf e.Button Is wuib_Settings Then
            PrintSettings.ShowPopup()

        End If

    End Sub
#Region "Components"
    ''' <summary>
    ''' A flyout centred over the viewer that closes on an outside click. It hosts a
    ''' uc_PrintSettings control that receives this container as its Group.
    ''' </summary>
    Protected Friend ReadOnly Property PrintSettings As DevExpress.Utils.FlyoutPanel
        Get
            If _PrintSettings Is Nothing Then
                _PrintSettings = New DevExpress.Utils.FlyoutPanel
                With _PrintSettings
                    .Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Center
                    .OwnerControl = DocumentViewer
                    .Width = 240
                    .Options.CloseOnOuterClick = True
                End With
                With _PrintSettings.Controls
                    Dim c = New NortaVan.UI.Controls.uc_PrintSettings With {.Dock = System.Windows.Forms.DockStyle.Fill, .Group = Me}
                    .Add(c)
                End With

            End If
            Return _PrintSettings
        End Get
    End Property

    Private _PrintSettings As DevExpress.Utils.FlyoutPanel
#End Region

    ''' <summary>
    ''' Removes the Detail and Overview actions from this container's action bar, matching them by
    ''' runtime type name. The loop runs backwards so removing an entry does not shift the ones not
    ''' yet checked.
    ''' </summary>
    Private Sub sg_Invoicing_ActionCustomization(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ContentContainerActionCustomizationEventArgs) Handles Me.ActionCustomization
        For i As Integer = e.Actions.Count - 1 To 0 Step -1
            Dim action As Object = e.Actions(i)
            If action.GetType.Name = "DetailAction" Or action.GetType.Name = "OverviewAction" Then
                e.Remove(action)
            End If
        Next

    End Sub
End Class

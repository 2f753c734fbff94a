' Builds the application's navigation pages and shows them. Each page is created on first access,
' either held in a shared field or found by name in View.ContentContainers. The Show methods set
' the page's Parent to the caller's container, fill in the data (grid source, photo pairs or PDF
' bytes) and only then call View.ActivateContainer. The theme gallery handlers apply a skin and
' store it both on the current device record and in local Settings. The preview's Design button
' hands its data source and layout file to the Snap page, and the PDF viewer's Print button prints
' to the configured document printer.
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Generic
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Base
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports System.Reflection
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit
Imports DevExpress.Pdf
Imports System.IO

Partial Public Class UiHelper

#Region "Pages Definitions"

    'Invoicing
    Public Shared Sub ShowInvoicingList(ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer, Datasource As Object)
        ' The page is chosen by the runtime type of the list. A List(Of Receipt) goes to the
        ' receipts index and a List(Of Delivery) to the deliveries index. Any other type,
        ' including Nothing, matches neither branch, so nothing is shown.
        If TypeOf Datasource Is List(Of Receipt) Then
            With idx_inv_Receipts
                .Grid.DataSource = Datasource
                .Subtitle = String.Format("Τιμολόγηση παραλαβών δρομολογίου")
            End With
            ' Parent is assigned before activation so the page appears nested under the container
            ' that asked for it.
            idx_inv_Receipts.Parent = ParentContainer
            View.ActivateContainer(idx_inv_Receipts)
        ElseIf TypeOf Datasource Is List(Of Delivery) Then
            With idx_inv_Deliveries
                .Subtitle = String.Format("Τιμολόγηση παραδώσεων δρομολογίου")
                .Grid.DataSource = Datasource
            End With
            idx_inv_Deliveries.Parent = ParentContainer
            View.ActivateContainer(idx_inv_Deliveries)
        End If
    End Sub

    Public Shared ReadOnly Property idx_inv_Receipts As BaseObjects.IndexPage
        Get
            ' The page is built once, on first read. Later calls return the same instance, so its
            ' grid and subtitle are overwritten by each ShowInvoicingList call.
            If Object.Equals(_idx_inv_Receipts, Nothing) Then
                _idx_inv_Receipts = New BaseObjects.IndexPage(Manager, NortaVan.Data.Controler.dbHelper.ClassInfos(GetType(Receipt)), GetType(Helpers.Indexes.ReceiptsQE), True, True)
            End If
            Return _idx_inv_Receipts
        End Get
    End Property

    Public Shared ReadOnly Property idx_inv_Deliveries As BaseObjects.IndexPage
        Get
            If Object.Equals(_idx_inv_Deliveries, Nothing) Then
                ' The page is built against the Delivery class info but with the same query type
                ' that the receipts page uses.
                _idx_inv_Deliveries = New BaseObjects.IndexPage(Manager, NortaVan.Data.Controler.dbHelper.ClassInfos(GetType(Delivery)), GetType(Helpers.Indexes.ReceiptsQE), True, True)
            End If
            Return _idx_inv_Deliveries
        End Get
    End Property

    'Photos
    Public Shared Function PhotoGroup() As sg_PhotoViewer
        ' There is one shared photo viewer. Both ShowPhotoGroup overloads reuse it and replace its
        ' content through Assign.
        If _PhotoGroup Is Nothing Then _PhotoGroup = New sg_PhotoViewer
        Return _PhotoGroup
    End Function
    ''' <summary>
    ''' This overload loads a list of string pairs. The overload below loads a single pair. Both set
    ''' the parent first, then assign the data, then activate.
    ''' </summary>
    Public Shared Sub ShowPhotoGroup(ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer, Data As List(Of KeyValuePair(Of String, String)))
        PhotoGroup.Parent = ParentContainer
        PhotoGroup.Assign(Data)
        View.ActivateContainer(PhotoGroup)
    End Sub
    Public Shared Sub ShowPhotoGroup(ParentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseContentContainer, Data As KeyValuePair(Of String, String))
        PhotoGroup.Parent = ParentContainer
        PhotoGroup.Assign(Data)
        View.ActivateContainer(PhotoGroup)
    End Sub

    Public Shared Function PreviewPage() As Page
        ' On the first call this creates the page, hosts a uc_Preview in it and registers it with
        ' the View. Because this happens only once, the Design handler is attached exactly once.
        If _PreviewPage Is Nothing Then
            _PreviewPage = New Page(Manager.Container)
            Dim Preview As New uc_Preview
            AddHandler CType(Preview.dx_bmi_btn_Design, BarButtonItem).ItemClick, AddressOf Design_ItemClick
            _PreviewPage.Document = View.AddDocument(Preview)
            View.ContentContainers.Add(_PreviewPage)
        End If
        Return _PreviewPage
    End Function : Protected Shared _PreviewPage As Page

    'End Pages Definitions
#End Region

#Region "Preperations"


    Friend Shared Sub Gallery_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs)
        ' The item's Tag holds the skin name. That name is applied globally and then saved in two
        ' places: on the current device record in the database and in the local Settings.
        e.Item.Checked = True
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(e.Item.Tag.ToString)
        DevExpress.LookAndFeel.UserLookAndFeel.Default.UpdateStyleSettings()

        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_Theme = e.Item.Tag.ToString
        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Save()

        Settings("UI_Theme") = e.Item.Tag.ToString
        Settings.Save()
        ' The palette gallery is taken to be the control of item 1 in ThemesPage. It is rebuilt so
        ' that its palettes match the skin just selected.
        Dim gc As DevExpress.XtraBars.Ribbon.GalleryControl = CType(CType(SharedContainers.ThemesPage.Items.Item(1), Document).Control, DevExpress.XtraBars.Ribbon.GalleryControl)
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinPaletteGallery(gc, False, True, False)
    End Sub
    ''' <summary>
    ''' This does the same as Gallery_ItemClick, but instead of rebuilding the palette gallery it
    ''' navigates back to the container that ThemesPage belongs to.
    ''' </summary>
    Friend Shared Sub Colors_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs)
        e.Item.Checked = True
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(e.Item.Tag.ToString)
        DevExpress.LookAndFeel.UserLookAndFeel.Default.UpdateStyleSettings()

        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_Theme = e.Item.Tag.ToString
        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Save()

        Settings("UI_Theme") = e.Item.Tag.ToString
        Settings.Save()

        View.ActivateContainer(SharedContainers.ThemesPage.Parent)
    End Sub
    Private Shared Sub Design_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The Snap page is placed under the preview page. The preview's data source is copied
        ' across so the designer edits against the same data.
        SnapPage.Parent = PreviewPage()
        With CType(SnapPage.Document.Control, uc_Snap)
            Dim Preview As uc_Preview = CType(PreviewPage.Document.Control, uc_Preview)
            .SnapControl.DataSource = Preview.SnapControl.DataSource
            ' The layout file is loaded only if it exists on disk. Otherwise the Snap control
            ' keeps whatever document it already holds.
            If System.IO.File.Exists(Preview.File) Then .SnapControl.LoadDocument(Preview.File)
        End With
        View.ActivateContainer(SnapPage)
    End Sub

    'End Prepartions
#End Region

#Region "Pages Definitions"
    Public Shared ReadOnly Property ControlPanel As Page
        Get
            ' This page is found by its Name in the View rather than kept in a field. The first
            ' read creates and registers it, and later reads find it under "ControlPanel".
            Dim Container As Page = View.ContentContainers("ControlPanel")
            If Container Is Nothing Then
                Dim Panel As New Page(Manager.Container)
                With Panel
                    .Subtitle = "Πίνακας ελέγχου"
                    .Name = "ControlPanel"
                    .Document = View.AddDocument(New UnderConstruction)
                End With
                Container = Panel
                View.ContentContainers.Add(Container)
            End If
            Return Container
        End Get
    End Property
    Protected Friend Shared ReadOnly Property ReportDesigner As Page
        Get
            Dim Container As Page = View.ContentContainers("ReportDesigner")
            ' If no container is named "ReportDesigner", a new pg_ReportDesigner is returned. This
            ' getter does not add it to View.ContentContainers itself.
            If Container Is Nothing Then Container = New pg_ReportDesigner
            Return Container
        End Get
    End Property
    Protected Friend Shared ReadOnly Property Editor As Page
        Get
            Dim Container As Page = View.ContentContainers("Record")
            If Container Is Nothing Then
                ' The editor is built by reflection. The "Customer" class info comes from an
                ' instance created by type name, and it is passed together with False as the
                ' constructor arguments of oRecordEditor.
                Dim oEditor = Persistents.CreateInstance("NortaVan.Data.PersistentObjects.Helper").ClassInfos("Customer")
                Dim o = BaseObjects.CreateInstance("NortaVan.UI.BaseObjects.oRecordEditor", True, BindingFlags.Default, Nothing, {oEditor, False}, Nothing, Nothing)
                Dim Record As New Page(Manager.Container) With {.Subtitle = "Εγγραφή", .Name = "Record"}
                Record.Document = View.AddDocument(o)
                Container = Record
                View.ContentContainers.Add(Container)
            End If
            Return Container
        End Get
    End Property
    Public Shared ReadOnly Property RouteDesigner As pg_DesignRoutes
        Get
            ' RouteDesigner, LicenseInfosPage, Excel and Word are each created on first access and
            ' cached in their own shared field.
            If Object.Equals(_RouteDesigner, Nothing) Then _RouteDesigner = New pg_DesignRoutes With {.Subtitle = "Σχεδιασμός δρομολογίων"}
            Return _RouteDesigner
        End Get
    End Property : Private Shared _RouteDesigner As pg_DesignRoutes
    Public Shared ReadOnly Property LicenseInfosPage As pg_License
        Get
            If Object.Equals(_LicenseInfosPage, Nothing) Then _LicenseInfosPage = New pg_License
            Return _LicenseInfosPage
        End Get
    End Property : Private Shared _LicenseInfosPage As pg_License
    Public Shared ReadOnly Property Excel As pg_Excel
        Get
            If Object.Equals(_Excel, Nothing) Then _Excel = New pg_Excel
            Return _Excel
        End Get
    End Property : Private Shared _Excel As pg_Excel
    Public Shared ReadOnly Property Word As pg_Word
        Get
            If Object.Equals(_Word, Nothing) Then _Word = New pg_Word
            Return _Word
        End Get
    End Property : Private Shared _Word As pg_Word

    Public Shared ReadOnly Property Designer As pg_Designer
        Get
            If Object.Equals(_Designer, Nothing) Then
                _Designer = New pg_Designer
                ' The ribbon is created only when the designer is first built, so later reads do
                ' not add it again.
                CType(CType(_Designer.Document, Document).Control, BaseObjects.oDashboardDesigner).CreateRibbon()
            End If
            Return _Designer
        End Get
    End Property

    Public Shared ReadOnly Property PdfViewer As Page
        Get
            If _PdfViewer Is Nothing Then
                _PdfViewer = New Page(Manager.Container)
                Dim Viewer As New DevExpress.XtraPdfViewer.PdfViewer With {.BorderStyle = BorderStyle.None, .Dock = DockStyle.Fill}
                ' Each button's caption and image are looked up in resources by the enum name. The
                ' enum value itself goes into Tag, and PdfViewer_ButtonClick reads it from there.
                For Each Bt In {Buttons.PRINT}
                    Dim Button As New WindowsUIButton
                    With Button
                        .Caption = Captions.Buttons.ResourceManager.GetString(Bt.ToString)
                        .Image = Images.ButtonImages.ResourceManager.GetObject(Bt.ToString)
                        .Tag = Bt
                    End With
                    _PdfViewer.Buttons.Add(Button)
                Next
                _PdfViewer.Document = View.AddDocument(Viewer)
                ' Like the buttons, the click handler is attached only when the page is first
                ' built.
                AddHandler _PdfViewer.ButtonClick, AddressOf PdfViewer_ButtonClick
                View.ContentContainers.Add(_PdfViewer)
            End If
            Return _PdfViewer
        End Get
    End Property : Private Shared _PdfViewer As Page

    Public Shared Sub ShowPdfViewer(ParentContainer As BaseContentContainer, Datasource As Byte())
        PdfViewer.Parent = ParentContainer
        ' The byte array is wrapped in a MemoryStream and loaded into the viewer hosted by the
        ' shared PdfViewer page. Each call replaces the previously loaded document.
        Dim Stream As New MemoryStream(Datasource)
        CType(PdfViewer.Document.Control, DevExpress.XtraPdfViewer.PdfViewer).LoadDocument(Stream)
        View.ActivateContainer(PdfViewer)
    End Sub
    Private Shared Sub PdfViewer_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs)
        ' This turns the button's Tag back into the Buttons value that was stored when the button
        ' was created.
        Dim Button As Buttons = CInt(CType(e.Button, WindowsUIButton).Tag)
        Select Case Button
            Case Buttons.PRINT
                ' Printing goes ahead only if DeviceSettings.DocumentPrinter exactly matches the
                ' name of an installed printer. FirstOrDefault yields Nothing when there is no
                ' match, and that case leads to the message box.
                If Not Object.Equals((From Printer In PrinterSettings.InstalledPrinters Select PrinterName = CType(Printer, String) Where PrinterName = DeviceSettings.DocumentPrinter).FirstOrDefault, Nothing) Then
                    Dim PrintingSettings As New PdfPrinterSettings
                    With PrintingSettings
                        .Settings.PrinterName = DeviceSettings.DocumentPrinter
                        Dim Paper As New PaperSize
                        With Paper
                            .RawKind = PaperKind.A5
                            ' Width and Height are given in hundredths of an inch, the unit
                            ' PaperSize uses, and RawKind marks the size as A5.
                            .Width = 583
                            .Height = 868
                            .PaperName = "A5 (210 x 148 mm)"
                        End With
                        .Settings.DefaultPageSettings.PaperSize = Paper
                    End With
                    CType(PdfViewer.Document.Control, DevExpress.XtraPdfViewer.PdfViewer).Print(PrintingSettings)
                Else
                    ShowMessageBox("Εκτύπωση παραστατικού", "Ο εκτυπωτής παραστατικών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
        End Select
    End Sub

#End Region
    Private Shared Function ControlOwner(Control As Object) As Object
        ' This returns the passed object itself when it equals one of the View's documents. When
        ' nothing matches, it returns Nothing.
        For Each Document As Object In View.Documents
            If Object.Equals(Document, Control) Then
                Return Document
            End If
        Next
        Return Nothing
    End Function
End Class

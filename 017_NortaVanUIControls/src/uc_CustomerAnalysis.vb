' Shows one customer's related data as grid pages in a DevExpress WindowsUI tabbed group inside a
' flyout panel. The constructor adds one grid document per View enum value, tags each with its
' value and then sets up the actions. Assign stores the customer, opens the popup, switches to the
' document tagged with the requested view, loads that grid's data and applies a selection. The
' page group's Refresh button reloads the selected page, and its Exit button hides the popup.
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uc_CustomerAnalysis
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on a managed dispose; the base Dispose runs in both
        ' cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_CustomerAnalysis))
        Dim WindowsUIButtonImageOptions5 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions6 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions7 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions8 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.dx_pg_Main = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TabbedGroup(Me.components)
        Me.dx_ic_States = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.dx_ic_Types = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.ToolTipController = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pg_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ic_States, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ic_Types, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.InsertGalleryImage("barcode_32x32.png", "office2013/content/barcode_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/content/barcode_32x32.png"), 0)
        Me.ImageCollection.Images.SetKeyName(0, "barcode_32x32.png")
        Me.ImageCollection.Images.SetKeyName(1, "638 - Calendar.png")
        Me.ImageCollection.Images.SetKeyName(2, "Invoice.png")
        Me.ImageCollection.InsertGalleryImage("historyitem_32x32.png", "office2013/history/historyitem_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/history/historyitem_32x32.png"), 3)
        Me.ImageCollection.Images.SetKeyName(3, "historyitem_32x32.png")
        Me.ImageCollection.Images.SetKeyName(4, "SmsMessages.png")
        Me.ImageCollection.Images.SetKeyName(5, "464 - Notes.png")
        Me.ImageCollection.Images.SetKeyName(6, "publish_32x32.png")
        Me.ImageCollection.Images.SetKeyName(7, "2902 - Connected Team.png")
        Me.ImageCollection.Images.SetKeyName(8, "barcode_32x32.png")
        '
        'WindowsUIView
        '
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.dx_pg_Main})
        Me.WindowsUIView.PageGroupProperties.Margin = New System.Windows.Forms.Padding(0, 0, 10, 10)
        Me.WindowsUIView.TabbedGroupProperties.TileColumnCount = 1
        '
        'dx_pg_Main
        '
        WindowsUIButtonImageOptions5.Location = CType(3, DevExpress.XtraBars.Docking2010.ImageLocation)
        WindowsUIButtonImageOptions5.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        WindowsUIButtonImageOptions6.Location = CType(3, DevExpress.XtraBars.Docking2010.ImageLocation)
        WindowsUIButtonImageOptions6.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        WindowsUIButtonImageOptions7.Location = CType(3, DevExpress.XtraBars.Docking2010.ImageLocation)
        WindowsUIButtonImageOptions7.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        WindowsUIButtonImageOptions8.Location = CType(3, DevExpress.XtraBars.Docking2010.ImageLocation)
        WindowsUIButtonImageOptions8.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_pg_Main.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ανανέωση", True, WindowsUIButtonImageOptions5, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, False, CType(1, Short), -1, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Προσθήκη", True, WindowsUIButtonImageOptions6, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, CType(3, Short), -1, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Εκτύπωση", True, WindowsUIButtonImageOptions7, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, CType(2, Short), -1, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Εξοδος", True, WindowsUIButtonImageOptions8, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, CType(0, Short), -1, False)})
        Me.dx_pg_Main.Caption = "Καρτέλες πελάτη"
        Me.dx_pg_Main.ExcludeFromSearch = True
        Me.dx_pg_Main.Name = "dx_pg_Main"
        Me.dx_pg_Main.Properties.Orientation = System.Windows.Forms.Orientation.Vertical
        '
        'dx_ic_States
        '
        Me.dx_ic_States.ImageSize = New System.Drawing.Size(24, 24)
        Me.dx_ic_States.Add("Errors", "image://svgimages/icon builder/actions_deletecircled.svg")
        Me.dx_ic_States.Add("Orphan", "image://svgimages/icon builder/actions_removecircled.svg")
        Me.dx_ic_States.Add("SemiFinished", "image://svgimages/outlook inspired/highimportance.svg")
        Me.dx_ic_States.Add("Shaked", "image://svgimages/outlook inspired/changeview.svg")
        Me.dx_ic_States.Add("Washed", "image://svgimages/icon builder/weather_water.svg")
        Me.dx_ic_States.Add("Drying", "image://svgimages/icon builder/weather_sunny.svg")
        Me.dx_ic_States.Add("ToRepair", "image://svgimages/scheduling/viewsettings.svg")
        Me.dx_ic_States.Add("NeedUpdate", "image://svgimages/dashboards/updatedataextract.svg")
        Me.dx_ic_States.Add("Packed", "image://svgimages/business objects/bo_product.svg")
        Me.dx_ic_States.Add("Ready", "image://svgimages/icon builder/actions_checkcircled.svg")
        Me.dx_ic_States.Add("Planned", "image://svgimages/business objects/bo_scheduler.svg")
        Me.dx_ic_States.Add("Invoiced", "image://svgimages/icon builder/business_euro.svg")
        Me.dx_ic_States.Add("Locked", "image://svgimages/scheduling/private.svg")
        '
        'dx_ic_Types
        '
        Me.dx_ic_Types.ImageSize = New System.Drawing.Size(24, 24)
        Me.dx_ic_Types.Add("Unknown", CType(resources.GetObject("dx_ic_Types.Unknown"), DevExpress.Utils.Svg.SvgImage))
        Me.dx_ic_Types.Add("Carpet", CType(resources.GetObject("dx_ic_Types.Carpet"), DevExpress.Utils.Svg.SvgImage))
        Me.dx_ic_Types.Add("Clothing", CType(resources.GetObject("dx_ic_Types.Clothing"), DevExpress.Utils.Svg.SvgImage))
        Me.dx_ic_Types.Add("Linen", CType(resources.GetObject("dx_ic_Types.Linen"), DevExpress.Utils.Svg.SvgImage))
        Me.dx_ic_Types.Add("Etc", CType(resources.GetObject("dx_ic_Types.Etc"), DevExpress.Utils.Svg.SvgImage))
        '
        'ToolTipController
        '
        Me.ToolTipController.ShowBeak = True
        '
        'uc_CustomerAnalysis
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.LookAndFeel.SkinName = "Metropolis Dark"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "uc_CustomerAnalysis"
        Me.OptionsBeakPanel.BackColor = System.Drawing.Color.Transparent
        Me.Size = New System.Drawing.Size(1170, 550)
        Me.ToolTipController = Me.ToolTipController
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pg_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ic_States, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ic_Types, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_pg_Main As TabbedGroup
    Friend WithEvents dx_ic_States As DevExpress.Utils.SvgImageCollection
    Friend WithEvents dx_ic_Types As DevExpress.Utils.SvgImageCollection
    Friend WithEvents ToolTipController As DevExpress.Utils.ToolTipController

    Private Captions() As String = {"Είδη", "Ραντεβού", "Καρτέλα", "Κλήσεις", "Μηνύματα", "Σημειώσεις", "Διευθύνσεις", "Ομάδα", "Χαλιά"}
    Private _Customer As Customer
    Private _RelatedCustomers As List(Of RelatedCustomer)
    Private _Grids As Dictionary(Of View, DevExpress.XtraGrid.GridControl)
    Private Path As String = "CallCenter\ShowAll"
    ''' <summary>
    ''' Three values: the current year, -1 cast to CarpetStates, and CarpetStates.Recieved.
    ''' </summary>
    Private LastFilter As Object = New Object() {Date.Today.Year, CType(-1, CarpetStates), CarpetStates.Recieved}
    Private _InsertAction As DelegateAction
    Private _DeleteAction As DelegateAction
    Private _PrintAction As DelegateAction
    Private _CarpetsAction As DelegateAction
    Private AllowAdd As View() = {View.Addresses, View.RelatedCustomers, View.Notes, View.Messages}
    Private AllowDelete As View() = {View.RelatedCustomers}
    Private fpr As DelegatePopupControlAction
    Private cpl As Pricelist
    Private _RecalcAction As DelegateAction
    Private _LockItemsAction As DelegateAction
    Private _UnlockItemsAction As DelegateAction
    Private _UpdateFromWorkspace As Object
    Private _ItemsFromFile As DelegateAction
    Private _Photos As DelegatePopupMenuAction
    Private _ShowPhotoAction As DelegateAction
    Private _ShowCarpetPhotoAction As DelegateAction

    Public Sub New()
        Me.InitializeComponent()
        ' Documents and grids are built only at run time, so the designer shows an empty page
        ' group, while the action setup below still runs in both modes.
        If Not Me.DesignMode Then
            Me.WindowsUIView.ActivateContainer(dx_pg_Main)
            For Each Page As View In [Enum].GetValues(GetType(View))
                Dim Grid As DevExpress.XtraGrid.GridControl = Me.GetGrid(Page)
                Dim Document As BaseDocument = Me.WindowsUIView.AddDocument(Grid, Nothing)
                With Document
                    .Tag = Page
                    ' The icon is looked up by the enum's numeric value, so each View value must
                    ' fall within the nine images (indexes 0 to 8) keyed in InitializeComponent.
                    .Image = ImageCollection.Images(Page)
                End With
                dx_pg_Main.Items.Add(Document)
            Next
        End If
        Me.InitActions()
        Me.InitCarpetsActions()
        Me.InitDocumentActions()
        Me.WindowsUIView.ContentContainerActions.Add(PhotosActionMenu)
    End Sub
    Private Sub dx_pages_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        ' The clicked button's Tag is read as a Buttons value; Insert, Delete and Print have no
        ' handling here.
        Select Case CType(CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, Buttons)
            Case Buttons.Refresh
                ' Reloads the currently selected page using its View tag, with the same arguments
                ' that Assign passes.
                Me.GetGridData(CType(CType(dx_pg_Main.SelectedDocument, BaseDocument).Tag, View), 0, True, CType(0, CarpetStates))
            Case Buttons.Exit
                Me.HidePopup()
            Case Buttons.Insert
            Case Buttons.Delete
            Case Buttons.Print
        End Select
    End Sub

    Public Sub Assign(ByVal Customer As Customer, ByVal Target As View)
        _Customer = Customer
        Try
            Me.SuspendLayout()
            ' A popup that is already open is reused rather than shown again.
            If Not Me.IsPopupOpen Then Me.ShowPopup()
            ' FirstOrDefault yields Nothing when no document carries the Target tag.
            If CType(Me.dx_pg_Main.SelectedDocument, BaseDocument).Tag <> Target Then
                Dim Doc As BaseDocument = (From i As BaseDocument In Me.dx_pg_Main.Items Where Target.Equals(i.Tag)).FirstOrDefault
                Me.dx_pg_Main.SetSelected(Doc, True)
            End If
            ' SelectedDocument is read again after the possible switch, so the data load and
            ' ApplySelection act on the target page.
            With CType(CType(Me.dx_pg_Main.SelectedDocument, BaseDocument).Control, DevExpress.XtraGrid.GridControl)
                .DataSource = Me.GetGridData(CType(CType(Me.dx_pg_Main.SelectedDocument, BaseDocument).Tag, View), 0, True, CType(0, CarpetStates))
                Me.ApplySelection(CType(Me.dx_pg_Main.SelectedDocument, BaseDocument).Control, CType(Me.dx_pg_Main.SelectedDocument, BaseDocument).Tag)
            End With
            Me.WindowsUIView.Controller.Activate(Me.dx_pg_Main)
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, matching the SuspendLayout at the start of the Try.
            Me.ResumeLayout()
        End Try
    End Sub
End Class

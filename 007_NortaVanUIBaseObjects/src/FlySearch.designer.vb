Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlySearch
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlySearch))
        Me.dx_Page_Search = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        Me.dx_Doc_Search = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        Me.dx_Page_SearchBy = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        Me.dx_Doc_SearchBy = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_Page_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_Doc_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_Page_SearchBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_Doc_SearchBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.InsertGalleryImage("find_32x32.png", "grayscaleimages/find/find_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("grayscaleimages/find/find_32x32.png"), 0)
        Me.ImageCollection.Images.SetKeyName(0, "find_32x32.png")
        '
        'WindowsUIView
        '
        Me.WindowsUIView.Appearance.BackColor = System.Drawing.Color.LightBlue
        Me.WindowsUIView.Appearance.ForeColor = System.Drawing.Color.Black
        Me.WindowsUIView.Appearance.Options.UseBackColor = True
        Me.WindowsUIView.Appearance.Options.UseForeColor = True
        Me.WindowsUIView.AppearanceActionsBar.BackColor = System.Drawing.Color.SteelBlue
        Me.WindowsUIView.AppearanceActionsBar.ForeColor = System.Drawing.Color.White
        Me.WindowsUIView.AppearanceActionsBar.Options.UseBackColor = True
        Me.WindowsUIView.AppearanceActionsBar.Options.UseForeColor = True
        Me.WindowsUIView.AppearanceCaption.ForeColor = System.Drawing.Color.Black
        Me.WindowsUIView.AppearanceCaption.Options.UseForeColor = True
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.dx_Page_Search, Me.dx_Page_SearchBy})
        Me.WindowsUIView.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.dx_Doc_Search, Me.dx_Doc_SearchBy})
        Me.WindowsUIView.SearchPanelProperties.Enabled = False
        '
        'dx_Page_Search
        '
        Me.dx_Page_Search.Caption = "Αναζήτηση"
        Me.dx_Page_Search.Document = Me.dx_Doc_Search
        Me.dx_Page_Search.Name = "dx_Page_Search"
        '
        'dx_Doc_Search
        '
        Me.dx_Doc_Search.ActionCaption = "Αναζήτηση"
        Me.dx_Doc_Search.ActionImage = CType(resources.GetObject("dx_Doc_Search.ActionImage"), System.Drawing.Image)
        Me.dx_Doc_Search.Caption = "Αναζήτηση"
        Me.dx_Doc_Search.ControlName = "uc_Search"
        Me.dx_Doc_Search.ExcludeFromSearch = True
        Me.dx_Doc_Search.Image = CType(resources.GetObject("dx_Doc_Search.Image"), System.Drawing.Image)
        Me.dx_Doc_Search.ImageIndex = 0
        '
        'dx_Page_SearchBy
        '
        Me.dx_Page_SearchBy.Caption = "Πεδία αναζήτησης"
        Me.dx_Page_SearchBy.Document = Me.dx_Doc_SearchBy
        Me.dx_Page_SearchBy.Name = "dx_Page_SearchBy"
        Me.dx_Page_SearchBy.Parent = Me.dx_Page_Search
        '
        'dx_Doc_SearchBy
        '
        Me.dx_Doc_SearchBy.Caption = "Πεδία αναζήτησης"
        Me.dx_Doc_SearchBy.ControlName = "uc_SearchBy"
        '
        'FlySearch
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightBlue
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "FlySearch"
        Me.OptionsBeakPanel.BackColor = System.Drawing.Color.LightBlue
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_Page_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_Doc_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_Page_SearchBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_Doc_SearchBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_Page_Search As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents dx_Page_SearchBy As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents dx_Doc_SearchBy As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Public WithEvents dx_Doc_Search As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
End Class

Partial Public Class oFlyoutPanelControlBase
    Inherits DevExpress.Utils.FlyoutPanel

    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents DocumentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Public WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Public WithEvents WindowsUIView As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(oFlyoutPanelControlBase))
        Me.DocumentManager = New DevExpress.XtraBars.Docking2010.DocumentManager()
        Me.WindowsUIView = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection()
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager
        '
        Me.DocumentManager.ContainerControl = Me
        Me.DocumentManager.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentManager.View = Me.WindowsUIView
        Me.DocumentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsUIView})
        '
        'WindowsUIView
        '
        Me.WindowsUIView.AddTileWhenCreatingDocument = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsUIView.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsUIView.UseSplashScreen = DevExpress.Utils.DefaultBoolean.[False]
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.InsertGalleryImage("find_32x32.png", "grayscaleimages/find/find_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("grayscaleimages/find/find_32x32.png"), 0)
        Me.ImageCollection.Images.SetKeyName(0, "find_32x32.png")
        '
        'oFlyoutPanelControlBase
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Name = "oFlyoutPanelControlBase"
        Me.OptionsBeakPanel.BackColor = System.Drawing.Color.Transparent
        Me.Size = New System.Drawing.Size(316, 544)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class FlyStoreCategories
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlyStoreCategories))
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.WindowsUIView.TileContainerProperties.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.WindowsUIView.TileContainerProperties.IndentBetweenGroups = 30
        Me.WindowsUIView.TileContainerProperties.IndentBetweenItems = 8
        Me.WindowsUIView.TileContainerProperties.ItemSize = 45
        Me.WindowsUIView.TileContainerProperties.LargeItemWidth = 180
        Me.WindowsUIView.TileContainerProperties.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        '
        'FlyStoreCategories
        '
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FlyStoreCategories"
        Me.OptionsBeakPanel.BackColor = System.Drawing.Color.Transparent
        Me.Size = New System.Drawing.Size(518, 706)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

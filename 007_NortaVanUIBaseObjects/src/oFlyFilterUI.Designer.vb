Imports DevExpress.XtraBars.Docking2010.Views
Imports NortaVan.Win.BaseObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class oFlyFilterUI
    Inherits oFlyoutPanelControlBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(oFlyFilterUI))
        Me.Document = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        Me.Page = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Document, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Page, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.Page})
        Me.WindowsUIView.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.Document})
        '
        'Document
        '
        Me.Document.Caption = ""
        Me.Document.ControlName = "accordionControl"
        '
        'Page
        '
        Me.Page.Caption = "Φίλτρα"
        Me.Page.Document = Me.Document
        Me.Page.Name = "Page"
        Me.Page.Properties.Margin = New System.Nullable(Of System.Windows.Forms.Padding)(New System.Windows.Forms.Padding(10))
        '
        'oFlyFilterUI
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "oFlyFilterUI"
        Me.OptionsBeakPanel.BackColor = System.Drawing.Color.Transparent
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Document, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Page, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Document As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

End Class

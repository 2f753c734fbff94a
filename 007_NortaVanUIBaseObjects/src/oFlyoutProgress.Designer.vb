<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class oFlyoutProgress
    Inherits DevExpress.Utils.FlyoutPanel

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(oFlyoutProgress))
        Me.Title = New DevExpress.XtraEditors.LabelControl()
        Me.Icon = New DevExpress.XtraEditors.LabelControl()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Tip = New DevExpress.XtraEditors.LabelControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Title
        '
        Me.Title.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Title.Appearance.Options.UseFont = True
        Me.Title.Appearance.Options.UseTextOptions = True
        Me.Title.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Title.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Title.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Title.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.Title.Location = New System.Drawing.Point(65, 0)
        Me.Title.MinimumSize = New System.Drawing.Size(0, 40)
        Me.Title.Name = "Title"
        Me.Title.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Title.Size = New System.Drawing.Size(439, 40)
        Me.Title.TabIndex = 7
        Me.Title.Text = "Τίτλος μηνύματος"
        '
        'Icon
        '
        Me.Icon.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Icon.Appearance.ImageIndex = 0
        Me.Icon.Appearance.ImageList = Me.ImageCollection
        Me.Icon.Appearance.Options.UseImageAlign = True
        Me.Icon.Appearance.Options.UseImageIndex = True
        Me.Icon.Appearance.Options.UseImageList = True
        Me.Icon.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Icon.Dock = System.Windows.Forms.DockStyle.Left
        Me.Icon.Location = New System.Drawing.Point(0, 0)
        Me.Icon.MinimumSize = New System.Drawing.Size(65, 115)
        Me.Icon.Name = "Icon"
        Me.Icon.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Icon.Size = New System.Drawing.Size(65, 116)
        Me.Icon.TabIndex = 8
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.InsertGalleryImage("info_32x32.png", "office2013/support/info_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/support/info_32x32.png"), 0)
        Me.ImageCollection.Images.SetKeyName(0, "info_32x32.png")
        Me.ImageCollection.InsertGalleryImage("close_32x32.png", "office2013/actions/close_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/actions/close_32x32.png"), 1)
        Me.ImageCollection.Images.SetKeyName(1, "close_32x32.png")
        Me.ImageCollection.InsertGalleryImage("bugreport_32x32.png", "office2013/programming/bugreport_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/programming/bugreport_32x32.png"), 2)
        Me.ImageCollection.Images.SetKeyName(2, "bugreport_32x32.png")
        Me.ImageCollection.InsertGalleryImage("index_32x32.png", "office2013/support/index_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/support/index_32x32.png"), 3)
        Me.ImageCollection.Images.SetKeyName(3, "index_32x32.png")
        Me.ImageCollection.InsertGalleryImage("status_32x32.png", "office2013/tasks/status_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/tasks/status_32x32.png"), 4)
        Me.ImageCollection.Images.SetKeyName(4, "status_32x32.png")
        '
        'Timer
        '
        Me.Timer.Interval = 10000
        '
        'Tip
        '
        Me.Tip.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Tip.Appearance.Options.UseFont = True
        Me.Tip.Appearance.Options.UseTextOptions = True
        Me.Tip.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Tip.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Tip.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Tip.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Tip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tip.Location = New System.Drawing.Point(65, 86)
        Me.Tip.MinimumSize = New System.Drawing.Size(0, 30)
        Me.Tip.Name = "Tip"
        Me.Tip.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Tip.Size = New System.Drawing.Size(439, 30)
        Me.Tip.TabIndex = 9
        Me.Tip.Text = "Εδώ πληκτρολογήστε την συμβουλή"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("info_32x32.png", "office2013/support/info_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/support/info_32x32.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "info_32x32.png")
        Me.ImageCollection1.InsertGalleryImage("close_32x32.png", "office2013/actions/close_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/actions/close_32x32.png"), 1)
        Me.ImageCollection1.Images.SetKeyName(1, "close_32x32.png")
        Me.ImageCollection1.InsertGalleryImage("bugreport_32x32.png", "office2013/programming/bugreport_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/programming/bugreport_32x32.png"), 2)
        Me.ImageCollection1.Images.SetKeyName(2, "bugreport_32x32.png")
        Me.ImageCollection1.InsertGalleryImage("index_32x32.png", "office2013/support/index_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/support/index_32x32.png"), 3)
        Me.ImageCollection1.Images.SetKeyName(3, "index_32x32.png")
        Me.ImageCollection1.InsertGalleryImage("status_32x32.png", "office2013/tasks/status_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/tasks/status_32x32.png"), 4)
        Me.ImageCollection1.Images.SetKeyName(4, "status_32x32.png")
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBarControl1.Location = New System.Drawing.Point(65, 40)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressBarControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Size = New System.Drawing.Size(439, 46)
        Me.ProgressBarControl1.TabIndex = 10
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.TopCenter
        Me.LabelControl1.ImageOptions.Images = Me.ImageCollection
        Me.LabelControl1.Location = New System.Drawing.Point(504, 0)
        Me.LabelControl1.MinimumSize = New System.Drawing.Size(10, 115)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.LabelControl1.Size = New System.Drawing.Size(10, 116)
        Me.LabelControl1.TabIndex = 11
        '
        'oFlyoutProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ProgressBarControl1)
        Me.Controls.Add(Me.Tip)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Icon)
        Me.Name = "oFlyoutProgress"
        Me.Size = New System.Drawing.Size(514, 116)
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Title As DevExpress.XtraEditors.LabelControl
    Private WithEvents Icon As DevExpress.XtraEditors.LabelControl
    Public WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Private WithEvents Timer As System.Windows.Forms.Timer
    Private WithEvents Tip As DevExpress.XtraEditors.LabelControl
    Public WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Private WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class

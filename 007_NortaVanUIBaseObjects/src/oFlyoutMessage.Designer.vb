Imports DevExpress.XtraBars.Docking.Helpers
Imports DevExpress.XtraEditors.Repository

Imports NortaVan.Core.Resources


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class oFlyoutMessage
    Inherits DevExpress.Utils.FlyoutPanel

    'FlyoutPanel overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Title As DevExpress.XtraEditors.LabelControl

    Private Icon As DevExpress.XtraEditors.LabelControl

    Public ImageCollection As DevExpress.Utils.ImageCollection

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(oFlyoutMessage))
        Me.Title = New DevExpress.XtraEditors.LabelControl()
        Me.Icon = New DevExpress.XtraEditors.LabelControl()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection()
        Me.Timer = New Windows.Forms.Timer()
        Me.Tip = New DevExpress.XtraEditors.LabelControl()
        Me.Message = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ProgressPanel = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(Me.ImageCollection, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Title
        '
        Me.Title.Appearance.Font = New Drawing.Font("Segoe UI", 20.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Title.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Title.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Title.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Title.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Title.Dock = Windows.Forms.DockStyle.Top
        Me.Title.Location = New Drawing.Point(65, 0)
        Me.Title.MinimumSize = New Drawing.Size(0, 40)
        Me.Title.Name = "Title"
        Me.Title.Padding = New Windows.Forms.Padding(10, 0, 0, 0)
        Me.Title.Size = New Drawing.Size(285, 40)
        Me.Title.TabIndex = 0
        Me.Title.Text = "Τίτλος μηνύματος"
        '
        'Icon
        '
        Me.Icon.Appearance.ImageAlign = Drawing.ContentAlignment.TopCenter
        Me.Icon.Appearance.ImageIndex = 0
        Me.Icon.Appearance.ImageList = Me.ImageCollection
        Me.Icon.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Icon.Dock = Windows.Forms.DockStyle.Left
        Me.Icon.Location = New Drawing.Point(0, 0)
        Me.Icon.MinimumSize = New Drawing.Size(65, 115)
        Me.Icon.Name = "Icon"
        Me.Icon.Padding = New Windows.Forms.Padding(0, 5, 0, 0)
        Me.Icon.Size = New Drawing.Size(65, 115)
        Me.Icon.TabIndex = 2
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New Drawing.Size(48, 48)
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
        Me.Tip.Appearance.Font = New Drawing.Font("Tahoma", 11.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Tip.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Tip.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Tip.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Tip.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Tip.Dock = Windows.Forms.DockStyle.Bottom
        Me.Tip.Location = New Drawing.Point(65, 85)
        Me.Tip.MinimumSize = New Drawing.Size(0, 30)
        Me.Tip.Name = "Tip"
        Me.Tip.Padding = New Windows.Forms.Padding(10, 0, 0, 0)
        Me.Tip.Size = New Drawing.Size(285, 30)
        Me.Tip.TabIndex = 3
        Me.Tip.Text = "Εδώ πληκτρολογήστε την συμβουλή"
        '
        'Message
        '
        Me.Message.Appearance.Font = New Drawing.Font("Tahoma", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Message.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Message.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Message.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Message.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Message.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Message.Dock = Windows.Forms.DockStyle.Fill
        Me.Message.Location = New Drawing.Point(65, 40)
        Me.Message.MinimumSize = New Drawing.Size(0, 30)
        Me.Message.Name = "Message"
        Me.Message.Padding = New Windows.Forms.Padding(10, 0, 0, 0)
        Me.Message.Size = New Drawing.Size(285, 45)
        Me.Message.TabIndex = 4
        Me.Message.Text = "Εδώ πληκτρολογήστε το μήνυμα"
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Dock = Windows.Forms.DockStyle.Fill
        Me.ProgressBarControl.Location = New Drawing.Point(65, 40)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.Appearance.Font = New Drawing.Font("Tahoma", 15.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Size = New Drawing.Size(285, 45)
        Me.ProgressBarControl.TabIndex = 5
        '
        'ProgressPanel
        '
        Me.ProgressPanel.Appearance.BackColor = Drawing.Color.Transparent
        Me.ProgressPanel.Appearance.Options.UseBackColor = True
        Me.ProgressPanel.Dock = Windows.Forms.DockStyle.Fill
        Me.ProgressPanel.Location = New Drawing.Point(65, 40)
        Me.ProgressPanel.Name = "ProgressPanel"
        Me.ProgressPanel.Padding = New Windows.Forms.Padding(20)
        Me.ProgressPanel.ShowCaption = False
        Me.ProgressPanel.ShowDescription = False
        Me.ProgressPanel.Size = New Drawing.Size(285, 45)
        Me.ProgressPanel.TabIndex = 6
        Me.ProgressPanel.Text = "ProgressPanel1"
        Me.ProgressPanel.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Bars
        '
        'oFlyoutMessage
        '
        Me.Controls.Add(Me.Message)
        Me.Controls.Add(Me.ProgressPanel)
        Me.Controls.Add(Me.ProgressBarControl)
        Me.Controls.Add(Me.Tip)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.Icon)
        Me.MinimumSize = New Drawing.Size(350, 115)
        Me.Name = "oFlyoutMessage"
        Me.Size = New Drawing.Size(350, 115)
        CType(Me.ImageCollection, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents Timer As Windows.Forms.Timer

    Private Tip As DevExpress.XtraEditors.LabelControl

    Private Message As DevExpress.XtraEditors.LabelControl

    Private ProgressBarControl As DevExpress.XtraEditors.ProgressBarControl

    Private ProgressPanel As DevExpress.XtraWaitForm.ProgressPanel

End Class

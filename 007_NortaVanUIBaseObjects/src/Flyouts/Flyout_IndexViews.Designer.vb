Namespace Flyouts
Partial Class Flyout_IndexViews
    Inherits DevExpress.Utils.FlyoutPanel

    Friend WithEvents TileBar As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroup As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents WUIBP_QUERIES As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents WUIBP_TEMPLATES As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Flyout_IndexViews))
        Me.TileBar = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroup = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.WUIBP_QUERIES = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.WUIBP_TEMPLATES = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileBar
        '
        Me.TileBar.AllowDrag = False
        Me.TileBar.AllowSelectedItem = True
        Me.TileBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileBar.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileBar.Groups.Add(Me.TileBarGroup)
        Me.TileBar.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileBar.ItemCheckMode = CType(1, DevExpress.XtraEditors.TileItemCheckMode)
        Me.TileBar.ItemSize = 80
        Me.TileBar.Location = New System.Drawing.Point(0, 102)
        Me.TileBar.MaxId = 2
        Me.TileBar.Name = "TileBar"
        Me.TileBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileBar.ScrollMode = CType(2, DevExpress.XtraEditors.TileControlScrollMode)
        Me.TileBar.Size = New System.Drawing.Size(247, 370)
        Me.TileBar.TabIndex = 0
        Me.TileBar.Text = "TileBar1"
        Me.TileBar.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TileBar.WideTileWidth = 180
        '
        'TileBarGroup
        '
        Me.TileBarGroup.Name = "TileBarGroup"
        '
        'WUIBP_QUERIES
        '
        Me.WUIBP_QUERIES.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("", CType(resources.GetObject("WUIBP_QUERIES.Buttons"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1), New DevExpress.XtraBars.Docking2010.WindowsUIButton("", CType(resources.GetObject("WUIBP_QUERIES.Buttons1"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1), New DevExpress.XtraBars.Docking2010.WindowsUIButton("", CType(resources.GetObject("WUIBP_QUERIES.Buttons2"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1), New DevExpress.XtraBars.Docking2010.WindowsUIButton("", CType(resources.GetObject("WUIBP_QUERIES.Buttons3"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
        Me.WUIBP_QUERIES.Dock = System.Windows.Forms.DockStyle.Top
        Me.WUIBP_QUERIES.Location = New System.Drawing.Point(0, 34)
        Me.WUIBP_QUERIES.Name = "WUIBP_QUERIES"
        Me.WUIBP_QUERIES.Size = New System.Drawing.Size(247, 68)
        Me.WUIBP_QUERIES.TabIndex = 1
        Me.WUIBP_QUERIES.Text = "WindowsUIButtonPanel1"
        '
        'WUIBP_TEMPLATES
        '
        Me.WUIBP_TEMPLATES.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton(), New DevExpress.XtraBars.Docking2010.WindowsUIButton()})
        Me.WUIBP_TEMPLATES.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WUIBP_TEMPLATES.Location = New System.Drawing.Point(0, 472)
        Me.WUIBP_TEMPLATES.Name = "WUIBP_TEMPLATES"
        Me.WUIBP_TEMPLATES.Size = New System.Drawing.Size(247, 67)
        Me.WUIBP_TEMPLATES.TabIndex = 2
        Me.WUIBP_TEMPLATES.Text = "WindowsUIButtonPanel2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl1.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelControl1.Size = New System.Drawing.Size(247, 34)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Προβολές"
        '
        'Flyout_IndexViews
        '
        Me.Controls.Add(Me.TileBar)
        Me.Controls.Add(Me.WUIBP_QUERIES)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.WUIBP_TEMPLATES)
        Me.Name = "Flyout_IndexViews"
        Me.Size = New System.Drawing.Size(247, 539)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

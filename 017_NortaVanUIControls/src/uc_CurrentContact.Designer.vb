<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_CurrentContact
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_CurrentContact))
        Me.FullName = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.Code = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lbi_Created = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.Address = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.Remark2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.Remark1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.Rating = New DevExpress.XtraEditors.RatingControl()
        Me.dx_lci_rate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Advertisement = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.HomePhone = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.WorkPhone = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.MobilePhone = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.OtherPhone = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.images = New DevExpress.Utils.ImageCollection(Me.components)
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.LastNote = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FullName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbi_Created, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Address, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Remark2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Remark1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_rate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Advertisement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomePhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MobilePhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OtherPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.images, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AutoScroll = False
        Me.LayoutControl.Controls.Add(Me.Rating)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(641, 164, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.AlwaysScrollActiveControlIntoView = False
        Me.LayoutControl.OptionsView.AutoSizeInLayoutControl = DevExpress.XtraLayout.AutoSizeModes.None
        Me.LayoutControl.OptionsView.ControlDefaultMaxSizeCalcMode = DevExpress.XtraLayout.ControlMaxSizeCalcMode.None
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(350, 182)
        Me.LayoutControl.Text = ""
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Code, Me.dx_lci_rate, Me.FullName, Me.Advertisement, Me.Address, Me.HomePhone, Me.WorkPhone, Me.Remark1, Me.Remark2, Me.MobilePhone, Me.OtherPhone, Me.dx_lbi_Created, Me.LastNote})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 87.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 87.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 87.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition4.Width = 87.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 35.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition2.Height = 25.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition3.Height = 22.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 23.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 22.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 22.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 30.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(350, 182)
        '
        'FullName
        '
        Me.FullName.AllowHotTrack = False
        Me.FullName.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FullName.AppearanceItemCaption.Options.UseFont = True
        Me.FullName.AppearanceItemCaption.Options.UseTextOptions = True
        Me.FullName.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.FullName.CustomizationFormText = " "
        Me.FullName.Location = New System.Drawing.Point(87, 0)
        Me.FullName.MaxSize = New System.Drawing.Size(261, 25)
        Me.FullName.MinSize = New System.Drawing.Size(261, 25)
        Me.FullName.Name = "FullName"
        Me.FullName.OptionsTableLayoutItem.ColumnIndex = 1
        Me.FullName.OptionsTableLayoutItem.ColumnSpan = 3
        Me.FullName.Size = New System.Drawing.Size(263, 35)
        Me.FullName.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FullName.Text = " "
        Me.FullName.TextSize = New System.Drawing.Size(6, 30)
        '
        'Code
        '
        Me.Code.AllowHotTrack = False
        Me.Code.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Code.AppearanceItemCaption.Options.UseFont = True
        Me.Code.CustomizationFormText = " "
        Me.Code.Location = New System.Drawing.Point(0, 0)
        Me.Code.MaxSize = New System.Drawing.Size(0, 32)
        Me.Code.MinSize = New System.Drawing.Size(9, 32)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(87, 35)
        Me.Code.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Code.Text = " "
        Me.Code.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_lbi_Created
        '
        Me.dx_lbi_Created.AllowHotTrack = False
        Me.dx_lbi_Created.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbi_Created.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lbi_Created.CustomizationFormText = " "
        Me.dx_lbi_Created.Location = New System.Drawing.Point(0, 35)
        Me.dx_lbi_Created.MaxSize = New System.Drawing.Size(0, 22)
        Me.dx_lbi_Created.MinSize = New System.Drawing.Size(9, 22)
        Me.dx_lbi_Created.Name = "dx_lbi_Created"
        Me.dx_lbi_Created.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lbi_Created.Size = New System.Drawing.Size(87, 25)
        Me.dx_lbi_Created.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lbi_Created.Text = " "
        Me.dx_lbi_Created.TextSize = New System.Drawing.Size(4, 20)
        '
        'Address
        '
        Me.Address.AllowHotTrack = False
        Me.Address.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Address.AppearanceItemCaption.Options.UseFont = True
        Me.Address.AppearanceItemCaption.Options.UseTextOptions = True
        Me.Address.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Address.CustomizationFormText = " "
        Me.Address.Location = New System.Drawing.Point(0, 60)
        Me.Address.MaxSize = New System.Drawing.Size(0, 22)
        Me.Address.MinSize = New System.Drawing.Size(9, 22)
        Me.Address.Name = "Address"
        Me.Address.OptionsTableLayoutItem.ColumnSpan = 4
        Me.Address.OptionsTableLayoutItem.RowIndex = 2
        Me.Address.Size = New System.Drawing.Size(350, 22)
        Me.Address.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Address.Text = " "
        Me.Address.TextSize = New System.Drawing.Size(4, 17)
        '
        'Remark2
        '
        Me.Remark2.AllowHotTrack = False
        Me.Remark2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.Remark2.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Remark2.Location = New System.Drawing.Point(0, 127)
        Me.Remark2.MaxSize = New System.Drawing.Size(0, 22)
        Me.Remark2.MinSize = New System.Drawing.Size(7, 22)
        Me.Remark2.Name = "Remark2"
        Me.Remark2.OptionsTableLayoutItem.ColumnSpan = 4
        Me.Remark2.OptionsTableLayoutItem.RowIndex = 5
        Me.Remark2.Size = New System.Drawing.Size(350, 22)
        Me.Remark2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Remark2.Text = " "
        Me.Remark2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.Remark2.TextSize = New System.Drawing.Size(3, 13)
        '
        'Remark1
        '
        Me.Remark1.AllowHotTrack = False
        Me.Remark1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.Remark1.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Remark1.Location = New System.Drawing.Point(0, 105)
        Me.Remark1.MaxSize = New System.Drawing.Size(0, 22)
        Me.Remark1.MinSize = New System.Drawing.Size(7, 22)
        Me.Remark1.Name = "Remark1"
        Me.Remark1.OptionsTableLayoutItem.ColumnSpan = 4
        Me.Remark1.OptionsTableLayoutItem.RowIndex = 4
        Me.Remark1.Size = New System.Drawing.Size(350, 22)
        Me.Remark1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Remark1.Text = " "
        Me.Remark1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.Remark1.TextSize = New System.Drawing.Size(3, 13)
        '
        'Rating
        '
        Me.Rating.Location = New System.Drawing.Point(263, 37)
        Me.Rating.Margin = New System.Windows.Forms.Padding(0)
        Me.Rating.Name = "Rating"
        Me.Rating.Properties.ReadOnly = True
        Me.Rating.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Rating.Size = New System.Drawing.Size(92, 16)
        Me.Rating.StyleController = Me.LayoutControl
        Me.Rating.TabIndex = 4
        Me.Rating.Text = "RatingControl1"
        '
        'dx_lci_rate
        '
        Me.dx_lci_rate.Control = Me.Rating
        Me.dx_lci_rate.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.dx_lci_rate.FillControlToClientArea = False
        Me.dx_lci_rate.Location = New System.Drawing.Point(261, 35)
        Me.dx_lci_rate.MaxSize = New System.Drawing.Size(0, 32)
        Me.dx_lci_rate.MinSize = New System.Drawing.Size(79, 32)
        Me.dx_lci_rate.Name = "dx_lci_rate"
        Me.dx_lci_rate.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lci_rate.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_rate.Size = New System.Drawing.Size(89, 25)
        Me.dx_lci_rate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_rate.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_rate.TextVisible = False
        '
        'Advertisement
        '
        Me.Advertisement.AllowHotTrack = False
        Me.Advertisement.AppearanceItemCaption.Options.UseTextOptions = True
        Me.Advertisement.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.Advertisement.Location = New System.Drawing.Point(87, 35)
        Me.Advertisement.MaxSize = New System.Drawing.Size(0, 22)
        Me.Advertisement.MinSize = New System.Drawing.Size(9, 22)
        Me.Advertisement.Name = "Advertisement"
        Me.Advertisement.OptionsTableLayoutItem.ColumnIndex = 1
        Me.Advertisement.OptionsTableLayoutItem.ColumnSpan = 2
        Me.Advertisement.OptionsTableLayoutItem.RowIndex = 1
        Me.Advertisement.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Advertisement.Size = New System.Drawing.Size(174, 25)
        Me.Advertisement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Advertisement.Text = " "
        Me.Advertisement.TextSize = New System.Drawing.Size(3, 13)
        '
        'HomePhone
        '
        Me.HomePhone.AllowHotTrack = False
        Me.HomePhone.Location = New System.Drawing.Point(0, 82)
        Me.HomePhone.MaxSize = New System.Drawing.Size(0, 23)
        Me.HomePhone.MinSize = New System.Drawing.Size(9, 23)
        Me.HomePhone.Name = "HomePhone"
        Me.HomePhone.OptionsTableLayoutItem.RowIndex = 3
        Me.HomePhone.Size = New System.Drawing.Size(87, 23)
        Me.HomePhone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.HomePhone.Text = " "
        Me.HomePhone.TextSize = New System.Drawing.Size(3, 13)
        '
        'WorkPhone
        '
        Me.WorkPhone.AllowHotTrack = False
        Me.WorkPhone.Location = New System.Drawing.Point(87, 82)
        Me.WorkPhone.MaxSize = New System.Drawing.Size(0, 23)
        Me.WorkPhone.MinSize = New System.Drawing.Size(9, 23)
        Me.WorkPhone.Name = "WorkPhone"
        Me.WorkPhone.OptionsTableLayoutItem.ColumnIndex = 1
        Me.WorkPhone.OptionsTableLayoutItem.RowIndex = 3
        Me.WorkPhone.Size = New System.Drawing.Size(87, 23)
        Me.WorkPhone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.WorkPhone.Text = " "
        Me.WorkPhone.TextSize = New System.Drawing.Size(3, 13)
        '
        'MobilePhone
        '
        Me.MobilePhone.AllowHotTrack = False
        Me.MobilePhone.Location = New System.Drawing.Point(174, 82)
        Me.MobilePhone.MaxSize = New System.Drawing.Size(0, 23)
        Me.MobilePhone.MinSize = New System.Drawing.Size(9, 23)
        Me.MobilePhone.Name = "MobilePhone"
        Me.MobilePhone.OptionsTableLayoutItem.ColumnIndex = 2
        Me.MobilePhone.OptionsTableLayoutItem.RowIndex = 3
        Me.MobilePhone.Size = New System.Drawing.Size(87, 23)
        Me.MobilePhone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MobilePhone.StartNewLine = True
        Me.MobilePhone.Text = " "
        Me.MobilePhone.TextSize = New System.Drawing.Size(3, 13)
        '
        'OtherPhone
        '
        Me.OtherPhone.AllowHotTrack = False
        Me.OtherPhone.Location = New System.Drawing.Point(261, 82)
        Me.OtherPhone.MaxSize = New System.Drawing.Size(0, 23)
        Me.OtherPhone.MinSize = New System.Drawing.Size(9, 23)
        Me.OtherPhone.Name = "OtherPhone"
        Me.OtherPhone.OptionsTableLayoutItem.ColumnIndex = 3
        Me.OtherPhone.OptionsTableLayoutItem.RowIndex = 3
        Me.OtherPhone.Size = New System.Drawing.Size(89, 23)
        Me.OtherPhone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.OtherPhone.Text = " "
        Me.OtherPhone.TextSize = New System.Drawing.Size(3, 13)
        '
        'images
        '
        Me.images.ImageStream = CType(resources.GetObject("images.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.images.TransparentColor = System.Drawing.Color.Transparent
        Me.images.Images.SetKeyName(0, "glyph-mail-16.png")
        Me.images.Images.SetKeyName(1, "glyph-message-16.png")
        Me.images.Images.SetKeyName(2, "glyph-phone-16.png")
        Me.images.Images.SetKeyName(3, "glyph-video-16.png")
        Me.images.InsertGalleryImage("edit_16x16.png", "grayscaleimages/edit/edit_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("grayscaleimages/edit/edit_16x16.png"), 4)
        Me.images.Images.SetKeyName(4, "edit_16x16.png")
        Me.images.InsertGalleryImage("customerlocation_16x16.png", "devav/people/customerlocation_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("devav/people/customerlocation_16x16.png"), 5)
        Me.images.Images.SetKeyName(5, "customerlocation_16x16.png")
        Me.images.InsertGalleryImage("add_16x16.png", "office2013/actions/add_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/actions/add_16x16.png"), 6)
        Me.images.Images.SetKeyName(6, "add_16x16.png")
        Me.images.InsertGalleryImage("find_16x16.png", "grayscaleimages/find/find_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("grayscaleimages/find/find_16x16.png"), 7)
        Me.images.Images.SetKeyName(7, "find_16x16.png")
        '
        'TileGroup2
        '
        Me.TileGroup2.Name = "TileGroup2"
        '
        'TileGroup3
        '
        Me.TileGroup3.Name = "TileGroup3"
        '
        'LastNote
        '
        Me.LastNote.AllowHotTrack = False
        Me.LastNote.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LastNote.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.LastNote.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LastNote.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LastNote.Location = New System.Drawing.Point(0, 149)
        Me.LastNote.Name = "LastNote"
        Me.LastNote.OptionsTableLayoutItem.ColumnSpan = 4
        Me.LastNote.OptionsTableLayoutItem.RowIndex = 6
        Me.LastNote.Size = New System.Drawing.Size(350, 33)
        Me.LastNote.Text = " "
        Me.LastNote.TextSize = New System.Drawing.Size(0, 13)
        '
        'uc_CurrentContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximumSize = New System.Drawing.Size(350, 182)
        Me.MinimumSize = New System.Drawing.Size(350, 182)
        Me.Name = "uc_CurrentContact"
        Me.Size = New System.Drawing.Size(350, 182)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FullName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbi_Created, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Address, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Remark2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Remark1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_rate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Advertisement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomePhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MobilePhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OtherPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.images, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FullName As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents Code As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lbi_Created As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents Address As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents Remark2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents Remark1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents Rating As DevExpress.XtraEditors.RatingControl
    Friend WithEvents dx_lci_rate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Advertisement As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents HomePhone As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents WorkPhone As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents MobilePhone As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents OtherPhone As DevExpress.XtraLayout.SimpleLabelItem
    Protected Friend WithEvents images As DevExpress.Utils.ImageCollection
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents LastNote As DevExpress.XtraLayout.SimpleLabelItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_CustInfo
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
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_CustInfo))
        Dim Transition1 As DevExpress.Utils.Animation.Transition = New DevExpress.Utils.Animation.Transition()
        Dim FadeTransition1 As DevExpress.Utils.Animation.FadeTransition = New DevExpress.Utils.Animation.FadeTransition()
        Me.dx_pe_Loco = New DevExpress.XtraEditors.PictureEdit()
        Me.dx_sli_FullName = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem10 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem11 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem12 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem13 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem14 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lci_Logo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TransitionManager1 = New DevExpress.Utils.Animation.TransitionManager(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pe_Loco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_FullName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_pe_Loco)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(442, 308)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlGroup.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Logo, Me.dx_sli_FullName, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.SimpleLabelItem5, Me.SimpleLabelItem6, Me.SimpleLabelItem7, Me.SimpleLabelItem8, Me.SimpleLabelItem9, Me.SimpleLabelItem10, Me.SimpleLabelItem11, Me.SimpleLabelItem12, Me.SimpleLabelItem13, Me.SimpleLabelItem14})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 84.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 100.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 100.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4, ColumnDefinition5})
        RowDefinition1.Height = 17.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition2.Height = 20.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 17.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 17.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 17.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 17.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 19.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 20.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 19.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 20.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition11.Height = 100.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(442, 308)
        '
        'dx_pe_Loco
        '
        Me.dx_pe_Loco.Location = New System.Drawing.Point(12, 12)
        Me.dx_pe_Loco.Name = "dx_pe_Loco"
        Me.dx_pe_Loco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_pe_Loco.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.dx_pe_Loco.Size = New System.Drawing.Size(80, 33)
        Me.dx_pe_Loco.StyleController = Me.LayoutControl
        Me.dx_pe_Loco.TabIndex = 4
        '
        'dx_sli_FullName
        '
        Me.dx_sli_FullName.AllowHotTrack = False
        Me.dx_sli_FullName.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_FullName.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_FullName.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_sli_FullName.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.dx_sli_FullName.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.dx_sli_FullName.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_sli_FullName.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.dx_sli_FullName.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Horizontal
        Me.dx_sli_FullName.Location = New System.Drawing.Point(84, 0)
        Me.dx_sli_FullName.Name = "dx_sli_FullName"
        Me.dx_sli_FullName.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_FullName.OptionsTableLayoutItem.ColumnSpan = 4
        Me.dx_sli_FullName.OptionsTableLayoutItem.RowSpan = 2
        Me.dx_sli_FullName.Size = New System.Drawing.Size(338, 37)
        Me.dx_sli_FullName.Text = "Ονοματεπώνυμο"
        Me.dx_sli_FullName.TextSize = New System.Drawing.Size(161, 25)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Horizontal
        Me.SimpleLabelItem1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.SimpleLabelItem1.ImageOptions.SvgImage = CType(resources.GetObject("SimpleLabelItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SimpleLabelItem1.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 54)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.OptionsTableLayoutItem.RowIndex = 3
        Me.SimpleLabelItem1.OptionsTableLayoutItem.RowSpan = 2
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(84, 34)
        Me.SimpleLabelItem1.Text = " "
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Horizontal
        Me.SimpleLabelItem2.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.SimpleLabelItem2.ImageOptions.SvgImage = CType(resources.GetObject("SimpleLabelItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SimpleLabelItem2.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 88)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.RowIndex = 5
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(84, 17)
        Me.SimpleLabelItem2.Text = " "
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.SimpleLabelItem3.ImageOptions.SvgImage = CType(resources.GetObject("SimpleLabelItem3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SimpleLabelItem3.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 105)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.OptionsTableLayoutItem.RowIndex = 6
        Me.SimpleLabelItem3.OptionsTableLayoutItem.RowSpan = 3
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(84, 58)
        Me.SimpleLabelItem3.Text = " "
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem4.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.SimpleLabelItem4.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SimpleLabelItem4.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Horizontal
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(84, 105)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem4.OptionsTableLayoutItem.ColumnSpan = 4
        Me.SimpleLabelItem4.OptionsTableLayoutItem.RowIndex = 6
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(338, 19)
        Me.SimpleLabelItem4.Text = " "
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(0, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem5.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.SimpleLabelItem5.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SimpleLabelItem5.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Horizontal
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(84, 124)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem5.OptionsTableLayoutItem.ColumnSpan = 4
        Me.SimpleLabelItem5.OptionsTableLayoutItem.RowIndex = 7
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(338, 20)
        Me.SimpleLabelItem5.Text = " "
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(0, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem6.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.SimpleLabelItem6.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SimpleLabelItem6.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Horizontal
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(84, 144)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem6.OptionsTableLayoutItem.ColumnSpan = 4
        Me.SimpleLabelItem6.OptionsTableLayoutItem.RowIndex = 8
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(338, 19)
        Me.SimpleLabelItem6.Text = " "
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(0, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.Horizontal
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(84, 54)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem7.OptionsTableLayoutItem.ColumnSpan = 4
        Me.SimpleLabelItem7.OptionsTableLayoutItem.RowIndex = 3
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(338, 17)
        Me.SimpleLabelItem7.Text = " "
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(84, 71)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem8.OptionsTableLayoutItem.RowIndex = 4
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(84, 17)
        Me.SimpleLabelItem8.Text = " "
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(168, 71)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.OptionsTableLayoutItem.ColumnIndex = 2
        Me.SimpleLabelItem9.OptionsTableLayoutItem.ColumnSpan = 3
        Me.SimpleLabelItem9.OptionsTableLayoutItem.RowIndex = 4
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(254, 17)
        Me.SimpleLabelItem9.Text = " "
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem10
        '
        Me.SimpleLabelItem10.AllowHotTrack = False
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(84, 88)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem10.OptionsTableLayoutItem.RowIndex = 5
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(84, 17)
        Me.SimpleLabelItem10.Text = " "
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem11
        '
        Me.SimpleLabelItem11.AllowHotTrack = False
        Me.SimpleLabelItem11.Location = New System.Drawing.Point(168, 88)
        Me.SimpleLabelItem11.Name = "SimpleLabelItem11"
        Me.SimpleLabelItem11.OptionsTableLayoutItem.ColumnIndex = 2
        Me.SimpleLabelItem11.OptionsTableLayoutItem.RowIndex = 5
        Me.SimpleLabelItem11.Size = New System.Drawing.Size(84, 17)
        Me.SimpleLabelItem11.Text = " "
        Me.SimpleLabelItem11.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem12
        '
        Me.SimpleLabelItem12.AllowHotTrack = False
        Me.SimpleLabelItem12.Location = New System.Drawing.Point(252, 88)
        Me.SimpleLabelItem12.Name = "SimpleLabelItem12"
        Me.SimpleLabelItem12.OptionsTableLayoutItem.ColumnIndex = 3
        Me.SimpleLabelItem12.OptionsTableLayoutItem.RowIndex = 5
        Me.SimpleLabelItem12.Size = New System.Drawing.Size(84, 17)
        Me.SimpleLabelItem12.Text = " "
        Me.SimpleLabelItem12.TextSize = New System.Drawing.Size(3, 13)
        '
        'SimpleLabelItem13
        '
        Me.SimpleLabelItem13.AllowHotTrack = False
        Me.SimpleLabelItem13.Location = New System.Drawing.Point(336, 88)
        Me.SimpleLabelItem13.Name = "SimpleLabelItem13"
        Me.SimpleLabelItem13.OptionsTableLayoutItem.ColumnIndex = 4
        Me.SimpleLabelItem13.OptionsTableLayoutItem.RowIndex = 5
        Me.SimpleLabelItem13.Size = New System.Drawing.Size(86, 17)
        Me.SimpleLabelItem13.Text = "  "
        Me.SimpleLabelItem13.TextSize = New System.Drawing.Size(6, 13)
        '
        'SimpleLabelItem14
        '
        Me.SimpleLabelItem14.AllowHotTrack = False
        Me.SimpleLabelItem14.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem14.AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.SimpleLabelItem14.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleLabelItem14.Location = New System.Drawing.Point(84, 37)
        Me.SimpleLabelItem14.Name = "SimpleLabelItem14"
        Me.SimpleLabelItem14.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem14.OptionsTableLayoutItem.ColumnSpan = 4
        Me.SimpleLabelItem14.OptionsTableLayoutItem.RowIndex = 2
        Me.SimpleLabelItem14.Size = New System.Drawing.Size(338, 17)
        Me.SimpleLabelItem14.Text = " "
        Me.SimpleLabelItem14.TextSize = New System.Drawing.Size(3, 13)
        '
        'dx_lci_Logo
        '
        Me.dx_lci_Logo.Control = Me.dx_pe_Loco
        Me.dx_lci_Logo.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Logo.Name = "dx_lci_Logo"
        Me.dx_lci_Logo.OptionsTableLayoutItem.RowSpan = 2
        Me.dx_lci_Logo.Size = New System.Drawing.Size(84, 37)
        Me.dx_lci_Logo.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Logo.TextVisible = False
        '
        'TransitionManager1
        '
        Me.TransitionManager1.FrameCount = 300
        Me.TransitionManager1.ShowWaitingIndicator = False
        Transition1.BarWaitingIndicatorProperties.Caption = ""
        Transition1.BarWaitingIndicatorProperties.Description = ""
        Transition1.Control = Me
        Transition1.EasingMode = DevExpress.Data.Utils.EasingMode.EaseOut
        Transition1.LineWaitingIndicatorProperties.AnimationElementCount = 5
        Transition1.LineWaitingIndicatorProperties.Caption = ""
        Transition1.LineWaitingIndicatorProperties.Description = ""
        Transition1.RingWaitingIndicatorProperties.AnimationElementCount = 5
        Transition1.RingWaitingIndicatorProperties.Caption = ""
        Transition1.RingWaitingIndicatorProperties.Description = ""
        Transition1.TransitionType = FadeTransition1
        Transition1.WaitingAnimatorType = DevExpress.Utils.Animation.WaitingAnimatorType.Bar
        Transition1.WaitingIndicatorProperties.Caption = ""
        Transition1.WaitingIndicatorProperties.Description = ""
        Me.TransitionManager1.Transitions.Add(Transition1)
        '
        'uc_CustInfo
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_CustInfo"
        Me.Size = New System.Drawing.Size(442, 308)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pe_Loco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_FullName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_pe_Loco As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dx_sli_FullName As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lci_Logo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem10 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem11 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem12 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem13 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem14 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents TransitionManager1 As DevExpress.Utils.Animation.TransitionManager
End Class

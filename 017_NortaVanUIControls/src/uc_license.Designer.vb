<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_license
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl


    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_license))
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition12 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition
        Dim RowDefinition13 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition
        Me.TreeListBand1 = New DevExpress.XtraTreeList.Columns.TreeListBand()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.WinExplorerView = New DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lcg_Licensee = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Company = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Contact = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Mail = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Web = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lcg_Infos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_ID = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_type = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Activated = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Expires = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_eos = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem10 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Key = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem11 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Version = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lcg_License = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_Key = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_Key = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Mode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_icbe_Mode = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Activate = New DevExpress.XtraEditors.SimpleButton()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.dx_lci_File = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_File = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_Status = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_icbe_Status = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.dx_lcg_Messages = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lcg_Details = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WinExplorerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Licensee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Company, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Contact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Mail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Web, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Infos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Activated, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Expires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_eos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Key, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Version, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_License, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Key, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Key.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Mode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_icbe_Mode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_File, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_File.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_icbe_Status.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Messages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_sb_Activate)
        Me.LayoutControl.Controls.Add(Me.dx_te_Key)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.dx_icbe_Mode)
        Me.LayoutControl.Controls.Add(Me.dx_be_File)
        Me.LayoutControl.Controls.Add(Me.dx_icbe_Status)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(856, -767, 710, 620))
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.[Always]
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(1017, 741)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.dx_lcg_Details})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1017, 741)
        '
        'TreeListBand1
        '
        Me.TreeListBand1.Caption = "TreeListBand1"
        Me.TreeListBand1.Name = "TreeListBand1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 244)
        Me.GridControl.MainView = Me.WinExplorerView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(993, 485)
        Me.GridControl.TabIndex = 5
        Me.GridControl.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.WinExplorerView})
        '
        'WinExplorerView
        '
        Me.WinExplorerView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.WinExplorerView.GridControl = Me.GridControl
        Me.WinExplorerView.Name = "WinExplorerView"
        Me.WinExplorerView.OptionsBehavior.Editable = False
        Me.WinExplorerView.OptionsHtmlTemplate.AllowContentSelection = DevExpress.Utils.DefaultBoolean.[True]
        Me.WinExplorerView.OptionsNavigation.UseTabKey = False
        Me.WinExplorerView.OptionsViewStyles.Medium.HtmlTemplate.Styles = resources.GetString("WinExplorerView.OptionsViewStyles.Medium.HtmlTemplate.Styles")
        Me.WinExplorerView.OptionsViewStyles.Medium.HtmlTemplate.Template = resources.GetString("WinExplorerView.OptionsViewStyles.Medium.HtmlTemplate.Template")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem1.Size = New System.Drawing.Size(997, 489)
        Me.LayoutControlItem1.Text = "Πακέτα αδειών χρήσης"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'dx_lcg_Licensee
        '
        Me.dx_lcg_Licensee.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_Licensee.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_lcg_Licensee.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.dx_sli_Company, Me.dx_sli_Contact, Me.dx_sli_Mail, Me.dx_sli_Web})
        Me.dx_lcg_Licensee.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Licensee.Location = New System.Drawing.Point(247, 0)
        Me.dx_lcg_Licensee.Name = "dx_lcg_Licensee"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 70.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        Me.dx_lcg_Licensee.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 24.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition2.Height = 24.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 24.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 24.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 100.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        Me.dx_lcg_Licensee.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5})
        Me.dx_lcg_Licensee.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lcg_Licensee.Size = New System.Drawing.Size(248, 226)
        Me.dx_lcg_Licensee.Text = "Κάτοχος"
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(70, 24)
        Me.SimpleLabelItem1.Text = "Εταιρία"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(33, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 24)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(70, 24)
        Me.SimpleLabelItem2.Text = "Υπεύθυνος"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.OptionsTableLayoutItem.RowIndex = 2
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(70, 24)
        Me.SimpleLabelItem3.Text = "e-mail"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(28, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.OptionsTableLayoutItem.RowIndex = 3
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(70, 24)
        Me.SimpleLabelItem4.Text = "Web Site"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(43, 13)
        '
        'dx_sli_Company
        '
        Me.dx_sli_Company.AllowHotTrack = False
        Me.dx_sli_Company.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Company.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Company.Location = New System.Drawing.Point(70, 0)
        Me.dx_sli_Company.Name = "dx_sli_Company"
        Me.dx_sli_Company.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Company.Size = New System.Drawing.Size(154, 24)
        Me.dx_sli_Company.Text = " "
        Me.dx_sli_Company.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_sli_Contact
        '
        Me.dx_sli_Contact.AllowHotTrack = False
        Me.dx_sli_Contact.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Contact.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Contact.Location = New System.Drawing.Point(70, 24)
        Me.dx_sli_Contact.Name = "dx_sli_Contact"
        Me.dx_sli_Contact.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Contact.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_sli_Contact.Size = New System.Drawing.Size(154, 24)
        Me.dx_sli_Contact.Text = " "
        Me.dx_sli_Contact.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_sli_Mail
        '
        Me.dx_sli_Mail.AllowHotTrack = False
        Me.dx_sli_Mail.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Mail.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Mail.Location = New System.Drawing.Point(70, 48)
        Me.dx_sli_Mail.Name = "dx_sli_Mail"
        Me.dx_sli_Mail.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Mail.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_sli_Mail.Size = New System.Drawing.Size(154, 24)
        Me.dx_sli_Mail.Text = " "
        Me.dx_sli_Mail.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_sli_Web
        '
        Me.dx_sli_Web.AllowHotTrack = False
        Me.dx_sli_Web.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Web.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Web.Location = New System.Drawing.Point(70, 72)
        Me.dx_sli_Web.Name = "dx_sli_Web"
        Me.dx_sli_Web.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Web.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_sli_Web.Size = New System.Drawing.Size(154, 24)
        Me.dx_sli_Web.Text = " "
        Me.dx_sli_Web.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_lcg_Infos
        '
        Me.dx_lcg_Infos.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_Infos.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_lcg_Infos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem5, Me.SimpleLabelItem7, Me.SimpleLabelItem8, Me.SimpleLabelItem6, Me.SimpleLabelItem9, Me.dx_sli_ID, Me.dx_sli_type, Me.dx_sli_Activated, Me.dx_sli_Expires, Me.dx_sli_eos, Me.SimpleLabelItem10, Me.dx_sli_Key, Me.SimpleLabelItem11, Me.dx_sli_Version})
        Me.dx_lcg_Infos.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Infos.Location = New System.Drawing.Point(495, 0)
        Me.dx_lcg_Infos.Name = "dx_lcg_Infos"
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 115.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 100.0R
        Me.dx_lcg_Infos.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition3, ColumnDefinition4})
        RowDefinition6.Height = 24.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 24.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 24.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 24.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 24.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition11.Height = 24.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 24.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.dx_lcg_Infos.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12})
        Me.dx_lcg_Infos.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lcg_Infos.Size = New System.Drawing.Size(248, 226)
        Me.dx_lcg_Infos.Text = "Πληροφορίες άδειας"
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 24)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem5.Text = "Τύπος"
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(29, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem7.Text = "Κωδικός"
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(39, 13)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.OptionsTableLayoutItem.RowIndex = 2
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem8.Text = "Ενεργοποιήθηκε"
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(78, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 96)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.OptionsTableLayoutItem.RowIndex = 4
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem6.Text = "Λήξη υποστήριξης"
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(86, 13)
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.OptionsTableLayoutItem.RowIndex = 3
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem9.Text = "Ημερομηνία λήξης"
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(87, 13)
        '
        'dx_sli_ID
        '
        Me.dx_sli_ID.AllowHotTrack = False
        Me.dx_sli_ID.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_sli_ID.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_ID.Location = New System.Drawing.Point(115, 0)
        Me.dx_sli_ID.Name = "dx_sli_ID"
        Me.dx_sli_ID.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_ID.Size = New System.Drawing.Size(109, 24)
        Me.dx_sli_ID.Text = " "
        Me.dx_sli_ID.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_sli_type
        '
        Me.dx_sli_type.AllowHotTrack = False
        Me.dx_sli_type.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_sli_type.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_type.Location = New System.Drawing.Point(115, 24)
        Me.dx_sli_type.Name = "dx_sli_type"
        Me.dx_sli_type.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_type.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_sli_type.Size = New System.Drawing.Size(109, 24)
        Me.dx_sli_type.Text = " "
        Me.dx_sli_type.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_sli_Activated
        '
        Me.dx_sli_Activated.AllowHotTrack = False
        Me.dx_sli_Activated.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_sli_Activated.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Activated.Location = New System.Drawing.Point(115, 48)
        Me.dx_sli_Activated.Name = "dx_sli_Activated"
        Me.dx_sli_Activated.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Activated.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_sli_Activated.Size = New System.Drawing.Size(109, 24)
        Me.dx_sli_Activated.Text = " "
        Me.dx_sli_Activated.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_sli_Expires
        '
        Me.dx_sli_Expires.AllowHotTrack = False
        Me.dx_sli_Expires.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_sli_Expires.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Expires.Location = New System.Drawing.Point(115, 72)
        Me.dx_sli_Expires.Name = "dx_sli_Expires"
        Me.dx_sli_Expires.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Expires.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_sli_Expires.Size = New System.Drawing.Size(109, 24)
        Me.dx_sli_Expires.Text = " "
        Me.dx_sli_Expires.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_sli_eos
        '
        Me.dx_sli_eos.AllowHotTrack = False
        Me.dx_sli_eos.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_sli_eos.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_eos.Location = New System.Drawing.Point(115, 96)
        Me.dx_sli_eos.Name = "dx_sli_eos"
        Me.dx_sli_eos.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_eos.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_sli_eos.Size = New System.Drawing.Size(109, 24)
        Me.dx_sli_eos.Text = " "
        Me.dx_sli_eos.TextSize = New System.Drawing.Size(4, 20)
        '
        'SimpleLabelItem10
        '
        Me.SimpleLabelItem10.AllowHotTrack = False
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(0, 120)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.OptionsTableLayoutItem.RowIndex = 5
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem10.Text = "Αναγνωριστικό"
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(72, 13)
        '
        'dx_sli_Key
        '
        Me.dx_sli_Key.AllowHotTrack = False
        Me.dx_sli_Key.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_sli_Key.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Key.Location = New System.Drawing.Point(115, 120)
        Me.dx_sli_Key.Name = "dx_sli_Key"
        Me.dx_sli_Key.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Key.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_sli_Key.Size = New System.Drawing.Size(109, 24)
        Me.dx_sli_Key.Text = " "
        Me.dx_sli_Key.TextSize = New System.Drawing.Size(4, 20)
        '
        'SimpleLabelItem11
        '
        Me.SimpleLabelItem11.AllowHotTrack = False
        Me.SimpleLabelItem11.Location = New System.Drawing.Point(0, 144)
        Me.SimpleLabelItem11.Name = "SimpleLabelItem11"
        Me.SimpleLabelItem11.OptionsTableLayoutItem.RowIndex = 6
        Me.SimpleLabelItem11.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem11.Text = "Εκδοση"
        Me.SimpleLabelItem11.TextSize = New System.Drawing.Size(36, 13)
        '
        'dx_sli_Version
        '
        Me.dx_sli_Version.AllowHotTrack = False
        Me.dx_sli_Version.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_sli_Version.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Version.Location = New System.Drawing.Point(115, 144)
        Me.dx_sli_Version.Name = "dx_sli_Version"
        Me.dx_sli_Version.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Version.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_sli_Version.Size = New System.Drawing.Size(109, 24)
        Me.dx_sli_Version.Text = " "
        Me.dx_sli_Version.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_lcg_License
        '
        Me.dx_lcg_License.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_License.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_lcg_License.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Key, Me.dx_lci_Mode, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.dx_lci_File, Me.dx_lci_Status})
        Me.dx_lcg_License.Location = New System.Drawing.Point(0, 0)
        Me.dx_lcg_License.Name = "dx_lcg_License"
        Me.dx_lcg_License.OptionsItemText.AlignControlsWithHiddenText = True
        Me.dx_lcg_License.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.dx_lcg_License.Size = New System.Drawing.Size(247, 226)
        Me.dx_lcg_License.Text = "Στοιχεία ενεργοποίησης"
        '
        'dx_lci_Key
        '
        Me.dx_lci_Key.Control = Me.dx_te_Key
        Me.dx_lci_Key.Location = New System.Drawing.Point(0, 52)
        Me.dx_lci_Key.Name = "dx_lci_Key"
        Me.dx_lci_Key.Size = New System.Drawing.Size(223, 24)
        Me.dx_lci_Key.Text = "Κλειδί"
        Me.dx_lci_Key.TextSize = New System.Drawing.Size(52, 13)
        '
        'dx_te_Key
        '
        Me.dx_te_Key.Location = New System.Drawing.Point(91, 113)
        Me.dx_te_Key.Name = "dx_te_Key"
        Me.dx_te_Key.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegExpMaskManager))
        Me.dx_te_Key.Properties.MaskSettings.Set("mask", "[0-9a-zA-Z]{5}-[0-9a-zA-Z]{5}-[0-9a-zA-Z]{5}-[0-9a-zA-Z]{5}")
        Me.dx_te_Key.Size = New System.Drawing.Size(155, 20)
        Me.dx_te_Key.StyleController = Me.LayoutControl
        Me.dx_te_Key.TabIndex = 6
        '
        'dx_lci_Mode
        '
        Me.dx_lci_Mode.Control = Me.dx_icbe_Mode
        Me.dx_lci_Mode.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Mode.Name = "dx_lci_Mode"
        Me.dx_lci_Mode.Size = New System.Drawing.Size(223, 24)
        Me.dx_lci_Mode.Text = "Τύπος"
        Me.dx_lci_Mode.TextSize = New System.Drawing.Size(52, 13)
        '
        'dx_icbe_Mode
        '
        Me.dx_icbe_Mode.Location = New System.Drawing.Point(91, 61)
        Me.dx_icbe_Mode.Name = "dx_icbe_Mode"
        Me.dx_icbe_Mode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_icbe_Mode.Properties.EditValueChangedDelay = 100
        Me.dx_icbe_Mode.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_icbe_Mode.Properties.NullText = "[EditValue is null]"
        Me.dx_icbe_Mode.Properties.PopupSizeable = True
        Me.dx_icbe_Mode.Size = New System.Drawing.Size(155, 20)
        Me.dx_icbe_Mode.StyleController = Me.LayoutControl
        Me.dx_icbe_Mode.TabIndex = 7
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dx_sb_Activate
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(223, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(52, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'dx_sb_Activate
        '
        Me.dx_sb_Activate.Location = New System.Drawing.Point(91, 203)
        Me.dx_sb_Activate.Name = "dx_sb_Activate"
        Me.dx_sb_Activate.Size = New System.Drawing.Size(155, 22)
        Me.dx_sb_Activate.StyleController = Me.LayoutControl
        Me.dx_sb_Activate.TabIndex = 8
        Me.dx_sb_Activate.Text = "Ενεργοποίηση"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 100)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(223, 42)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(52, 0)
        '
        'dx_lci_File
        '
        Me.dx_lci_File.Control = Me.dx_be_File
        Me.dx_lci_File.Location = New System.Drawing.Point(0, 24)
        Me.dx_lci_File.Name = "dx_lci_File"
        Me.dx_lci_File.Size = New System.Drawing.Size(223, 28)
        Me.dx_lci_File.Text = "Αρχείο"
        Me.dx_lci_File.TextSize = New System.Drawing.Size(52, 13)
        '
        'dx_be_File
        '
        Me.dx_be_File.EditValue = ""
        Me.dx_be_File.Location = New System.Drawing.Point(91, 85)
        Me.dx_be_File.Name = "dx_be_File"
        Me.dx_be_File.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_be_File.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.dx_be_File.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_File.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_be_File.Size = New System.Drawing.Size(155, 24)
        Me.dx_be_File.StyleController = Me.LayoutControl
        Me.dx_be_File.TabIndex = 9
        '
        'dx_lci_Status
        '
        Me.dx_lci_Status.Control = Me.dx_icbe_Status
        Me.dx_lci_Status.Location = New System.Drawing.Point(0, 76)
        Me.dx_lci_Status.Name = "dx_lci_Status"
        Me.dx_lci_Status.Size = New System.Drawing.Size(223, 24)
        Me.dx_lci_Status.Text = "Κατάσταση"
        Me.dx_lci_Status.TextSize = New System.Drawing.Size(52, 13)
        '
        'dx_icbe_Status
        '
        Me.dx_icbe_Status.Location = New System.Drawing.Point(91, 137)
        Me.dx_icbe_Status.Name = "dx_icbe_Status"
        Me.dx_icbe_Status.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_icbe_Status.Size = New System.Drawing.Size(155, 20)
        Me.dx_icbe_Status.StyleController = Me.LayoutControl
        Me.dx_icbe_Status.TabIndex = 10
        '
        'dx_lcg_Messages
        '
        Me.dx_lcg_Messages.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_Messages.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_lcg_Messages.Location = New System.Drawing.Point(743, 0)
        Me.dx_lcg_Messages.Name = "dx_lcg_Messages"
        Me.dx_lcg_Messages.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lcg_Messages.Size = New System.Drawing.Size(248, 226)
        Me.dx_lcg_Messages.Text = "Μηνύματα"
        '
        'dx_lcg_Details
        '
        Me.dx_lcg_Details.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lcg_Licensee, Me.dx_lcg_Infos, Me.dx_lcg_Messages, Me.dx_lcg_License})
        Me.dx_lcg_Details.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Details.Location = New System.Drawing.Point(0, 0)
        Me.dx_lcg_Details.Name = "dx_lcg_Details"
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 25.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition6.Width = 25.0R
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition7.Width = 25.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition8.Width = 25.0R
        Me.dx_lcg_Details.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition5, ColumnDefinition6, ColumnDefinition7, ColumnDefinition8})
        RowDefinition13.Height = 100.0R
        RowDefinition13.SizeType = System.Windows.Forms.SizeType.Percent
        Me.dx_lcg_Details.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition13})
        Me.dx_lcg_Details.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_Details.Size = New System.Drawing.Size(997, 232)
        Me.dx_lcg_Details.TextVisible = False
        '
        'uc_license
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Name = "uc_license"
        Me.Size = New System.Drawing.Size(1017, 741)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinExplorerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Licensee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Company, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Contact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Mail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Web, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Infos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_ID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Activated, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Expires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_eos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Key, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Version, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_License, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Key, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Key.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Mode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_icbe_Mode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_File, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_File.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_icbe_Status.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Messages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TreeListBand1 As DevExpress.XtraTreeList.Columns.TreeListBand
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents WinExplorerView As DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lcg_Licensee As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Company As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Contact As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Mail As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Web As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lcg_Infos As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_ID As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_type As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Activated As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Expires As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_eos As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem10 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Key As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem11 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Version As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lcg_License As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_sb_Activate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_te_Key As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_lci_Key As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Mode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dx_icbe_Mode As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents dx_lcg_Messages As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lcg_Details As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_be_File As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_lci_File As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_icbe_Status As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents dx_lci_Status As DevExpress.XtraLayout.LayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_SendSms
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_sb_Send = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Send = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_Progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Cancel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_SendDateTime = New DevExpress.XtraEditors.DateEdit()
        Me.dx_lci_SendDateTime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_grp_schedule = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_minutes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_cbe_minutes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_lci_items = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_cbe_items = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dx_lci_Providers = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lke_Providers = New DevExpress.XtraEditors.LookUpEdit()
        Me.dx_sli_Sender = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_demo = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Sender_caption = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_demo_caption = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_final_caption = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_final = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl, ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Send, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Progress, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Cancel, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_SendDateTime.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_SendDateTime.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_SendDateTime, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_grp_schedule, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_minutes, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_minutes.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_items, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_items.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Providers, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lke_Providers.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Sender, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_demo, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Sender_caption, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_demo_caption, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_final_caption, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_final, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_cbe_items)
        Me.LayoutControl.Controls.Add(Me.dx_cbe_minutes)
        Me.LayoutControl.Controls.Add(Me.dx_te_SendDateTime)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Cancel)
        Me.LayoutControl.Controls.Add(Me.ProgressBarControl)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Send)
        Me.LayoutControl.Controls.Add(Me.dx_lke_Providers)
        Me.LayoutControl.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_grp_schedule})
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(789, 166, 710, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.OptionsView.ItemBorderColor = System.Drawing.Color.Transparent
        Me.LayoutControl.Size = New System.Drawing.Size(520, 392)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Send, Me.dx_lci_Progress, Me.dx_lci_Cancel, Me.dx_lci_Providers, Me.dx_sli_Sender, Me.dx_sli_demo, Me.dx_sli_Sender_caption, Me.dx_sli_demo_caption, Me.dx_sli_final_caption, Me.dx_sli_final})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 5.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 45.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 45.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 5.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 50.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 52.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 15.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition4.Height = 19.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 19.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 19.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 20.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 50.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition9.Height = 15.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition10.Height = 45.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition11.Height = 50.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11})
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(520, 392)
        '
        'dx_sb_Send
        '
        Me.dx_sb_Send.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Send.Appearance.Options.UseFont = True
        Me.dx_sb_Send.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.dx_sb_Send.Location = New System.Drawing.Point(28, 280)
        Me.dx_sb_Send.Name = "dx_sb_Send"
        Me.dx_sb_Send.Size = New System.Drawing.Size(220, 41)
        Me.dx_sb_Send.StyleController = Me.LayoutControl
        Me.dx_sb_Send.TabIndex = 6
        Me.dx_sb_Send.Text = "Αποστολή"
        '
        'dx_lci_Send
        '
        Me.dx_lci_Send.Control = Me.dx_sb_Send
        Me.dx_lci_Send.Location = New System.Drawing.Point(26, 278)
        Me.dx_lci_Send.MaxSize = New System.Drawing.Size(0, 45)
        Me.dx_lci_Send.MinSize = New System.Drawing.Size(90, 45)
        Me.dx_lci_Send.Name = "dx_lci_Send"
        Me.dx_lci_Send.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Send.OptionsTableLayoutItem.RowIndex = 9
        Me.dx_lci_Send.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 12, 2, 2)
        Me.dx_lci_Send.Size = New System.Drawing.Size(234, 45)
        Me.dx_lci_Send.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Send.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.dx_lci_Send.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Send.TextToControlDistance = 0
        Me.dx_lci_Send.TextVisible = False
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(28, 215)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Size = New System.Drawing.Size(464, 46)
        Me.ProgressBarControl.StyleController = Me.LayoutControl
        Me.ProgressBarControl.TabIndex = 11
        '
        'dx_lci_Progress
        '
        Me.dx_lci_Progress.Control = Me.ProgressBarControl
        Me.dx_lci_Progress.Location = New System.Drawing.Point(26, 213)
        Me.dx_lci_Progress.MinSize = New System.Drawing.Size(54, 18)
        Me.dx_lci_Progress.Name = "dx_lci_Progress"
        Me.dx_lci_Progress.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Progress.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Progress.OptionsTableLayoutItem.RowIndex = 7
        Me.dx_lci_Progress.Size = New System.Drawing.Size(468, 50)
        Me.dx_lci_Progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Progress.TextVisible = False
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Cancel.Appearance.Options.UseFont = True
        Me.dx_sb_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(272, 280)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(220, 41)
        Me.dx_sb_Cancel.StyleController = Me.LayoutControl
        Me.dx_sb_Cancel.TabIndex = 7
        Me.dx_sb_Cancel.Text = "Ακυρο"
        '
        'dx_lci_Cancel
        '
        Me.dx_lci_Cancel.Control = Me.dx_sb_Cancel
        Me.dx_lci_Cancel.Location = New System.Drawing.Point(260, 278)
        Me.dx_lci_Cancel.MaxSize = New System.Drawing.Size(0, 45)
        Me.dx_lci_Cancel.MinSize = New System.Drawing.Size(90, 45)
        Me.dx_lci_Cancel.Name = "dx_lci_Cancel"
        Me.dx_lci_Cancel.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Cancel.OptionsTableLayoutItem.RowIndex = 9
        Me.dx_lci_Cancel.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 2, 2, 2)
        Me.dx_lci_Cancel.Size = New System.Drawing.Size(234, 45)
        Me.dx_lci_Cancel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Cancel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.dx_lci_Cancel.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Cancel.TextToControlDistance = 0
        Me.dx_lci_Cancel.TextVisible = False
        '
        'dx_te_SendDateTime
        '
        Me.dx_te_SendDateTime.EditValue = Nothing
        Me.dx_te_SendDateTime.Location = New System.Drawing.Point(40, 175)
        Me.dx_te_SendDateTime.Name = "dx_te_SendDateTime"
        Me.dx_te_SendDateTime.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_SendDateTime.Properties.Appearance.Options.UseFont = True
        Me.dx_te_SendDateTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_te_SendDateTime.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_te_SendDateTime.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_te_SendDateTime.Properties.CalendarTimeProperties.EditFormat.FormatString = "dddd dd MMMM yyyy HH:mm"
        Me.dx_te_SendDateTime.Properties.CalendarTimeProperties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_te_SendDateTime.Properties.CalendarTimeProperties.Mask.EditMask = "dddd dd MMMM yyyy HH:mm"
        Me.dx_te_SendDateTime.Properties.CalendarTimeProperties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dx_te_SendDateTime.Properties.CalendarTimeProperties.TouchUIMinuteIncrement = 10
        Me.dx_te_SendDateTime.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.dx_te_SendDateTime.Properties.Mask.BeepOnError = True
        Me.dx_te_SendDateTime.Properties.Mask.EditMask = "dddd dd MMMM yyyy HH:mm"
        Me.dx_te_SendDateTime.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dx_te_SendDateTime.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_te_SendDateTime.Properties.TouchUIMinuteIncrement = 10
        Me.dx_te_SendDateTime.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_te_SendDateTime.Size = New System.Drawing.Size(230, 32)
        Me.dx_te_SendDateTime.StyleController = Me.LayoutControl
        Me.dx_te_SendDateTime.TabIndex = 15
        '
        'dx_lci_SendDateTime
        '
        Me.dx_lci_SendDateTime.Control = Me.dx_te_SendDateTime
        Me.dx_lci_SendDateTime.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_SendDateTime.Name = "dx_lci_SendDateTime"
        Me.dx_lci_SendDateTime.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_SendDateTime.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_SendDateTime.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 8)
        Me.dx_lci_SendDateTime.Size = New System.Drawing.Size(234, 64)
        Me.dx_lci_SendDateTime.Text = "Ημερομηνία αποστολής"
        Me.dx_lci_SendDateTime.TextLocation = DevExpress.Utils.Locations.Top
        '
        'dx_grp_schedule
        '
        Me.dx_grp_schedule.CustomizationFormText = "Προγραμματισμός αποστολής"
        Me.dx_grp_schedule.Enabled = False
        Me.dx_grp_schedule.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_SendDateTime, Me.dx_lci_minutes, Me.dx_lci_items})
        Me.dx_grp_schedule.Location = New System.Drawing.Point(26, 118)
        Me.dx_grp_schedule.Name = "dx_grp_schedule"
        Me.dx_grp_schedule.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_grp_schedule.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_grp_schedule.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_grp_schedule.Size = New System.Drawing.Size(468, 109)
        Me.dx_grp_schedule.Text = "Προγραμματισμός αποστολής"
        '
        'dx_lci_minutes
        '
        Me.dx_lci_minutes.Control = Me.dx_cbe_minutes
        Me.dx_lci_minutes.Location = New System.Drawing.Point(234, 0)
        Me.dx_lci_minutes.Name = "dx_lci_minutes"
        Me.dx_lci_minutes.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 8)
        Me.dx_lci_minutes.Size = New System.Drawing.Size(106, 64)
        Me.dx_lci_minutes.Text = "Λεπτά καθυστέρησης"
        Me.dx_lci_minutes.TextLocation = DevExpress.Utils.Locations.Top
        '
        'dx_cbe_minutes
        '
        Me.dx_cbe_minutes.EditValue = "0"
        Me.dx_cbe_minutes.Enabled = False
        Me.dx_cbe_minutes.Location = New System.Drawing.Point(274, 175)
        Me.dx_cbe_minutes.Name = "dx_cbe_minutes"
        Me.dx_cbe_minutes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.dx_cbe_minutes.Properties.Appearance.Options.UseFont = True
        Me.dx_cbe_minutes.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_cbe_minutes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_cbe_minutes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_minutes.Properties.Items.AddRange(New Object() {"0", "1", "2", "5", "10", "15", "20", "25", "30", "45", "60"})
        Me.dx_cbe_minutes.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_minutes.Size = New System.Drawing.Size(102, 32)
        Me.dx_cbe_minutes.StyleController = Me.LayoutControl
        Me.dx_cbe_minutes.TabIndex = 16
        '
        'dx_lci_items
        '
        Me.dx_lci_items.Control = Me.dx_cbe_items
        Me.dx_lci_items.Location = New System.Drawing.Point(340, 0)
        Me.dx_lci_items.Name = "dx_lci_items"
        Me.dx_lci_items.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 8)
        Me.dx_lci_items.Size = New System.Drawing.Size(104, 64)
        Me.dx_lci_items.Text = "Ποσότητα"
        Me.dx_lci_items.TextLocation = DevExpress.Utils.Locations.Top
        '
        'dx_cbe_items
        '
        Me.dx_cbe_items.EditValue = "0"
        Me.dx_cbe_items.Enabled = False
        Me.dx_cbe_items.Location = New System.Drawing.Point(380, 175)
        Me.dx_cbe_items.Name = "dx_cbe_items"
        Me.dx_cbe_items.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.dx_cbe_items.Properties.Appearance.Options.UseFont = True
        Me.dx_cbe_items.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_cbe_items.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_cbe_items.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_items.Properties.Items.AddRange(New Object() {"0", "10", "20", "30", "40", "50", "100", "150", "200", "300", "400", "500", "1000"})
        Me.dx_cbe_items.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_cbe_items.Size = New System.Drawing.Size(100, 32)
        Me.dx_cbe_items.StyleController = Me.LayoutControl
        Me.dx_cbe_items.TabIndex = 17
        '
        'dx_lci_Providers
        '
        Me.dx_lci_Providers.Control = Me.dx_lke_Providers
        Me.dx_lci_Providers.Location = New System.Drawing.Point(26, 69)
        Me.dx_lci_Providers.Name = "dx_lci_Providers"
        Me.dx_lci_Providers.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Providers.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Providers.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Providers.Size = New System.Drawing.Size(468, 52)
        Me.dx_lci_Providers.Text = "Πάροχοι"
        Me.dx_lci_Providers.TextLocation = DevExpress.Utils.Locations.Top
        '
        'dx_lke_Providers
        '
        Me.dx_lke_Providers.Location = New System.Drawing.Point(28, 87)
        Me.dx_lke_Providers.Name = "dx_lke_Providers"
        Me.dx_lke_Providers.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.dx_lke_Providers.Properties.Appearance.Options.UseFont = True
        Me.dx_lke_Providers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_lke_Providers.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OID", "Κλειδί", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Περιγραφή")})
        Me.dx_lke_Providers.Properties.EditValueChangedDelay = 100
        Me.dx_lke_Providers.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_lke_Providers.Properties.NullText = ""
        Me.dx_lke_Providers.Size = New System.Drawing.Size(464, 32)
        Me.dx_lke_Providers.StyleController = Me.LayoutControl
        Me.dx_lke_Providers.TabIndex = 18
        '
        'dx_sli_Sender
        '
        Me.dx_sli_Sender.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Sender.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Sender.Location = New System.Drawing.Point(260, 136)
        Me.dx_sli_Sender.Name = "dx_sli_Sender"
        Me.dx_sli_Sender.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_Sender.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_sli_Sender.Size = New System.Drawing.Size(234, 19)
        Me.dx_sli_Sender.Text = " "
        '
        'dx_sli_demo
        '
        Me.dx_sli_demo.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_demo.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_demo.Location = New System.Drawing.Point(260, 155)
        Me.dx_sli_demo.Name = "dx_sli_demo"
        Me.dx_sli_demo.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_demo.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_sli_demo.Size = New System.Drawing.Size(234, 19)
        Me.dx_sli_demo.Text = " "
        '
        'dx_sli_Sender_caption
        '
        Me.dx_sli_Sender_caption.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Sender_caption.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Sender_caption.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_sli_Sender_caption.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dx_sli_Sender_caption.Location = New System.Drawing.Point(26, 136)
        Me.dx_sli_Sender_caption.Name = "dx_sli_Sender_caption"
        Me.dx_sli_Sender_caption.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Sender_caption.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_sli_Sender_caption.Size = New System.Drawing.Size(234, 19)
        Me.dx_sli_Sender_caption.Text = "Αποστολέας : "
        '
        'dx_sli_demo_caption
        '
        Me.dx_sli_demo_caption.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_demo_caption.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_demo_caption.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_sli_demo_caption.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dx_sli_demo_caption.Location = New System.Drawing.Point(26, 155)
        Me.dx_sli_demo_caption.Name = "dx_sli_demo_caption"
        Me.dx_sli_demo_caption.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_demo_caption.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_sli_demo_caption.Size = New System.Drawing.Size(234, 19)
        Me.dx_sli_demo_caption.Text = "Δοκιμαστικό : "
        '
        'dx_sli_final_caption
        '
        Me.dx_sli_final_caption.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_final_caption.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_final_caption.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_sli_final_caption.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dx_sli_final_caption.Location = New System.Drawing.Point(26, 174)
        Me.dx_sli_final_caption.Name = "dx_sli_final_caption"
        Me.dx_sli_final_caption.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_final_caption.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_sli_final_caption.Size = New System.Drawing.Size(234, 19)
        Me.dx_sli_final_caption.Text = "Τελικός αποστολέας : "
        '
        'dx_sli_final
        '
        Me.dx_sli_final.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_final.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_final.Location = New System.Drawing.Point(260, 174)
        Me.dx_sli_final.Name = "dx_sli_final"
        Me.dx_sli_final.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_sli_final.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_sli_final.Size = New System.Drawing.Size(234, 19)
        Me.dx_sli_final.Text = " "
        '
        'uc_SendSms
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Name = "uc_SendSms"
        Me.Size = New System.Drawing.Size(520, 392)
        CType(Me.LayoutControl, ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Send, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Progress, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Cancel, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_SendDateTime.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_SendDateTime.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_SendDateTime, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_grp_schedule, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_minutes, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_minutes.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_items, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_items.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Providers, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lke_Providers.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Sender, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_demo, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Sender_caption, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_demo_caption, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_final_caption, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_final, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_sb_Send As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Send As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProgressBarControl As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_Progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Cancel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_te_SendDateTime As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dx_lci_SendDateTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_grp_schedule As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_cbe_minutes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dx_lci_minutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_cbe_items As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dx_lci_items As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Providers As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lke_Providers As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dx_sli_Sender As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_demo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Sender_caption As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_demo_caption As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_final_caption As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_final As DevExpress.XtraLayout.SimpleLabelItem
End Class

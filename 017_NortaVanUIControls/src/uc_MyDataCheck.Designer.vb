Imports DevExpress.XtraEditors.Camera

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_MyDataCheck
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim RowDefinition12 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_de_dateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dx_lci_DateFrom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_de_dateTo = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_mru_counterVatNumber = New DevExpress.XtraEditors.MRUEdit()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_mru_entityVatNumber = New DevExpress.XtraEditors.MRUEdit()
        Me.dx_te_nextPartitionKey = New DevExpress.XtraEditors.TextEdit()
        Me.dx_te_nextRowKey = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_sb_Do = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_ccbe_invType = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_tgs_UpdateDocs = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_tgs_CleanDocs = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_tgs_check_local = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_tgs_check_remote = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_check_local = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_Update = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Clean = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sli_Infos = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_dateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_dateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_DateFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_dateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_de_dateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_mru_counterVatNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_mru_entityVatNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_nextPartitionKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_nextRowKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ccbe_invType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgs_UpdateDocs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgs_CleanDocs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgs_check_local.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgs_check_remote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_check_local, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Update, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Clean, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Infos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_tgs_check_remote)
        Me.LayoutControl.Controls.Add(Me.dx_tgs_check_local)
        Me.LayoutControl.Controls.Add(Me.dx_tgs_CleanDocs)
        Me.LayoutControl.Controls.Add(Me.dx_tgs_UpdateDocs)
        Me.LayoutControl.Controls.Add(Me.dx_ccbe_invType)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Do)
        Me.LayoutControl.Controls.Add(Me.ProgressBarControl)
        Me.LayoutControl.Controls.Add(Me.dx_te_nextRowKey)
        Me.LayoutControl.Controls.Add(Me.dx_te_nextPartitionKey)
        Me.LayoutControl.Controls.Add(Me.dx_de_dateTo)
        Me.LayoutControl.Controls.Add(Me.dx_de_dateFrom)
        Me.LayoutControl.Controls.Add(Me.dx_mru_counterVatNumber)
        Me.LayoutControl.Controls.Add(Me.dx_mru_entityVatNumber)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1143, 266, 734, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(460, 528)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.dx_sli_Infos, Me.LayoutControlItem1, Me.LayoutControlItem8})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 100.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 200.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 200.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 30.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 30.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 30.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 30.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 81.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 55.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 73.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 25.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 44.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition11.Height = 34.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 100.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(460, 528)
        '
        'dx_de_dateFrom
        '
        Me.dx_de_dateFrom.EditValue = Nothing
        Me.dx_de_dateFrom.Location = New System.Drawing.Point(106, 74)
        Me.dx_de_dateFrom.Name = "dx_de_dateFrom"
        Me.dx_de_dateFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_dateFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_dateFrom.Properties.DisplayFormat.FormatString = "dddd dd MMM yyyy"
        Me.dx_de_dateFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_de_dateFrom.Properties.EditFormat.FormatString = "dddd dd MMM yyyy"
        Me.dx_de_dateFrom.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_de_dateFrom.Properties.EditValueChangedDelay = 100
        Me.dx_de_dateFrom.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_de_dateFrom.Properties.MaskSettings.Set("mask", "D")
        Me.dx_de_dateFrom.Properties.MinValue = New Date(2021, 1, 1, 0, 0, 0, 0)
        Me.dx_de_dateFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_de_dateFrom.Size = New System.Drawing.Size(319, 20)
        Me.dx_de_dateFrom.StyleController = Me.LayoutControl
        Me.dx_de_dateFrom.TabIndex = 4
        Me.dx_de_dateFrom.TabStop = False
        '
        'dx_lci_DateFrom
        '
        Me.dx_lci_DateFrom.Control = Me.dx_de_dateFrom
        Me.dx_lci_DateFrom.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_DateFrom.Name = "dx_lci_DateFrom"
        Me.dx_lci_DateFrom.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_DateFrom.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_DateFrom.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_DateFrom.Size = New System.Drawing.Size(394, 24)
        Me.dx_lci_DateFrom.Text = "Από"
        Me.dx_lci_DateFrom.TextSize = New System.Drawing.Size(59, 13)
        '
        'dx_de_dateTo
        '
        Me.dx_de_dateTo.EditValue = Nothing
        Me.dx_de_dateTo.Location = New System.Drawing.Point(106, 98)
        Me.dx_de_dateTo.Name = "dx_de_dateTo"
        Me.dx_de_dateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_dateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_de_dateTo.Properties.DisplayFormat.FormatString = "dddd dd MMM yyyy"
        Me.dx_de_dateTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_de_dateTo.Properties.EditFormat.FormatString = "dddd dd MMM yyyy"
        Me.dx_de_dateTo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_de_dateTo.Properties.EditValueChangedDelay = 100
        Me.dx_de_dateTo.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_de_dateTo.Properties.MaskSettings.Set("mask", "D")
        Me.dx_de_dateTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_de_dateTo.Size = New System.Drawing.Size(319, 20)
        Me.dx_de_dateTo.StyleController = Me.LayoutControl
        Me.dx_de_dateTo.TabIndex = 5
        Me.dx_de_dateTo.TabStop = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dx_de_dateTo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem2.Size = New System.Drawing.Size(394, 24)
        Me.LayoutControlItem2.Text = "Εως"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dx_mru_counterVatNumber
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem3.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem3.Text = "Εκδότης"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(59, 13)
        '
        'dx_mru_counterVatNumber
        '
        Me.dx_mru_counterVatNumber.Location = New System.Drawing.Point(106, 122)
        Me.dx_mru_counterVatNumber.Name = "dx_mru_counterVatNumber"
        Me.dx_mru_counterVatNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_mru_counterVatNumber.Properties.EditValueChangedDelay = 100
        Me.dx_mru_counterVatNumber.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_mru_counterVatNumber.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_mru_counterVatNumber.Properties.ValidateOnEnterKey = False
        Me.dx_mru_counterVatNumber.Size = New System.Drawing.Size(122, 20)
        Me.dx_mru_counterVatNumber.StyleController = Me.LayoutControl
        Me.dx_mru_counterVatNumber.TabIndex = 6
        Me.dx_mru_counterVatNumber.TabStop = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dx_mru_entityVatNumber
        Me.LayoutControlItem4.Location = New System.Drawing.Point(197, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem4.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem4.Text = "Παραλήπτης"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(59, 13)
        '
        'dx_mru_entityVatNumber
        '
        Me.dx_mru_entityVatNumber.Location = New System.Drawing.Point(303, 122)
        Me.dx_mru_entityVatNumber.Name = "dx_mru_entityVatNumber"
        Me.dx_mru_entityVatNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_mru_entityVatNumber.Properties.EditValueChangedDelay = 100
        Me.dx_mru_entityVatNumber.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_mru_entityVatNumber.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_mru_entityVatNumber.Properties.ValidateOnEnterKey = False
        Me.dx_mru_entityVatNumber.Size = New System.Drawing.Size(122, 20)
        Me.dx_mru_entityVatNumber.StyleController = Me.LayoutControl
        Me.dx_mru_entityVatNumber.TabIndex = 7
        Me.dx_mru_entityVatNumber.TabStop = False
        '
        'dx_te_nextPartitionKey
        '
        Me.dx_te_nextPartitionKey.Enabled = False
        Me.dx_te_nextPartitionKey.Location = New System.Drawing.Point(83, 200)
        Me.dx_te_nextPartitionKey.Name = "dx_te_nextPartitionKey"
        Me.dx_te_nextPartitionKey.Size = New System.Drawing.Size(342, 20)
        Me.dx_te_nextPartitionKey.StyleController = Me.LayoutControl
        Me.dx_te_nextPartitionKey.TabIndex = 9
        Me.dx_te_nextPartitionKey.TabStop = False
        '
        'dx_te_nextRowKey
        '
        Me.dx_te_nextRowKey.Enabled = False
        Me.dx_te_nextRowKey.Location = New System.Drawing.Point(83, 224)
        Me.dx_te_nextRowKey.Name = "dx_te_nextRowKey"
        Me.dx_te_nextRowKey.Size = New System.Drawing.Size(342, 20)
        Me.dx_te_nextRowKey.StyleController = Me.LayoutControl
        Me.dx_te_nextRowKey.TabIndex = 10
        Me.dx_te_nextRowKey.TabStop = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.dx_te_nextRowKey
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem7.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem7.Size = New System.Drawing.Size(394, 24)
        Me.LayoutControlItem7.Text = "Γραμμή"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(36, 13)
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(32, 404)
        Me.ProgressBarControl.Margin = New System.Windows.Forms.Padding(0)
        Me.ProgressBarControl.MaximumSize = New System.Drawing.Size(0, 40)
        Me.ProgressBarControl.MinimumSize = New System.Drawing.Size(0, 40)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl.Properties.MaxHeight = 40
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Size = New System.Drawing.Size(396, 40)
        Me.ProgressBarControl.StyleController = Me.LayoutControl
        Me.ProgressBarControl.TabIndex = 11
        '
        'dx_sb_Do
        '
        Me.dx_sb_Do.Enabled = False
        Me.dx_sb_Do.Location = New System.Drawing.Point(32, 452)
        Me.dx_sb_Do.Name = "dx_sb_Do"
        Me.dx_sb_Do.Size = New System.Drawing.Size(396, 22)
        Me.dx_sb_Do.StyleController = Me.LayoutControl
        Me.dx_sb_Do.TabIndex = 12
        Me.dx_sb_Do.TabStop = False
        Me.dx_sb_Do.Text = "Ελεγχος"
        '
        'dx_ccbe_invType
        '
        Me.dx_ccbe_invType.Location = New System.Drawing.Point(106, 146)
        Me.dx_ccbe_invType.Name = "dx_ccbe_invType"
        Me.dx_ccbe_invType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ccbe_invType.Properties.EditValueChangedDelay = 100
        Me.dx_ccbe_invType.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_ccbe_invType.Size = New System.Drawing.Size(319, 20)
        Me.dx_ccbe_invType.StyleController = Me.LayoutControl
        Me.dx_ccbe_invType.TabIndex = 13
        Me.dx_ccbe_invType.TabStop = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dx_ccbe_invType
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem5.OptionsTableLayoutItem.RowIndex = 4
        Me.LayoutControlItem5.Size = New System.Drawing.Size(394, 24)
        Me.LayoutControlItem5.Text = "Τύπος"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(59, 13)
        '
        'dx_tgs_UpdateDocs
        '
        Me.dx_tgs_UpdateDocs.Location = New System.Drawing.Point(114, 345)
        Me.dx_tgs_UpdateDocs.Name = "dx_tgs_UpdateDocs"
        Me.dx_tgs_UpdateDocs.Properties.OffText = "Off"
        Me.dx_tgs_UpdateDocs.Properties.OnText = "On"
        Me.dx_tgs_UpdateDocs.Size = New System.Drawing.Size(117, 18)
        Me.dx_tgs_UpdateDocs.StyleController = Me.LayoutControl
        Me.dx_tgs_UpdateDocs.TabIndex = 14
        Me.dx_tgs_UpdateDocs.TabStop = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.dx_te_nextPartitionKey
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem6.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem6.Size = New System.Drawing.Size(394, 24)
        Me.LayoutControlItem6.Text = "Κλειδι"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(36, 13)
        '
        'dx_tgs_CleanDocs
        '
        Me.dx_tgs_CleanDocs.Location = New System.Drawing.Point(305, 345)
        Me.dx_tgs_CleanDocs.Name = "dx_tgs_CleanDocs"
        Me.dx_tgs_CleanDocs.Properties.OffText = "Off"
        Me.dx_tgs_CleanDocs.Properties.OnText = "On"
        Me.dx_tgs_CleanDocs.Size = New System.Drawing.Size(111, 18)
        Me.dx_tgs_CleanDocs.StyleController = Me.LayoutControl
        Me.dx_tgs_CleanDocs.TabIndex = 15
        Me.dx_tgs_CleanDocs.TabStop = False
        '
        'dx_tgs_check_local
        '
        Me.dx_tgs_check_local.Location = New System.Drawing.Point(108, 281)
        Me.dx_tgs_check_local.Name = "dx_tgs_check_local"
        Me.dx_tgs_check_local.Properties.EditValueChangedDelay = 100
        Me.dx_tgs_check_local.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_tgs_check_local.Properties.OffText = "Off"
        Me.dx_tgs_check_local.Properties.OnText = "On"
        Me.dx_tgs_check_local.Size = New System.Drawing.Size(121, 18)
        Me.dx_tgs_check_local.StyleController = Me.LayoutControl
        Me.dx_tgs_check_local.TabIndex = 16
        '
        'dx_tgs_check_remote
        '
        Me.dx_tgs_check_remote.Location = New System.Drawing.Point(306, 281)
        Me.dx_tgs_check_remote.Name = "dx_tgs_check_remote"
        Me.dx_tgs_check_remote.Properties.EditValueChangedDelay = 100
        Me.dx_tgs_check_remote.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_tgs_check_remote.Properties.OffText = "Off"
        Me.dx_tgs_check_remote.Properties.OnText = "On"
        Me.dx_tgs_check_remote.Size = New System.Drawing.Size(119, 18)
        Me.dx_tgs_check_remote.StyleController = Me.LayoutControl
        Me.dx_tgs_check_remote.TabIndex = 17
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_DateFrom, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(20, 38)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlGroup3.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlGroup3.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlGroup3.OptionsTableLayoutItem.RowSpan = 4
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(400, 120)
        Me.LayoutControlGroup3.Text = "Φίλτρο"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(20, 158)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlGroup4.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlGroup4.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(400, 81)
        Me.LayoutControlGroup4.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 2)
        Me.LayoutControlGroup4.Text = "Ομαδοποίηση"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_check_local, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(20, 239)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlGroup1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlGroup1.OptionsTableLayoutItem.RowIndex = 6
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(400, 55)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 2)
        Me.LayoutControlGroup1.Text = "Τύπος ελέγχου"
        '
        'dx_lci_check_local
        '
        Me.dx_lci_check_local.Control = Me.dx_tgs_check_local
        Me.dx_lci_check_local.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_check_local.Name = "dx_lci_check_local"
        Me.dx_lci_check_local.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_check_local.OptionsTableLayoutItem.RowIndex = 7
        Me.dx_lci_check_local.Size = New System.Drawing.Size(198, 22)
        Me.dx_lci_check_local.Text = "Παραστατικά"
        Me.dx_lci_check_local.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.dx_tgs_check_remote
        Me.LayoutControlItem10.Location = New System.Drawing.Point(198, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem10.OptionsTableLayoutItem.RowIndex = 7
        Me.LayoutControlItem10.Size = New System.Drawing.Size(196, 22)
        Me.LayoutControlItem10.Text = "My Data"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Update, Me.dx_lci_Clean})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(20, 294)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlGroup2.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlGroup2.OptionsTableLayoutItem.RowIndex = 7
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(400, 73)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 2)
        Me.LayoutControlGroup2.Text = "Ενέργειες"
        '
        'dx_lci_Update
        '
        Me.dx_lci_Update.Control = Me.dx_tgs_UpdateDocs
        Me.dx_lci_Update.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Update.Name = "dx_lci_Update"
        Me.dx_lci_Update.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Update.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_lci_Update.Size = New System.Drawing.Size(191, 22)
        Me.dx_lci_Update.Text = "Ενημέρωση "
        Me.dx_lci_Update.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_lci_Clean
        '
        Me.dx_lci_Clean.Control = Me.dx_tgs_CleanDocs
        Me.dx_lci_Clean.Location = New System.Drawing.Point(191, 0)
        Me.dx_lci_Clean.Name = "dx_lci_Clean"
        Me.dx_lci_Clean.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Clean.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_lci_Clean.Size = New System.Drawing.Size(185, 22)
        Me.dx_lci_Clean.Text = "Καθαρισμός"
        Me.dx_lci_Clean.TextSize = New System.Drawing.Size(58, 13)
        '
        'dx_sli_Infos
        '
        Me.dx_sli_Infos.AllowHotTrack = False
        Me.dx_sli_Infos.Location = New System.Drawing.Point(20, 367)
        Me.dx_sli_Infos.Name = "dx_sli_Infos"
        Me.dx_sli_Infos.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Infos.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_sli_Infos.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_sli_Infos.Size = New System.Drawing.Size(400, 25)
        Me.dx_sli_Infos.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 4, 4)
        Me.dx_sli_Infos.Text = " "
        Me.dx_sli_Infos.TextSize = New System.Drawing.Size(3, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem1.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem1.Control = Me.ProgressBarControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(20, 392)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 9
        Me.LayoutControlItem1.Size = New System.Drawing.Size(400, 44)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.dx_sb_Do
        Me.LayoutControlItem8.Location = New System.Drawing.Point(20, 436)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem8.OptionsTableLayoutItem.RowIndex = 10
        Me.LayoutControlItem8.Size = New System.Drawing.Size(400, 34)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 4, 4)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'uc_MyDataCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Name = "uc_MyDataCheck"
        Me.Size = New System.Drawing.Size(460, 528)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_dateFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_dateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_DateFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_dateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_de_dateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_mru_counterVatNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_mru_entityVatNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_nextPartitionKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_nextRowKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ccbe_invType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgs_UpdateDocs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgs_CleanDocs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgs_check_local.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgs_check_remote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_check_local, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Update, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Clean, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Infos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_sb_Do As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBarControl As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_te_nextRowKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_nextPartitionKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_de_dateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dx_de_dateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dx_lci_DateFrom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_ccbe_invType As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_mru_counterVatNumber As DevExpress.XtraEditors.MRUEdit
    Friend WithEvents dx_mru_entityVatNumber As DevExpress.XtraEditors.MRUEdit
    Friend WithEvents dx_tgs_UpdateDocs As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_tgs_CleanDocs As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents dx_tgs_check_remote As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents dx_tgs_check_local As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_check_local As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_Update As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Clean As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sli_Infos As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem

End Class

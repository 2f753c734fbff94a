<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DialPad
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.dx_button_diesi = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_0 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_Star = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_9 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_8 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_1 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_7 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_2 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_6 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_3 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_5 = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_button_4 = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_01 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_02 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_03 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_04 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_05 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_06 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_07 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_08 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_09 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Star = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_00 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Diesi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_te = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Star, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Diesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_te, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomization = False
        Me.LayoutControl.Controls.Add(Me.TextEdit)
        Me.LayoutControl.Controls.Add(Me.dx_button_diesi)
        Me.LayoutControl.Controls.Add(Me.dx_button_0)
        Me.LayoutControl.Controls.Add(Me.dx_button_Star)
        Me.LayoutControl.Controls.Add(Me.dx_button_9)
        Me.LayoutControl.Controls.Add(Me.dx_button_8)
        Me.LayoutControl.Controls.Add(Me.dx_button_1)
        Me.LayoutControl.Controls.Add(Me.dx_button_7)
        Me.LayoutControl.Controls.Add(Me.dx_button_2)
        Me.LayoutControl.Controls.Add(Me.dx_button_6)
        Me.LayoutControl.Controls.Add(Me.dx_button_3)
        Me.LayoutControl.Controls.Add(Me.dx_button_5)
        Me.LayoutControl.Controls.Add(Me.dx_button_4)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(725, 144, 250, 350)
        Me.LayoutControl.OptionsFocus.ActivateSelectedControlOnGotFocus = False
        Me.LayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControl.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.LayoutControl.OptionsFocus.AllowFocusTabbedGroups = False
        Me.LayoutControl.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl.Root = Me.Root
        Me.LayoutControl.Size = New System.Drawing.Size(283, 297)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'TextEdit
        '
        Me.TextEdit.Location = New System.Drawing.Point(23, 12)
        Me.TextEdit.Name = "TextEdit"
        Me.TextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit.Properties.Appearance.Options.UseFont = True
        Me.TextEdit.Size = New System.Drawing.Size(236, 32)
        Me.TextEdit.StyleController = Me.LayoutControl
        Me.TextEdit.TabIndex = 29
        Me.TextEdit.TabStop = False
        '
        'dx_button_diesi
        '
        Me.dx_button_diesi.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_diesi.Appearance.Options.UseFont = True
        Me.dx_button_diesi.Location = New System.Drawing.Point(189, 221)
        Me.dx_button_diesi.Name = "dx_button_diesi"
        Me.dx_button_diesi.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_diesi.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_diesi.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_diesi.StyleController = Me.LayoutControl
        Me.dx_button_diesi.TabIndex = 28
        Me.dx_button_diesi.TabStop = False
        Me.dx_button_diesi.Text = "#"
        '
        'dx_button_0
        '
        Me.dx_button_0.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_0.Appearance.Options.UseFont = True
        Me.dx_button_0.Location = New System.Drawing.Point(109, 221)
        Me.dx_button_0.Name = "dx_button_0"
        Me.dx_button_0.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_0.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_0.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_0.StyleController = Me.LayoutControl
        Me.dx_button_0.TabIndex = 27
        Me.dx_button_0.TabStop = False
        Me.dx_button_0.Text = "0"
        '
        'dx_button_Star
        '
        Me.dx_button_Star.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_Star.Appearance.Options.UseFont = True
        Me.dx_button_Star.Location = New System.Drawing.Point(29, 221)
        Me.dx_button_Star.Name = "dx_button_Star"
        Me.dx_button_Star.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_Star.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_Star.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_Star.StyleController = Me.LayoutControl
        Me.dx_button_Star.TabIndex = 26
        Me.dx_button_Star.TabStop = False
        Me.dx_button_Star.Text = "*"
        '
        'dx_button_9
        '
        Me.dx_button_9.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_9.Appearance.Options.UseFont = True
        Me.dx_button_9.Location = New System.Drawing.Point(189, 166)
        Me.dx_button_9.Name = "dx_button_9"
        Me.dx_button_9.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_9.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_9.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_9.StyleController = Me.LayoutControl
        Me.dx_button_9.TabIndex = 25
        Me.dx_button_9.TabStop = False
        Me.dx_button_9.Text = "9"
        '
        'dx_button_8
        '
        Me.dx_button_8.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_8.Appearance.Options.UseFont = True
        Me.dx_button_8.Location = New System.Drawing.Point(109, 166)
        Me.dx_button_8.Name = "dx_button_8"
        Me.dx_button_8.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_8.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_8.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_8.StyleController = Me.LayoutControl
        Me.dx_button_8.TabIndex = 24
        Me.dx_button_8.TabStop = False
        Me.dx_button_8.Text = "8"
        '
        'dx_button_1
        '
        Me.dx_button_1.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_1.Appearance.Options.UseFont = True
        Me.dx_button_1.Location = New System.Drawing.Point(29, 56)
        Me.dx_button_1.Name = "dx_button_1"
        Me.dx_button_1.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_1.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_1.StyleController = Me.LayoutControl
        Me.dx_button_1.TabIndex = 17
        Me.dx_button_1.TabStop = False
        Me.dx_button_1.Text = "1"
        '
        'dx_button_7
        '
        Me.dx_button_7.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_7.Appearance.Options.UseFont = True
        Me.dx_button_7.Location = New System.Drawing.Point(29, 166)
        Me.dx_button_7.Name = "dx_button_7"
        Me.dx_button_7.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_7.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_7.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_7.StyleController = Me.LayoutControl
        Me.dx_button_7.TabIndex = 23
        Me.dx_button_7.TabStop = False
        Me.dx_button_7.Text = "7"
        '
        'dx_button_2
        '
        Me.dx_button_2.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_2.Appearance.Options.UseFont = True
        Me.dx_button_2.Location = New System.Drawing.Point(109, 56)
        Me.dx_button_2.Name = "dx_button_2"
        Me.dx_button_2.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_2.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_2.StyleController = Me.LayoutControl
        Me.dx_button_2.TabIndex = 18
        Me.dx_button_2.TabStop = False
        Me.dx_button_2.Text = "2"
        '
        'dx_button_6
        '
        Me.dx_button_6.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_6.Appearance.Options.UseFont = True
        Me.dx_button_6.Location = New System.Drawing.Point(189, 111)
        Me.dx_button_6.Name = "dx_button_6"
        Me.dx_button_6.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_6.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_6.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_6.StyleController = Me.LayoutControl
        Me.dx_button_6.TabIndex = 22
        Me.dx_button_6.TabStop = False
        Me.dx_button_6.Text = "6"
        '
        'dx_button_3
        '
        Me.dx_button_3.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_3.Appearance.Options.UseFont = True
        Me.dx_button_3.Location = New System.Drawing.Point(189, 56)
        Me.dx_button_3.Name = "dx_button_3"
        Me.dx_button_3.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_3.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_3.StyleController = Me.LayoutControl
        Me.dx_button_3.TabIndex = 19
        Me.dx_button_3.TabStop = False
        Me.dx_button_3.Text = "3"
        '
        'dx_button_5
        '
        Me.dx_button_5.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_5.Appearance.Options.UseFont = True
        Me.dx_button_5.Location = New System.Drawing.Point(109, 111)
        Me.dx_button_5.Name = "dx_button_5"
        Me.dx_button_5.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_5.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_5.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_5.StyleController = Me.LayoutControl
        Me.dx_button_5.TabIndex = 21
        Me.dx_button_5.TabStop = False
        Me.dx_button_5.Text = "5"
        '
        'dx_button_4
        '
        Me.dx_button_4.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_button_4.Appearance.Options.UseFont = True
        Me.dx_button_4.Location = New System.Drawing.Point(29, 111)
        Me.dx_button_4.Name = "dx_button_4"
        Me.dx_button_4.Padding = New System.Windows.Forms.Padding(10)
        Me.dx_button_4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_button_4.Size = New System.Drawing.Size(64, 47)
        Me.dx_button_4.StyleController = Me.LayoutControl
        Me.dx_button_4.TabIndex = 20
        Me.dx_button_4.TabStop = False
        Me.dx_button_4.Text = "4"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_01, Me.dx_lci_02, Me.dx_lci_03, Me.dx_lci_04, Me.dx_lci_05, Me.dx_lci_06, Me.dx_lci_07, Me.dx_lci_08, Me.dx_lci_09, Me.dx_lci_Star, Me.dx_lci_00, Me.dx_lci_Diesi, Me.dx_lci_te})
        Me.Root.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 40.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 40.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition4.Width = 40.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition5.Width = 40.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition6.Width = 40.0R
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition7.Width = 40.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition8.Width = 50.0R
        Me.Root.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4, ColumnDefinition5, ColumnDefinition6, ColumnDefinition7, ColumnDefinition8})
        RowDefinition1.Height = 42.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition2.Height = 55.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 55.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 55.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 55.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 100.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        Me.Root.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6})
        Me.Root.Size = New System.Drawing.Size(283, 297)
        Me.Root.TextVisible = False
        '
        'dx_lci_01
        '
        Me.dx_lci_01.Control = Me.dx_button_1
        Me.dx_lci_01.Location = New System.Drawing.Point(11, 42)
        Me.dx_lci_01.Name = "dx_lci_01"
        Me.dx_lci_01.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_01.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_01.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_01.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_01.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_01.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_01.TextVisible = False
        '
        'dx_lci_02
        '
        Me.dx_lci_02.Control = Me.dx_button_2
        Me.dx_lci_02.Location = New System.Drawing.Point(91, 42)
        Me.dx_lci_02.Name = "dx_lci_02"
        Me.dx_lci_02.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lci_02.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_02.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_02.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_02.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_02.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_02.TextVisible = False
        '
        'dx_lci_03
        '
        Me.dx_lci_03.Control = Me.dx_button_3
        Me.dx_lci_03.Location = New System.Drawing.Point(171, 42)
        Me.dx_lci_03.Name = "dx_lci_03"
        Me.dx_lci_03.OptionsTableLayoutItem.ColumnIndex = 5
        Me.dx_lci_03.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_03.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_03.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_03.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_03.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_03.TextVisible = False
        '
        'dx_lci_04
        '
        Me.dx_lci_04.Control = Me.dx_button_4
        Me.dx_lci_04.Location = New System.Drawing.Point(11, 97)
        Me.dx_lci_04.Name = "dx_lci_04"
        Me.dx_lci_04.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_04.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_04.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_04.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_04.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_04.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_04.TextVisible = False
        '
        'dx_lci_05
        '
        Me.dx_lci_05.Control = Me.dx_button_5
        Me.dx_lci_05.Location = New System.Drawing.Point(91, 97)
        Me.dx_lci_05.Name = "dx_lci_05"
        Me.dx_lci_05.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lci_05.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_05.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_05.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_05.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_05.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_05.TextVisible = False
        '
        'dx_lci_06
        '
        Me.dx_lci_06.Control = Me.dx_button_6
        Me.dx_lci_06.Location = New System.Drawing.Point(171, 97)
        Me.dx_lci_06.Name = "dx_lci_06"
        Me.dx_lci_06.OptionsTableLayoutItem.ColumnIndex = 5
        Me.dx_lci_06.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_06.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_06.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_06.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_06.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_06.TextVisible = False
        '
        'dx_lci_07
        '
        Me.dx_lci_07.Control = Me.dx_button_7
        Me.dx_lci_07.Location = New System.Drawing.Point(11, 152)
        Me.dx_lci_07.Name = "dx_lci_07"
        Me.dx_lci_07.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_07.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_07.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_07.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_07.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_07.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_07.TextVisible = False
        '
        'dx_lci_08
        '
        Me.dx_lci_08.Control = Me.dx_button_8
        Me.dx_lci_08.Location = New System.Drawing.Point(91, 152)
        Me.dx_lci_08.Name = "dx_lci_08"
        Me.dx_lci_08.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lci_08.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_08.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_08.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_08.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_08.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_08.TextVisible = False
        '
        'dx_lci_09
        '
        Me.dx_lci_09.Control = Me.dx_button_9
        Me.dx_lci_09.Location = New System.Drawing.Point(171, 152)
        Me.dx_lci_09.Name = "dx_lci_09"
        Me.dx_lci_09.OptionsTableLayoutItem.ColumnIndex = 5
        Me.dx_lci_09.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_09.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_09.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_09.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_09.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_09.TextVisible = False
        '
        'dx_lci_Star
        '
        Me.dx_lci_Star.Control = Me.dx_button_Star
        Me.dx_lci_Star.Location = New System.Drawing.Point(11, 207)
        Me.dx_lci_Star.Name = "dx_lci_Star"
        Me.dx_lci_Star.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Star.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Star.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_Star.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_Star.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_Star.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Star.TextVisible = False
        '
        'dx_lci_00
        '
        Me.dx_lci_00.Control = Me.dx_button_0
        Me.dx_lci_00.Location = New System.Drawing.Point(91, 207)
        Me.dx_lci_00.Name = "dx_lci_00"
        Me.dx_lci_00.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lci_00.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_00.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_00.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_00.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_00.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_00.TextVisible = False
        '
        'dx_lci_Diesi
        '
        Me.dx_lci_Diesi.Control = Me.dx_button_diesi
        Me.dx_lci_Diesi.Location = New System.Drawing.Point(171, 207)
        Me.dx_lci_Diesi.Name = "dx_lci_Diesi"
        Me.dx_lci_Diesi.OptionsTableLayoutItem.ColumnIndex = 5
        Me.dx_lci_Diesi.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Diesi.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_Diesi.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.dx_lci_Diesi.Size = New System.Drawing.Size(80, 55)
        Me.dx_lci_Diesi.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Diesi.TextVisible = False
        '
        'dx_lci_te
        '
        Me.dx_lci_te.Control = Me.TextEdit
        Me.dx_lci_te.Location = New System.Drawing.Point(11, 0)
        Me.dx_lci_te.Name = "dx_lci_te"
        Me.dx_lci_te.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_te.OptionsTableLayoutItem.ColumnSpan = 6
        Me.dx_lci_te.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 8)
        Me.dx_lci_te.Size = New System.Drawing.Size(240, 42)
        Me.dx_lci_te.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_te.TextVisible = False
        '
        'DialPad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "DialPad"
        Me.Size = New System.Drawing.Size(283, 297)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Star, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Diesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_te, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_button_diesi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_Star As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_button_4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_01 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_02 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_03 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_04 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_05 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_06 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_07 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_08 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_09 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Star As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_00 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Diesi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_te As DevExpress.XtraLayout.LayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Infos
    Inherits oXtraUserControl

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
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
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
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_hllc_Facebook = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_hllc_Personal = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_hllc_Support = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_hllc_Remote = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_hllc_Routing = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem10 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem11 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Version = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_hllc_Site = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Version, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_hllc_Site)
        Me.LayoutControl.Controls.Add(Me.dx_hllc_Routing)
        Me.LayoutControl.Controls.Add(Me.dx_hllc_Remote)
        Me.LayoutControl.Controls.Add(Me.dx_hllc_Support)
        Me.LayoutControl.Controls.Add(Me.dx_hllc_Personal)
        Me.LayoutControl.Controls.Add(Me.dx_hllc_Facebook)
        Me.LayoutControl.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(862, 144, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(491, 266)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.SimpleLabelItem5, Me.SimpleLabelItem6, Me.SimpleLabelItem7, Me.SimpleLabelItem8, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.SimpleLabelItem9, Me.SimpleLabelItem10, Me.SimpleLabelItem11, Me.dx_sli_Version, Me.LayoutControlItem1})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.UseChildOptions
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 175.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 22.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition2.Height = 20.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 22.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 22.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 20.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 20.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 20.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 20.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 20.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 20.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition11.Height = 20.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 20.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(491, 266)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(175, 22)
        Me.SimpleLabelItem1.Text = "Εκδοση"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(42, 16)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 22)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(175, 20)
        Me.SimpleLabelItem2.Text = "Κατασκευαστής"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(89, 16)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 106)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.OptionsTableLayoutItem.RowIndex = 5
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(175, 20)
        Me.SimpleLabelItem3.Text = "Ιστοσελίδα"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(62, 16)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 42)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.OptionsTableLayoutItem.RowIndex = 2
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(175, 22)
        Me.SimpleLabelItem4.Text = "Τηλέφωνα επικοινωνίας"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(132, 16)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 126)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.OptionsTableLayoutItem.RowIndex = 6
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(175, 20)
        Me.SimpleLabelItem5.Text = "Facebook"
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(55, 16)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 146)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.OptionsTableLayoutItem.RowIndex = 7
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(175, 20)
        Me.SimpleLabelItem6.Text = "Ηλεκτρονικό ταχυδρομείο"
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(143, 16)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem7.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(0, 186)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.OptionsTableLayoutItem.RowIndex = 9
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(175, 20)
        Me.SimpleLabelItem7.Text = "Απομακρυσμένη υποστήριξη"
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(159, 16)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem8.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(0, 206)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.OptionsTableLayoutItem.RowIndex = 10
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(175, 20)
        Me.SimpleLabelItem8.Text = "Διακομιστής δρομολόγησης"
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(155, 16)
        '
        'dx_hllc_Facebook
        '
        Me.dx_hllc_Facebook.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_hllc_Facebook.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.dx_hllc_Facebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dx_hllc_Facebook.Location = New System.Drawing.Point(187, 138)
        Me.dx_hllc_Facebook.Name = "dx_hllc_Facebook"
        Me.dx_hllc_Facebook.Size = New System.Drawing.Size(292, 16)
        Me.dx_hllc_Facebook.StyleController = Me.LayoutControl
        Me.dx_hllc_Facebook.TabIndex = 5
        Me.dx_hllc_Facebook.Text = "https://www.facebook.com/ExampleVendor/"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dx_hllc_Facebook
        Me.LayoutControlItem2.Location = New System.Drawing.Point(175, 126)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 6
        Me.LayoutControlItem2.Size = New System.Drawing.Size(296, 20)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'dx_hllc_Personal
        '
        Me.dx_hllc_Personal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_hllc_Personal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.dx_hllc_Personal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dx_hllc_Personal.Location = New System.Drawing.Point(187, 158)
        Me.dx_hllc_Personal.Name = "dx_hllc_Personal"
        Me.dx_hllc_Personal.Size = New System.Drawing.Size(292, 16)
        Me.dx_hllc_Personal.StyleController = Me.LayoutControl
        Me.dx_hllc_Personal.TabIndex = 6
        Me.dx_hllc_Personal.Text = "contact@vendor.example"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dx_hllc_Personal
        Me.LayoutControlItem3.Location = New System.Drawing.Point(175, 146)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 7
        Me.LayoutControlItem3.Size = New System.Drawing.Size(296, 20)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'dx_hllc_Support
        '
        Me.dx_hllc_Support.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_hllc_Support.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.dx_hllc_Support.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dx_hllc_Support.Location = New System.Drawing.Point(187, 178)
        Me.dx_hllc_Support.Name = "dx_hllc_Support"
        Me.dx_hllc_Support.Size = New System.Drawing.Size(292, 16)
        Me.dx_hllc_Support.StyleController = Me.LayoutControl
        Me.dx_hllc_Support.TabIndex = 7
        Me.dx_hllc_Support.Text = "support@vendor.example"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dx_hllc_Support
        Me.LayoutControlItem4.Location = New System.Drawing.Point(175, 166)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 8
        Me.LayoutControlItem4.Size = New System.Drawing.Size(296, 20)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'dx_hllc_Remote
        '
        Me.dx_hllc_Remote.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_hllc_Remote.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.dx_hllc_Remote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dx_hllc_Remote.Location = New System.Drawing.Point(187, 198)
        Me.dx_hllc_Remote.Name = "dx_hllc_Remote"
        Me.dx_hllc_Remote.Size = New System.Drawing.Size(292, 16)
        Me.dx_hllc_Remote.StyleController = Me.LayoutControl
        Me.dx_hllc_Remote.TabIndex = 8
        Me.dx_hllc_Remote.Text = "https://get.teamviewer.com/examplevendor"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dx_hllc_Remote
        Me.LayoutControlItem5.Location = New System.Drawing.Point(175, 186)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem5.OptionsTableLayoutItem.RowIndex = 9
        Me.LayoutControlItem5.Size = New System.Drawing.Size(296, 20)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'dx_hllc_Routing
        '
        Me.dx_hllc_Routing.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_hllc_Routing.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.dx_hllc_Routing.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dx_hllc_Routing.Location = New System.Drawing.Point(187, 218)
        Me.dx_hllc_Routing.Name = "dx_hllc_Routing"
        Me.dx_hllc_Routing.Size = New System.Drawing.Size(292, 16)
        Me.dx_hllc_Routing.StyleController = Me.LayoutControl
        Me.dx_hllc_Routing.TabIndex = 9
        Me.dx_hllc_Routing.Text = "http://routing.example:5101"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.dx_hllc_Routing
        Me.LayoutControlItem6.Location = New System.Drawing.Point(175, 206)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem6.OptionsTableLayoutItem.RowIndex = 10
        Me.LayoutControlItem6.Size = New System.Drawing.Size(296, 20)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem9.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(175, 42)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem9.OptionsTableLayoutItem.RowIndex = 2
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(296, 22)
        Me.SimpleLabelItem9.Text = "2100 000 000"
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(90, 18)
        '
        'SimpleLabelItem10
        '
        Me.SimpleLabelItem10.AllowHotTrack = False
        Me.SimpleLabelItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem10.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(175, 64)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem10.OptionsTableLayoutItem.RowIndex = 3
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(296, 22)
        Me.SimpleLabelItem10.Text = "6900 000 000"
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(90, 18)
        '
        'SimpleLabelItem11
        '
        Me.SimpleLabelItem11.AllowHotTrack = False
        Me.SimpleLabelItem11.Location = New System.Drawing.Point(175, 22)
        Me.SimpleLabelItem11.Name = "SimpleLabelItem11"
        Me.SimpleLabelItem11.OptionsTableLayoutItem.ColumnIndex = 1
        Me.SimpleLabelItem11.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem11.Size = New System.Drawing.Size(296, 20)
        Me.SimpleLabelItem11.Text = "Παπαδόπουλος Γιώργος"
        Me.SimpleLabelItem11.TextSize = New System.Drawing.Size(95, 13)
        '
        'dx_sli_Version
        '
        Me.dx_sli_Version.AllowHotTrack = False
        Me.dx_sli_Version.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_Version.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_Version.Location = New System.Drawing.Point(175, 0)
        Me.dx_sli_Version.Name = "dx_sli_Version"
        Me.dx_sli_Version.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_sli_Version.Size = New System.Drawing.Size(296, 22)
        Me.dx_sli_Version.Text = "v.2018.0.0.0"
        Me.dx_sli_Version.TextSize = New System.Drawing.Size(84, 18)
        '
        'dx_hllc_Site
        '
        Me.dx_hllc_Site.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_hllc_Site.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.dx_hllc_Site.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dx_hllc_Site.Location = New System.Drawing.Point(187, 118)
        Me.dx_hllc_Site.Name = "dx_hllc_Site"
        Me.dx_hllc_Site.Size = New System.Drawing.Size(292, 16)
        Me.dx_hllc_Site.StyleController = Me.LayoutControl
        Me.dx_hllc_Site.TabIndex = 10
        Me.dx_hllc_Site.Text = "http://www.vendor-site.example"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dx_hllc_Site
        Me.LayoutControlItem1.Location = New System.Drawing.Point(175, 106)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem1.Size = New System.Drawing.Size(296, 20)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'Infos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "Infos"
        Me.Size = New System.Drawing.Size(491, 266)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Version, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_hllc_Routing As DevExpress.XtraEditors.HyperlinkLabelControl

    Friend WithEvents dx_hllc_Remote As DevExpress.XtraEditors.HyperlinkLabelControl

    Friend WithEvents dx_hllc_Support As DevExpress.XtraEditors.HyperlinkLabelControl

    Friend WithEvents dx_hllc_Personal As DevExpress.XtraEditors.HyperlinkLabelControl

    Friend WithEvents dx_hllc_Facebook As DevExpress.XtraEditors.HyperlinkLabelControl

    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem10 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents SimpleLabelItem11 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents dx_sli_Version As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents dx_hllc_Site As DevExpress.XtraEditors.HyperlinkLabelControl

    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class

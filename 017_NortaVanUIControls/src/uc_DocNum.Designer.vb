Imports DevExpress.XtraReports.Design
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_DocNum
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
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_DocNum))
        Me.dx_te_Serie = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Serie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_From = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_From = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_Pieces = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Pieces = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_File = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_File = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_sb_Print = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Print = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Design = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Design = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Serie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Serie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_From.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Pieces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_File, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_File.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Design, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_sb_Design)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Print)
        Me.LayoutControl.Controls.Add(Me.dx_te_Pieces)
        Me.LayoutControl.Controls.Add(Me.dx_te_From)
        Me.LayoutControl.Controls.Add(Me.dx_te_Serie)
        Me.LayoutControl.Controls.Add(Me.dx_te_File)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(814, 448)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Serie, Me.dx_lci_From, Me.dx_lci_Pieces, Me.dx_lci_File, Me.dx_lci_Print, Me.dx_lci_Design})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = CType(2, DevExpress.XtraLayout.TextAlignModeGroup)
        '
        '
        '
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 110.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 110.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition4.Width = 110.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4, ColumnDefinition5})
        RowDefinition1.Height = 30.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 52.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 20.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 44.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 20.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 42.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 70.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(814, 448)
        '
        'dx_te_Serie
        '
        Me.dx_te_Serie.Location = New System.Drawing.Point(244, 103)
        Me.dx_te_Serie.Name = "dx_te_Serie"
        Me.dx_te_Serie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_Serie.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Serie.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_Serie.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_Serie.Size = New System.Drawing.Size(106, 32)
        Me.dx_te_Serie.StyleController = Me.LayoutControl
        Me.dx_te_Serie.TabIndex = 4
        '
        'dx_lci_Serie
        '
        Me.dx_lci_Serie.Control = Me.dx_te_Serie
        Me.dx_lci_Serie.Location = New System.Drawing.Point(232, 75)
        Me.dx_lci_Serie.Name = "dx_lci_Serie"
        Me.dx_lci_Serie.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Serie.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Serie.Size = New System.Drawing.Size(110, 52)
        Me.dx_lci_Serie.Text = "Σειρά"
        Me.dx_lci_Serie.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Serie.TextSize = New System.Drawing.Size(25, 13)
        '
        'dx_te_From
        '
        Me.dx_te_From.Location = New System.Drawing.Point(356, 103)
        Me.dx_te_From.Name = "dx_te_From"
        Me.dx_te_From.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_From.Properties.Appearance.Options.UseFont = True
        Me.dx_te_From.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_From.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_From.Properties.Mask.EditMask = "n0"
        Me.dx_te_From.Size = New System.Drawing.Size(104, 32)
        Me.dx_te_From.StyleController = Me.LayoutControl
        Me.dx_te_From.TabIndex = 5
        '
        'dx_lci_From
        '
        Me.dx_lci_From.Control = Me.dx_te_From
        Me.dx_lci_From.Location = New System.Drawing.Point(342, 75)
        Me.dx_lci_From.Name = "dx_lci_From"
        Me.dx_lci_From.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_From.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_From.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 2, 2, 2)
        Me.dx_lci_From.Size = New System.Drawing.Size(110, 52)
        Me.dx_lci_From.Text = "Από αριθμό"
        Me.dx_lci_From.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_From.TextSize = New System.Drawing.Size(54, 13)
        '
        'dx_te_Pieces
        '
        Me.dx_te_Pieces.Location = New System.Drawing.Point(466, 103)
        Me.dx_te_Pieces.Name = "dx_te_Pieces"
        Me.dx_te_Pieces.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_Pieces.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Pieces.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_Pieces.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_Pieces.Size = New System.Drawing.Size(104, 32)
        Me.dx_te_Pieces.StyleController = Me.LayoutControl
        Me.dx_te_Pieces.TabIndex = 6
        '
        'dx_lci_Pieces
        '
        Me.dx_lci_Pieces.Control = Me.dx_te_Pieces
        Me.dx_lci_Pieces.Location = New System.Drawing.Point(452, 75)
        Me.dx_lci_Pieces.Name = "dx_lci_Pieces"
        Me.dx_lci_Pieces.OptionsTableLayoutItem.ColumnIndex = 3
        Me.dx_lci_Pieces.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Pieces.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 2, 2, 2)
        Me.dx_lci_Pieces.Size = New System.Drawing.Size(110, 52)
        Me.dx_lci_Pieces.Text = "Ποσότητα"
        Me.dx_lci_Pieces.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Pieces.TextSize = New System.Drawing.Size(47, 13)
        '
        'dx_lci_File
        '
        Me.dx_lci_File.Control = Me.dx_te_File
        Me.dx_lci_File.Location = New System.Drawing.Point(232, 147)
        Me.dx_lci_File.Name = "dx_lci_File"
        Me.dx_lci_File.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_File.OptionsTableLayoutItem.ColumnSpan = 3
        Me.dx_lci_File.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_File.Size = New System.Drawing.Size(330, 44)
        Me.dx_lci_File.Text = "Αρχείο"
        Me.dx_lci_File.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_File.TextSize = New System.Drawing.Size(32, 13)
        '
        'dx_te_File
        '
        Me.dx_te_File.Location = New System.Drawing.Point(244, 175)
        Me.dx_te_File.Name = "dx_te_File"
        Me.dx_te_File.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_File.Properties.Appearance.Options.UseFont = True
        Me.dx_te_File.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_File.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
        Me.dx_te_File.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_te_File.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.dx_te_File.Size = New System.Drawing.Size(326, 24)
        Me.dx_te_File.StyleController = Me.LayoutControl
        Me.dx_te_File.TabIndex = 7
        '
        'dx_sb_Print
        '
        Me.dx_sb_Print.ImageOptions.Image = CType(resources.GetObject("dx_sb_Print.ImageOptions.Image"), System.Drawing.Image)
        Me.dx_sb_Print.Location = New System.Drawing.Point(360, 223)
        Me.dx_sb_Print.Name = "dx_sb_Print"
        Me.dx_sb_Print.Size = New System.Drawing.Size(210, 38)
        Me.dx_sb_Print.StyleController = Me.LayoutControl
        Me.dx_sb_Print.TabIndex = 8
        Me.dx_sb_Print.Text = "Εκτύπωση"
        '
        'dx_lci_Print
        '
        Me.dx_lci_Print.Control = Me.dx_sb_Print
        Me.dx_lci_Print.Location = New System.Drawing.Point(342, 211)
        Me.dx_lci_Print.Name = "dx_lci_Print"
        Me.dx_lci_Print.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Print.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Print.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Print.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 2, 2, 2)
        Me.dx_lci_Print.Size = New System.Drawing.Size(220, 42)
        Me.dx_lci_Print.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Print.TextVisible = False
        '
        'dx_sb_Design
        '
        Me.dx_sb_Design.ImageOptions.Image = CType(resources.GetObject("dx_sb_Design.ImageOptions.Image"), System.Drawing.Image)
        Me.dx_sb_Design.Location = New System.Drawing.Point(244, 223)
        Me.dx_sb_Design.Name = "dx_sb_Design"
        Me.dx_sb_Design.Size = New System.Drawing.Size(106, 38)
        Me.dx_sb_Design.StyleController = Me.LayoutControl
        Me.dx_sb_Design.TabIndex = 9
        Me.dx_sb_Design.Text = "Σχεδιασμός"
        '
        'dx_lci_Design
        '
        Me.dx_lci_Design.Control = Me.dx_sb_Design
        Me.dx_lci_Design.Location = New System.Drawing.Point(232, 211)
        Me.dx_lci_Design.Name = "dx_lci_Design"
        Me.dx_lci_Design.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Design.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Design.Size = New System.Drawing.Size(110, 42)
        Me.dx_lci_Design.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Design.TextVisible = False
        '
        'uc_DocNum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_DocNum"
        Me.Size = New System.Drawing.Size(814, 448)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Serie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Serie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_From.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Pieces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Pieces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_File, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_File.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Print, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Design, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_te_Pieces As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_From As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_Serie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_File As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_lci_Serie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_From As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Pieces As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_File As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Print As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Print As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Design As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Design As DevExpress.XtraLayout.LayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_line_schema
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
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_sli_Code = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Collaborator = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Category = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Length = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Width = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_chk_Collaborator = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_chk_collaborator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_Category = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_chk_Category = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Collaborator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Category, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Length, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_Collaborator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_chk_collaborator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_Category.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_chk_Category, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_chk_Collaborator)
        Me.LayoutControl.Controls.Add(Me.dx_chk_Category)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(746, 71, 725, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(488, 303)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_sli_Code, Me.dx_sli_Collaborator, Me.dx_sli_Category, Me.dx_sli_Length, Me.dx_sli_Width, Me.dx_lci_chk_collaborator, Me.dx_lci_chk_Category})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 100.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition2.Width = 110.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition3.Width = 20.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition4.Width = 20.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition5.Width = 20.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition6.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4, ColumnDefinition5, ColumnDefinition6})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 17.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 23.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 23.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 17.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 17.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 100.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(488, 303)
        '
        'dx_sli_Code
        '
        Me.dx_sli_Code.AllowHotTrack = False
        Me.dx_sli_Code.Location = New System.Drawing.Point(0, 93)
        Me.dx_sli_Code.Name = "dx_sli_Code"
        Me.dx_sli_Code.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_sli_Code.Size = New System.Drawing.Size(149, 17)
        Me.dx_sli_Code.Text = "Κωδικός"
        Me.dx_sli_Code.TextSize = New System.Drawing.Size(39, 13)
        '
        'dx_sli_Collaborator
        '
        Me.dx_sli_Collaborator.AllowHotTrack = False
        Me.dx_sli_Collaborator.Location = New System.Drawing.Point(0, 110)
        Me.dx_sli_Collaborator.Name = "dx_sli_Collaborator"
        Me.dx_sli_Collaborator.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_sli_Collaborator.Size = New System.Drawing.Size(149, 23)
        Me.dx_sli_Collaborator.Text = "Συνεργάτης"
        Me.dx_sli_Collaborator.TextSize = New System.Drawing.Size(57, 13)
        '
        'dx_sli_Category
        '
        Me.dx_sli_Category.AllowHotTrack = False
        Me.dx_sli_Category.Location = New System.Drawing.Point(0, 133)
        Me.dx_sli_Category.Name = "dx_sli_Category"
        Me.dx_sli_Category.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_sli_Category.Size = New System.Drawing.Size(149, 23)
        Me.dx_sli_Category.Text = "Κατηγορία"
        Me.dx_sli_Category.TextSize = New System.Drawing.Size(49, 13)
        '
        'dx_sli_Length
        '
        Me.dx_sli_Length.AllowHotTrack = False
        Me.dx_sli_Length.Location = New System.Drawing.Point(0, 156)
        Me.dx_sli_Length.Name = "dx_sli_Length"
        Me.dx_sli_Length.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_sli_Length.Size = New System.Drawing.Size(149, 17)
        Me.dx_sli_Length.Text = "Μήκος"
        Me.dx_sli_Length.TextSize = New System.Drawing.Size(31, 13)
        '
        'dx_sli_Width
        '
        Me.dx_sli_Width.AllowHotTrack = False
        Me.dx_sli_Width.Location = New System.Drawing.Point(0, 173)
        Me.dx_sli_Width.Name = "dx_sli_Width"
        Me.dx_sli_Width.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_sli_Width.Size = New System.Drawing.Size(149, 17)
        Me.dx_sli_Width.Text = "Πλάτος"
        Me.dx_sli_Width.TextSize = New System.Drawing.Size(35, 13)
        '
        'dx_chk_Collaborator
        '
        Me.dx_chk_Collaborator.Location = New System.Drawing.Point(161, 122)
        Me.dx_chk_Collaborator.Name = "dx_chk_Collaborator"
        Me.dx_chk_Collaborator.Properties.Caption = ""
        Me.dx_chk_Collaborator.Size = New System.Drawing.Size(106, 19)
        Me.dx_chk_Collaborator.StyleController = Me.LayoutControl
        Me.dx_chk_Collaborator.TabIndex = 4
        '
        'dx_lci_chk_collaborator
        '
        Me.dx_lci_chk_collaborator.Control = Me.dx_chk_Collaborator
        Me.dx_lci_chk_collaborator.Location = New System.Drawing.Point(149, 110)
        Me.dx_lci_chk_collaborator.Name = "dx_lci_chk_collaborator"
        Me.dx_lci_chk_collaborator.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_chk_collaborator.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_chk_collaborator.Size = New System.Drawing.Size(110, 23)
        Me.dx_lci_chk_collaborator.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_chk_collaborator.TextVisible = False
        '
        'dx_chk_Category
        '
        Me.dx_chk_Category.Location = New System.Drawing.Point(161, 145)
        Me.dx_chk_Category.Name = "dx_chk_Category"
        Me.dx_chk_Category.Properties.Caption = ""
        Me.dx_chk_Category.Size = New System.Drawing.Size(106, 19)
        Me.dx_chk_Category.StyleController = Me.LayoutControl
        Me.dx_chk_Category.TabIndex = 5
        '
        'dx_lci_chk_Category
        '
        Me.dx_lci_chk_Category.Control = Me.dx_chk_Category
        Me.dx_lci_chk_Category.Location = New System.Drawing.Point(149, 133)
        Me.dx_lci_chk_Category.Name = "dx_lci_chk_Category"
        Me.dx_lci_chk_Category.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_chk_Category.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_chk_Category.Size = New System.Drawing.Size(110, 23)
        Me.dx_lci_chk_Category.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_chk_Category.TextVisible = False
        '
        'uc_line_schema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_line_schema"
        Me.Size = New System.Drawing.Size(488, 303)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Collaborator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Category, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Length, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_Collaborator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_chk_collaborator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_Category.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_chk_Category, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_sli_Code As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Collaborator As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Category As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Length As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Width As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_chk_Collaborator As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_chk_Category As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_chk_collaborator As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_chk_Category As DevExpress.XtraLayout.LayoutControlItem
End Class

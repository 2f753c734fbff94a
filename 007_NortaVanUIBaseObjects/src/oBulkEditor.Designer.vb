<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class oBulkEditor
    Inherits oXtraUserControl
    'UserControl xeperna to Dispose sto component list
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Απαιτείται από το Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'ΣΗΜΕΙΩΣΗ: Η παρακάτω διαδικασία απαιτείται από το σχεδιαστή Windows Form
    'Μπορεί να τροποποιηθεί χρησιμοποιώντας το σχεδιαστή Windows Form.  
    'Μην την τροποποιήσετε χρησιμοποιώντας τον επεξεργαστή κώδικα.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.Editor = New NortaVan.UI.BaseObjects.oRecordEditor()
        Me.dx_lci_editor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Search = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Search = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lbl_infos = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lci_infos = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_editor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Search.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_infos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_lbl_infos)
        Me.LayoutControl.Controls.Add(Me.Editor)
        Me.LayoutControl.Controls.Add(Me.Search)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(767, 435)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_editor, Me.dx_lci_Search, Me.dx_lci_infos})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 250.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 44.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition2.Height = 100.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(767, 435)
        '
        'Editor
        '
        Me.Editor.Infos = Nothing
        Me.Editor.Keep = False
        Me.Editor.Location = New System.Drawing.Point(262, 12)
        Me.Editor.Name = "Editor"
        Me.Editor.Size = New System.Drawing.Size(493, 411)
        Me.Editor.TabIndex = 4
        '
        'dx_lci_editor
        '
        Me.dx_lci_editor.Control = Me.Editor
        Me.dx_lci_editor.Location = New System.Drawing.Point(250, 0)
        Me.dx_lci_editor.Name = "dx_lci_editor"
        Me.dx_lci_editor.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_editor.OptionsTableLayoutItem.RowSpan = 2
        Me.dx_lci_editor.Size = New System.Drawing.Size(497, 415)
        Me.dx_lci_editor.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_editor.TextVisible = False
        '
        'dx_lci_Search
        '
        Me.dx_lci_Search.Control = Me.Search
        Me.dx_lci_Search.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Search.Name = "dx_lci_Search"
        Me.dx_lci_Search.Size = New System.Drawing.Size(250, 44)
        Me.dx_lci_Search.Text = "Αναζήτηση"
        Me.dx_lci_Search.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Search.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Search.TextVisible = False
        '
        'Search
        '
        Me.Search.EnterMoveNextControl = True
        Me.Search.Location = New System.Drawing.Point(12, 12)
        Me.Search.MaximumSize = New System.Drawing.Size(0, 40)
        Me.Search.MinimumSize = New System.Drawing.Size(0, 40)
        Me.Search.Name = "Search"
        Me.Search.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Search.Properties.Appearance.Options.UseFont = True
        Me.Search.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Search.Size = New System.Drawing.Size(246, 36)
        Me.Search.StyleController = Me.LayoutControl
        Me.Search.TabIndex = 5
        '
        'dx_lbl_infos
        '
        Me.dx_lbl_infos.AllowHtmlString = True
        Me.dx_lbl_infos.Location = New System.Drawing.Point(12, 56)
        Me.dx_lbl_infos.Name = "dx_lbl_infos"
        Me.dx_lbl_infos.Size = New System.Drawing.Size(246, 367)
        Me.dx_lbl_infos.StyleController = Me.LayoutControl
        Me.dx_lbl_infos.TabIndex = 6
        '
        'dx_lci_infos
        '
        Me.dx_lci_infos.Control = Me.dx_lbl_infos
        Me.dx_lci_infos.Location = New System.Drawing.Point(0, 44)
        Me.dx_lci_infos.MinSize = New System.Drawing.Size(4, 17)
        Me.dx_lci_infos.Name = "dx_lci_infos"
        Me.dx_lci_infos.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_infos.Size = New System.Drawing.Size(250, 371)
        Me.dx_lci_infos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_infos.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_infos.TextVisible = False
        '
        'oBulkEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "oBulkEditor"
        Me.Size = New System.Drawing.Size(767, 435)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_editor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Search.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_infos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Editor As oRecordEditor
    Friend WithEvents dx_lci_editor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Search As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents dx_lbl_infos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lci_infos As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents Search As DevExpress.XtraEditors.ButtonEdit

End Class

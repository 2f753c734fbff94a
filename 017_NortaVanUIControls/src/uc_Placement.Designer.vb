<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Placement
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
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_te_Code = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_GridControl = New DevExpress.XtraGrid.GridControl()
        Me.dx_GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.col_OID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Placed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Category = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Color = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Size = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Length = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Width = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_lci_Grid = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_GridControl)
        Me.LayoutControl.Controls.Add(Me.dx_te_Code)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(1123, 698)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_code, Me.dx_lci_Grid})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AutoSize
        Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 250.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3})
        RowDefinition1.Height = 80.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition2.Height = 25.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition3.Height = 100.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1123, 698)
        '
        'dx_te_Code
        '
        Me.dx_te_Code.Location = New System.Drawing.Point(439, 36)
        Me.dx_te_Code.Margin = New System.Windows.Forms.Padding(3, 11, 3, 11)
        Me.dx_te_Code.Name = "dx_te_Code"
        Me.dx_te_Code.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!)
        Me.dx_te_Code.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Code.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_Code.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_Code.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_Code.Size = New System.Drawing.Size(244, 52)
        Me.dx_te_Code.StyleController = Me.LayoutControl
        Me.dx_te_Code.TabIndex = 5
        '
        'dx_lci_code
        '
        Me.dx_lci_code.Control = Me.dx_te_Code
        Me.dx_lci_code.Location = New System.Drawing.Point(423, 0)
        Me.dx_lci_code.MaxSize = New System.Drawing.Size(0, 78)
        Me.dx_lci_code.MinSize = New System.Drawing.Size(250, 78)
        Me.dx_lci_code.Name = "dx_lci_code"
        Me.dx_lci_code.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_code.Size = New System.Drawing.Size(250, 80)
        Me.dx_lci_code.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_code.Text = "Κωδικός"
        Me.dx_lci_code.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_code.TextSize = New System.Drawing.Size(46, 16)
        '
        'dx_GridControl
        '
        Me.dx_GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 11, 3, 11)
        Me.dx_GridControl.Location = New System.Drawing.Point(16, 121)
        Me.dx_GridControl.MainView = Me.dx_GridView
        Me.dx_GridControl.Margin = New System.Windows.Forms.Padding(3, 11, 3, 11)
        Me.dx_GridControl.Name = "dx_GridControl"
        Me.dx_GridControl.Size = New System.Drawing.Size(1091, 561)
        Me.dx_GridControl.TabIndex = 7
        Me.dx_GridControl.TabStop = False
        Me.dx_GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_GridView})
        '
        'dx_GridView
        '
        Me.dx_GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.col_OID, Me.col_Placed, Me.col_Category, Me.col_Color, Me.col_Size, Me.col_Length, Me.col_Width, Me.GridColumn1})
        Me.dx_GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.dx_GridView.GridControl = Me.dx_GridControl
        Me.dx_GridView.Name = "dx_GridView"
        Me.dx_GridView.OptionsBehavior.Editable = False
        Me.dx_GridView.OptionsDetail.EnableMasterViewMode = False
        Me.dx_GridView.OptionsFilter.AllowFilterEditor = False
        Me.dx_GridView.OptionsFilter.AllowFilterIncrementalSearch = False
        Me.dx_GridView.OptionsNavigation.UseTabKey = False
        Me.dx_GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_GridView.OptionsView.ShowFooter = True
        Me.dx_GridView.RowHeight = 30
        '
        'col_OID
        '
        Me.col_OID.Caption = "Κωδικός"
        Me.col_OID.FieldName = "OID"
        Me.col_OID.Name = "col_OID"
        Me.col_OID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "OID", "{0}")})
        Me.col_OID.Visible = True
        Me.col_OID.VisibleIndex = 0
        Me.col_OID.Width = 68
        '
        'col_Placed
        '
        Me.col_Placed.Caption = "Τοποθετήθηκε"
        Me.col_Placed.DisplayFormat.FormatString = "dd-MM-yy HH:mm"
        Me.col_Placed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.col_Placed.FieldName = "Placed"
        Me.col_Placed.Name = "col_Placed"
        Me.col_Placed.Visible = True
        Me.col_Placed.VisibleIndex = 6
        Me.col_Placed.Width = 106
        '
        'col_Category
        '
        Me.col_Category.Caption = "Κατηγορία"
        Me.col_Category.FieldName = "This.Categorie.Description"
        Me.col_Category.Name = "col_Category"
        Me.col_Category.Visible = True
        Me.col_Category.VisibleIndex = 1
        Me.col_Category.Width = 130
        '
        'col_Color
        '
        Me.col_Color.Caption = "Χρώμα"
        Me.col_Color.FieldName = "This.Color.Description"
        Me.col_Color.Name = "col_Color"
        Me.col_Color.Visible = True
        Me.col_Color.VisibleIndex = 2
        Me.col_Color.Width = 61
        '
        'col_Size
        '
        Me.col_Size.Caption = "Μέγεθος"
        Me.col_Size.FieldName = "This.Size.Description"
        Me.col_Size.Name = "col_Size"
        Me.col_Size.Visible = True
        Me.col_Size.VisibleIndex = 3
        Me.col_Size.Width = 62
        '
        'col_Length
        '
        Me.col_Length.Caption = "Μήκος"
        Me.col_Length.DisplayFormat.FormatString = "n2"
        Me.col_Length.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.col_Length.FieldName = "Length"
        Me.col_Length.Name = "col_Length"
        Me.col_Length.Visible = True
        Me.col_Length.VisibleIndex = 4
        Me.col_Length.Width = 51
        '
        'col_Width
        '
        Me.col_Width.Caption = "Πλάτος"
        Me.col_Width.DisplayFormat.FormatString = "n2"
        Me.col_Width.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.col_Width.FieldName = "Width"
        Me.col_Width.Name = "col_Width"
        Me.col_Width.Visible = True
        Me.col_Width.VisibleIndex = 5
        Me.col_Width.Width = 56
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowShowHide = False
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.ShowCaption = False
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn1.OptionsColumn.ShowInExpressionEditor = False
        Me.GridColumn1.OptionsColumn.TabStop = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 7
        Me.GridColumn1.Width = 411
        '
        'dx_lci_Grid
        '
        Me.dx_lci_Grid.Control = Me.dx_GridControl
        Me.dx_lci_Grid.Location = New System.Drawing.Point(0, 105)
        Me.dx_lci_Grid.Name = "dx_lci_Grid"
        Me.dx_lci_Grid.OptionsTableLayoutItem.ColumnSpan = 3
        Me.dx_lci_Grid.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Grid.Size = New System.Drawing.Size(1097, 567)
        Me.dx_lci_Grid.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Grid.TextVisible = False
        '
        'uc_Placement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_Placement"
        Me.Size = New System.Drawing.Size(1123, 698)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_te_Code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_lci_code As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_lci_Grid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents col_OID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Placed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Category As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Color As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Size As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Length As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Width As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
End Class

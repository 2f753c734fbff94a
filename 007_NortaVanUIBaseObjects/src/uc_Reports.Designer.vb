<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Reports
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Dim TileViewColumn1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewColumn2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewRow1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewRow2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewRow3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TileView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.dx_tvc_FileName = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Created = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Updated = New DevExpress.XtraGrid.Columns.TileViewColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.TileView
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(287, 387)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView})
        '
        'TileView
        '
        Me.TileView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_tvc_FileName, Me.dx_tvc_Created, Me.dx_tvc_Updated})
        Me.TileView.GridControl = Me.GridControl1
        Me.TileView.Name = "TileView"
        Me.TileView.OptionsTiles.ColumnCount = 1
        Me.TileView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView.OptionsTiles.IndentBetweenItems = 0
        Me.TileView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.TileView.OptionsTiles.ItemSize = New System.Drawing.Size(560, 80)
        Me.TileView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.TileView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView.OptionsTiles.Padding = New System.Windows.Forms.Padding(8)
        TileViewColumn1.Length.Value = 451.0R
        TileViewColumn2.Length.Value = 97.0R
        Me.TileView.TileColumns.Add(TileViewColumn1)
        Me.TileView.TileColumns.Add(TileViewColumn2)
        Me.TileView.TileRows.Add(TileViewRow1)
        Me.TileView.TileRows.Add(TileViewRow2)
        Me.TileView.TileRows.Add(TileViewRow3)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.dx_tvc_FileName
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.StretchVertical = True
        TileViewItemElement1.Text = "dx_tvc_FileName"
        TileViewItemElement2.Column = Me.dx_tvc_Created
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.RowIndex = 2
        TileViewItemElement2.Text = "dx_tvc_Created"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.Column = Me.dx_tvc_Updated
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 2
        TileViewItemElement3.Text = "dx_tvc_Updated"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileView.TileTemplate.Add(TileViewItemElement1)
        Me.TileView.TileTemplate.Add(TileViewItemElement2)
        Me.TileView.TileTemplate.Add(TileViewItemElement3)
        '
        'dx_tvc_FileName
        '
        Me.dx_tvc_FileName.Caption = "Περιγραφή"
        Me.dx_tvc_FileName.FieldName = "FileName"
        Me.dx_tvc_FileName.Name = "dx_tvc_FileName"
        Me.dx_tvc_FileName.Visible = True
        Me.dx_tvc_FileName.VisibleIndex = 0
        '
        'dx_tvc_Created
        '
        Me.dx_tvc_Created.Caption = "Δημιουργήθηκε"
        Me.dx_tvc_Created.FieldName = "Created"
        Me.dx_tvc_Created.Name = "dx_tvc_Created"
        Me.dx_tvc_Created.Visible = True
        Me.dx_tvc_Created.VisibleIndex = 1
        '
        'dx_tvc_Updated
        '
        Me.dx_tvc_Updated.Caption = "Τροποποιήθηκε"
        Me.dx_tvc_Updated.FieldName = "Updated"
        Me.dx_tvc_Updated.Name = "dx_tvc_Updated"
        Me.dx_tvc_Updated.Visible = True
        Me.dx_tvc_Updated.VisibleIndex = 2
        '
        'uc_Reports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "uc_Reports"
        Me.Size = New System.Drawing.Size(287, 387)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents dx_tvc_FileName As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Created As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Updated As DevExpress.XtraGrid.Columns.TileViewColumn
End Class

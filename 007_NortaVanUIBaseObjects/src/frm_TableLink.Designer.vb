<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_TableLink
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TableLink))
        Me.dx_GridControl = New DevExpress.XtraGrid.GridControl()
        Me.dx_GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_gc_Description = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dx_GridControl
        '
        Me.dx_GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dx_GridControl.Location = New System.Drawing.Point(0, 0)
        Me.dx_GridControl.MainView = Me.dx_GridView
        Me.dx_GridControl.Name = "dx_GridControl"
        Me.dx_GridControl.Size = New System.Drawing.Size(433, 320)
        Me.dx_GridControl.TabIndex = 0
        Me.dx_GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_GridView})
        '
        'dx_GridView
        '
        Me.dx_GridView.AutoFillColumn = Me.dx_gc_Description
        Me.dx_GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_gc_Description})
        Me.dx_GridView.DetailHeight = 404
        Me.dx_GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.dx_GridView.GridControl = Me.dx_GridControl
        Me.dx_GridView.Name = "dx_GridView"
        Me.dx_GridView.OptionsBehavior.Editable = False
        Me.dx_GridView.OptionsDetail.EnableMasterViewMode = False
        Me.dx_GridView.OptionsMenu.EnableColumnMenu = False
        Me.dx_GridView.OptionsMenu.EnableFooterMenu = False
        Me.dx_GridView.OptionsMenu.EnableGroupPanelMenu = False
        Me.dx_GridView.OptionsMenu.ShowAddNewSummaryItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_GridView.OptionsMenu.ShowAutoFilterRowItem = False
        Me.dx_GridView.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.dx_GridView.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.dx_GridView.OptionsMenu.ShowSplitItem = False
        Me.dx_GridView.OptionsMenu.ShowSummaryItemMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.dx_GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_GridView.OptionsSelection.MultiSelect = True
        Me.dx_GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.dx_GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_GridView.OptionsView.ShowGroupPanel = False
        '
        'dx_gc_Description
        '
        Me.dx_gc_Description.Caption = "Περιγραφή"
        Me.dx_gc_Description.FieldName = "DESCRIPTION"
        Me.dx_gc_Description.Name = "dx_gc_Description"
        Me.dx_gc_Description.Visible = True
        Me.dx_gc_Description.VisibleIndex = 1
        Me.dx_gc_Description.Width = 87
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 320)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(433, 55)
        Me.PanelControl1.TabIndex = 1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SimpleButton1.Location = New System.Drawing.Point(2, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(215, 51)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "Εντάξει"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton2.Location = New System.Drawing.Point(217, 2)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(214, 51)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "Ακυρο"
        '
        'frm_TableLink
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 375)
        Me.Controls.Add(Me.dx_GridControl)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.SvgImage = CType(resources.GetObject("frm_TableLink.IconOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Name = "frm_TableLink"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Πίνακας"
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_gc_Description As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class

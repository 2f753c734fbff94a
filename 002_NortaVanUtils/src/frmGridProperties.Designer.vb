<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGridProperties
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGridProperties))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.bmi_Button_Populate = New DevExpress.XtraBars.BarButtonItem()
        Me.dx_bmi_NewColumn = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dx_tree = New DevExpress.XtraTreeList.TreeList()
        Me.dx_tlc_Name = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.dx_bmi_Delete = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.AllowCustomization = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar3})
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bmi_Button_Populate, Me.dx_bmi_NewColumn, Me.dx_bmi_Delete})
        Me.BarManager.MainMenu = Me.Bar2
        Me.BarManager.MaxItemId = 3
        Me.BarManager.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bmi_Button_Populate), New DevExpress.XtraBars.LinkPersistInfo(Me.dx_bmi_NewColumn), New DevExpress.XtraBars.LinkPersistInfo(Me.dx_bmi_Delete)})
        Me.Bar1.Text = "Tools"
        '
        'bmi_Button_Populate
        '
        Me.bmi_Button_Populate.Caption = "Ανανέωση στηλών"
        Me.bmi_Button_Populate.Glyph = CType(resources.GetObject("bmi_Button_Populate.Glyph"), System.Drawing.Image)
        Me.bmi_Button_Populate.Id = 0
        Me.bmi_Button_Populate.Name = "bmi_Button_Populate"
        '
        'dx_bmi_NewColumn
        '
        Me.dx_bmi_NewColumn.Caption = "Νέα στήλη"
        Me.dx_bmi_NewColumn.Glyph = CType(resources.GetObject("dx_bmi_NewColumn.Glyph"), System.Drawing.Image)
        Me.dx_bmi_NewColumn.Id = 1
        Me.dx_bmi_NewColumn.Name = "dx_bmi_NewColumn"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(782, 67)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 488)
        Me.barDockControlBottom.Size = New System.Drawing.Size(782, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 67)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 421)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(782, 67)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 421)
        '
        'dx_tree
        '
        Me.dx_tree.Appearance.FocusedCell.BackColor = System.Drawing.Color.Crimson
        Me.dx_tree.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.dx_tree.Appearance.FocusedCell.Options.UseBackColor = True
        Me.dx_tree.Appearance.FocusedCell.Options.UseForeColor = True
        Me.dx_tree.Appearance.FocusedRow.BackColor = System.Drawing.Color.Crimson
        Me.dx_tree.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_tree.Appearance.FocusedRow.Options.UseBackColor = True
        Me.dx_tree.Appearance.FocusedRow.Options.UseFont = True
        Me.dx_tree.Appearance.SelectedRow.BackColor = System.Drawing.Color.Crimson
        Me.dx_tree.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_tree.Appearance.SelectedRow.Options.UseBackColor = True
        Me.dx_tree.Appearance.SelectedRow.Options.UseFont = True
        Me.dx_tree.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.dx_tlc_Name})
        Me.dx_tree.Dock = System.Windows.Forms.DockStyle.Left
        Me.dx_tree.Location = New System.Drawing.Point(0, 67)
        Me.dx_tree.Name = "dx_tree"
        Me.dx_tree.OptionsBehavior.Editable = False
        Me.dx_tree.OptionsSelection.MultiSelect = True
        Me.dx_tree.OptionsView.ShowColumns = False
        Me.dx_tree.OptionsView.ShowHorzLines = False
        Me.dx_tree.OptionsView.ShowIndicator = False
        Me.dx_tree.OptionsView.ShowVertLines = False
        Me.dx_tree.Size = New System.Drawing.Size(219, 421)
        Me.dx_tree.TabIndex = 5
        '
        'dx_tlc_Name
        '
        Me.dx_tlc_Name.Caption = "TreeListColumn8"
        Me.dx_tlc_Name.FieldName = "TreeListColumn8"
        Me.dx_tlc_Name.Name = "dx_tlc_Name"
        Me.dx_tlc_Name.Visible = True
        Me.dx_tlc_Name.VisibleIndex = 0
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Location = New System.Drawing.Point(219, 67)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(5, 421)
        Me.SplitterControl1.TabIndex = 6
        Me.SplitterControl1.TabStop = False
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrid1.Location = New System.Drawing.Point(224, 67)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(558, 421)
        Me.PropertyGrid1.TabIndex = 7
        '
        'dx_bmi_Delete
        '
        Me.dx_bmi_Delete.Caption = "Διαγραφή"
        Me.dx_bmi_Delete.Glyph = CType(resources.GetObject("dx_bmi_Delete.Glyph"), System.Drawing.Image)
        Me.dx_bmi_Delete.Id = 2
        Me.dx_bmi_Delete.Name = "dx_bmi_Delete"
        '
        'frmGridProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 511)
        Me.Controls.Add(Me.PropertyGrid1)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.dx_tree)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmGridProperties"
        Me.Text = "Ιδιότητες πίνακα"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bmi_Button_Populate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dx_bmi_NewColumn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents dx_tree As DevExpress.XtraTreeList.TreeList
    Friend WithEvents dx_tlc_Name As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents dx_bmi_Delete As DevExpress.XtraBars.BarButtonItem
End Class

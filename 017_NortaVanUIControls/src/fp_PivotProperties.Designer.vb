<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fp_PivotProperties
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fp_PivotProperties))
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.dx_tc_Main = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.dx_tile_Pivot = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me.components)
        Me.dx_Page_FieldProperties = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        Me.dx_doc_FieldProperties = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        Me.dx_tc_Fields = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.dx_tile_Fields = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me.components)
        Me.dx_tile_Views = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me.components)
        Me.dx_tc_Views = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tc_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tile_Pivot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_Page_FieldProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_doc_FieldProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tc_Fields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tile_Fields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tile_Views, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tc_Views, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WindowsUIView
        '
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.dx_tc_Main, Me.dx_tc_Views, Me.dx_Page_FieldProperties, Me.dx_tc_Fields})
        Me.WindowsUIView.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.dx_doc_FieldProperties})
        Me.WindowsUIView.Tiles.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.dx_tile_Fields, Me.dx_tile_Views, Me.dx_tile_Pivot})
        Me.WindowsUIView.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsUIView.UseSplashScreen = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsUIView.UseTransitionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        '
        'dx_tc_Main
        '
        Me.dx_tc_Main.Caption = "Επιλογές πίνακα"
        Me.dx_tc_Main.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.dx_tile_Pivot, Me.dx_tile_Fields, Me.dx_tile_Views})
        Me.dx_tc_Main.Name = "dx_tc_Main"
        Me.dx_tc_Main.Properties.ItemSize = 110
        '
        'dx_tile_Pivot
        '
        Me.dx_tile_Pivot.ActivationTarget = Me.dx_Page_FieldProperties
        TileItemElement1.Image = CType(resources.GetObject("TileItemElement1.Image"), System.Drawing.Image)
        TileItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.Text = "Πίνακας"
        Me.dx_tile_Pivot.Elements.Add(TileItemElement1)
        Me.dx_tc_Main.SetID(Me.dx_tile_Pivot, 2)
        Me.dx_tile_Pivot.Name = "dx_tile_Pivot"
        '
        'dx_Page_FieldProperties
        '
        Me.dx_Page_FieldProperties.Caption = "Ιδιότητες πεδίου"
        Me.dx_Page_FieldProperties.Document = Me.dx_doc_FieldProperties
        Me.dx_Page_FieldProperties.ExcludeFromSearch = True
        Me.dx_Page_FieldProperties.Name = "dx_Page_FieldProperties"
        Me.dx_Page_FieldProperties.Parent = Me.dx_tc_Fields
        '
        'dx_doc_FieldProperties
        '
        Me.dx_doc_FieldProperties.Caption = ""
        Me.dx_doc_FieldProperties.ControlName = "PropertyGrid"
        '
        'dx_tc_Fields
        '
        Me.dx_tc_Fields.ActivationTarget = Me.dx_Page_FieldProperties
        Me.dx_tc_Fields.AppearanceItem.Selected.BackColor = System.Drawing.Color.Orange
        Me.dx_tc_Fields.AppearanceItem.Selected.Options.UseBackColor = True
        Me.dx_tc_Fields.Caption = "Επιλογές πίνακα"
        Me.dx_tc_Fields.ExcludeFromSearch = True
        Me.dx_tc_Fields.Name = "dx_tc_Fields"
        Me.dx_tc_Fields.Parent = Me.dx_tc_Main
        Me.dx_tc_Fields.Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
        Me.dx_tc_Fields.Properties.ItemSize = 140
        Me.dx_tc_Fields.Properties.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.dx_tc_Fields.Subtitle = "Πεδία πίνακα"
        '
        'dx_tile_Fields
        '
        Me.dx_tile_Fields.ActivationTarget = Me.dx_tc_Fields
        TileItemElement2.Text = "Πεδία"
        TileItemElement3.Image = CType(resources.GetObject("TileItemElement3.Image"), System.Drawing.Image)
        TileItemElement3.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement3.Text = ""
        Me.dx_tile_Fields.Elements.Add(TileItemElement2)
        Me.dx_tile_Fields.Elements.Add(TileItemElement3)
        Me.dx_tile_Fields.ExcludeFromSearch = True
        Me.dx_tc_Main.SetID(Me.dx_tile_Fields, 1)
        Me.dx_tile_Fields.Name = "dx_tile_Fields"
        '
        'dx_tile_Views
        '
        Me.dx_tile_Views.ActivationTarget = Me.dx_tc_Views
        TileItemElement4.Text = "Προβολές"
        TileItemElement5.Image = CType(resources.GetObject("TileItemElement5.Image"), System.Drawing.Image)
        TileItemElement5.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement5.Text = ""
        Me.dx_tile_Views.Elements.Add(TileItemElement4)
        Me.dx_tile_Views.Elements.Add(TileItemElement5)
        Me.dx_tc_Main.SetID(Me.dx_tile_Views, 1)
        Me.dx_tile_Views.Name = "dx_tile_Views"
        '
        'dx_tc_Views
        '
        Me.dx_tc_Views.AppearanceItem.Selected.BackColor = System.Drawing.Color.Orange
        Me.dx_tc_Views.AppearanceItem.Selected.BorderColor = System.Drawing.Color.Orange
        Me.dx_tc_Views.AppearanceItem.Selected.ForeColor = System.Drawing.Color.White
        Me.dx_tc_Views.AppearanceItem.Selected.Options.UseBackColor = True
        Me.dx_tc_Views.AppearanceItem.Selected.Options.UseBorderColor = True
        Me.dx_tc_Views.AppearanceItem.Selected.Options.UseForeColor = True
        Me.dx_tc_Views.Caption = "Επιλογές πίνακα"
        Me.dx_tc_Views.Name = "dx_tc_Views"
        Me.dx_tc_Views.Parent = Me.dx_tc_Main
        Me.dx_tc_Views.Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_tc_Views.Properties.AllowDragTilesBetweenGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_tc_Views.Properties.AllowSelectedItem = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_tc_Views.Properties.ColumnCount = 1
        Me.dx_tc_Views.Properties.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_tc_Views.Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
        Me.dx_tc_Views.Properties.ItemSize = 120
        Me.dx_tc_Views.Properties.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.dx_tc_Views.Properties.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        Me.dx_tc_Views.Subtitle = "Διαθέσιμες προβολές"
        '
        'fp_PivotProperties
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "fp_PivotProperties"
        Me.OptionsBeakPanel.BackColor = System.Drawing.SystemColors.Control
        Me.Size = New System.Drawing.Size(289, 544)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tc_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tile_Pivot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_Page_FieldProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_doc_FieldProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tc_Fields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tile_Fields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tile_Views, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tc_Views, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_tc_Main As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents dx_tile_Fields As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents dx_tile_Views As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents dx_tc_Views As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents dx_Page_FieldProperties As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Public WithEvents dx_tc_Fields As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents dx_doc_FieldProperties As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents dx_tile_Pivot As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Geocode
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
        Me.dx_te_Address = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Address = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Geocode = New NortaVan.UI.BaseObjects.Geocode()
        Me.dx_GridControl = New DevExpress.XtraGrid.GridControl()
        Me.dx_Views_Main = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.c_address = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.c_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Address.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Address, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Geocode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_Views_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_GridControl)
        Me.LayoutControl.Controls.Add(Me.dx_te_Address)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(592, 418)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Address, Me.LayoutControlItem5})
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.Size = New System.Drawing.Size(592, 418)
        '
        'dx_te_Address
        '
        Me.dx_te_Address.Location = New System.Drawing.Point(12, 28)
        Me.dx_te_Address.MaximumSize = New System.Drawing.Size(0, 38)
        Me.dx_te_Address.MinimumSize = New System.Drawing.Size(0, 38)
        Me.dx_te_Address.Name = "dx_te_Address"
        Me.dx_te_Address.Properties.EditValueChangedDelay = 3000
        Me.dx_te_Address.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_te_Address.Size = New System.Drawing.Size(568, 38)
        Me.dx_te_Address.StyleController = Me.LayoutControl
        Me.dx_te_Address.TabIndex = 1
        '
        'dx_lci_Address
        '
        Me.dx_lci_Address.Control = Me.dx_te_Address
        Me.dx_lci_Address.CustomizationFormText = "Οδός"
        Me.dx_lci_Address.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Address.Name = "dx_lci_Address"
        Me.dx_lci_Address.Size = New System.Drawing.Size(572, 58)
        Me.dx_lci_Address.Text = "Διεύθυνση"
        Me.dx_lci_Address.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Address.TextSize = New System.Drawing.Size(50, 13)
        '
        'Geocode
        '
        Me.Geocode.DataSetName = "Geocode"
        Me.Geocode.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dx_GridControl
        '
        Me.dx_GridControl.DataMember = "GeocodeResponse.GeocodeResponse_result"
        Me.dx_GridControl.DataSource = Me.Geocode
        Me.dx_GridControl.Location = New System.Drawing.Point(12, 70)
        Me.dx_GridControl.MainView = Me.dx_Views_Main
        Me.dx_GridControl.Name = "dx_GridControl"
        Me.dx_GridControl.Size = New System.Drawing.Size(568, 336)
        Me.dx_GridControl.TabIndex = 10
        Me.dx_GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_Views_Main, Me.GridView2})
        '
        'dx_Views_Main
        '
        Me.dx_Views_Main.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.c_address, Me.c_id})
        Me.dx_Views_Main.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.dx_Views_Main.GridControl = Me.dx_GridControl
        Me.dx_Views_Main.Name = "dx_Views_Main"
        Me.dx_Views_Main.OptionsBehavior.Editable = False
        Me.dx_Views_Main.OptionsDetail.EnableMasterViewMode = False
        Me.dx_Views_Main.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.dx_Views_Main.OptionsView.ShowGroupPanel = False
        Me.dx_Views_Main.RowHeight = 30
        '
        'c_address
        '
        Me.c_address.Caption = "Διεύθυνση"
        Me.c_address.FieldName = "formatted_address"
        Me.c_address.Name = "c_address"
        Me.c_address.Visible = True
        Me.c_address.VisibleIndex = 0
        Me.c_address.Width = 304
        '
        'c_id
        '
        Me.c_id.Caption = "α/α"
        Me.c_id.FieldName = "id"
        Me.c_id.Name = "c_id"
        Me.c_id.Width = 35
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.dx_GridControl
        Me.GridView2.Name = "GridView2"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dx_GridControl
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(572, 340)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'uc_Geocode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uc_Geocode"
        Me.Size = New System.Drawing.Size(592, 418)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Address.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Address, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Geocode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_Views_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_te_Address As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_lci_Address As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Geocode As NortaVan.UI.BaseObjects.Geocode
    Friend WithEvents dx_Views_Main As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents c_address As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents c_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents dx_GridControl As DevExpress.XtraGrid.GridControl
End Class

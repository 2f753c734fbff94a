<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Carpets
    Inherits NortaVan.UI.BaseObjects.oRecordEditor

    'Clears resources used by components
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by Component Designer
    'It can be modified using Component Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dx_te_CarpetCode = New DevExpress.XtraEditors.ButtonEdit
        Me.dx_lci_CarpetCode = New DevExpress.XtraLayout.LayoutControlItem
        Me.DocInfos = New NortaVan.UI.Controls.uc_DocInfos
        Me.dx_lci_DocInfos = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_CarpetCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_CarpetCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_DocInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.DocInfos)
        Me.LayoutControl.Controls.Add(Me.dx_te_CarpetCode)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(458, 505)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_CarpetCode, Me.dx_lci_DocInfos})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(458, 505)
        '
        'dx_te_CarpetCode
        '
        Me.dx_te_CarpetCode.EditValue = ""
        Me.dx_te_CarpetCode.EnterMoveNextControl = True
        Me.dx_te_CarpetCode.Location = New System.Drawing.Point(136, 12)
        Me.dx_te_CarpetCode.Name = "dx_te_CarpetCode"
        Me.dx_te_CarpetCode.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_CarpetCode.Properties.Appearance.Options.UseFont = True
        Me.dx_te_CarpetCode.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_CarpetCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_CarpetCode.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_CarpetCode.Properties.EditValueChangedDelay = 1000
        Me.dx_te_CarpetCode.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_te_CarpetCode.Size = New System.Drawing.Size(310, 52)
        Me.dx_te_CarpetCode.StyleController = Me.LayoutControl
        Me.dx_te_CarpetCode.TabIndex = 2
        Me.dx_te_CarpetCode.Tag = "Unbound"
        '
        'dx_lci_CarpetCode
        '
        Me.dx_lci_CarpetCode.Control = Me.dx_te_CarpetCode
        Me.dx_lci_CarpetCode.CustomizationFormText = "Κωδικός Είδους"
        Me.dx_lci_CarpetCode.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_CarpetCode.Name = "dx_lci_CarpetCode"
        Me.dx_lci_CarpetCode.Size = New System.Drawing.Size(438, 56)
        Me.dx_lci_CarpetCode.Text = "Κωδικός Είδους"
        Me.dx_lci_CarpetCode.TextSize = New System.Drawing.Size(120, 13)
        '
        'DocInfos
        '
        Me.DocInfos.Carpet = Nothing
        Me.DocInfos.Keep = False
        Me.DocInfos.Location = New System.Drawing.Point(12, 84)
        Me.DocInfos.Name = "DocInfos"
        Me.DocInfos.Size = New System.Drawing.Size(434, 409)
        Me.DocInfos.TabIndex = 4
        '
        'dx_lci_DocInfos
        '
        Me.dx_lci_DocInfos.Control = Me.DocInfos
        Me.dx_lci_DocInfos.Location = New System.Drawing.Point(0, 56)
        Me.dx_lci_DocInfos.Name = "dx_lci_DocInfos"
        Me.dx_lci_DocInfos.Size = New System.Drawing.Size(438, 429)
        Me.dx_lci_DocInfos.Text = "Πληροφορίες Παραλαβής"
        Me.dx_lci_DocInfos.TextLocation = DevExpress.Utils.Locations.Right
        Me.dx_lci_DocInfos.TextSize = New System.Drawing.Size(120, 13)
        '
        'uc_Carpets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_Carpets"
        Me.Size = New System.Drawing.Size(458, 505)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_CarpetCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_CarpetCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_DocInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_te_CarpetCode As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_lci_CarpetCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DocInfos As uc_DocInfos
    Friend WithEvents dx_lci_DocInfos As DevExpress.XtraLayout.LayoutControlItem

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_DocInfos
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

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
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition12 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition13 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_lbl_Customer = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lbl_RDate = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lbl_RNumber = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lbl_DDate = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lbl_DNumber = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lbl_Packing = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_lbl_OnSelf = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbl_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbl_RDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbl_RNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbl_DDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbl_DNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbl_Packing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lbl_OnSelf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AutoScroll = False
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(596, 168, 600, 500))
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(248, 307)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lbl_Customer, Me.dx_lbl_RDate, Me.dx_lbl_RNumber, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.SimpleLabelItem5, Me.dx_lbl_DDate, Me.dx_lbl_DNumber, Me.dx_lbl_Packing, Me.dx_lbl_OnSelf})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 100.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        ColumnDefinition2.Width = 148.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 17.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition2.Height = 29.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 20.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 17.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 24.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 20.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 17.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 20.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 17.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 20.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition11.Height = 17.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 17.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition13.Height = 72.0R
        RowDefinition13.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12, RowDefinition13})
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(248, 307)
        '
        'dx_lbl_Customer
        '
        Me.dx_lbl_Customer.AllowHotTrack = False
        Me.dx_lbl_Customer.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_Customer.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lbl_Customer.Location = New System.Drawing.Point(0, 17)
        Me.dx_lbl_Customer.Name = "dx_lbl_Customer"
        Me.dx_lbl_Customer.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lbl_Customer.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lbl_Customer.Size = New System.Drawing.Size(248, 29)
        Me.dx_lbl_Customer.Text = "Πελάτης"
        Me.dx_lbl_Customer.TextSize = New System.Drawing.Size(72, 25)
        '
        'dx_lbl_RDate
        '
        Me.dx_lbl_RDate.AllowHotTrack = False
        Me.dx_lbl_RDate.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_RDate.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lbl_RDate.CustomizationFormText = "Labeldx_lbl_Customer"
        Me.dx_lbl_RDate.Location = New System.Drawing.Point(0, 83)
        Me.dx_lbl_RDate.Name = "dx_lbl_RDate"
        Me.dx_lbl_RDate.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lbl_RDate.Size = New System.Drawing.Size(100, 24)
        Me.dx_lbl_RDate.Text = "-"
        Me.dx_lbl_RDate.TextSize = New System.Drawing.Size(72, 20)
        '
        'dx_lbl_RNumber
        '
        Me.dx_lbl_RNumber.AllowHotTrack = False
        Me.dx_lbl_RNumber.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_RNumber.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lbl_RNumber.CustomizationFormText = "Αριθμός"
        Me.dx_lbl_RNumber.Location = New System.Drawing.Point(100, 83)
        Me.dx_lbl_RNumber.Name = "dx_lbl_RNumber"
        Me.dx_lbl_RNumber.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lbl_RNumber.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lbl_RNumber.Size = New System.Drawing.Size(148, 24)
        Me.dx_lbl_RNumber.Text = "-"
        Me.dx_lbl_RNumber.TextSize = New System.Drawing.Size(72, 20)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(100, 17)
        Me.SimpleLabelItem1.Text = "Πελάτης"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 66)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.RowIndex = 3
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(100, 17)
        Me.SimpleLabelItem2.Text = "Παραλαβή"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 127)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.OptionsTableLayoutItem.RowIndex = 6
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(100, 17)
        Me.SimpleLabelItem3.Text = "Συσκευασία"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 164)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.OptionsTableLayoutItem.RowIndex = 8
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(100, 17)
        Me.SimpleLabelItem4.Text = "Τοποθέτηση"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(72, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 201)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.OptionsTableLayoutItem.RowIndex = 10
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(100, 17)
        Me.SimpleLabelItem5.Text = "Παράδοση"
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(72, 13)
        '
        'dx_lbl_DDate
        '
        Me.dx_lbl_DDate.AllowHotTrack = False
        Me.dx_lbl_DDate.CustomizationFormText = "Labeldx_lbl_Customer"
        Me.dx_lbl_DDate.Location = New System.Drawing.Point(0, 218)
        Me.dx_lbl_DDate.Name = "dx_lbl_DDate"
        Me.dx_lbl_DDate.OptionsTableLayoutItem.RowIndex = 11
        Me.dx_lbl_DDate.Size = New System.Drawing.Size(100, 17)
        Me.dx_lbl_DDate.Text = "-"
        Me.dx_lbl_DDate.TextSize = New System.Drawing.Size(72, 13)
        '
        'dx_lbl_DNumber
        '
        Me.dx_lbl_DNumber.AllowHotTrack = False
        Me.dx_lbl_DNumber.CustomizationFormText = "Αριθμός"
        Me.dx_lbl_DNumber.Location = New System.Drawing.Point(100, 218)
        Me.dx_lbl_DNumber.Name = "dx_lbl_DNumber"
        Me.dx_lbl_DNumber.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lbl_DNumber.OptionsTableLayoutItem.RowIndex = 11
        Me.dx_lbl_DNumber.Size = New System.Drawing.Size(148, 17)
        Me.dx_lbl_DNumber.Text = "-"
        Me.dx_lbl_DNumber.TextSize = New System.Drawing.Size(72, 13)
        '
        'dx_lbl_Packing
        '
        Me.dx_lbl_Packing.AllowHotTrack = False
        Me.dx_lbl_Packing.Location = New System.Drawing.Point(100, 127)
        Me.dx_lbl_Packing.Name = "dx_lbl_Packing"
        Me.dx_lbl_Packing.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lbl_Packing.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_lbl_Packing.Size = New System.Drawing.Size(148, 17)
        Me.dx_lbl_Packing.Text = "-"
        Me.dx_lbl_Packing.TextSize = New System.Drawing.Size(72, 13)
        '
        'dx_lbl_OnSelf
        '
        Me.dx_lbl_OnSelf.AllowHotTrack = False
        Me.dx_lbl_OnSelf.Location = New System.Drawing.Point(100, 164)
        Me.dx_lbl_OnSelf.Name = "dx_lbl_OnSelf"
        Me.dx_lbl_OnSelf.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lbl_OnSelf.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_lbl_OnSelf.Size = New System.Drawing.Size(148, 17)
        Me.dx_lbl_OnSelf.Text = "-"
        Me.dx_lbl_OnSelf.TextSize = New System.Drawing.Size(72, 13)
        '
        'uc_DocInfos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Name = "uc_DocInfos"
        Me.Size = New System.Drawing.Size(248, 307)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbl_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbl_RDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbl_RNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbl_DDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbl_DNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbl_Packing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lbl_OnSelf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_lbl_Customer As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lbl_RDate As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lbl_RNumber As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lbl_DDate As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lbl_DNumber As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lbl_Packing As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lbl_OnSelf As DevExpress.XtraLayout.SimpleLabelItem
End Class

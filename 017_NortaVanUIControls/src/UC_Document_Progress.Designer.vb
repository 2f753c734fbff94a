<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_document_progress
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_document_progress))
        Me.StepProgressBar = New DevExpress.XtraEditors.StepProgressBar()
        Me.dx_spbi_Check = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.dx_spbi_Apply = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.dx_spbi_Send = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.dx_spbi_Save = New DevExpress.XtraEditors.StepProgressBarItem()
        Me.dx_spbi_Print = New DevExpress.XtraEditors.StepProgressBarItem()
        CType(Me.StepProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StepProgressBar
        '
        Me.StepProgressBar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.StepProgressBar.ConnectorLineThickness = 4
        Me.StepProgressBar.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.StepProgressBar.Dock = System.Windows.Forms.DockStyle.Fill
        CType(Me.StepProgressBar.ItemOptions.Indicator.ActiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("StepProgressBar.ItemOptions.Indicator.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.StepProgressBar.ItemOptions.Indicator.ActiveStateImageOptions, DevExpress.Utils.ImageOptions).SvgImageSize = New System.Drawing.Size(14, 14)
        Me.StepProgressBar.Items.Add(Me.dx_spbi_Check)
        Me.StepProgressBar.Items.Add(Me.dx_spbi_Apply)
        Me.StepProgressBar.Items.Add(Me.dx_spbi_Send)
        Me.StepProgressBar.Items.Add(Me.dx_spbi_Save)
        Me.StepProgressBar.Items.Add(Me.dx_spbi_Print)
        Me.StepProgressBar.Location = New System.Drawing.Point(0, 0)
        Me.StepProgressBar.Name = "StepProgressBar"
        Me.StepProgressBar.ShadowDrawMode = DevExpress.XtraEditors.StepProgressBarShadowDrawMode.CurrentItem
        Me.StepProgressBar.Size = New System.Drawing.Size(889, 160)
        Me.StepProgressBar.TabIndex = 0
        '
        'dx_spbi_Check
        '
        CType(Me.dx_spbi_Check.ContentBlock1.ActiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Check.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.dx_spbi_Check.ContentBlock1.InactiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Check.ContentBlock1.InactiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_spbi_Check.ContentBlock2.Caption = "Ελεγχος"
        Me.dx_spbi_Check.ContentBlock2.Description = "Ελεγχος δεδομένων"
        Me.dx_spbi_Check.Name = "dx_spbi_Check"
        '
        'dx_spbi_Apply
        '
        CType(Me.dx_spbi_Apply.ContentBlock1.InactiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Apply.ContentBlock1.InactiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_spbi_Apply.ContentBlock2.Caption = "Αρίθμηση"
        Me.dx_spbi_Apply.ContentBlock2.Description = "Απόδωση αριθμού"
        Me.dx_spbi_Apply.Name = "dx_spbi_Apply"
        '
        'dx_spbi_Send
        '
        CType(Me.dx_spbi_Send.ContentBlock1.ActiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Send.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.dx_spbi_Send.ContentBlock1.InactiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Send.ContentBlock1.InactiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_spbi_Send.ContentBlock2.Caption = "Αποστολή"
        Me.dx_spbi_Send.ContentBlock2.Description = "Αποστολή στο My Data"
        Me.dx_spbi_Send.Name = "dx_spbi_Send"
        '
        'dx_spbi_Save
        '
        CType(Me.dx_spbi_Save.ContentBlock1.ActiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Save.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.dx_spbi_Save.ContentBlock1.InactiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Save.ContentBlock1.InactiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_spbi_Save.ContentBlock2.Caption = "Αποθήκευση"
        Me.dx_spbi_Save.ContentBlock2.Description = "Αποθήκευση μεταβολών"
        Me.dx_spbi_Save.Name = "dx_spbi_Save"
        '
        'dx_spbi_Print
        '
        CType(Me.dx_spbi_Print.ContentBlock1.ActiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Print.ContentBlock1.ActiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.dx_spbi_Print.ContentBlock1.InactiveStateImageOptions, DevExpress.Utils.ImageCollectionImageOptions).SvgImage = CType(resources.GetObject("dx_spbi_Print.ContentBlock1.InactiveStateImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_spbi_Print.ContentBlock2.Caption = "Εκτύπωση"
        Me.dx_spbi_Print.ContentBlock2.Description = "Αποστολή στον εκτυπωτή"
        Me.dx_spbi_Print.Name = "dx_spbi_Print"
        '
        'uc_document_progress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StepProgressBar)
        Me.Name = "uc_document_progress"
        Me.Size = New System.Drawing.Size(889, 160)
        CType(Me.StepProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StepProgressBar As DevExpress.XtraEditors.StepProgressBar
    Friend WithEvents dx_spbi_Save As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents dx_spbi_Check As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents dx_spbi_Apply As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents dx_spbi_Send As DevExpress.XtraEditors.StepProgressBarItem
    Friend WithEvents dx_spbi_Print As DevExpress.XtraEditors.StepProgressBarItem
End Class

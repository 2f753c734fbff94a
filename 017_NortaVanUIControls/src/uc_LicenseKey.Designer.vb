<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_LicenseKey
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_LicenseKey))
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions3 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.LabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.dx_te_key = New DevExpress.XtraEditors.ButtonEdit()
        Me.BehaviorManager = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.dx_te_key.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl
        '
        Me.LabelControl.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl.Appearance.Options.UseFont = True
        Me.LabelControl.Appearance.Options.UseTextOptions = True
        Me.LabelControl.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.LabelControl.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl.ImageOptions.Alignment = System.Drawing.ContentAlignment.TopCenter
        Me.LabelControl.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl.ImageOptions.SvgImageSize = New System.Drawing.Size(48, 48)
        Me.LabelControl.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl.Name = "LabelControl"
        Me.LabelControl.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.LabelControl.Size = New System.Drawing.Size(443, 109)
        Me.LabelControl.TabIndex = 1
        Me.LabelControl.Text = "Επιλέξτε τον τύπο άδειας και κατόπιν πληκτρολογήστε το κλειδί της άδειας χρήσης π" &
    "ροκειμένου να ενεργοποιηθεί για το συγκεκριμένο τερματικό"
        '
        'dx_te_key
        '
        Me.BehaviorManager.SetBehaviors(Me.dx_te_key, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.OpenFileBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.OpenFileBehaviorSourceForButtonEdit), True, DevExpress.Utils.Behaviors.Common.FileIconSize.Small, Nothing, Nothing, DevExpress.Utils.Behaviors.Common.CompletionMode.FileName, Nothing, Nothing, DevExpress.Utils.CommonDialogs.FileBrowserStyle.ClassicWindows), DevExpress.Utils.Behaviors.Common.FileIconBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.FileIconBehaviorSourceForTextEdit), DevExpress.Utils.Behaviors.Common.FileIconSize.Small, Nothing, Nothing)})
        Me.dx_te_key.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dx_te_key.Location = New System.Drawing.Point(0, 183)
        Me.dx_te_key.Name = "dx_te_key"
        Me.dx_te_key.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_key.Properties.Appearance.Options.UseFont = True
        Me.dx_te_key.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_key.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_key.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_key.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dx_te_key.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_key.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_key.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.dx_te_key.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_key.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_key.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.dx_te_key.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_key.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_key.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_te_key.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dx_te_key.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.dx_te_key.Properties.MaskSettings.Set("mask", "[0-9a-zA-Z]{5}-[0-9a-zA-Z]{5}-[0-9a-zA-Z]{5}-[0-9a-zA-Z]{5}")
        Me.dx_te_key.Size = New System.Drawing.Size(443, 34)
        Me.dx_te_key.TabIndex = 0
        '
        'WindowsUIButtonPanel
        '
        WindowsUIButtonImageOptions1.ImageIndex = 0
        WindowsUIButtonImageOptions2.ImageIndex = 1
        WindowsUIButtonImageOptions3.ImageIndex = 2
        Me.WindowsUIButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Αρχείο", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", 0, False, Nothing, True, False, True, CType(0, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ενεργοποίηση", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", 1, True, Nothing, True, True, True, CType(1, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Floating", True, WindowsUIButtonImageOptions3, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", 2, False, Nothing, True, False, True, CType(2, Short), 0, False)})
        Me.WindowsUIButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowsUIButtonPanel.Images = Me.SvgImageCollection
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(0, 109)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(443, 74)
        Me.WindowsUIButtonPanel.TabIndex = 3
        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.Add("open2", "image://svgimages/actions/open2.svg")
        Me.SvgImageCollection.Add("unlink", "image://svgimages/spreadsheet/unlink.svg")
        Me.SvgImageCollection.Add("openfromweb", "image://svgimages/pdf viewer/openfromweb.svg")
        '
        'uc_LicenseKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelControl)
        Me.Controls.Add(Me.WindowsUIButtonPanel)
        Me.Controls.Add(Me.dx_te_key)
        Me.Name = "uc_LicenseKey"
        Me.Size = New System.Drawing.Size(443, 217)
        CType(Me.dx_te_key.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_te_key As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BehaviorManager As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection
End Class

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars.Ribbon.Design
Imports DevExpress.XtraGrid.Nodes
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraEditors.Behaviors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uc_Backup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Backup))
        Me.dx_be_Path = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_pgc = New DevExpress.XtraEditors.ProgressBarControl()
        Me.TransitionManager1 = New DevExpress.Utils.Animation.TransitionManager(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dx_Button_Exit = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_Button_Backup = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.dx_tgsw_Compress = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.dx_be_Path.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pgc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgsw_Compress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BehaviorManager1
        '
        Me.BehaviorManager1.SetBehaviors(Me.dx_be_Path, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.OpenFolderBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.OpenFolderBehaviorSourceForButtonEdit), True, DevExpress.Utils.Behaviors.Common.FileIconSize.Small, CType(resources.GetObject("dx_be_Path.Behaviors"), System.Drawing.Image), Nothing, DevExpress.Utils.Behaviors.Common.CompletionMode.Auto, Nothing, DevExpress.Utils.CommonDialogs.FolderBrowserStyle.ShowTextBox)})
        '
        'dx_be_Path
        '
        Me.dx_be_Path.Location = New System.Drawing.Point(191, 84)
        Me.dx_be_Path.Name = "dx_be_Path"
        Me.dx_be_Path.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dx_be_Path.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Path.Properties.Appearance.Options.UseBackColor = True
        Me.dx_be_Path.Properties.Appearance.Options.UseFont = True
        Me.dx_be_Path.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_be_Path.Properties.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.dx_be_Path.Properties.ReadOnly = True
        Me.dx_be_Path.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_be_Path.Size = New System.Drawing.Size(482, 22)
        Me.dx_be_Path.TabIndex = 22
        '
        'dx_pgc
        '
        Me.dx_pgc.Location = New System.Drawing.Point(191, 156)
        Me.dx_pgc.Name = "dx_pgc"
        Me.dx_pgc.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dx_pgc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pgc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_pgc.Properties.ShowTitle = True
        Me.dx_pgc.Size = New System.Drawing.Size(482, 43)
        Me.dx_pgc.TabIndex = 23
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(191, 65)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl1.TabIndex = 24
        Me.LabelControl1.Text = "Προορισμός"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(191, 141)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Πρόοδος διαδικασίας"
        '
        'dx_Button_Exit
        '
        Me.dx_Button_Exit.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_Button_Exit.Appearance.Options.UseFont = True
        Me.dx_Button_Exit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.dx_Button_Exit.Location = New System.Drawing.Point(191, 205)
        Me.dx_Button_Exit.Name = "dx_Button_Exit"
        Me.dx_Button_Exit.Size = New System.Drawing.Size(133, 45)
        Me.dx_Button_Exit.TabIndex = 26
        Me.dx_Button_Exit.Text = "Εξοδος"
        '
        'dx_Button_Backup
        '
        Me.dx_Button_Backup.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_Button_Backup.Appearance.Options.UseFont = True
        Me.dx_Button_Backup.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.dx_Button_Backup.Location = New System.Drawing.Point(330, 205)
        Me.dx_Button_Backup.Name = "dx_Button_Backup"
        Me.dx_Button_Backup.Size = New System.Drawing.Size(343, 45)
        Me.dx_Button_Backup.TabIndex = 27
        Me.dx_Button_Backup.Text = "Δημιουργία και έξοδος"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 23.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(179, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(509, 45)
        Me.LabelControl3.TabIndex = 28
        Me.LabelControl3.Text = "Δημιουργία αντιγράφου ασφαλείας"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(14, 18)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[True]
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit1.Size = New System.Drawing.Size(159, 232)
        Me.PictureEdit1.TabIndex = 29
        '
        'dx_tgsw_Compress
        '
        Me.dx_tgsw_Compress.EnterMoveNextControl = True
        Me.dx_tgsw_Compress.Location = New System.Drawing.Point(240, 107)
        Me.dx_tgsw_Compress.Name = "dx_tgsw_Compress"
        Me.dx_tgsw_Compress.Properties.EditValueChangedDelay = 100
        Me.dx_tgsw_Compress.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_tgsw_Compress.Properties.OffText = "Οχι"
        Me.dx_tgsw_Compress.Properties.OnText = "Ναί"
        Me.dx_tgsw_Compress.Size = New System.Drawing.Size(95, 24)
        Me.dx_tgsw_Compress.TabIndex = 30
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(191, 112)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "Συμπίεση"
        '
        'uc_Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.dx_tgsw_Compress)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.dx_Button_Backup)
        Me.Controls.Add(Me.dx_Button_Exit)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.dx_be_Path)
        Me.Controls.Add(Me.dx_pgc)
        Me.Name = "uc_Backup"
        Me.Size = New System.Drawing.Size(695, 261)
        CType(Me.dx_be_Path.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pgc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgsw_Compress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TransitionManager1 As DevExpress.Utils.Animation.TransitionManager
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dx_pgc As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents dx_be_Path As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_Button_Exit As SimpleButton
    Friend WithEvents dx_Button_Backup As SimpleButton
    Friend WithEvents LabelControl3 As LabelControl
    Friend WithEvents PictureEdit1 As PictureEdit
    Friend WithEvents dx_tgsw_Compress As ToggleSwitch
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents BehaviorManager1 As BehaviorManager
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_BulkSend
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_BulkSend))
        Me.dx_range_dates = New DevExpress.XtraEditors.RangeControl()
        Me.DateTimeChartRangeControlClient = New DevExpress.XtraEditors.DateTimeChartRangeControlClient()
        Me.dx_pgc = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dx_Button_Exit = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_Button_Send = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.dx_tgsw_SendRetail = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dx_tgsw_Debug = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dx_tgsw_SendWholeSale = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lbl_Total = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lbl_Errors = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lbl_Sended = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lbl_Dates = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lbl_Selected = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dx_range_dates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeChartRangeControlClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pgc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgsw_SendRetail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgsw_Debug.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgsw_SendWholeSale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dx_range_dates
        '
        Me.dx_range_dates.AnimateOnDataChange = True
        Me.dx_range_dates.Client = Me.DateTimeChartRangeControlClient
        Me.dx_range_dates.Location = New System.Drawing.Point(15, 142)
        Me.dx_range_dates.Name = "dx_range_dates"
        Me.dx_range_dates.SelectionType = DevExpress.XtraEditors.RangeControlSelectionType.ThumbAndFlag
        Me.dx_range_dates.ShowZoomScrollBar = False
        Me.dx_range_dates.Size = New System.Drawing.Size(472, 91)
        Me.dx_range_dates.TabIndex = 41
        Me.dx_range_dates.Text = "Ημερομηνίες"
        '
        'DateTimeChartRangeControlClient
        '
        Me.DateTimeChartRangeControlClient.GridOptions.Auto = False
        Me.DateTimeChartRangeControlClient.GridOptions.GridAlignment = DevExpress.XtraEditors.RangeControlDateTimeGridAlignment.Month
        Me.DateTimeChartRangeControlClient.GridOptions.LabelFormat = "MMMM"
        Me.DateTimeChartRangeControlClient.GridOptions.SnapAlignment = DevExpress.XtraEditors.RangeControlDateTimeGridAlignment.Month
        '
        'dx_pgc
        '
        Me.dx_pgc.Location = New System.Drawing.Point(15, 368)
        Me.dx_pgc.Name = "dx_pgc"
        Me.dx_pgc.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dx_pgc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pgc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_pgc.Properties.ShowTitle = True
        Me.dx_pgc.Size = New System.Drawing.Size(472, 43)
        Me.dx_pgc.TabIndex = 23
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(15, 349)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Πρόοδος διαδικασίας"
        '
        'dx_Button_Exit
        '
        Me.dx_Button_Exit.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_Button_Exit.Appearance.Options.UseFont = True
        Me.dx_Button_Exit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dx_Button_Exit.Location = New System.Drawing.Point(15, 417)
        Me.dx_Button_Exit.Name = "dx_Button_Exit"
        Me.dx_Button_Exit.Size = New System.Drawing.Size(166, 45)
        Me.dx_Button_Exit.TabIndex = 26
        Me.dx_Button_Exit.Text = "Ακύρωση"
        '
        'dx_Button_Send
        '
        Me.dx_Button_Send.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_Button_Send.Appearance.Options.UseFont = True
        Me.dx_Button_Send.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.dx_Button_Send.Location = New System.Drawing.Point(187, 417)
        Me.dx_Button_Send.Name = "dx_Button_Send"
        Me.dx_Button_Send.Size = New System.Drawing.Size(300, 45)
        Me.dx_Button_Send.TabIndex = 27
        Me.dx_Button_Send.Text = "Αποστολή"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 23.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(15, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(463, 45)
        Me.LabelControl3.TabIndex = 28
        Me.LabelControl3.Text = "Αποστολή παραστατικών"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(374, 17)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(113, 41)
        Me.PictureEdit1.TabIndex = 29
        '
        'dx_tgsw_SendRetail
        '
        Me.dx_tgsw_SendRetail.EnterMoveNextControl = True
        Me.dx_tgsw_SendRetail.Location = New System.Drawing.Point(147, 92)
        Me.dx_tgsw_SendRetail.Name = "dx_tgsw_SendRetail"
        Me.dx_tgsw_SendRetail.Properties.EditValueChangedDelay = 100
        Me.dx_tgsw_SendRetail.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_tgsw_SendRetail.Properties.OffText = "Οχι"
        Me.dx_tgsw_SendRetail.Properties.OnText = "Ναί"
        Me.dx_tgsw_SendRetail.Properties.ShowText = False
        Me.dx_tgsw_SendRetail.Size = New System.Drawing.Size(105, 18)
        Me.dx_tgsw_SendRetail.TabIndex = 30
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(15, 94)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(126, 13)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "Παραστατικά λιανικής"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(258, 66)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(142, 13)
        Me.LabelControl1.TabIndex = 32
        Me.LabelControl1.Text = "Δοκιμαστικό περιβάλλον"
        Me.LabelControl1.Visible = False
        '
        'dx_tgsw_Debug
        '
        Me.dx_tgsw_Debug.Enabled = False
        Me.dx_tgsw_Debug.EnterMoveNextControl = True
        Me.dx_tgsw_Debug.Location = New System.Drawing.Point(406, 64)
        Me.dx_tgsw_Debug.Name = "dx_tgsw_Debug"
        Me.dx_tgsw_Debug.Properties.EditValueChangedDelay = 100
        Me.dx_tgsw_Debug.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_tgsw_Debug.Properties.OffText = "Οχι"
        Me.dx_tgsw_Debug.Properties.OnText = "Ναί"
        Me.dx_tgsw_Debug.Properties.ShowText = False
        Me.dx_tgsw_Debug.Size = New System.Drawing.Size(72, 18)
        Me.dx_tgsw_Debug.TabIndex = 33
        Me.dx_tgsw_Debug.Visible = False
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(15, 66)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(126, 13)
        Me.LabelControl5.TabIndex = 35
        Me.LabelControl5.Text = "Παραστατικά χονδρικής"
        '
        'dx_tgsw_SendWholeSale
        '
        Me.dx_tgsw_SendWholeSale.EditValue = True
        Me.dx_tgsw_SendWholeSale.EnterMoveNextControl = True
        Me.dx_tgsw_SendWholeSale.Location = New System.Drawing.Point(147, 64)
        Me.dx_tgsw_SendWholeSale.Name = "dx_tgsw_SendWholeSale"
        Me.dx_tgsw_SendWholeSale.Properties.EditValueChangedDelay = 100
        Me.dx_tgsw_SendWholeSale.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_tgsw_SendWholeSale.Properties.OffText = "Οχι"
        Me.dx_tgsw_SendWholeSale.Properties.OnText = "Ναί"
        Me.dx_tgsw_SendWholeSale.Properties.ShowText = False
        Me.dx_tgsw_SendWholeSale.Size = New System.Drawing.Size(105, 18)
        Me.dx_tgsw_SendWholeSale.TabIndex = 34
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(4, 70)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(126, 21)
        Me.LabelControl6.TabIndex = 36
        Me.LabelControl6.Text = "Σύνολο παραστατικών"
        '
        'dx_lbl_Total
        '
        Me.dx_lbl_Total.Appearance.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_Total.Appearance.Options.UseFont = True
        Me.dx_lbl_Total.Appearance.Options.UseTextOptions = True
        Me.dx_lbl_Total.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lbl_Total.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lbl_Total.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.dx_lbl_Total.Location = New System.Drawing.Point(5, 26)
        Me.dx_lbl_Total.Name = "dx_lbl_Total"
        Me.dx_lbl_Total.Size = New System.Drawing.Size(126, 38)
        Me.dx_lbl_Total.TabIndex = 37
        Me.dx_lbl_Total.Text = "0"
        '
        'dx_lbl_Errors
        '
        Me.dx_lbl_Errors.Appearance.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_Errors.Appearance.Options.UseFont = True
        Me.dx_lbl_Errors.Appearance.Options.UseTextOptions = True
        Me.dx_lbl_Errors.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lbl_Errors.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lbl_Errors.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.dx_lbl_Errors.Location = New System.Drawing.Point(392, 26)
        Me.dx_lbl_Errors.Name = "dx_lbl_Errors"
        Me.dx_lbl_Errors.Size = New System.Drawing.Size(74, 38)
        Me.dx_lbl_Errors.TabIndex = 39
        Me.dx_lbl_Errors.Text = "0"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(391, 70)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(71, 21)
        Me.LabelControl8.TabIndex = 38
        Me.LabelControl8.Text = "Σφάλματα"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.dx_lbl_Sended)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.dx_lbl_Errors)
        Me.GroupControl1.Controls.Add(Me.dx_lbl_Total)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Location = New System.Drawing.Point(15, 239)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(472, 104)
        Me.GroupControl1.TabIndex = 40
        Me.GroupControl1.Text = "Σύνολα"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(172, 70)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(126, 21)
        Me.LabelControl7.TabIndex = 40
        Me.LabelControl7.Text = "Στάλθηκαν"
        '
        'dx_lbl_Sended
        '
        Me.dx_lbl_Sended.Appearance.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lbl_Sended.Appearance.Options.UseFont = True
        Me.dx_lbl_Sended.Appearance.Options.UseTextOptions = True
        Me.dx_lbl_Sended.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lbl_Sended.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lbl_Sended.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.dx_lbl_Sended.Location = New System.Drawing.Point(173, 26)
        Me.dx_lbl_Sended.Name = "dx_lbl_Sended"
        Me.dx_lbl_Sended.Size = New System.Drawing.Size(126, 38)
        Me.dx_lbl_Sended.TabIndex = 41
        Me.dx_lbl_Sended.Text = "0"
        '
        'dx_lbl_Dates
        '
        Me.dx_lbl_Dates.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.dx_lbl_Dates.Location = New System.Drawing.Point(15, 123)
        Me.dx_lbl_Dates.Name = "dx_lbl_Dates"
        Me.dx_lbl_Dates.Size = New System.Drawing.Size(77, 13)
        Me.dx_lbl_Dates.TabIndex = 42
        Me.dx_lbl_Dates.Text = "Ημερομηνίες"
        '
        'dx_lbl_Selected
        '
        Me.dx_lbl_Selected.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.dx_lbl_Selected.Location = New System.Drawing.Point(147, 123)
        Me.dx_lbl_Selected.Name = "dx_lbl_Selected"
        Me.dx_lbl_Selected.Size = New System.Drawing.Size(340, 13)
        Me.dx_lbl_Selected.TabIndex = 43
        '
        'uc_BulkSend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.dx_lbl_Selected)
        Me.Controls.Add(Me.dx_lbl_Dates)
        Me.Controls.Add(Me.dx_range_dates)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.dx_tgsw_SendWholeSale)
        Me.Controls.Add(Me.dx_tgsw_Debug)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.dx_tgsw_SendRetail)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.dx_Button_Send)
        Me.Controls.Add(Me.dx_Button_Exit)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.dx_pgc)
        Me.Name = "uc_BulkSend"
        Me.Size = New System.Drawing.Size(500, 475)
        CType(Me.dx_range_dates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeChartRangeControlClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pgc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgsw_SendRetail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgsw_Debug.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgsw_SendWholeSale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dx_pgc As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_Button_Exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_Button_Send As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dx_tgsw_SendRetail As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_tgsw_Debug As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_tgsw_SendWholeSale As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lbl_Total As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lbl_Errors As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lbl_Sended As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_range_dates As DevExpress.XtraEditors.RangeControl
    Friend WithEvents dx_lbl_Dates As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lbl_Selected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateTimeChartRangeControlClient As DevExpress.XtraEditors.DateTimeChartRangeControlClient
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_VoipSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.dx_ztbc_In = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.dx_ztbc_Out = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.dx_gle_In = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDESC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dx_gle_Out = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOutID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOutDESC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dx_sb_Queue_Connect = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.dx_sb_Queue_Disconnect = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dx_ztbc_In, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ztbc_In.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ztbc_Out, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ztbc_Out.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_In.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_gle_Out.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WindowsUIButtonPanel
        '
        Me.WindowsUIButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(0, 283)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(304, 66)
        Me.WindowsUIButtonPanel.TabIndex = 2
        Me.WindowsUIButtonPanel.Text = "WindowsUIButtonPanel1"
        '
        'dx_ztbc_In
        '
        Me.dx_ztbc_In.EditValue = Nothing
        Me.dx_ztbc_In.Location = New System.Drawing.Point(16, 32)
        Me.dx_ztbc_In.Name = "dx_ztbc_In"
        Me.dx_ztbc_In.Properties.LargeChange = 50
        Me.dx_ztbc_In.Properties.Maximum = 250
        Me.dx_ztbc_In.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.dx_ztbc_In.Properties.SmallChange = 25
        Me.dx_ztbc_In.Size = New System.Drawing.Size(270, 23)
        Me.dx_ztbc_In.TabIndex = 16
        '
        'dx_ztbc_Out
        '
        Me.dx_ztbc_Out.EditValue = Nothing
        Me.dx_ztbc_Out.Location = New System.Drawing.Point(16, 76)
        Me.dx_ztbc_Out.Name = "dx_ztbc_Out"
        Me.dx_ztbc_Out.Properties.LargeChange = 50
        Me.dx_ztbc_Out.Properties.Maximum = 250
        Me.dx_ztbc_Out.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.dx_ztbc_Out.Properties.SmallChange = 10
        Me.dx_ztbc_Out.Size = New System.Drawing.Size(270, 23)
        Me.dx_ztbc_Out.TabIndex = 9
        '
        'dx_gle_In
        '
        Me.dx_gle_In.Location = New System.Drawing.Point(16, 123)
        Me.dx_gle_In.Name = "dx_gle_In"
        Me.dx_gle_In.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_In.Properties.EditValueChangedDelay = 1000
        Me.dx_gle_In.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_gle_In.Properties.PopupFormMinSize = New System.Drawing.Size(0, 100)
        Me.dx_gle_In.Properties.PopupFormSize = New System.Drawing.Size(0, 100)
        Me.dx_gle_In.Properties.PopupSizeable = False
        Me.dx_gle_In.Properties.View = Me.GridView1
        Me.dx_gle_In.Size = New System.Drawing.Size(270, 20)
        Me.dx_gle_In.TabIndex = 11
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDESC})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colDESC
        '
        Me.colDESC.Caption = "Περιγραφή"
        Me.colDESC.FieldName = "DESC"
        Me.colDESC.Name = "colDESC"
        Me.colDESC.Visible = True
        Me.colDESC.VisibleIndex = 0
        '
        'dx_gle_Out
        '
        Me.dx_gle_Out.Location = New System.Drawing.Point(16, 170)
        Me.dx_gle_Out.Name = "dx_gle_Out"
        Me.dx_gle_Out.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_gle_Out.Properties.EditValueChangedDelay = 1000
        Me.dx_gle_Out.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_gle_Out.Properties.PopupFormMinSize = New System.Drawing.Size(0, 100)
        Me.dx_gle_Out.Properties.PopupFormSize = New System.Drawing.Size(0, 100)
        Me.dx_gle_Out.Properties.View = Me.GridLookUpEdit1View
        Me.dx_gle_Out.Size = New System.Drawing.Size(270, 20)
        Me.dx_gle_Out.TabIndex = 13
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOutID, Me.colOutDESC})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowColumnHeaders = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        Me.GridLookUpEdit1View.OptionsView.ShowIndicator = False
        '
        'colOutID
        '
        Me.colOutID.Caption = "Κλειδί"
        Me.colOutID.FieldName = "ID"
        Me.colOutID.Name = "colOutID"
        '
        'colOutDESC
        '
        Me.colOutDESC.Caption = "Περιγραφή"
        Me.colOutDESC.FieldName = "DESC"
        Me.colOutDESC.Name = "colOutDESC"
        Me.colOutDESC.Visible = True
        Me.colOutDESC.VisibleIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 196)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl4.TabIndex = 14
        Me.LabelControl4.Text = "Ακουστικά"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 149)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = "Μικρόφωνο"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 102)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "Ενταση ακουστικού"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 57)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "Ενταση μικροφώνου"
        '
        'dx_sb_Queue_Connect
        '
        Me.dx_sb_Queue_Connect.Location = New System.Drawing.Point(16, 3)
        Me.dx_sb_Queue_Connect.Name = "dx_sb_Queue_Connect"
        Me.dx_sb_Queue_Connect.Size = New System.Drawing.Size(127, 23)
        Me.dx_sb_Queue_Connect.TabIndex = 15
        Me.dx_sb_Queue_Connect.Text = "Σύνδεση σε ουρά"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.dx_sb_Queue_Disconnect)
        Me.XtraScrollableControl1.Controls.Add(Me.dx_ztbc_In)
        Me.XtraScrollableControl1.Controls.Add(Me.dx_sb_Queue_Connect)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.dx_ztbc_Out)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.dx_gle_In)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl1.Controls.Add(Me.dx_gle_Out)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(304, 283)
        Me.XtraScrollableControl1.TabIndex = 18
        '
        'dx_sb_Queue_Disconnect
        '
        Me.dx_sb_Queue_Disconnect.Location = New System.Drawing.Point(159, 3)
        Me.dx_sb_Queue_Disconnect.Name = "dx_sb_Queue_Disconnect"
        Me.dx_sb_Queue_Disconnect.Size = New System.Drawing.Size(127, 23)
        Me.dx_sb_Queue_Disconnect.TabIndex = 18
        Me.dx_sb_Queue_Disconnect.Text = "Σύνδεση από ουρά"
        '
        'uc_VoipSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.WindowsUIButtonPanel)
        Me.Name = "uc_VoipSettings"
        Me.Size = New System.Drawing.Size(304, 349)
        CType(Me.dx_ztbc_In.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ztbc_In, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ztbc_Out.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ztbc_Out, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_In.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_gle_Out.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents dx_ztbc_In As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents dx_ztbc_Out As DevExpress.XtraEditors.ZoomTrackBarControl
    Private WithEvents dx_gle_In As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDESC As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents dx_gle_Out As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colOutID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOutDESC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_sb_Queue_Connect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents dx_sb_Queue_Disconnect As DevExpress.XtraEditors.SimpleButton
End Class

Partial Class oBaseRecordEditor
    Inherits oXtraUserControl

    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(294, 204)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Size = New System.Drawing.Size(294, 204)
        '
        'oRecordEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "oRecordEditor"
        Me.Size = New System.Drawing.Size(294, 204)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class

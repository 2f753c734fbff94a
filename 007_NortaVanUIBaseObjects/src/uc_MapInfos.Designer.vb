<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_MapInfos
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
        Me.NavigationFrame = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.SuspendLayout()
        '
        'NavigationFrame
        '
        Me.NavigationFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame.Location = New System.Drawing.Point(0, 0)
        Me.NavigationFrame.Name = "NavigationFrame"
        Me.NavigationFrame.SelectedPage = Nothing
        Me.NavigationFrame.SelectedPageIndex = -1
        Me.NavigationFrame.Size = New System.Drawing.Size(307, 170)
        Me.NavigationFrame.TabIndex = 0
        Me.NavigationFrame.Text = "NavigationFrame1"
        '
        'uc_MapInfos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.NavigationFrame)
        Me.Name = "uc_MapInfos"
        Me.Size = New System.Drawing.Size(307, 170)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents NavigationFrame As DevExpress.XtraBars.Navigation.NavigationFrame
End Class

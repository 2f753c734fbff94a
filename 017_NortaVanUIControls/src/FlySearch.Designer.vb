<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlySearch
    Inherits DevExpress.Utils.FlyoutPanel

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
        Me.SearchOptions = New NortaVan.UI.Controls.uc_SearchOptions()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SearchOptions
        '
        Me.SearchOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchOptions.Keep = False
        Me.SearchOptions.Location = New System.Drawing.Point(0, 0)
        Me.SearchOptions.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchOptions.Name = "SearchOptions"
        Me.SearchOptions.Size = New System.Drawing.Size(417, 716)
        Me.SearchOptions.TabIndex = 0
        '
        'FlySearch
        '
        Me.Controls.Add(Me.SearchOptions)
        Me.Name = "FlySearch"
        Me.Size = New System.Drawing.Size(417, 716)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SearchOptions As uc_SearchOptions
End Class

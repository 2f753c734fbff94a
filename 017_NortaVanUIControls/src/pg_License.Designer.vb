<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pg_License
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'pg_License
        '
        Me.Subtitle = "Ενεργοποίηση εφαρμογών"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class

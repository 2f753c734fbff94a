<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pg_DesignRoutes
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    'Required by the WinForms Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the WinForms Designer
    'It can be modified using the WinForms Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

End Class

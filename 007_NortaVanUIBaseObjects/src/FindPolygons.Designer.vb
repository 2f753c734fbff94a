<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FindPolygons
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
    End Sub

End Class

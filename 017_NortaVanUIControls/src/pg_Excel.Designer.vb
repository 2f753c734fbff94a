<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pg_Excel
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public OnSaveRecord As BaseObjects.EditorPage.DoAfter
    Public OnCancel As BaseObjects.EditorPage.DoAfter
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        components = New System.ComponentModel.Container()
    End Sub

End Class

Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBase
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        components = New System.ComponentModel.Container()
        DocumentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(components)
        WindowsUIView = New WindowsUIView(components)
        CType(DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' DocumentManager
        ' 
        DocumentManager.ContainerControl = Me
        DocumentManager.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.False
        DocumentManager.View = WindowsUIView
        DocumentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {WindowsUIView})
        ' 
        ' WindowsUIView
        ' 
        WindowsUIView.AddTileWhenCreatingDocument = DevExpress.Utils.DefaultBoolean.False
        WindowsUIView.Caption = "NortaVan"
        WindowsUIView.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.False
        ' 
        ' frmBase
        ' 
        Appearance.Options.UseFont = True
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        ClientSize = New Size(900, 576)
        Font = New Font("Segoe UI", 8.25F)
        FormBorderStyle = FormBorderStyle.None
        IsMdiContainer = True
        Name = "frmBase"
        Text = "frmMain"
        WindowState = FormWindowState.Maximized
        CType(DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Public WithEvents DocumentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Public WithEvents WindowsUIView As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
End Class

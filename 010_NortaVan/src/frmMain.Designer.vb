<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.DocumentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.WindowsUIView = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager
        '
        Me.DocumentManager.ContainerControl = Me
        Me.DocumentManager.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentManager.View = Me.WindowsUIView
        Me.DocumentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsUIView})
        '
        'WindowsUIView
        '
        Me.WindowsUIView.AddTileWhenCreatingDocument = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsUIView.Caption = "NortaVan"
        Me.WindowsUIView.SearchPanelProperties.Enabled = False
        Me.WindowsUIView.SplashScreenProperties.Caption = "Διαχείριση καθαριστηρίων ταπήτων  ."
        Me.WindowsUIView.SplashScreenProperties.CaptionToLoadingElementsDistance = CType(5, Integer?)
        Me.WindowsUIView.SplashScreenProperties.Image = My.Resources.Resources.Pointer_Orange
        Me.WindowsUIView.SplashScreenProperties.LoadingDescription = "Φορτώνει . Παρακαλώ περιμένετε ..."
        Me.WindowsUIView.Style = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        Me.WindowsUIView.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.[False]
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1008, 617)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.IconOptions.Icon = CType(resources.GetObject("frmMain.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "NortaVan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DocumentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents WindowsUIView As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
End Class

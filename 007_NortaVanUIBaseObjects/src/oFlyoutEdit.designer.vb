<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class oFlyoutEdit
    Inherits oFlyoutPanelControlBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(oFlyoutEdit))
        Me.EditorPage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page()
        Me.dx_doc_edit = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document()
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditorPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_doc_edit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.InsertGalleryImage("find_32x32.png", "grayscaleimages/find/find_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("grayscaleimages/find/find_32x32.png"), 0)
        Me.ImageCollection.Images.SetKeyName(0, "find_32x32.png")
        '
        'WindowsUIView
        '
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.EditorPage})
        Me.WindowsUIView.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.dx_doc_edit})
        Me.WindowsUIView.PageProperties.Margin = New System.Windows.Forms.Padding(5)
        '
        'EditorPage
        '
        Me.EditorPage.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Button", CType(resources.GetObject("EditorPage.Buttons"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", False, -1, True, Nothing, True, False, True, Nothing, "Save", -1, False, False)})
        Me.EditorPage.Document = Me.dx_doc_edit
        Me.EditorPage.Name = "EditorPage"
        '
        'dx_doc_edit
        '
        Me.dx_doc_edit.Caption = ""
        Me.dx_doc_edit.ControlName = "Edit"
        '
        'oFlyoutEdit
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.LookAndFeel.SkinName = "Metropolis"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "oFlyoutEdit"
        Me.OptionsBeakPanel.BackColor = System.Drawing.Color.Transparent
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditorPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_doc_edit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_doc_edit As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Public WithEvents EditorPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
End Class

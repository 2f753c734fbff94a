<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Login
    Inherits DevExpress.XtraEditors.XtraUserControl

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

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Login))
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.htmlContentControl = New DevExpress.XtraEditors.HtmlContentControl()
        Me.dx_te_UserName = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.cPassEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.checkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.pictureEdit = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.dx_te_Password = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.bindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlContentControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_UserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cPassEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'svgImageCollection
        '
        Me.svgImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.svgImageCollection.Add("default_photo", CType(resources.GetObject("svgImageCollection.default_photo"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("checked", CType(resources.GetObject("svgImageCollection.checked"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("unchecked", CType(resources.GetObject("svgImageCollection.unchecked"), DevExpress.Utils.Svg.SvgImage))
        '
        'htmlContentControl
        '
        Me.htmlContentControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlContentControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmlContentControl.HtmlTemplate.Styles = resources.GetString("htmlContentControl.HtmlTemplate.Styles")
        Me.htmlContentControl.HtmlTemplate.Template = resources.GetString("htmlContentControl.HtmlTemplate.Template")
        Me.htmlContentControl.Location = New System.Drawing.Point(0, 0)
        Me.htmlContentControl.Name = "htmlContentControl"
        Me.htmlContentControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dx_te_UserName, Me.cPassEdit, Me.checkEdit, Me.pictureEdit, Me.dx_te_Password})
        Me.htmlContentControl.Size = New System.Drawing.Size(644, 488)
        Me.htmlContentControl.TabIndex = 1
        '
        'dx_te_UserName
        '
        Me.dx_te_UserName.AutoHeight = False
        Me.dx_te_UserName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_te_UserName.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegExpMaskManager))
        Me.dx_te_UserName.MaskSettings.Set("mask", "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
        Me.dx_te_UserName.MaskSettings.Set("allowBlankInput", False)
        Me.dx_te_UserName.Name = "dx_te_UserName"
        Me.dx_te_UserName.NullText = "Διεύθυνση ηλεκτρονικού ταχυδρομείου"
        '
        'cPassEdit
        '
        Me.cPassEdit.AutoHeight = False
        Me.cPassEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cPassEdit.Name = "cPassEdit"
        Me.cPassEdit.NullText = "Επιβεβαίωση κωδικού πρόσβασης"
        Me.cPassEdit.UseSystemPasswordChar = True
        '
        'checkEdit
        '
        Me.checkEdit.AllowFocused = False
        Me.checkEdit.AutoHeight = False
        Me.checkEdit.ImageOptions.SvgImageChecked = CType(resources.GetObject("checkEdit.ImageOptions.SvgImageChecked"), DevExpress.Utils.Svg.SvgImage)
        Me.checkEdit.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.checkEdit.ImageOptions.SvgImageUnchecked = CType(resources.GetObject("checkEdit.ImageOptions.SvgImageUnchecked"), DevExpress.Utils.Svg.SvgImage)
        Me.checkEdit.Name = "checkEdit"
        Me.checkEdit.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'pictureEdit
        '
        Me.pictureEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pictureEdit.Name = "pictureEdit"
        Me.pictureEdit.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.pictureEdit.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.ByteArray
        '
        'dx_te_Password
        '
        Me.dx_te_Password.AutoHeight = False
        Me.dx_te_Password.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_te_Password.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.dx_te_Password.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_te_Password.Name = "dx_te_Password"
        Me.dx_te_Password.NullText = "Κωδικός πρόσβασης"
        Me.dx_te_Password.UseSystemPasswordChar = True
        '
        'bindingSource
        '
        Me.bindingSource.DataMember = "UserInfo"
        '
        'uc_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.htmlContentControl)
        Me.Name = "uc_Login"
        Me.Size = New System.Drawing.Size(644, 488)
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlContentControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_UserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cPassEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents htmlContentControl As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents dx_te_UserName As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents cPassEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents pictureEdit As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents dx_te_Password As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Private WithEvents checkEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private WithEvents bindingSource As BindingSource
End Class

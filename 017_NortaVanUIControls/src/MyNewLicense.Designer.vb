<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MyNewLicense
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MyNewLicense))
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.HtmlContentControl = New DevExpress.XtraEditors.HtmlContentControl()
        Me.textEditExpireDate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.textEditSupportExpireDate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.textEditIssueDate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.textEditCompany = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.textEditOwner = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.textEditEmail = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.textEditWebSite = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textEditExpireDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textEditSupportExpireDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textEditIssueDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textEditCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textEditOwner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textEditEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textEditWebSite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.SvgImageCollection.Add("bo_security_permission", "image://svgimages/business objects/bo_security_permission.svg")
        Me.SvgImageCollection.Add("security_unlock", "image://svgimages/icon builder/security_unlock.svg")
        Me.SvgImageCollection.Add("google", CType(resources.GetObject("SvgImageCollection.google"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection.Add("delete", "image://svgimages/icon builder/actions_deletecircled.svg")
        '
        'HtmlContentControl
        '
        Me.HtmlContentControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl.HtmlImages = Me.SvgImageCollection
        Me.HtmlContentControl.HtmlTemplate.Styles = resources.GetString("HtmlContentControl.HtmlTemplate.Styles")
        Me.HtmlContentControl.HtmlTemplate.Template = resources.GetString("HtmlContentControl.HtmlTemplate.Template")
        Me.HtmlContentControl.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl.Name = "HtmlContentControl"
        Me.HtmlContentControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.textEditExpireDate, Me.textEditSupportExpireDate, Me.textEditIssueDate, Me.textEditCompany, Me.textEditOwner, Me.textEditEmail, Me.textEditWebSite})
        Me.HtmlContentControl.Size = New System.Drawing.Size(1042, 685)
        Me.HtmlContentControl.TabIndex = 5
        Me.HtmlContentControl.TabStop = False
        '
        'textEditExpireDate
        '
        Me.textEditExpireDate.AutoHeight = False
        Me.textEditExpireDate.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.textEditExpireDate.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.textEditExpireDate.MaskSettings.Set("mask", "D")
        Me.textEditExpireDate.Name = "textEditExpireDate"
        Me.textEditExpireDate.ReadOnly = True
        Me.textEditExpireDate.UseMaskAsDisplayFormat = True
        '
        'textEditSupportExpireDate
        '
        Me.textEditSupportExpireDate.AutoHeight = False
        Me.textEditSupportExpireDate.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.textEditSupportExpireDate.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.textEditSupportExpireDate.MaskSettings.Set("mask", "D")
        Me.textEditSupportExpireDate.Name = "textEditSupportExpireDate"
        Me.textEditSupportExpireDate.ReadOnly = True
        Me.textEditSupportExpireDate.UseMaskAsDisplayFormat = True
        '
        'textEditIssueDate
        '
        Me.textEditIssueDate.AutoHeight = False
        Me.textEditIssueDate.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.textEditIssueDate.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.textEditIssueDate.MaskSettings.Set("mask", "D")
        Me.textEditIssueDate.Name = "textEditIssueDate"
        Me.textEditIssueDate.ReadOnly = True
        Me.textEditIssueDate.UseMaskAsDisplayFormat = True
        '
        'textEditCompany
        '
        Me.textEditCompany.AutoHeight = False
        Me.textEditCompany.Name = "textEditCompany"
        Me.textEditCompany.ReadOnly = True
        '
        'textEditOwner
        '
        Me.textEditOwner.AutoHeight = False
        Me.textEditOwner.Name = "textEditOwner"
        Me.textEditOwner.ReadOnly = True
        '
        'textEditEmail
        '
        Me.textEditEmail.AutoHeight = False
        Me.textEditEmail.Name = "textEditEmail"
        Me.textEditEmail.ReadOnly = True
        '
        'textEditWebSite
        '
        Me.textEditWebSite.AutoHeight = False
        Me.textEditWebSite.Name = "textEditWebSite"
        Me.textEditWebSite.ReadOnly = True
        '
        'MyNewLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.HtmlContentControl)
        Me.Name = "MyNewLicense"
        Me.Size = New System.Drawing.Size(1042, 685)
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textEditExpireDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textEditSupportExpireDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textEditIssueDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textEditCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textEditOwner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textEditEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textEditWebSite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents HtmlContentControl As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents textEditExpireDate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents textEditSupportExpireDate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents textEditIssueDate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents textEditCompany As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents textEditOwner As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents textEditEmail As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents textEditWebSite As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Class

Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Text.Json
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Customization.Templates

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_cpi
    Inherits DevExpress.XtraEditors.HtmlContentPopup

    Private components As System.ComponentModel.IContainer

    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents ToolTipController As DevExpress.Utils.ToolTipController
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_cpi))
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.ToolTipController = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.Add("prev", "image://svgimages/arrows/prev.svg")
        Me.SvgImageCollection.Add("next", "image://svgimages/arrows/next.svg")
        Me.SvgImageCollection.Add("Beak.Bottom", CType(resources.GetObject("SvgImageCollection.Beak.Bottom"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection.Add("Remove", "image://svgimages/icon builder/actions_removecircled.svg")
        Me.SvgImageCollection.Add("Add", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection.Add("View", "image://svgimages/icon builder/security_visibility.svg")
        Me.SvgImageCollection.Add("edit", "image://svgimages/dashboards/edit.svg")
        '
        'uc_cpi
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.HtmlImages = Me.SvgImageCollection
        Me.HtmlTemplate.Styles = resources.GetString("uc_cpi.HtmlTemplate.Styles")
        Me.HtmlTemplate.Template = resources.GetString("uc_cpi.HtmlTemplate.Template")
        Me.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class

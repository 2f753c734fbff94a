<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_cpi_Route
    Inherits DevExpress.XtraEditors.HtmlContentPopup

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_cpi_Route))
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(components)
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.SvgImageCollection.Add("clear", "image://svgimages/spreadsheet/clearall.svg")
        Me.SvgImageCollection.Add("route", "image://svgimages/business objects/bo_vendor.svg")
        Me.SvgImageCollection.Add("calculate", "image://svgimages/business objects/bo_audit_changehistory.svg")
        Me.SvgImageCollection.Add("View", "image://svgimages/icon builder/security_visibility.svg")
        Me.SvgImageCollection.Add("Hide", "image://svgimages/icon builder/security_visibilityoff.svg")
        Me.SvgImageCollection.Add("print", "image://svgimages/dashboards/print.svg")
        '
        'uc_cpi_Route
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.HtmlImages = Me.SvgImageCollection
        Me.HtmlTemplate.Styles = resources.GetString("uc_cpi_Route.HtmlTemplate.Styles")
        Me.HtmlTemplate.Template = resources.GetString("uc_cpi_Route.HtmlTemplate.Template")
        Me.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection
End Class

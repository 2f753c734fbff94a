<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_cpi_Truck
    Inherits DevExpress.XtraEditors.HtmlContentPopup


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_cpi_Truck))
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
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
        'uc_cpi_Truck
        '
        Me.HtmlImages = Me.SvgImageCollection
        Me.HtmlTemplate.Styles = resources.GetString("uc_cpi_Truck.HtmlTemplate.Styles")
        Me.HtmlTemplate.Template = resources.GetString("uc_cpi_Truck.HtmlTemplate.Template")
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection

End Class

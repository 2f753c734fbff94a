Partial Class AppSums
    Inherits DevExpress.XtraBars.Navigation.TileBar

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.Add("actions_refresh", "image://svgimages/icon builder/actions_refresh.svg")
        Me.SvgImageCollection.Add("actions_checkcircled", "image://svgimages/icon builder/actions_checkcircled.svg")
        '
        'AppSums
        '
        Me.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.ItemSize = 90
        Me.AllowDrop = True
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection

End Class

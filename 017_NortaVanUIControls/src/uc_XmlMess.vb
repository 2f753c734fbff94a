''' <summary>
''' Fills the status image combo box with one item per iCarpetState value when the control loads.
''' Each item's image and description are looked up in resources by the value's name.
''' </summary>
Public Class uc_XmlMess


    Private Sub uc_XmlMess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeCombos()
    End Sub
    Private Sub InitializeCombos()

        Dim dx_ImageCollection As New DevExpress.Utils.ImageCollection
        dx_ImageCollection.ImageSize = New Drawing.Size(24, 24)

        ' Assigned before items are added, so each item's ImageIndex points into this shared
        ' collection.
        dx_ri_icbe_Status.LargeImages = dx_ImageCollection
        Dim myvalues As System.Array = System.Enum.GetValues(GetType(NortaVan.Core.General.iCarpetState))

        For Each value As NortaVan.Core.General.iCarpetState In myvalues
            Dim item As New DevExpress.XtraEditors.Controls.ImageComboBoxItem
            With item
                ' The index returned by Add becomes the item's ImageIndex, which ties the item to
                ' the image just added.
                .ImageIndex = dx_ImageCollection.Images.Add(NortaVan.Core.Resources.Images.iCarpetStateImages.ResourceManager.GetObject(value.ToString))
                .Value = value
                .Description = NortaVan.Core.Resources.Enumerations.iCarpetState.ResourceManager.GetString(value.ToString)
            End With

            dx_ri_icbe_Status.Items.Add(item)
        Next

    End Sub
End Class

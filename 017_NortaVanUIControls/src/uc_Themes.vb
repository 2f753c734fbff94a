' Builds two galleries: the skins fill the control and the palettes sit in a 160-pixel strip
' below. Both get the same 48-pixel, one-check-per-group layout and are filled by SkinHelper, but
' only the skin gallery's clicks go to UiHelper.
Imports DevExpress.XtraBars.Ribbon

''' <summary>
''' The skins and their palettes as two galleries; a click applies the skin (UiHelper.Gallery_ItemClick).
''' </summary>
Public Class uc_Themes
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private ReadOnly dx_gc_Skins As New GalleryControl With {.Dock = DockStyle.Fill}
    Private ReadOnly dx_gc_Palettes As New GalleryControl With {.Dock = DockStyle.Bottom, .Height = 160}

    Public Sub New()
        Name = "uc_Themes"
        For Each control In {dx_gc_Skins, dx_gc_Palettes}
            control.Gallery.ImageSize = New Size(48, 48)
            control.Gallery.ShowItemText = True
            control.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleInGroup
            control.Gallery.AutoSize = GallerySizeMode.None
        Next
        AddHandler dx_gc_Skins.Gallery.ItemClick, AddressOf UiHelper.Gallery_ItemClick
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinGallery(dx_gc_Skins, False, True, False)
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinPaletteGallery(dx_gc_Palettes, False, True, False)
        ' The skin gallery is added first, so the later palette gallery is docked first at the
        ' bottom and the skins fill what remains.
        Controls.Add(dx_gc_Skins)
        Controls.Add(dx_gc_Palettes)
    End Sub

End Class

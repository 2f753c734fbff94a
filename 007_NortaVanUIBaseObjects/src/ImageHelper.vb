' Renders raw resource data into WinForms images. SVG bytes are drawn with the current skin's
' palette. Named bitmaps from the table and category resource sets are looked up and shrunk to fit
' 128 by 128 pixels. Both lookup helpers go through ResizeImage, which keeps the aspect ratio
' unless told otherwise.
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Svg
Imports NortaVan.Core.Resources
Imports System.Drawing.Drawing2D
Imports DevExpress.LookAndFeel

Public NotInheritable Class ImageHelper
    ''' <summary>
    ''' Renders the SVG with the palette of the given skin provider in its normal state, or with the
    ''' application's default look and feel when none is passed, and scales it by the current DPI
    ''' height factor.
    ''' </summary>
    Public Shared Function CreateImage(ByVal data As Byte(), Optional ByVal skinProvider As ISkinProvider = Nothing) As Image
        Dim svgBmp As New SvgBitmap(data)
        Dim _skinProvider As ISkinProvider = skinProvider
        If skinProvider Is Nothing Then
            _skinProvider = UserLookAndFeel.Default
        End If

        Return svgBmp.Render(SvgPaletteHelper.GetSvgPalette(_skinProvider, ObjectState.Normal), ScaleUtils.GetScaleFactor().Height)
    End Function
    Public Shared Function ResizeImage(ByVal image As Image, ByVal size As Size, Optional ByVal preserveAspectRatio As Boolean = True) As Image
        Dim newWidth As Integer
        Dim newHeight As Integer
        Dim newImage As Image = Nothing
        ' A Nothing image returns Nothing and nothing is drawn.
        If image IsNot Nothing Then
            If (preserveAspectRatio) Then
                Dim originalWidth As Integer = image.Width
                Dim originalHeight As Integer = image.Height
                Dim percentWidth As Single = CSng(size.Width) / CSng(originalWidth)
                Dim percentHeight As Single = CSng(size.Height) / CSng(originalHeight)
                ' Takes the smaller ratio so both sides fit inside size; for a 256x128 image and a
                ' 128x128 target the ratios are 0.5 and 1.0, so the result is 128x64.
                Dim percent As Single = If(percentHeight < percentWidth, percentHeight, percentWidth)
                newWidth = CInt(originalWidth * percent)
                newHeight = CInt(originalHeight * percent)
            Else
                newWidth = size.Width
                newHeight = size.Height
            End If

            newImage = New Bitmap(newWidth, newHeight)

            Using graphicsHandle As Graphics = Graphics.FromImage(newImage)
                graphicsHandle.InterpolationMode = InterpolationMode.HighQualityBicubic
                graphicsHandle.DrawImage(image, 0, 0, newWidth, newHeight)
            End Using
        Else
            newImage = Nothing
        End If
        Return newImage
    End Function
    Public Shared Function TableImage(TableName As String) As Image
        Dim image As Image = Nothing
        ' A name missing from the resource set gives Nothing, which is returned as is; a found
        ' image is fitted into 128x128 keeping its proportions.
        Dim newImage As Image = CType(TableImages.ResourceManager.GetObject(TableName), Image)
        If Not Object.Equals(newImage, Nothing) Then
            image = ResizeImage(newImage, New System.Drawing.Size(128, 128), True)
        End If
        Return image
    End Function
    Public Shared Function TableCategorieImage(Categorie As String) As Image
        Dim image As Image = Nothing
        Dim newImage As Image = CType(NortaVan.Core.Resources.Images.TableCategoriesImages.ResourceManager.GetObject(Categorie), Image)
        If Not Object.Equals(newImage, Nothing) Then
            image = ResizeImage(newImage, New System.Drawing.Size(128, 128), True)
        End If
        Return image
    End Function
End Class

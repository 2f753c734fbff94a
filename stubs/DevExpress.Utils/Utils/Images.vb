' Stand-in for DevExpress.Utils image and SVG image types: an SVG image keeps its source text, an image collection keeps images.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Namespace DevExpress.Utils.Svg

    Public Class SvgImage
        Private ReadOnly _data As Byte()

        Public Sub New()
            _data = New Byte() {}
        End Sub

        Public Sub New(stream As Stream)
            Using ms As New MemoryStream()
                stream.CopyTo(ms)
                _data = ms.ToArray()
            End Using
        End Sub

        Public Property DefaultStyle As SvgStyle

        Public Shared Function FromStream(stream As Stream) As SvgImage
            Return New SvgImage(stream)
        End Function

        Public Shared Function FromFile(path As String) As SvgImage
            Using fs = File.OpenRead(path)
                Return New SvgImage(fs)
            End Using
        End Function

        Public Shared Function FromResources(name As String, asm As Reflection.Assembly) As SvgImage
            Dim s = asm.GetManifestResourceStream(name)
            If s Is Nothing Then Return New SvgImage()
            Using s
                Return New SvgImage(s)
            End Using
        End Function

        Public Sub Save(stream As Stream)
            stream.Write(_data, 0, _data.Length)
        End Sub

        Public Function ToBytes() As Byte()
            Return CType(_data.Clone(), Byte())
        End Function

        ''' <summary>
        ''' Width and Height start at 32 and are never read from the SVG text, whereas DevExpress
        ''' takes the size from the loaded document.
        ''' </summary>
        Public Property Width As Double = 32
        Public Property Height As Double = 32

        ''' Plain rendering: a blank bitmap of the asked size (painting SVG is not rebuilt).
        Public Function Render(size As Size) As Image
            Return New Bitmap(Math.Max(1, size.Width), Math.Max(1, size.Height))
        End Function
    End Class

    ''' Style values (fill, stroke…) of an SVG image, kept by name.
    Public Class SvgStyle
        Private ReadOnly _values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub SetValue(name As String, value As String)
            _values(name) = value
        End Sub

        Public Function GetValue(name As String) As String
            Dim v As String = Nothing
            Return If(_values.TryGetValue(name, v), v, Nothing)
        End Function
    End Class

    Public Class SvgPalette
    End Class

    Public Class SvgBitmap
        Private ReadOnly _image As SvgImage
        Public Sub New(image As SvgImage)
            _image = image
        End Sub
        Public Sub New(data As Byte())
            _image = New SvgImage(New IO.MemoryStream(data))
        End Sub
        Public Shared Function Create(image As SvgImage) As SvgBitmap
            Return New SvgBitmap(image)
        End Function
        Public Function Render(palette As SvgPalette, Optional scale As Double = 1) As Image
            ' The palette is ignored and the image is blank, sized from Width and Height times
            ' scale (for example, 1.5 on the default 32 by 32 gives 48 by 48), while DevExpress
            ' draws the SVG recoloured by the palette.
            Return _image.Render(New Size(CInt(_image.Width * scale), CInt(_image.Height * scale)))
        End Function
    End Class

    Public NotInheritable Class SvgPaletteHelper
        Public Shared Function GetSvgPalette(lookAndFeel As Object, state As Object) As SvgPalette
            ' A new empty palette comes back whatever lookAndFeel and state are, whereas
            ' DevExpress returns the colours of the current skin for that state.
            Return New SvgPalette()
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils

    Public Class ImageCollectionStreamer
        Public Sub New(owner As ImageCollection)
        End Sub
    End Class

    ''' The images of an ImageCollection, each with an optional key.
    Public Class ImageCollectionImages
        Inherits List(Of Image)

        Private ReadOnly _keys As New Dictionary(Of Integer, String)

        ''' Adds the image under a key and gives back its index.
        Public Overloads Function Add(image As Image, key As String) As Integer
            MyBase.Add(image)
            SetKeyName(Count - 1, key)
            Return Count - 1
        End Function

        Public Sub SetKeyName(index As Integer, name As String)
            _keys(index) = name
        End Sub

        Public Function IndexOfKey(name As String) As Integer
            For Each p In _keys
                If p.Value = name Then Return p.Key
            Next
            Return -1
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Image
            Get
                Dim i = IndexOfKey(name)
                Return If(i >= 0 AndAlso i < Count, Me(i), Nothing)
            End Get
        End Property
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ImageSize As Size = New Size(16, 16)
        Public Property TransparentColor As Color
        Public ReadOnly Property Images As New ImageCollectionImages()

        Public Property ImageStream As ImageCollectionStreamer

        Public Sub InsertGalleryImage(name As String, galleryName As String, image As Image, index As Integer)
            Images.Insert(Math.Min(Math.Max(0, index), Images.Count), image)
        End Sub

        Public Sub AddImage(image As Image)
            Images.Add(image)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SvgImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _items As New List(Of KeyValuePair(Of String, Svg.SvgImage))

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ImageSize As Size = New Size(16, 16)

        Public Sub Add(key As String, image As Svg.SvgImage)
            _items.Add(New KeyValuePair(Of String, Svg.SvgImage)(key, image))
        End Sub

        Public Sub Add(key As String, resourceName As String)
            ' resourceName is ignored and an empty SvgImage is stored under key, while DevExpress
            ' loads the image that the name points to.
            _items.Add(New KeyValuePair(Of String, Svg.SvgImage)(key, New Svg.SvgImage()))
        End Sub

        Public ReadOnly Property Keys As List(Of String)
            Get
                Return _items.Select(Function(p) p.Key).ToList()
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Svg.SvgImage
            Get
                Return _items(index).Value
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As Svg.SvgImage
            Get
                Return _items.FirstOrDefault(Function(p) p.Key = key).Value
            End Get
        End Property

        Public Function GetImage(index As Integer) As Image
            Return _items(index).Value.Render(ImageSize)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ImageOptions
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property ImageList As Object
        Public Property ImageUri As Object
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property Alignment As ContentAlignment
        Public Property Images As Object
        Public Property Location As DevExpress.XtraEditors.ImageLocation
        Public Property ImageToTextAlignment As DevExpress.XtraEditors.ImageAlignToText
        Public Property ImageToTextIndent As Integer
    End Class

    Public Class ImageCollectionImageOptions
        Inherits ImageOptions
    End Class

End Namespace

' Builds the tiles for the Receipt record editor: a CategoryTile and a CarpetTile, both DevExpress
' TileItem subclasses. Each tile gets its text elements from private read-only properties. Each
' property creates a TileItemElement on first access, styles it for the normal, hovered and
' selected states, and caches it in a backing field. CarpetTile's constructors add the title,
' total and category elements to Elements in that order. This creates all three before any caller
' reads Value or Category, and stacks them top, middle and bottom in one wide tile. The amount
' shown on a CarpetTile lives only as text in its total element.
Imports NortaVan.Data.BaseObjects.Interfaces
Imports NortaVan.Data.Controler
Imports NortaVan.Utils.Tracking
Imports NortaVan.Data.PersistentObjects

Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.MobilePoint
Imports NortaVan.Data.Orbit
Imports NortaVan.Data.Siore
Imports NortaVan.Core.General
Imports NortaVan.Data.Tables.Fields.Tasks

Imports Osrm.Client.Responses

Imports NortaVan.UI.Controls.Editors.Dashboard.Reporting

Namespace Helpers.RecordEditors
Partial Public Class Receipt
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

#Region "Razno"

    Partial Public Class CategoryTile
        Inherits DevExpress.XtraEditors.TileItem

#Region "Grafika"

        ''' <summary>
        ''' Backing fields for the lazily built elements; Nothing means the element has not been
        ''' built yet, and the matching property fills them on first use.
        ''' </summary>
        Private _dx_tle_Title As DevExpress.XtraEditors.TileItemElement
        Private _dx_tle_Total As DevExpress.XtraEditors.TileItemElement

        ''' <summary>
        ''' Builds the small title element once and returns the same instance on every later call,
        ''' so styling set here is applied a single time.
        ''' </summary>
        Private ReadOnly Property dx_tle_Title As DevExpress.XtraEditors.TileItemElement
            Get
                ' Only the first access builds and styles the element; later calls skip straight
                ' to the return, so changes made after that are not overwritten.
                If _dx_tle_Title Is Nothing Then
                    _dx_tle_Title = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Title
                        With .Appearance
                            With .Normal
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                ' UseFont must be True for the Font set just above to take effect
                                ' for this appearance state; without it the tile's default font is
                                ' used.
                                .Options.UseFont = True
                            End With
                            With .Hovered
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            ' The selected state sets no ForeColor, so its text colour comes from
                            ' the rest of the tile's appearance settings rather than the white
                            ' used for normal and hovered.
                            With .Selected
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                        End With
                        .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
                        ' Image size is picked from Size once, at build time, so changing Size
                        ' afterwards does not resize an element that already exists; Small gets
                        ' 48x48, every other listed size gets 128x128.
                        Select Case Size
                            Case DevExpress.XtraEditors.TileItemSize.Default, DevExpress.XtraEditors.TileItemSize.Medium, DevExpress.XtraEditors.TileItemSize.Wide, DevExpress.XtraEditors.TileItemSize.Large
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(128, 128)
                            Case DevExpress.XtraEditors.TileItemSize.Small
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(48, 48)
                        End Select
                    End With
                End If
                Return _dx_tle_Title
            End Get
        End Property

        ''' <summary>
        ''' Builds the large amount element the same lazy way as the title, with a bigger semibold
        ''' font centred in the tile.
        ''' </summary>
        Private ReadOnly Property dx_tle_Total As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Total Is Nothing Then
                    _dx_tle_Total = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Total
                        ' Starts the text at "0" so the element shows a number before any amount
                        ' is assigned.
                        .Text = "0"
                        With .Appearance
                            With .Normal
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Hovered
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Selected
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                        End With
                        .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        Select Case Size
                            Case DevExpress.XtraEditors.TileItemSize.Default, DevExpress.XtraEditors.TileItemSize.Medium, DevExpress.XtraEditors.TileItemSize.Wide, DevExpress.XtraEditors.TileItemSize.Large
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(128, 128)
                            Case DevExpress.XtraEditors.TileItemSize.Small
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(48, 48)
                        End Select
                    End With
                End If
                Return _dx_tle_Total
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' A wide tile showing a title at the top left, an amount centred in large type, and a category
    ''' at the bottom left. The amount and category are exposed through Value and Category.
    ''' </summary>
    Public Class CarpetTile
        Inherits DevExpress.XtraEditors.TileItem

        ''' <summary>
        ''' Holds the carpet passed to the second constructor; it stays Nothing when the
        ''' parameterless constructor is used.
        ''' </summary>
        Dim tileCarpet As NortaVan.Data.PersistentObjects.Model.Carpet

#Region "Grafika"
        ''' <summary>
        ''' Private Size read by the element builders' Select Case. The initializer and both
        ''' constructors set it to Wide, so every element here takes the non-Small branch.
        ''' </summary>
        Private Size As DevExpress.XtraEditors.TileItemSize = DevExpress.XtraEditors.TileItemSize.Wide

        Private _dx_tle_Title As DevExpress.XtraEditors.TileItemElement
        Private _dx_tle_Total As DevExpress.XtraEditors.TileItemElement
        Private _dx_tle_Category As DevExpress.XtraEditors.TileItemElement

        ''' <summary>
        ''' Sets Size before the first element is built, so each lazy getter sees Wide. Adding the
        ''' elements here creates all three up front in title, total, category order.
        ''' </summary>
        Public Sub New()

            Size = DevExpress.XtraEditors.TileItemSize.Wide
            Elements.Add(dx_tle_Title)
            Elements.Add(dx_tle_Total)
            Elements.Add(dx_tle_Category)
            ' Leaves two units of padding on every side between the tile edge and its elements.
            Padding = New Padding(2)
            With AppearanceItem
            End With
        End Sub

        ''' <summary>
        ''' Same setup as the parameterless constructor, but also keeps the given carpet in
        ''' tileCarpet before the elements are built.
        ''' </summary>
        Public Sub New(Carpet As NortaVan.Data.PersistentObjects.Model.Carpet)

            tileCarpet = Carpet
            Size = DevExpress.XtraEditors.TileItemSize.Wide
            Elements.Add(dx_tle_Title)
            Elements.Add(dx_tle_Total)
            Elements.Add(dx_tle_Category)
            Padding = New Padding(2)
            With AppearanceItem
            End With
        End Sub


        ''' <summary>
        ''' The amount is stored only as formatted text in the total element, so reading it parses
        ''' that text back instead of returning a saved Decimal.
        ''' </summary>
        Public Property Value As Decimal
            Get
                ' Before any Value is set, the text is "0" and this returns 0. After a set, it
                ' must parse the culture's currency string written by the setter.
                Return CDec(dx_tle_Total.Text)
            End Get
            Set(newValue As Decimal)
                ' Formats as currency with two decimals in the current culture, so precision
                ' beyond two places is lost. For example, setting 12.345 shows a two-decimal
                ' amount, and reading Value back returns that rounded amount, not 12.345.
                dx_tle_Total.Text = newValue.ToString("c2")
            End Set
        End Property

        ''' <summary>
        ''' Passes straight through to the category element's text, with no formatting or
        ''' validation; the getter returns whatever text was last set.
        ''' </summary>
        Public Property Category As String
            Get
                Return dx_tle_Category.Text
            End Get
            Set(value As String)
                dx_tle_Category.Text = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy title element as in CategoryTile, but here the Select Case below reads this
        ''' class's own Size field.
        ''' </summary>
        Private ReadOnly Property dx_tle_Title As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Title Is Nothing Then
                    _dx_tle_Title = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Title
                        With .Appearance
                            With .Normal
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Hovered
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Selected
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                        End With
                        .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
                        ' Size is Wide by this point (field initializer, then the constructor), so
                        ' the title image is 128x128.
                        Select Case Size
                            Case DevExpress.XtraEditors.TileItemSize.Default, DevExpress.XtraEditors.TileItemSize.Medium, DevExpress.XtraEditors.TileItemSize.Wide, DevExpress.XtraEditors.TileItemSize.Large
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(128, 128)
                            Case DevExpress.XtraEditors.TileItemSize.Small
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(48, 48)
                        End Select
                    End With
                End If
                Return _dx_tle_Title
            End Get
        End Property

        ''' <summary>
        ''' Builds the centred amount element that Value reads and writes. The constructors reach it
        ''' before Value does, so the "0" default is already in place.
        ''' </summary>
        Private ReadOnly Property dx_tle_Total As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Total Is Nothing Then
                    _dx_tle_Total = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Total
                        ' Initial text that the Value getter parses as 0 until a real amount is
                        ' assigned.
                        .Text = "0"
                        With .Appearance
                            With .Normal
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Hovered
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Selected
                                .Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                        End With
                        .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        ' Centred placement puts the amount between the top-left title and the
                        ' bottom-left category in the stacked layout.
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        Select Case Size
                            Case DevExpress.XtraEditors.TileItemSize.Default, DevExpress.XtraEditors.TileItemSize.Medium, DevExpress.XtraEditors.TileItemSize.Wide, DevExpress.XtraEditors.TileItemSize.Large
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(128, 128)
                            Case DevExpress.XtraEditors.TileItemSize.Small
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(48, 48)
                        End Select
                    End With
                End If
                Return _dx_tle_Total
            End Get
        End Property

        ''' <summary>
        ''' Builds the category element that the Category property reads and writes, in the same
        ''' small font as the title.
        ''' </summary>
        Private ReadOnly Property dx_tle_Category As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Category Is Nothing Then
                    _dx_tle_Category = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Category
                        With .Appearance
                            With .Normal
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Hovered
                                .ForeColor = System.Drawing.Color.White
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                            With .Selected
                                .Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Options.UseFont = True
                            End With
                        End With
                        .ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                        ' Bottom-left alignment keeps the category text clear of the top-left
                        ' title and the centred amount.
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
                        ' The category element uses larger image sizes than the other elements:
                        ' 192x192 for non-Small sizes and 128x128 for Small. With Size Wide it
                        ' gets 192x192.
                        Select Case Size
                            Case DevExpress.XtraEditors.TileItemSize.Default, DevExpress.XtraEditors.TileItemSize.Medium, DevExpress.XtraEditors.TileItemSize.Wide, DevExpress.XtraEditors.TileItemSize.Large
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(192, 192)
                            Case DevExpress.XtraEditors.TileItemSize.Small
                                .ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                                .ImageSize = New System.Drawing.Size(128, 128)
                        End Select
                    End With
                End If
                Return _dx_tle_Category
            End Get
        End Property

#End Region

    End Class

#End Region

End Class
End Namespace

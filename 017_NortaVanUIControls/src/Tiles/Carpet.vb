' Displays one carpet record as a DevExpress WindowsUI tile. The tile shows the carpet's code,
' receipt, category, dimensions, shelf, state text, services, area and value, and has a left strip
' coloured by state. The constructor stores the late-bound record and picks the tile's Group from
' the chosen grouping. It then adds sixteen elements in a fixed order and fills their text through
' ApplyCaption. Each element is built lazily on its first property read, and most of them anchor
' to a sibling by reading that sibling's index in Elements at that moment, so the Add order in the
' constructor decides the layout. The state colour, the Keeping mark and Group are set only during
' construction, while ApplyCaption sets the text.
Imports System.Drawing
Namespace Tiles
    Public Class Carpet
        Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
        ''' <summary>
        ''' The record the tile displays, typed as Object, so every member access on it (Carpet,
        ''' State, Receipt, StateTxt, Keeping, Services, Value) is resolved at run time and fails
        ''' then if the member is missing.
        ''' </summary>
        Private _Data As Object
        ''' <summary>
        ''' Selects which value becomes the tile's Group, so tiles that share that value are grouped
        ''' together in the view.
        ''' </summary>
        Public Enum GroupBy As Short
            Seazon
            State
            Document
        End Enum
        ''' <summary>
        ''' Defaults to Seazon, but the constructor always overwrites it before GroupByField is
        ''' read.
        ''' </summary>
        Private iGroupBy As GroupBy = GroupBy.Seazon
        ''' <summary>
        ''' Returns the grouping key for the current iGroupBy: the carpet's Seazon, the record's
        ''' StateTxt or its Receipt. A value outside the three cases, which a Short-based enum
        ''' allows, leaves the result as Nothing.
        ''' </summary>
        Private ReadOnly Property GroupByField As Object
            Get
                Dim oresult As Object = Nothing
                Select Case iGroupBy
                    Case GroupBy.Seazon
                        oresult = gfl.Seazon
                    Case GroupBy.State
                        oresult = Data.StateTxt
                    Case GroupBy.Document
                        oresult = Data.Receipt
                End Select
                Return oresult
            End Get
        End Property
        ''' <summary>
        ''' Group is optional and defaults to Seazon, so New(record) groups by season.
        ''' </summary>
        Public Sub New(ByVal Data As Object, Optional ByVal Group As GroupBy = GroupBy.Seazon)
            MyBase.New
            Me._Data = Data
            ' Tag holds the same record, so code that only has the tile can reach its data; the
            ' Data setter later does not update Tag.
            MyBase.Tag = Data
            Me.iGroupBy = Group
            MyBase.Properties.BorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
            ' Group is computed once here; changing the record's season, state or receipt
            ' afterwards does not regroup the tile.
            MyBase.Group = GroupByField
            ' Each property getter creates its element on first access, so these Add calls both
            ' build and register the elements. The order gives indices 0 to 15 (Left 0, Separator
            ' 1, Rigth 2, Code 3 … Services 15). Elements that anchor to a sibling read that
            ' sibling's index while they are being created, so every anchor must already be added,
            ' as it is in this order.
            MyBase.Elements.Add(Me.dx_tle_Left)
            MyBase.Elements.Add(Me.dx_tle_Separator)
            MyBase.Elements.Add(Me.dx_tle_Rigth)
            MyBase.Elements.Add(Me.dx_tle_Code)
            MyBase.Elements.Add(Me.dx_tle_Doc)
            MyBase.Elements.Add(Me.dx_tle_Categorie)
            MyBase.Elements.Add(Me.dx_tle_Dimensions)
            MyBase.Elements.Add(Me.dx_tle_Shelf)
            MyBase.Elements.Add(Me.dx_tle_State)

            ' The bottom row is a chain: Meters (9), its label (10), UnitPrice (11), its label
            ' (12), Value (13), its label (14), each one anchored to the one before it.
            MyBase.Elements.Add(Me.dx_tle_Meters)
            MyBase.Elements.Add(Me.dx_tle_Meters_txt)

            MyBase.Elements.Add(Me.dx_tle_UnitPrice)
            MyBase.Elements.Add(Me.dx_tle_UnitPrice_txt)

            MyBase.Elements.Add(Me.dx_tle_Value)
            MyBase.Elements.Add(Me.dx_tle_Value_txt)

            ' Services has no anchor, so it can be added last without affecting the chain above.
            MyBase.Elements.Add(Me.dx_tle_Services)
            ' Runs only after every element is in Elements; calling ApplyCaption earlier would
            ' create elements that are never added to the tile.
            ApplyCaption()
        End Sub
        ''' <summary>
        ''' Replacing the record here does not refresh the tile; ApplyCaption has to be called to
        ''' update the text, and Group, Tag, the state colour and the Keeping mark keep their old
        ''' values.
        ''' </summary>
        Public Property Data As Object
            Set(ByVal value As Object)
                Me._Data = value
            End Set
            Get
                Return _Data
            End Get
        End Property
        ''' <summary>
        ''' The record's Carpet member, converted to the model type when it is returned;
        ''' ApplyCaption and GroupByField read the carpet's fields through it.
        ''' </summary>
        Public ReadOnly Property gfl As NortaVan.Data.PersistentObjects.Model.Carpet
            Get
                Return Data.Carpet
            End Get
        End Property

        Public ReadOnly Property State As NortaVan.Core.General.CarpetStates
            Get
                Return Data.State
            End Get
        End Property
        ''' <summary>
        ''' Maps each known state to a fixed colour. Any other value falls back to gray, the same
        ''' colour as the first case. It is read only once, when the left strip is created.
        ''' </summary>
        Private ReadOnly Property StateColor As Color
            Get
                Select Case State
                    Case Core.General.CarpetStates.Αδιευκρίνιστο
                        Return Color.Gray
                    Case Core.General.CarpetStates.Καθαρίζεται
                        Return Color.YellowGreen
                    Case Core.General.CarpetStates.ΕλέγχεταιΓιαΕπίσκευη
                        Return Color.Red
                    Case Core.General.CarpetStates.ΕπισκευάστηκεΕνωρίς
                        Return Color.Orange
                    Case Core.General.CarpetStates.ΕτοιμοΠαράδοσης
                        ' A custom purple given as RGB (102, 82, 162).
                        Return Color.FromArgb(102, 82, 162)
                    Case Core.General.CarpetStates.Ελέγχθηκε
                        Return Color.Plum
                    Case Else
                        Return Color.Gray
                End Select

            End Get
        End Property
#Region "Left Elements"
        ''' <summary>
        ''' Backing field for the left strip; it stays Nothing until the property is first read.
        ''' </summary>
        Private _dx_tle_Left As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The 150-pixel state strip on the left, stretched over the full height.
        ''' </summary>
        Private ReadOnly Property dx_tle_Left As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Left Is Nothing Then
                    _dx_tle_Left = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Left
                        .Text = ""
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
                        .TextLocation = New Point(-12, -8)
                        .ImageLocation = New Point(-12, -8)
                        .StretchVertical = True
                        With .Appearance
                            With .Normal
                                ' The colour is captured at creation, so a later change of State
                                ' does not recolour the strip unless a new tile is built.
                                .BackColor = Me.StateColor
                                .Options.UseBackColor = True
                                .Options.UseImage = True
                                .Options.UseTextOptions = True
                            End With
                        End With
                        .Width = 150


                    End With
                End If
                Return _dx_tle_Left
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the separator strip, created lazily like the other elements.
        ''' </summary>
        Private _dx_tle_Separator As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' A 5-pixel white strip that sits next to the left strip.
        ''' </summary>
        Private ReadOnly Property dx_tle_Separator As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Separator Is Nothing Then
                    _dx_tle_Separator = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Separator
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Near
                        .AnchorIndent = 0
                        ' Reads Left's index at creation time; Left was added first, so this
                        ' returns 0.
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Left)
                        .TextLocation = New Point(0, 0)
                        .StretchVertical = True

                        With .Appearance
                            With .Normal
                                .BackColor = Color.White
                                .Options.UseBackColor = True
                            End With
                        End With
                        .Width = 5


                    End With
                End If
                Return _dx_tle_Separator
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the element after the separator, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Rigth As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' A 130-pixel block anchored to the separator. It shows a large mark when the record's
        ''' Keeping flag is true.
        ''' </summary>
        Private ReadOnly Property dx_tle_Rigth As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Rigth Is Nothing Then
                    _dx_tle_Rigth = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Rigth
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Near
                        .AnchorIndent = 0
                        ' The separator is already at index 1 when this runs, so the anchor
                        ' resolves to it.
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Separator)
                        .StretchVertical = True
                        With .Appearance
                            With .Normal
                                .Font = New Font("Segoe UI Bold", 120, FontStyle.Bold)
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                                .TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
                                ' The text colour (181, 224, 128) is 10 lower on each channel than
                                ' the background (191, 234, 138), so the 120-point glyph shows
                                ' only as a faint shade on the block.
                                .ForeColor = Color.FromArgb(181, 224, 128)
                                .Options.UseFont = True
                                .BackColor = Color.FromArgb(191, 234, 138)
                                .Options.UseBackColor = True
                            End With
                        End With
                        ' Keeping is read once here; ApplyCaption does not revisit it, so the mark
                        ' does not follow later changes.
                        If Data.Keeping Then
                            .Text = "Φ"
                        Else
                            .Text = ""
                        End If

                        .Width = 130
                    End With
                End If
                Return _dx_tle_Rigth
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the carpet-code element, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Code As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' Shows the carpet code in 16-point bold, right-aligned and shifted by (-4, -10); the text
        ''' is filled by ApplyCaption.
        ''' </summary>
        Private ReadOnly Property dx_tle_Code As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Code Is Nothing Then
                    _dx_tle_Code = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Code
                        .Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 16, FontStyle.Bold)
                        .Appearance.Normal.Options.UseFont = True
                        .Text = ""
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
                        .TextLocation = New Point(-4, -10)
                        With .Appearance
                            With .Normal
                                .Options.UseTextOptions = True
                            End With
                        End With

                    End With
                End If
                Return _dx_tle_Code
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the receipt element, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Doc As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The receipt line, anchored beside the code element with a 12-pixel indent and shifted 5
        ''' pixels down.
        ''' </summary>
        Private ReadOnly Property dx_tle_Doc As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Doc Is Nothing Then
                    _dx_tle_Doc = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Doc
                        .Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 9)
                        .Appearance.Normal.Options.UseFont = True
                        ' This placeholder dash is replaced by ApplyCaption during construction.
                        .Text = "-"
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Near
                        ' The code element is at index 3 by now, so the receipt line positions
                        ' itself relative to it.
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Code)
                        .AnchorIndent = 12
                        .AnchorOffset = New Point(0, 5)

                        With .Appearance
                            With .Normal
                                .Options.UseTextOptions = True
                            End With
                        End With

                    End With
                End If
                Return _dx_tle_Doc
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the category element, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Categorie As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The category description, 120 pixels wide, anchored on the far side of the code element
        ''' with a -4 indent.
        ''' </summary>
        Private ReadOnly Property dx_tle_Categorie As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Categorie Is Nothing Then
                    _dx_tle_Categorie = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Categorie
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Code)
                        .AnchorIndent = -4
                        .Width = 120

                        With .Appearance
                            With .Normal
                                .Font = New System.Drawing.Font("Segoe UI Light", 11)
                                .Options.UseFont = True
                            End With
                        End With


                    End With
                End If
                Return _dx_tle_Categorie
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the dimensions element, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Dimensions As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' Length by width in 12-point text, chained after the category element (index 5).
        ''' </summary>
        Private ReadOnly Property dx_tle_Dimensions As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Dimensions Is Nothing Then
                    _dx_tle_Dimensions = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Dimensions
                        .Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 12)
                        .Appearance.Normal.Options.UseFont = True
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Categorie)
                        .AnchorIndent = -4
                        .Width = 120
                    End With
                End If
                Return _dx_tle_Dimensions
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the shelf element, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Shelf As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The shelf description in 14-point bold, 150 pixels wide, chained after the dimensions
        ''' element (index 6).
        ''' </summary>
        Private ReadOnly Property dx_tle_Shelf As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Shelf Is Nothing Then
                    _dx_tle_Shelf = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Shelf
                        .Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 14, FontStyle.Bold)
                        .Appearance.Normal.Options.UseFont = True

                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Dimensions)
                        .AnchorIndent = 0

                        .Width = 150

                    End With
                End If
                Return _dx_tle_Shelf
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the state-text element, created lazily like the others.
        ''' </summary>
        Private _dx_tle_State As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The state text in 17-point italic, top-right aligned. Long text is trimmed by character.
        ''' </summary>
        Private ReadOnly Property dx_tle_State As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_State Is Nothing Then
                    _dx_tle_State = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_State
                        With .Appearance
                            With .Normal
                                .Font = New System.Drawing.Font("Segoe UI Light", 17, FontStyle.Italic)
                                With .TextOptions
                                    .Trimming = DevExpress.Utils.Trimming.Character
                                    .WordWrap = DevExpress.Utils.WordWrap.Default
                                    .HAlignment = DevExpress.Utils.HorzAlignment.Near
                                End With
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                            End With
                        End With
                        .TextLocation = New Point(-4, 0)
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
                        ' Copies the left strip's width (150) so the text lines up with the
                        ' coloured strip; Left already exists, so reading it does not create a new
                        ' element.
                        .Width = dx_tle_Left.Width

                    End With
                End If
                Return _dx_tle_State
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the services element, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Services As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' Shows the record's Services text, with no anchor, placed middle-left and moved 8 pixels
        ''' down.
        ''' </summary>
        Private ReadOnly Property dx_tle_Services As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Services Is Nothing Then
                    _dx_tle_Services = New DevExpress.XtraEditors.TileItemElement()

                    '''CONFIG
                    With _dx_tle_Services
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
                        .TextLocation = New Point(0, 8)
                        With .Appearance
                            With .Normal
                                .Font = New System.Drawing.Font("Segoe UI Light", 14, FontStyle.Bold)
                                .ForeColor = Color.FromArgb(118, 166, 101)
                                .Options.UseFont = True
                                .Options.UseForeColor = True
                            End With
                        End With
                    End With
                End If
                Return _dx_tle_Services
            End Get
        End Property
#End Region
#Region "Right bottom Elements"
        ''' <summary>
        ''' Backing field for the area value, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Meters As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The first cell of the bottom row: the area in square metres, 100 pixels wide, top-left
        ''' aligned and lifted by 8 pixels.
        ''' </summary>
        Private ReadOnly Property dx_tle_Meters As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Meters Is Nothing Then
                    _dx_tle_Meters = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Meters
                        With .Appearance
                            With .Normal
                                .Font = New System.Drawing.Font("Segoe UI", 14, FontStyle.Bold)
                                .ForeColor = Color.FromArgb(118, 166, 101)
                                With .Options
                                    .UseFont = True
                                    .UseBackColor = True
                                End With
                            End With
                        End With
                        .Width = 100
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
                        .TextLocation = New Point(0, -8)
                        ' Assigning a Double to Text relies on an implicit conversion;
                        ' ApplyCaption replaces it right away with the formatted area.
                        .Text = 0.0
                    End With
                End If
                Return _dx_tle_Meters
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the label under the area value, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Meters_txt As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The label under the area value; it has the same width as that value and is anchored on
        ''' its far side with a -6 indent.
        ''' </summary>
        Private ReadOnly Property dx_tle_Meters_txt As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Meters_txt Is Nothing Then
                    _dx_tle_Meters_txt = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Meters_txt
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Meters)
                        .AnchorIndent = -6
                        ' Meters already exists, so this reads its 100-pixel width rather than
                        ' creating a new element.
                        .Width = dx_tle_Meters.Width
                        .Text = ("Ποσότητα")
                    End With
                End If
                Return _dx_tle_Meters_txt
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the unit-price cell, created lazily like the others.
        ''' </summary>
        Private _dx_tle_UnitPrice As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The unit-price cell, chained after the area label (index 10).
        ''' </summary>
        Private ReadOnly Property dx_tle_UnitPrice As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_UnitPrice Is Nothing Then
                    _dx_tle_UnitPrice = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_UnitPrice
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Meters_txt)
                        .AnchorIndent = -6
                        With .Appearance
                            With .Normal
                                .Font = New System.Drawing.Font("Segoe UI", 14, FontStyle.Bold)
                                .ForeColor = Color.FromArgb(118, 166, 101)
                                With .Options
                                    .UseFont = True
                                    .UseBackColor = True
                                End With
                            End With
                        End With
                        .Width = 100
                        .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
                        .TextLocation = New Point(0, -8)
                        ' Formats 0.0 with n2, giving "0.00" with the current culture's decimal
                        ' separator; ApplyCaption does not set this element.
                        .Text = String.Format("{0:n2}", 0.0)
                    End With
                End If
                Return _dx_tle_UnitPrice

            End Get
        End Property
        ''' <summary>
        ''' Backing field for the label of the unit-price cell, created lazily like the others.
        ''' </summary>
        Private _dx_tle_UnitPrice_txt As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The label of the unit-price cell, anchored to it (index 11) and 100 pixels wide through
        ''' Meters' width.
        ''' </summary>
        Private ReadOnly Property dx_tle_UnitPrice_txt As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_UnitPrice_txt Is Nothing Then
                    _dx_tle_UnitPrice_txt = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_UnitPrice_txt
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_UnitPrice)
                        .AnchorIndent = -6
                        .Width = dx_tle_Meters.Width
                        .Text = ("Τιμή")
                    End With
                End If
                Return _dx_tle_UnitPrice_txt
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the value cell, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Value As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The total value cell, chained after the unit-price label (index 12). Its width comes
        ''' from the area label, which is itself 100.
        ''' </summary>
        Private ReadOnly Property dx_tle_Value As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Value Is Nothing Then
                    _dx_tle_Value = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Value
                        With .Appearance
                            With .Normal
                                .Font = New System.Drawing.Font("Segoe UI", 14, FontStyle.Bold)
                                .ForeColor = Color.FromArgb(118, 166, 101)
                                With .Options
                                    .UseFont = True
                                    .UseBackColor = True
                                End With
                            End With
                        End With
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_UnitPrice_txt)
                        .AnchorIndent = -6
                        .Width = dx_tle_Meters_txt.Width
                        .Text = 0.0
                    End With
                End If
                Return _dx_tle_Value
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the label of the value cell, created lazily like the others.
        ''' </summary>
        Private _dx_tle_Value_txt As DevExpress.XtraEditors.TileItemElement
        ''' <summary>
        ''' The last label in the chain, anchored to the value cell (index 13) with the same width.
        ''' </summary>
        Private ReadOnly Property dx_tle_Value_txt As DevExpress.XtraEditors.TileItemElement
            Get
                If _dx_tle_Value_txt Is Nothing Then
                    _dx_tle_Value_txt = New DevExpress.XtraEditors.TileItemElement()
                    With _dx_tle_Value_txt
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
                        .AnchorElementIndex = MyBase.Elements.IndexOf(dx_tle_Value)
                        .AnchorIndent = -6
                        .Width = dx_tle_Value.Width
                        .Text = ("Αξία")
                    End With
                End If
                Return _dx_tle_Value_txt
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Writes the record's current text into the elements, and can be called again after the
        ''' Data setter to refresh them. It does not touch Group, the left strip's colour, the
        ''' Keeping mark or the unit price.
        ''' </summary>
        Protected Friend Sub ApplyCaption()
            dx_tle_Code.Text = gfl.Code
            ' For example, a receipt 1520 produces "(ΔΑ :1520)".
            dx_tle_Doc.Text = $"(ΔΑ :{Data.Receipt})"
            ' Object.Equals with Nothing serves as a null check on the late-bound value. With no
            ' category, a single space is shown in its place.
            If Not Object.Equals(gfl.Categorie, Nothing) Then
                dx_tle_Categorie.Text = gfl.Categorie.DESCRIPTION
            Else
                dx_tle_Categorie.Text = " "
            End If
            ' Each side is formatted with two decimals, so Length 2.5 and Width 1.7 give "2.50 x
            ' 1.70". Separators follow the current culture.
            dx_tle_Dimensions.Text = $"{gfl.Length:n2} x {gfl.Width:n2}"
            ' With no shelf, " - " is shown instead of a description.
            If Not Object.Equals(gfl.Shelf, Nothing) Then
                dx_tle_Shelf.Text = gfl.Shelf.DESCRIPTION
            Else
                dx_tle_Shelf.Text = " - "
            End If

            dx_tle_State.Text = Data.StateTxt
            dx_tle_Services.Text = Data.Services


            ' The area is read through Data.Carpet directly rather than gfl, so it is not
            ' converted to the model type. For example, 4.255 square metres shows as "4.26" in a
            ' culture that uses "." as the decimal separator.
            dx_tle_Meters.Text = String.Format("{0:n2}", Data.Carpet.SquareMeters)
            ' Value is formatted the same way: 120 shows as "120.00", and the thousands separator
            ' from n2 appears once the value reaches 1000.
            dx_tle_Value.Text = String.Format("{0:n2}", Data.Value)
        End Sub

    End Class
End Namespace

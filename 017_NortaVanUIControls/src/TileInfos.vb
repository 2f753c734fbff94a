' Two wide tiles that each present one record: tile_CarpetInfos shows a carpet's OID, and
' tile_CustomerInfos shows a customer's name, address, region, phones and Remark1. Each
' constructor stores its record first, applies a shared appearance with a maroon selected state,
' then adds elements taken from private properties. Those properties build their TileItemElement
' on first read, copy the record's fields at that moment and cache the element, so later changes
' to the record do not reach the tile. Fixed text offsets stack the elements downward from the
' top-left corner.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

''' <summary>
''' A wide tile for one Carpet record, selected in maroon, with the OID as a bold header.
''' </summary>
Public Class tile_CarpetInfos
    Inherits TileItem

#Region "Globals"
    ''' <summary>
    ''' Caches behind the element properties; each stays Nothing until its property is first read.
    ''' </summary>
    Private elm_Carpet As TileItemElement
    Private elm_Customer As TileItemElement
    Private elm_Document As TileItemElement
    Private elm_Receive As TileItemElement

#End Region
#Region "Object properties"
    Private _Carpet As NortaVan.Data.PersistentObjects.Model.Carpet
#End Region
#Region "Constructor"
    ''' <summary>
    ''' The parameter holds a Carpet despite its name; it is stored before the elements are added
    ''' because Header reads Carpet.
    ''' </summary>
    Public Sub New(ByVal Customer As NortaVan.Data.PersistentObjects.Model.Carpet)
        MyBase.New()
        _Carpet = Customer
        ' Wide size leaves room for the 160-pixel text lines beside the header.
        Me.ItemSize = TileItemSize.Wide
        ' Every instance receives the same Name.
        Me.Name = "TileItem1"
        With AppearanceItem
            With .Normal
                .Font = New System.Drawing.Font("Segoe UI", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Options.UseFont = True
            End With
            With .Selected
                .BackColor = System.Drawing.Color.Maroon
                .BorderColor = System.Drawing.Color.Maroon
                .Font = New System.Drawing.Font("Segoe UI", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                ' UseBackColor and UseFont make the selected appearance apply its own maroon back
                ' color and font instead of the defaults.
                .Options.UseBackColor = True
                .Options.UseFont = True
            End With
        End With
        ' Only Header and Customer are added, in this order; Header has to come after the
        ' assignment to _Carpet since it reads Carpet.OID.
        Me.Elements.Add(Me.Header)
        Me.Elements.Add(Me.Customer)
    End Sub
#End Region
#Region "Tile Properties"
    ''' <summary>
    ''' Header text is Carpet.OID converted to a string when the element is first created.
    ''' </summary>
    Private ReadOnly Property Header As TileItemElement
        Get
            If elm_Carpet Is Nothing Then
                elm_Carpet = New TileItemElement
                With elm_Carpet
                    With .Appearance.Normal
                        .Font = New System.Drawing.Font("Segoe UI Light", 14, FontStyle.Bold)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        ' Wrap plus ellipsis trimming lets a long OID run onto a second line and
                        ' then end in an ellipsis.
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI Light", 14, FontStyle.Bold)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    .MaxWidth = 0
                    .Text = Carpet.OID
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' Raised 5 pixels so the bold 14-point header sits close to the top edge.
                    .TextLocation = New System.Drawing.Point(0, -5)
                End With
            End If
            Return elm_Carpet
        End Get
    End Property
    ''' <summary>
    ''' Gets layout and fonts but no Text, placed 10 pixels below the tile's text origin and capped
    ''' at 160 pixels wide.
    ''' </summary>
    Private ReadOnly Property Customer As TileItemElement
        Get
            If elm_Customer Is Nothing Then
                elm_Customer = New TileItemElement
                With elm_Customer
                    With .Appearance.Normal
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    .MaxWidth = 160
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(0, 10)
                End With
            End If
            Return elm_Customer
        End Get
    End Property
    ''' <summary>
    ''' Same 160-pixel layout in an 11-point font, 20 pixels down; it is cached like the others once
    ''' read.
    ''' </summary>
    Private ReadOnly Property Document As TileItemElement
        Get
            If elm_Document Is Nothing Then
                elm_Document = New TileItemElement
                With elm_Document
                    With .Appearance.Normal
                        .Font = New System.Drawing.Font("Segoe UI", 11)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI", 11)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    .MaxWidth = 160
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(0, 20)
                End With
            End If
            Return elm_Document
        End Get
    End Property
#End Region
#Region "Properties"
    ''' <summary>
    ''' Exposes the record given to the constructor; the tile never replaces it.
    ''' </summary>
    Public ReadOnly Property Carpet As NortaVan.Data.PersistentObjects.Model.Carpet
        Get
            Return _Carpet
        End Get
    End Property
#End Region
End Class
''' <summary>
''' A wide tile for one Customer record, using the same appearance and lazy element pattern as
''' tile_CarpetInfos.
''' </summary>
Public Class tile_CustomerInfos
    Inherits TileItem

#Region "Globals"
    Private elm_Header As TileItemElement
    Private elm_Address As TileItemElement
    Private elm_Area As TileItemElement
    Private elm_Phones As TileItemElement
    Private elm_Remarks As TileItemElement
    Private elm_picture As TileItemElement

#End Region
#Region "Object properties"
    Private _Customer As NortaVan.Data.PersistentObjects.Model.Customer
#End Region
#Region "Constructor"
    ''' <summary>
    ''' _Customer is set first because every element getter reads it; the elements are then added
    ''' top to bottom, matching their vertical offsets of -5, 15, 25, 38 and 48.
    ''' </summary>
    Public Sub New(ByVal Customer As NortaVan.Data.PersistentObjects.Model.Customer)
        MyBase.New()
        _Customer = Customer
        Me.ItemSize = TileItemSize.Wide
        Me.Name = "TileItem1"
        With AppearanceItem
            With .Normal
                ' The selected state repeats this 8.25-point font so the text does not change size
                ' when the tile is selected.
                .Font = New System.Drawing.Font("Segoe UI", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Options.UseFont = True
            End With
            With .Selected
                .BackColor = System.Drawing.Color.Maroon
                .BorderColor = System.Drawing.Color.Maroon
                .Font = New System.Drawing.Font("Segoe UI", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                .Options.UseBackColor = True
                .Options.UseFont = True
            End With
        End With
        Me.Elements.Add(Me.Header)
        Me.Elements.Add(Me.Address)
        Me.Elements.Add(Me.Area)
        Me.Elements.Add(Me.Phones)
        Me.Elements.Add(Me.Remarks)
    End Sub
#End Region
#Region "Tile Properties"
    ''' <summary>
    ''' A 64 by 64 image slot, zoomed to fill and shifted 4 pixels up and left; it starts with no
    ''' image.
    ''' </summary>
    Private ReadOnly Property Picture As TileItemElement
        Get
            If elm_picture Is Nothing Then
                elm_picture = New TileItemElement
                With elm_picture
                    .Image = Nothing
                    .ImageAlignment = TileItemContentAlignment.TopLeft
                    .ImageLocation = New System.Drawing.Point(-4, -4)
                    .ImageScaleMode = TileItemImageScaleMode.ZoomOutside
                    .ImageSize = New System.Drawing.Size(64, 64)
                End With
            End If
            Return elm_picture
        End Get
    End Property
    Private ReadOnly Property Header As TileItemElement
        Get
            If elm_Header Is Nothing Then
                elm_Header = New TileItemElement
                With elm_Header
                    With .Appearance.Normal
                        .Font = New System.Drawing.Font("Segoe UI Light", 14, FontStyle.Bold)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI Light", 14, FontStyle.Bold)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    .MaxWidth = 0
                    ' FullName is copied once, when the header element is created.
                    .Text = Customer.FullName
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(0, -5)
                End With
            End If
            Return elm_Header
        End Get
    End Property
    Private ReadOnly Property Address As TileItemElement
        Get
            If elm_Address Is Nothing Then
                elm_Address = New TileItemElement
                With elm_Address
                    With .Appearance.Normal
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    ' A 160-pixel cap plus word wrap and ellipsis keeps a long address inside the
                    ' tile's width.
                    .MaxWidth = 160
                    ' CustomerAddress chooses between Address and FoundAs.
                    .Text = CustomerAddress
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(0, 15)
                End With
            End If
            Return elm_Address
        End Get
    End Property
    Private ReadOnly Property Area As TileItemElement
        Get
            If elm_Area Is Nothing Then
                elm_Area = New TileItemElement
                With elm_Area
                    With .Appearance.Normal
                        ' The region line uses 11 points, larger than the 9-point address, phone
                        ' and remark lines.
                        .Font = New System.Drawing.Font("Segoe UI", 11)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI", 11)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    .MaxWidth = 160
                    ' When the customer has no Region, Text is left unset and the line stays blank
                    ' rather than throwing.
                    If Not Equals(Customer.Region, Nothing) Then .Text = Customer.Region.DESCRIPTION
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(0, 25)
                End With
            End If
            Return elm_Area
        End Get
    End Property
    Private ReadOnly Property Phones As TileItemElement
        Get
            If elm_Phones Is Nothing Then
                elm_Phones = New TileItemElement
                With elm_Phones
                    With .Appearance.Normal
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    .MaxWidth = 160
                    ' Joins the two numbers with a single space; if HomePhone is empty the text
                    ' begins with that space.
                    .Text = String.Format("{0} {1}", _Customer.HomePhone, _Customer.MobilePhone)
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' The 13-pixel step from the region line allows for its larger 11-point font.
                    .TextLocation = New System.Drawing.Point(0, 38)
                End With
            End If
            Return elm_Phones
        End Get
    End Property
    Private ReadOnly Property Remarks As TileItemElement
        Get
            If elm_Remarks Is Nothing Then
                elm_Remarks = New TileItemElement
                With elm_Remarks
                    With .Appearance.Normal
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    With .Appearance.Selected
                        .Font = New System.Drawing.Font("Segoe UI", 9)
                        .Options.UseFont = True
                        .Options.UseTextOptions = True
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                        .TextOptions.WordWrap = WordWrap.Wrap
                    End With
                    .MaxWidth = 160
                    ' Only Remark1 is shown, copied once at creation and trimmed with an ellipsis
                    ' when too long.
                    .Text = _Customer.Remark1
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(0, 48)
                End With
            End If
            Return elm_Remarks
        End Get
    End Property
#End Region
#Region "Properties"
    ''' <summary>
    ''' Exposes the record given to the constructor; the element getters read it through this
    ''' property or the field.
    ''' </summary>
    Public ReadOnly Property Customer As NortaVan.Data.PersistentObjects.Model.Customer
        Get
            Return _Customer
        End Get
    End Property
    Private ReadOnly Property CustomerAddress As String
        Get
            ' Equals with Nothing compares references here, so FoundAs is used only when Address
            ' is Nothing; an empty Address string is returned as is and the line shows blank.
            Return If(Not Equals(Customer.Address, Nothing), Customer.Address, Customer.FoundAs)
        End Get
    End Property

#End Region

End Class

' Wide DevExpress tile that shows a customer's full name, address, postal code and area in four
' text elements. Each element is built lazily by its property on first read, with placeholder
' text, and the constructor adds them to Elements in a fixed order. Address hangs below FullName
' and AreaCode below Address, so each anchor element must already exist when the element that uses
' it is created. Assign replaces the placeholder texts with a customer's data and can be called
' again to refresh the same tile.
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class CustomerTile : Inherits TileItem

    Private _HomePhone As TileItemElement
    Private _WorkPhone As TileItemElement

    ''' <summary>
    ''' Adding in this order means each getter runs after the element it anchors to is already in
    ''' Elements, so IndexOf returns a real position (FullName 0, Address 1) instead of -1.
    ''' </summary>
    Public Sub New()
        MyBase.ItemSize = TileItemSize.Wide
        MyBase.Elements.Add(FullName)
        MyBase.Elements.Add(Address)
        MyBase.Elements.Add(AreaCode)
        MyBase.Elements.Add(Area)

    End Sub

    Private _FullName As TileItemElement
    Public ReadOnly Property FullName As TileItemElement
        Get
            ' Equals with Nothing is true only on the first read, so the element and its styling
            ' are built once and the same instance is returned afterwards.
            If Equals(_FullName, Nothing) Then
                _FullName = New TileItemElement
                With _FullName
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .StretchHorizontal = True
                    .Text = "Ονοματεπώνυμο Πελάτη"
                    With .Appearance.Normal
                        .Font = UiHelper.TileHeaderFont
                        .TextOptions.Trimming = Trimming.EllipsisCharacter
                    End With
                End With
            End If
            Return _FullName
        End Get
    End Property
    Private _Address As TileItemElement
    Public ReadOnly Property Address As TileItemElement
        Get
            If Equals(_Address, Nothing) Then
                _Address = New TileItemElement
                With _Address
                    .StretchHorizontal = True
                    .Text = "Διεύθυνση"
                    .AnchorElement = FullName
                    ' Reading FullName here creates it if needed; during construction it has
                    ' already been added, so this gives 0.
                    .AnchorElementIndex = MyBase.Elements.IndexOf(FullName)
                    .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Bottom
                    With .Appearance.Normal
                        .Font = UiHelper.TileMediumFont
                        .TextOptions.Trimming = Trimming.EllipsisCharacter

                    End With
                End With
            End If
            Return _Address
        End Get
    End Property
    Private _AreaCode As TileItemElement
    Public ReadOnly Property AreaCode As TileItemElement
        Get
            If Equals(_AreaCode, Nothing) Then
                _AreaCode = New TileItemElement
                With _AreaCode
                    ' Unlike the other elements it keeps a fixed width of 35 rather than
                    ' stretching across the tile.
                    .StretchHorizontal = False
                    .Text = "T.K."
                    .AnchorElement = Address
                    .AnchorElementIndex = MyBase.Elements.IndexOf(Address)
                    .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Bottom
                    .Width = 35

                    With .Appearance.Normal
                        .Font = UiHelper.TileMediumFont
                        .TextOptions.Trimming = Trimming.EllipsisCharacter

                    End With
                End With
            End If
            Return _AreaCode
        End Get
    End Property
    Private _Area As TileItemElement
    Public ReadOnly Property Area As TileItemElement
        Get
            If Equals(_Area, Nothing) Then
                _Area = New TileItemElement
                With _Area
                    .StretchHorizontal = True
                    .Text = "Περιοχή"
                    .AnchorElement = Address
                    .AnchorElementIndex = MyBase.Elements.IndexOf(AreaCode)
                    .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Right
                    With .Appearance.Normal
                        .Font = UiHelper.TileMediumFont
                        .TextOptions.Trimming = Trimming.EllipsisCharacter

                    End With
                End With
            End If
            Return _Area
        End Get
    End Property

    ''' <summary>
    ''' Customer and its Region must not be Nothing, since every field is read without a check; a
    ''' Nothing Region throws when DESCRIPTION is read.
    ''' </summary>
    Public Sub Assign(Customer As Data.PersistentObjects.Model.Customer)
        FullName.Text = Customer.FullName
        Address.Text = Customer.Address
        AreaCode.Text = Customer.AreaCode
        Area.Text = Customer.Region.DESCRIPTION

    End Sub
End Class

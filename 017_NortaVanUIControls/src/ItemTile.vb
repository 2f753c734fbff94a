' Medium tile for a single carpet, showing its category description as the title, its code, and
' the total of its detail values with one decimal. The three elements are built lazily and added
' by the parameterless constructor. The carpet constructor chains to it, fills the elements
' through Assign and only then keeps the carpet for the Carpet property.
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class ItemTile : Inherits TileItem
    Private _Carpet As Data.PersistentObjects.Model.Carpet
    Private _WorkPhone As TileItemElement

    Public Sub New(Item As Data.PersistentObjects.Model.Carpet)
        Me.New
        Me.Name = "Carpet"
        Assign(Item)
        ' Assign alone does not set this field, so a later direct call to Assign changes the
        ' displayed text while Carpet still returns the first item.
        _Carpet = Item
    End Sub

    Private Function GetCaptionFromEnum(Type As Core.General.CategoryTypes) As String
        Return Core.Resources.Enumerations.CategoryTypes.ResourceManager.GetString(Type.ToString)
    End Function
    Public ReadOnly Property Carpet As Data.PersistentObjects.Model.Carpet
        Get
            Return _Carpet
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Me.Name = "Carpet"
        Me.Elements.Add(ItemTitle)
        Me.Elements.Add(ItemCode)
        Me.Elements.Add(ItemValue)

        Me.ItemSize = TileItemSize.Medium
    End Sub

    Private _ItemTitle As TileItemElement
    Public ReadOnly Property ItemTitle As TileItemElement
        Get
            If Equals(_ItemTitle, Nothing) Then
                _ItemTitle = New TileItemElement
                With _ItemTitle
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .StretchHorizontal = True
                    .Text = "Περιγραφή είδους"
                    .Appearance.Normal.Font = UiHelper.TileHeaderFont
                End With
            End If
            Return _ItemTitle
        End Get
    End Property
    Private _ItemCode As TileItemElement
    Public ReadOnly Property ItemCode As TileItemElement
        Get
            If Equals(_ItemCode, Nothing) Then
                _ItemCode = New TileItemElement
                With _ItemCode
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .StretchHorizontal = False
                    .Text = "Κωδικός είδους"
                End With
            End If
            Return _ItemCode
        End Get
    End Property

    Private _ItemValue As TileItemElement
    Public ReadOnly Property ItemValue As TileItemElement
        Get
            If Equals(_ItemValue, Nothing) Then
                _ItemValue = New TileItemElement
                With _ItemValue

                    .TextAlignment = TileItemContentAlignment.MiddleLeft
                    .StretchHorizontal = True

                    .Appearance.Normal.Font = UiHelper.TileHeaderFont

                    ' Placeholder matching what Assign shows for a carpet with no details.
                    .Text = "0.0"

                End With
            End If
            Return _ItemValue
        End Get
    End Property



    ''' <summary>
    ''' Item and its Categorie must not be Nothing, as both are read without a check.
    ''' </summary>
    Public Sub Assign(Item As Data.PersistentObjects.Model.Carpet)
        ItemTitle.Text = Item.Categorie.DESCRIPTION
        ItemCode.Text = Item.Code
        ' Sums the Value of every detail and formats it with one decimal using the current
        ' culture's separator, e.g. details 2.0 and 1.5 give 3.5; with no details the sum is 0 and
        ' shows 0.0.
        ItemValue.Text = Item.CarpetDetails.Select(Function(t) t.Value).Sum.ToString("0.0")
    End Sub

End Class

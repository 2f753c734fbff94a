' Wide tile that shows one category with its piece count, taking both from a key/value pair of
' category and integer. The parameterless constructor adds three lazily built elements (title,
' pieces caption, pieces value). The pair constructor chains to it and then calls Assign, which
' stores the pair for the Category and Pieces properties and writes it into the elements. Assign
' can be called again to show a different pair on the same tile.
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Class ItemGroupTile : Inherits TileItem
    Private _Category As Data.PersistentObjects.Model.Categorie
    Private _Pieces As Integer

    Public Sub New(Parent As KeyValuePair(Of Data.PersistentObjects.Model.Categorie, Integer))
        ' Chaining first ensures the elements exist before Assign writes their text.
        Me.New
        Me.Name = "Category"

        Assign(Parent)
    End Sub

    Public Sub New()
        Me.Name = "Category"
        Me.Elements.Add(ItemTitle)
        Me.Elements.Add(PiecesCaptionElement)
        Me.Elements.Add(PiecesElement)

        Me.ItemSize = TileItemSize.Wide
    End Sub

    Public ReadOnly Property Category As Data.PersistentObjects.Model.Categorie
        Get
            Return _Category
        End Get
    End Property
    Public ReadOnly Property Pieces As Integer
        Get
            Return _Pieces
        End Get
    End Property

    ''' <summary>
    ''' Looks up a resource string keyed by the enum member's name, as given by ToString.
    ''' </summary>
    Private Function GetCaptionFromEnum(Type As Core.General.CategoryTypes) As String
        Return Core.Resources.Enumerations.CategoryTypes.ResourceManager.GetString(Type.ToString)
    End Function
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
    Private _PiecesCaptionElement As TileItemElement
    Public ReadOnly Property PiecesCaptionElement As TileItemElement
        Get
            If Equals(_PiecesCaptionElement, Nothing) Then
                _PiecesCaptionElement = New TileItemElement
                With _PiecesCaptionElement
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .StretchHorizontal = False
                    .Text = "Τεμάχια"
                End With
            End If
            Return _PiecesCaptionElement
        End Get
    End Property
    Private _PiecesElement As TileItemElement
    Public ReadOnly Property PiecesElement As TileItemElement
        Get
            If Equals(_PiecesElement, Nothing) Then
                _PiecesElement = New TileItemElement
                With _PiecesElement
                    .StretchHorizontal = False
                    .AnchorElement = PiecesCaptionElement
                    ' PiecesCaptionElement is added in the constructor before this getter first
                    ' runs, so the index found here is 1.
                    .AnchorElementIndex = MyBase.Elements.IndexOf(PiecesCaptionElement)
                    .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Left
                    .Text = "Τεμάχια"
                    .Appearance.Normal.Font = UiHelper.TileSumFont
                End With
            End If
            Return _PiecesElement
        End Get
    End Property

    ''' <summary>
    ''' Parent.Key must not be Nothing, because its DESCRIPTION is read after it is stored.
    ''' </summary>
    Public Sub Assign(Parent As KeyValuePair(Of Data.PersistentObjects.Model.Categorie, Integer))
        _Category = Parent.Key
        _Pieces = Parent.Value
        ItemTitle.Text = Parent.Key.DESCRIPTION
        ' The integer count becomes the element's text by implicit conversion, e.g. 12 becomes
        ' "12".
        PiecesElement.Text = Parent.Value
    End Sub

End Class

' Builds DevExpress WindowsUI tiles that summarise the incoming carpets of a receipt. The quality
' and size tiles take a receipt, a category and one quality or size. On construction they fill
' their caption, piece count and amount by filtering the receipt's incomings on matching category
' and quality or size OIDs. The summary tile shows a caption and a large value element. Clicking a
' summary tile named "Pieces" builds a new tile container listing every incoming of its receipt
' and activates it in the shared view reached through UiHelper.
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Drawing
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.Controls.enums

Public Class MyQualityTile
    Inherits BaseItemsWizardTile
    Public Property Receipt As Receipt
    Public Property Category As Categorie
    Public Property Quality As Quality
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initialize reads all three properties, so they are assigned first; the parameterless
    ''' constructor skips Initialize and leaves the tile unfilled.
    ''' </summary>
    Public Sub New(Row As Receipt, Category As Categorie, Quality As Quality)
        Me.Receipt = Row
        Me.Category = Category
        Me.Quality = Quality
        Me.Group = "Ποιότητες"
        Initialize()
    End Sub

    Private Sub Initialize()
        Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        ShowButtons()
        ShowCaptions()
        tie_Caption.Text = CType(Me.Quality, Auxiliary).DESCRIPTION

        ' Comparing the persistent class name with Receipt's full name fills pieces and amount
        ' only when the object is exactly a Receipt; a derived class matches no case and leaves
        ' both texts untouched.
        Select Case CType(Me.Receipt, PersistentBase).ClassInfo.FullName
            Case GetType(Receipt).FullName

                ' An incoming counts when both its carpet's category OID and quality OID equal
                ' this tile's, so two category/quality pairs never share pieces.
                tie_Pieces.Text = Me.Receipt.Incomings.Where(Function(x) CType(x.Carpet.Categorie, GuidBase).OID = CType(Me.Category, GuidBase).OID AndAlso
                                                                         CType(x.Carpet.Quality, GuidBase).OID = CType(Me.Quality, GuidBase).OID).Count
                ' Amount adds Value and ValueSK per matching carpet and formats with n2, e.g.
                ' carpets of 120.5 + 30 and 49.5 + 0 give "200.00", with separators from the
                ' current culture.
                tie_Amount.Text = Me.Receipt.Incomings.Where(Function(x) CType(x.Carpet.Categorie, GuidBase).OID = CType(Me.Category, GuidBase).OID AndAlso
                                                                         CType(x.Carpet.Quality, GuidBase).OID = CType(Me.Quality, GuidBase).OID).Sum(Function(s) s.Carpet.Value + s.Carpet.ValueSK).ToString("n2")
        End Select

    End Sub
End Class

''' <summary>
''' Tile that only carries an OID, a field name and a persistent object as data for whoever handles
''' it.
''' </summary>
Class MyReferenceTile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public Property OID As Guid
    Public Property FieldName As String
    Public Property FieldValue As DevExpress.Xpo.XPBaseObject

End Class

Public Class MySizeTile
    Inherits BaseItemsWizardTile
    Public Property Receipt As Receipt
    Public Property Category As Categorie
    Public Property Size As Size
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Same flow as the quality tile, but incomings are filtered on the carpet's Size instead of
    ''' its Quality.
    ''' </summary>
    Public Sub New(Row As Receipt, Category As Categorie, Size As Size)
        Me.Receipt = Row
        Me.Category = Category
        Me.Size = Size
        Me.Group = "Μεγέθη"
        Initialize()
    End Sub

    Private Sub Initialize()
        Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        ShowButtons()
        ShowCaptions()

        tie_Caption.Text = CType(Me.Size, Auxiliary).DESCRIPTION
        Select Case CType(Me.Receipt, PersistentBase).ClassInfo.FullName
            Case GetType(Receipt).FullName

                tie_Pieces.Text = Me.Receipt.Incomings.Where(Function(x) CType(x.Carpet.Categorie, GuidBase).OID = CType(Me.Category, GuidBase).OID AndAlso
                                                             CType(x.Carpet.Size, GuidBase).OID = CType(Me.Size, GuidBase).OID).Count
                ' The sum is assigned without a format string, so it shows in the default text
                ' form rather than the two-decimal n2 form used by the quality tile.
                tie_Amount.Text = Me.Receipt.Incomings.Where(Function(x) CType(x.Carpet.Categorie, GuidBase).OID = CType(Me.Category, GuidBase).OID AndAlso
                                                                 CType(x.Carpet.Size, GuidBase).OID = CType(Me.Size, GuidBase).OID).Sum(Function(s) s.Carpet.Value + s.Carpet.ValueSK)
        End Select

    End Sub
End Class

Public Class SummaryTile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stores the field data, then builds two stretched elements: the caption at bottom left and
    ''' the value centred.
    ''' </summary>
    Public Sub New(FieldName As String, FieldCaption As String, FieldValue As Decimal)
        Me.FieldName = FieldName
        Me.FieldCaption = FieldCaption
        Me.FieldValue = FieldValue

        Me.Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide

        Me.Group = "Σύνολα παραστατικού"
        Dim teLeft = New DevExpress.XtraEditors.TileItemElement() With {.Text = FieldCaption, .StretchHorizontal = True, .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft}
        Dim teRight = New DevExpress.XtraEditors.TileItemElement() With {.Text = FieldValue,
                                                                     .StretchHorizontal = True,
                                                                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter}

        With teRight
            ' Restyles the value element to Tahoma 20 point and moves its text 15 points up from
            ' the centred position.
            .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
            .Appearance.Normal.Options.UseFont = True

            .StretchHorizontal = True
            .Text = "0"
            .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            .TextLocation = New System.Drawing.Point(0, -15)
        End With

        ' Caption element is added before the value element, so it is Elements(0).
        Elements.Add(teLeft)
        Elements.Add(teRight)
    End Sub
    Public Property OID As Guid
    Public Property FieldName As String
    Public Property FieldValue As Decimal
    Public Property FieldCaption As String
    Public Property Receipt As Receipt
    ''' <summary>
    ''' Runs on every click of this tile; only a tile named "Pieces" opens anything.
    ''' </summary>
    Private Sub SummaryTile_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles MyBase.Click

        Select Case e.Tile.Name
            Case "Pieces"
                Dim tile = CType(e.Tile, SummaryTile)

                ' Clearing ActivationTarget makes the check below always true, so the list is
                ' rebuilt from the receipt's current incomings on each click.
                tile.ActivationTarget = Nothing

                ' Ordered by category SORT, then carpet OID, so item tiles appear grouped by
                ' category and stable within a group.
                Dim items = tile.Receipt.Incomings.OrderBy(Function(x) CType(x.Carpet.Categorie, Auxiliary).SORT).ThenBy(Function(x) CType(x.Carpet, IntBase).OID).ToList

                ' With no incomings nothing is created or activated and the current container
                ' stays shown.
                If items.Count = 0 Then Exit Sub

                Dim itemContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer = Nothing
                If Object.Equals(tile.ActivationTarget, Nothing) Then
                    ' The container is created on the manager's container and registered with the
                    ' view before use, since ActivateContainer works on the view's content
                    ' containers.
                    itemContainer = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(UiHelper.Manager.Container)
                    UiHelper.View.ContentContainers.Add(itemContainer)
                    With itemContainer
                        .Properties.Padding = New Windows.Forms.Padding(10)
                        .Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.True
                        .Properties.ShowText = DevExpress.Utils.DefaultBoolean.True
                        .Properties.ItemSize = 140
                        .Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
                        .Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.False
                        CType(.Properties, IContentContainerDefaultProperties).Orientation = Windows.Forms.Orientation.Horizontal
                        .Properties.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
                        .Properties.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
                        .Properties.IndentBetweenGroups = 15
                        ' One column and five rows per page, laid out horizontally, pinned to the
                        ' top-left.
                        .Properties.ColumnCount = 1
                        .Properties.RowCount = 5
                        .Caption = "NortaVan .net 2025"
                    End With
                    itemContainer.Items.Clear()
                    For Each dr In items
                        ' Each incoming becomes its own item tile, grouped under its category
                        ' description.
                        Dim tif = New MyItemTile(dr)
                        tif.Group = CType(dr.Carpet.Categorie, Auxiliary).DESCRIPTION

                        itemContainer.Items.Add(tif)

                    Next
                    tile.ActivationTarget = itemContainer
                    ' Parents the new container to the one currently active, linking it under the
                    ' screen the click came from.
                    tile.ActivationTarget.Parent = CType(UiHelper.Manager.View, WindowsUIView).ActiveContentContainer
                End If
                UiHelper.View.ActivateContainer(itemContainer)
            Case Else 'do nothing
        End Select

    End Sub
End Class

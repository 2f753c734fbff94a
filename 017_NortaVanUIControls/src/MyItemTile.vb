' Shows one Incoming record as a wide tile with four elements: a delete icon in the top-right
' corner, the carpet OID as a caption, the carpet's total amount and its category description. The
' constructor stores the record first because Initialize reads all element texts from the Incoming
' property. On click, the handler hit-tests the pressed point against element image bounds. A hit
' on the delete icon is left alone; any other click opens an editor for the record's carpet.
Option Strict On
Option Explicit On

Imports System.Drawing
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports NortaVan.Core

Public Class MyItemTile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile


    ''' <summary>
    ''' Set only by the record constructor and read through the Incoming property.
    ''' </summary>
    Private _Incoming As Data.PersistentObjects.Model.Incoming

    ''' <summary>
    ''' The ZIndex of tie_remove is what ItemTile_Click uses to tell the delete icon from the other
    ''' elements.
    ''' </summary>
    Protected Friend tie_remove As New TileItemElement, tie_Caption As New TileItemElement,
                    tie_Amount As New TileItemElement, tie_Category As New TileItemElement


    Public Sub New()
        Initialize()
    End Sub

    ''' <summary>
    ''' The record is assigned before Initialize runs, since Initialize builds every element text
    ''' from Incoming.
    ''' </summary>
    Public Sub New(ByVal Item As Data.PersistentObjects.Model.Incoming)
        _Incoming = Item
        Properties.ItemSize = TileItemSize.Wide
        Initialize()
    End Sub


    Private Sub Initialize()

        ' 
        ' tie_remove
        ' 
        tie_remove.Appearance.Disabled.ForeColor = DXSkinColors.ForeColors.DisabledText
        tie_remove.Appearance.Disabled.Options.UseForeColor = True
        tie_remove.Appearance.Hovered.ForeColor = DXSkinColors.ForeColors.Warning
        tie_remove.Appearance.Hovered.Options.UseForeColor = True
        tie_remove.Appearance.Normal.Font = New Font("Tahoma", 15.75!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
        tie_remove.Appearance.Normal.Options.UseFont = True
        tie_remove.Appearance.Pressed.ForeColor = DXSkinColors.ForeColors.WindowText
        tie_remove.Appearance.Pressed.Options.UseForeColor = True
        tie_remove.ImageOptions.ImageAlignment = TileItemContentAlignment.TopRight
        tie_remove.ImageOptions.ImageScaleMode = TileItemImageScaleMode.ZoomInside
        tie_remove.ImageOptions.ImageSize = New Size(24, 24)
        tie_remove.ImageOptions.ImageToTextAlignment = TileControlImageToTextAlignment.Left
        tie_remove.ImageOptions.Image = Resources.Images.ButtonImages.Delete
        tie_remove.Text = ""
        tie_remove.TextAlignment = TileItemContentAlignment.TopRight
        ' The value 2 is checked in ItemTile_Click, so changing it here means changing that check
        ' as well.
        tie_remove.ZIndex = 2


        ' 
        ' tie_Caption
        ' 
        tie_Caption.Appearance.Normal.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        tie_Caption.Appearance.Normal.Options.UseFont = True
        tie_Caption.StretchHorizontal = True
        tie_Caption.Text = Incoming.Carpet.OID.ToString
        tie_Caption.TextAlignment = TileItemContentAlignment.MiddleLeft

        ' 
        ' tie_Amount
        ' 
        tie_Amount.Appearance.Normal.Font = New Font("Tahoma", 24.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
        tie_Amount.Appearance.Normal.Options.UseFont = True
        tie_Amount.StretchHorizontal = True
        ' The amount is the sum of Value and ValueSK, formatted as currency in the current
        ' culture; 10 plus 2.5 gives 12.50 with the culture's symbol.
        tie_Amount.Text = (Incoming.Carpet.Value + Incoming.Carpet.ValueSK).ToString("c2")
        tie_Amount.TextAlignment = TileItemContentAlignment.MiddleCenter
        tie_Amount.TextLocation = New Point(0, 0)

        ' 
        ' tie_Category
        ' 
        tie_Category.Appearance.Normal.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        tie_Category.Appearance.Normal.Options.UseFont = True
        tie_Category.StretchHorizontal = True
        tie_Category.Text = Incoming.Carpet.Categorie.DESCRIPTION
        tie_Category.TextAlignment = TileItemContentAlignment.MiddleRight

        Me.Elements.Add(tie_remove)

        Elements.Add(tie_Caption)
        Elements.Add(tie_Amount)
        Elements.Add(tie_Category)
    End Sub

    Private Sub ItemTile_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles MyBase.Click
        ' Marks the click as handled for the view.
        e.Handled = True
        Dim p As TileControlHitInfo
        p = DirectCast(e.Tile, ITileItem).Control.ViewInfo.PressedInfo
        ' Only image bounds are tested, so a click matches an element only where that element
        ' draws an image, such as the 24x24 delete icon.
        Dim hitElement As TileItemElementViewInfo = p.ItemInfo.Elements.Where(Function(el) el.ImageBounds.Contains(p.HitPoint)).FirstOrDefault
        ' A hit on the delete icon does nothing here; every other click goes to the Else branch.
        If Not Object.Equals(hitElement, Nothing) AndAlso hitElement.Element.ZIndex = 2 Then
        Else
            Dim t As MyItemTile = CType(e.Tile, MyItemTile)
            ' Clears the tile's activation target, so the click opens the editor below instead of
            ' activating other content.
            t.ActivationTarget = Nothing


            ' Opens the carpet in the active content container, with RefreshValue and
            ' CancelChanges passed as callbacks.
            UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, t.Incoming.Carpet, AddressOf RefreshValue, AddressOf CancelChanges, False, True, False, False)
            t = Nothing
        End If

    End Sub
    Sub RefreshValue(ByRef Row As Object)
    End Sub

    Sub CancelChanges(ByRef Row As Object)
    End Sub

    ''' <summary>
    ''' Returns Nothing when the tile was built with the parameterless constructor.
    ''' </summary>
    Public ReadOnly Property Incoming As Data.PersistentObjects.Model.Incoming
        Get
            Return _Incoming
        End Get
    End Property
End Class

' A DevExpress tile that stands for one group of items on a receipt. It can hold no item, one item
' or several, where the items are categories or services, and it shows how many of the receipt's
' incomings match them and their summed value. Each constructor sets Receipt, Fields and the
' group, then calls Initialize, which picks the colour, size and elements from the group and from
' the number of fields. Clicks are hit-tested on the tile's elements to add or remove an incoming,
' open an editor or open a category page. Adding or removing raises Chanced, which this class
' handles itself by asking the active ItemsWizard to refresh its tiles.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraScheduler
Imports Osrm.Client
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports U = NortaVan
Imports NortaVan.Data.Helpers

Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils

Imports U_Collections = NortaVan.Utils.Collections
Imports NortaVan.Data.RalvoRix
Imports NortaVan.Data.BaseObjects

Imports NortaVan.Data.UltraMobile
Imports NortaVan.Data.MobilePoint
Imports NortaVan.Utils.Viva

Public Class ItemsWizardTile
    Inherits NortaVan.UI.Controls.BaseItemsWizardTile

    ''' <summary>
    ''' Greek group captions. GroupCaption maps each group value to one of these, and the
    ''' constructors assign the result to the tile's Group.
    ''' </summary>
    Private Const Group_Document As String = "Στοιχεία παραστατικού"
    Private Const Group_Customer As String = "Είδη πελάτη"
    Private Const Group_Recent As String = "Βασικά είδη"
    Private Const Group_Service As String = "Εργασίες"
    Private Const Group_Repairs As String = "Επισκευές"
    Private Const Group_Summary As String = "Σύνολα παραστατικού"

    ''' <summary>
    ''' Backing fields for the lazily built elements below. They start as Nothing and are filled on
    ''' the first read of the matching tie_ property.
    ''' </summary>
    Protected Friend _tie_Add As TileItemElement
    Protected Friend _tie_remove As TileItemElement
    Protected Friend _tie_Caption As TileItemElement
    Protected Friend _tie_Pieces As TileItemElement
    Protected Friend _tie_Amount As TileItemElement
    Protected Friend _tie_ShowMore As TileItemElement
    Protected Friend _tie_Add_New As TileItemElement

    ''' <summary>
    ''' Raised after an incoming is added to or removed from the receipt. The handler at the end of
    ''' the class forwards it to the active ItemsWizard.
    ''' </summary>
    Public Event Chanced As EventHandler

    ''' <summary>
    ''' Το παραστατικό Receipt, στο οποίο ανήκει η εικόνα
    ''' </summary>
    Public Property Receipt As Data.PersistentObjects.Model.Receipt

    ''' <summary>
    ''' The categories or services this tile stands for. Its count alone decides GroupKind, so it
    ''' must be assigned before GroupKind, CurrentField or Initialize is used.
    ''' </summary>
    Public Property Fields As List(Of MyItemPair)

    ''' <summary>
    ''' Returns the first field, or Nothing when Fields is empty. Tiles with a single item read
    ''' their caption and OID from it.
    ''' </summary>
    Public ReadOnly Property CurrentField As MyItemPair
        Get
            Dim Result As MyItemPair = Nothing
            If Fields.Count >= 1 Then Result = Fields(0)
            Return Result
        End Get
    End Property


    ''' <summary>
    ''' Leaves Fields and Receipt unset and does not call Initialize. Callers must set Fields before
    ''' reading CurrentField or GroupKind.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Defaults to None. Only the constructors that take a group change it, and it is read-only
    ''' from outside.
    ''' </summary>
    Private _GroupValue As oTileGroup = oTileGroup.None
    Public ReadOnly Property GroupValue As oTileGroup
        Get
            Return _GroupValue
        End Get

    End Property

    ''' <summary>
    ''' Maps the group to the caption used as the tile's group name. None gives "None", and any
    ''' value not listed gives "Unknown".
    ''' </summary>
    Public ReadOnly Property GroupCaption As String
        Get
            Select Case GroupValue
                Case oTileGroup.None
                    Return "None"
                Case oTileGroup.Document
                    Return ItemsWizardTile.Group_Document
                Case oTileGroup.Customer
                    Return ItemsWizardTile.Group_Customer
                Case oTileGroup.Recent
                    Return ItemsWizardTile.Group_Recent
                Case oTileGroup.Service
                    Return ItemsWizardTile.Group_Service
                Case oTileGroup.Repairs
                    Return ItemsWizardTile.Group_Repairs
                Case oTileGroup.Summary
                    Return ItemsWizardTile.Group_Summary
                Case Else
                    Return "Unknown"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Classifies the tile by the number of fields. Zero fields give Empty, one gives Item, and any
    ''' higher count, such as three, gives More.
    ''' </summary>
    Public ReadOnly Property GroupKind As oTileType
        Get
            Select Case Fields.Count
                Case = 0
                    Return oTileType.Empty
                Case = 1
                    Return oTileType.Item
                Case Else
                    Return oTileType.More
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Builds a tile with no fields, so GroupKind is Empty. The group must be stored before Group
    ''' is set, because GroupCaption reads GroupValue, and Fields must exist before Initialize reads
    ''' its count.
    ''' </summary>
    Public Sub New(ByVal Group As oTileGroup, ByVal Row As Data.PersistentObjects.Model.Receipt)
        Receipt = Row
        _GroupValue = Group
        Fields = New List(Of MyItemPair)
        Me.Group = GroupCaption

        Initialize()

    End Sub

    ''' <summary>
    ''' Builds a tile with exactly one field, so GroupKind is Item and CurrentField is that field.
    ''' </summary>
    Public Sub New(ByVal Group As oTileGroup, ByVal Row As Data.PersistentObjects.Model.Receipt, ByVal Field As MyItemPair)
        Receipt = Row
        Fields = New List(Of MyItemPair)
        Fields.Add(Field)
        _GroupValue = Group
        Me.Group = GroupCaption

        Initialize()

    End Sub


    ''' <summary>
    ''' Keeps the caller's list object rather than a copy, so items the caller later adds to or
    ''' removes from that list change GroupKind. The row is assigned to the Receipt property.
    ''' </summary>
    Public Sub New(ByVal Group As oTileGroup, ByVal Row As DevExpress.Xpo.XPCustomObject, ByVal Fields As List(Of MyItemPair))
        Receipt = Row
        Me.Fields = Fields
        _GroupValue = Group
        Me.Group = GroupCaption

        Initialize()

    End Sub


    ''' <summary>
    ''' Sets the look and starting numbers from GroupValue and GroupKind. It is also called again
    ''' after an editor saves, to rebuild the tile. None, Document and Summary tiles are left
    ''' unchanged.
    ''' </summary>
    Private Sub Initialize()

        Select Case Me.GroupValue
            Case oTileGroup.None

            Case oTileGroup.Document

            ' Customer and Recent tiles are category groups. They get the skin's Danger fill and
            ' show the incomings of their categories.
            Case oTileGroup.Customer, oTileGroup.Recent
                Me.Appearances.Normal.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
                Me.Appearances.Normal.BorderColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger

                Select Case Me.GroupKind
                    Case oTileType.Empty
                        MyBase.Properties.ItemSize = TileItemSize.Wide
                        ' An empty Customer tile gets no "new" element, so only an empty Recent
                        ' tile offers to create a category.
                        If Me.GroupValue <> oTileGroup.Customer Then
                            Me.ShowNew()
                        End If

                    Case oTileType.Item
                        MyBase.Properties.ItemSize = TileItemSize.Wide
                        ShowButtons()
                        ShowCaptions()
                        ' The caption is the field object's DESCRIPTION member, read by name
                        ' through XPO, so the field's object must have that member.
                        MyBase.tie_Caption.Text = CurrentField.xpObj.GetMemberValue("DESCRIPTION")
                        ' The counts are filled only when the receipt's class is exactly Receipt,
                        ' because the check compares full type names and so excludes subclasses.
                        Select Case Receipt.ClassInfo.FullName
                            Case GetType(Receipt).FullName
                                ' Pieces is the number of incomings whose carpet belongs to this
                                ' category. Amount sums Value plus ValueSK over those carpets. For
                                ' example, carpets of 10 + 2 and 5 + 0 give 2 pieces and an amount
                                ' shown as 17.00 in "n2" form.
                                MyBase.tie_Pieces.Text = Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).Count

                                MyBase.tie_Amount.Text = Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).Sum(Function(s) s.Carpet.Value + s.Carpet.ValueSK).ToString("n2")
                        End Select

                    Case oTileType.More
                        MyBase.Properties.ItemSize = TileItemSize.Default
                        ShowCaptions()
                        Select Case Receipt.ClassInfo.FullName
                            Case GetType(Receipt).FullName
                                ' With several fields, an incoming counts if its carpet's category
                                ' OID is the OID of any field, so the tile totals the whole set.
                                MyBase.tie_Pieces.Text = Receipt.Incomings.Where(Function(x) Fields.Select(Function(i) i.xpObj.GetMemberValue("OID")).Contains(x.Carpet.Categorie.OID)).Count
                                MyBase.tie_Amount.Text = Receipt.Incomings.Where(Function(x) Fields.Select(Function(i) i.xpObj.GetMemberValue("OID")).Contains(x.Carpet.Categorie.OID)).Sum(Function(a) a.Carpet.Value + a.Carpet.ValueSK).ToString("n2")
                        End Select
                    Case Else
                        Debug.WriteLine("")
                End Select

            ' Service and Repairs tiles use the skin's Question fill. Their single-item form shows
            ' only the caption here, and Update fills in the count.
            Case oTileGroup.Repairs, oTileGroup.Service
                Me.Appearances.Normal.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Question
                Me.Appearances.Normal.BorderColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Question

                Select Case Me.GroupKind
                    Case oTileType.Empty
                        MyBase.Properties.ItemSize = TileItemSize.Wide
                        Me.ShowNew()

                    Case oTileType.Item
                        MyBase.Properties.ItemSize = TileItemSize.Wide
                        ShowCaptions()
                        MyBase.tie_Caption.Text = CurrentField.xpObj.GetMemberValue("DESCRIPTION")
                        Select Case Receipt.ClassInfo.FullName
                            Case GetType(Receipt).FullName
                        End Select
                    Case oTileType.More
                        MyBase.Properties.ItemSize = TileItemSize.Default
                        ShowCaptions()

                End Select
            Case oTileGroup.Summary

        End Select
    End Sub
    ''' <summary>
    ''' Lazily built add button, shown as a 24×24 image in the bottom right. Its ZIndex of 1 is what
    ''' the click handler checks to start adding an item.
    ''' </summary>
    Public ReadOnly Property tie_Add() As TileItemElement
        Get
            If Equals(_tie_Add, Nothing) Then
                _tie_Add = New TileItemElement
                With _tie_Add

                    .Appearance.Disabled.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
                    .Appearance.Disabled.Options.UseForeColor = True
                    .Appearance.Hovered.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Hyperlink
                    .Appearance.Hovered.Options.UseForeColor = True
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Pressed.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.WindowText
                    .Appearance.Pressed.Options.UseForeColor = True
                    .ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
                    .ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
                    .ImageOptions.ImageSize = New System.Drawing.Size(24, 24)
                    .ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Right

                    .ImageOptions.Image = Images.ButtonImages.Add
                    .Text = ""
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight

                    ' ZIndex 1 marks this element as an "add" target in BaseTile_Click.
                    ' tie_Add_New shares the value.
                    .ZIndex = 1

                End With
            End If
            Return _tie_Add
        End Get
    End Property
    ''' <summary>
    ''' Lazily built remove button, shown in the bottom left with a Warning colour on hover. Its
    ''' ZIndex of 2 tells the click handler to remove the last incoming.
    ''' </summary>
    Public ReadOnly Property tie_remove() As TileItemElement
        Get
            If Equals(_tie_remove, Nothing) Then
                _tie_remove = New TileItemElement
                With _tie_remove

                    .Appearance.Disabled.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
                    .Appearance.Disabled.Options.UseForeColor = True
                    .Appearance.Hovered.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
                    .Appearance.Hovered.Options.UseForeColor = True
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Pressed.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.WindowText
                    .Appearance.Pressed.Options.UseForeColor = True
                    .ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
                    .ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
                    .ImageOptions.ImageSize = New System.Drawing.Size(24, 24)
                    .ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Left
                    .ImageOptions.Image = Images.ButtonImages.Delete
                    .Text = ""
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
                    .ZIndex = 2

                End With
            End If
            Return _tie_remove
        End Get
    End Property

    ''' <summary>
    ''' Lazily built bold caption across the top of the tile. It shows "-" until a description is
    ''' written into it.
    ''' </summary>
    Public ReadOnly Property tie_Caption() As TileItemElement
        Get
            If Equals(_tie_Caption, Nothing) Then
                _tie_Caption = New TileItemElement
                With _tie_Caption
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
                    .Appearance.Normal.Options.UseFont = True
                    .StretchHorizontal = True
                    .Text = "-"
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
                End With
            End If
            Return _tie_Caption
        End Get
    End Property

    ''' <summary>
    ''' Lazily built large number in the middle of the tile for the piece count, raised by 15 pixels
    ''' so that it sits above the amount.
    ''' </summary>
    Public ReadOnly Property tie_Pieces() As TileItemElement
        Get
            If Equals(_tie_Pieces, Nothing) Then
                _tie_Pieces = New TileItemElement
                With _tie_Pieces
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .StretchHorizontal = True
                    .Text = "0"
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    .TextLocation = New System.Drawing.Point(0, -15)
                End With
            End If
            Return _tie_Pieces
        End Get
    End Property

    ''' <summary>
    ''' Lazily built amount line, placed 30 pixels down. It starts as zero in currency format, but
    ''' later updates write plain "n2" text without a currency symbol.
    ''' </summary>
    Public ReadOnly Property tie_Amount() As TileItemElement
        Get
            If Equals(_tie_Amount, Nothing) Then
                _tie_Amount = New TileItemElement
                With _tie_Amount
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .StretchHorizontal = True
                    .Text = 0.ToString("c2")
                    .TextLocation = New System.Drawing.Point(0, 30)
                End With
            End If
            Return _tie_Amount
        End Get
    End Property

    ''' <summary>
    ''' Lazily built "more" label across the bottom of the tile.
    ''' </summary>
    Public ReadOnly Property tie_ShowMore() As TileItemElement
        Get
            If Equals(_tie_ShowMore, Nothing) Then
                _tie_ShowMore = New TileItemElement
                With _tie_ShowMore
                    .StretchHorizontal = True
                    .Text = "Περισσότερα ..."
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
                End With
            End If
            Return _tie_ShowMore
        End Get
    End Property

    ''' <summary>
    ''' Lazily built large centred add image for empty tiles. It also has ZIndex 1, so a click on
    ''' its image is read as "add".
    ''' </summary>
    Public ReadOnly Property tie_Add_New() As TileItemElement
        Get
            If Equals(_tie_Add_New, Nothing) Then
                _tie_Add_New = New TileItemElement
                With _tie_Add_New

                    .Appearance.Disabled.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
                    .Appearance.Disabled.Options.UseForeColor = True
                    .Appearance.Hovered.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Hyperlink
                    .Appearance.Hovered.Options.UseForeColor = True
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Pressed.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.WindowText
                    .Appearance.Pressed.Options.UseForeColor = True
                    .ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    .ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
                    .ImageOptions.ImageSize = New System.Drawing.Size(72, 72)
                    .ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Right
                    .ImageOptions.Image = Images.ButtonImages.Add
                    .Text = ""
                    .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
                    .ZIndex = 1

                End With

            End If
            Return _tie_Add_New
        End Get
    End Property

    ''' <summary>
    ''' Recomputes the numbers from the receipt's current incomings, inside BeginUpdate and
    ''' EndUpdate so the tile redraws once. It runs after an item is removed.
    ''' </summary>
    Public Sub Update()
        BeginUpdate()

        Select Case Me.GroupValue
            Case oTileGroup.Customer, oTileGroup.Recent
                Select Case GroupKind
                    Case oTileType.Item
                        MyBase.tie_Pieces.Text = Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).Count

                        MyBase.tie_Amount.Text = Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).Sum(Function(s) s.Carpet.Value + s.Carpet.ValueSK).ToString("n2")

                    Case oTileType.More
                        MyBase.tie_Pieces.Text = Receipt.Incomings.Where(Function(x) Fields.Select(Function(i) i.xpObj.GetMemberValue("OID")).Contains(x.Carpet.Categorie.OID)).Count
                        MyBase.tie_Amount.Text = Receipt.Incomings.Where(Function(x) Fields.Select(Function(i) i.xpObj.GetMemberValue("OID")).Contains(x.Carpet.Categorie.OID)).Sum(Function(a) a.Carpet.Value + a.Carpet.ValueSK).ToString("n2")
                End Select

            ' For a single service, the count is the number of tasks across all the receipt's
            ' carpets that use that service. The amount is not touched, and multi-service and
            ' Summary tiles are left unchanged.
            Case oTileGroup.Service, oTileGroup.Repairs
                Select Case GroupKind
                    Case oTileType.Item
                        MyBase.tie_Pieces.Text = Receipt.Incomings.SelectMany(Function(x) x.Carpet.CarpetDetails).Where(Function(t) t.Service.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).Count.ToString
                    Case oTileType.More
                End Select
            Case oTileGroup.Summary
        End Select
        EndUpdate()
    End Sub

    ''' <summary>
    ''' Handles every click on the tile and sets e.Handled. Empty tiles create a new record,
    ''' single-item tiles add, remove, edit or browse, and multi-item tiles open a page listing all
    ''' their categories.
    ''' </summary>
    Private Sub BaseTile_Click(sender As Object, e As TileClickEventArgs) Handles MyBase.Click
        ' The pressed hit info gives the point and element layout of the click, which is later
        ' used to tell whether an add or remove image was hit.
        Dim tileHitInfo As TileControlHitInfo = CType(CType(e, TileEventArgs).Tile, ITileItem).Control.ViewInfo.PressedInfo
        e.Handled = True
        Select Case GroupKind
            Case oTileType.Empty

                ' Clearing ActivationTarget stops the tile from navigating on its own, so the
                ' editor below decides what is shown.
                CType(e.Tile, ItemsWizardTile).ActivationTarget = Nothing

                ' The new record is made by reflection in the persistent-objects assembly. A new
                ' unit of work is passed as its only constructor argument, so the record lives in
                ' its own unit of work.
                Dim P As Reflection.Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
                Dim NewEditorRow As Object = Nothing
                Select Case GroupValue
                    Case oTileGroup.Recent
                        ' Recent creates a Categorie, and Service or Repairs create a Service.
                        ' Customer and any other group leave NewEditorRow as Nothing, so no editor
                        ' opens.
                        NewEditorRow = P.CreateInstance(GetType(Data.PersistentObjects.Model.Categorie).FullName, True, Reflection.BindingFlags.Default, Nothing, {NortaVan.Data.Controler.dbHelper.NewUnitOfWork}, Nothing, Nothing)

                    Case oTileGroup.Service, oTileGroup.Repairs
                        NewEditorRow = P.CreateInstance(GetType(Data.PersistentObjects.Model.Service).FullName, True, Reflection.BindingFlags.Default, Nothing, {NortaVan.Data.Controler.dbHelper.NewUnitOfWork}, Nothing, Nothing)
                End Select

                If Not Equals(NewEditorRow, Nothing) Then
                    ' After the editor saves, this tile and its parent ItemsWizard are
                    ' re-initialised, the wizard updates its tiles, and the parent container is
                    ' activated again. The cancel callback does nothing.
                    UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, NewEditorRow, Sub(ByRef Row As Object)
                                                                                                        Call Me.Initialize()
                                                                                                        With UiHelper.View.ActiveContentContainer
                                                                                                            With CType(.Parent, ItemsWizard)
                                                                                                                Call .Initialize()
                                                                                                                Call .UpdateTiles(Me)
                                                                                                            End With
                                                                                                        End With
                                                                                                        Call UiHelper.View.ActivateContainer(UiHelper.View.ActiveContentContainer.Parent)
                                                                                                    End Sub, Sub()
                                                                                                             End Sub, False, True, False, False)
                End If
            Case oTileType.Item
                ' Finds the first element whose image bounds contain the click point. Only image
                ' areas count, so a click on text falls through to the Ctrl or browse branch.
                Dim ItemHitInfo As TileItemElementViewInfo = tileHitInfo.ItemInfo.Elements.Where(Function(el) el.ImageBounds.Contains(tileHitInfo.HitPoint)).FirstOrDefault

                '...πατηθηκε ένα απο τα εικονίδια
                If Not Equals(ItemHitInfo, Nothing) AndAlso ItemHitInfo.Element.ZIndex = 1 Then
                    ' The first open form is used as the UI owner for BeginInvoke and for the wait
                    ' cursor.
                    Dim TheForm As XtraForm = Application.OpenForms(0)

                    Dim MyReceipt As Data.PersistentObjects.Model.Receipt = Me.Receipt

                    Dim CurSession As DevExpress.Xpo.Session = MyReceipt.Session
                    Dim Row As Data.PersistentObjects.Model.Categorie = CurrentField.xpObj
                    ' A printed receipt is never changed, so the click does nothing.
                    If MyReceipt.PRINTED Then Exit Sub

                    Dim newCategoryID As Guid = Row.OID

                    ' Reloads the category in the receipt's session so that the new carpet and
                    ' incoming share one session with the receipt. If the category is not found, a
                    ' message is shown and nothing is added.
                    Dim NewCategory As Data.PersistentObjects.Model.Categorie = CurSession.GetObjectByKey(GetType(Data.PersistentObjects.Model.Categorie), newCategoryID)
                    Dim NewCategoryCollaborator As Data.PersistentObjects.Model.Collaborator = NewCategory.Collaborator
                    If Equals(NewCategory, Nothing) Then
                        UiHelper.ShowMessageBox("Αναζήτηση κατηγορίας", "Δεν βρέθηκε η κατηγορία")

                    Else
                        Dim CurrentCategoryCollaborator As Data.PersistentObjects.Model.Collaborator = NewCategory.Collaborator

                        ' The OIDs of carpets already on the receipt are passed to FreeNums with
                        ' the category's collaborator to get candidate carpet numbers.
                        Dim CarpetIDs = MyReceipt.Incomings.Select(Function(oo) oo.Carpet.OID).ToList

                        ' The fallback key is the current year followed by eight zeros, a 12-digit
                        ' number. When FreeNums returns no numbers, this fallback stays in place,
                        ' and the check below then refuses it.
                        Dim nid As Long = CLng($"{Date.Today.Year}00000000")
                        Dim freenums As List(Of Long) = Data.PersistentObjects.dbHelper.Tools.FreeNums(NewCategoryCollaborator, CarpetIDs)
                        If freenums.Count > 0 Then nid = Data.PersistentObjects.dbHelper.Tools.FreeNums(NewCategoryCollaborator, CarpetIDs).Min

                        ' For a 12-digit key, characters 8 to 12 are the last five digits. If they
                        ' are all zero, there is no usable number and the user is told that no
                        ' codes are free.
                        If nid.ToString.Substring(7, 5) = "00000" Then
                            UiHelper.ShowMessageBox("Αναζήτηση κωδικών", "Δεν υπάρχουν διαθέσιμοι κωδικοί", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If


                        ' The work is queued on the form's message loop, so it runs after this
                        ' click handler returns. Everything inside uses values captured above.
                        TheForm.BeginInvoke(Sub()

                                                TheForm.Cursor = Cursors.WaitCursor
                                                Try
                                                    Dim NewCarpet As Data.PersistentObjects.Model.Carpet
                                                    Dim NewUnit As U.Core.General.Units = 0

                                                    ' A category with no main service unit takes one
                                                    ' from its type: main part gives Part, and main
                                                    ' machine or mechanical gives Cm. Any other type
                                                    ' keeps the value 0.
                                                    If NewCategory.MainServiceUnit = Units.None Then
                                                        With NewCategory
                                                            Select Case .CategoryType
                                                                Case CategoryTypes.Category_MainPart
                                                                    NewUnit = Units.Part
                                                                Case CategoryTypes.Cathegory_MainMachine, CategoryTypes.Cathegory_MainMechanical
                                                                    NewUnit = Units.Cm
                                                            End Select
                                                        End With

                                                    Else
                                                        NewUnit = NewCategory.MainServiceUnit
                                                    End If


                                                    Dim NewServiceID As Integer = -1
                                                    ' Carpets are keyed by the chosen number. An
                                                    ' existing carpet with that key is reused rather
                                                    ' than duplicated.
                                                    NewCarpet = CurSession.GetObjectByKey(GetType(Data.PersistentObjects.Model.Carpet), nid)

                                                    If Equals(NewCarpet, Nothing) Then

                                                        ' A new carpet gets one task for each default
                                                        ' service of the category, priced through
                                                        ' CarpetInfos with the receipt's price list and zero
                                                        ' starting amounts.
                                                        NewCarpet = New Data.PersistentObjects.Model.Carpet(CurSession) With {.OID = nid, .Categorie = NewCategory}
                                                        Dim UsedPricelist As Data.PersistentObjects.Model.Pricelist = Me.Receipt.Pricelist
                                                        ' DefaultServices is a comma-separated list of
                                                        ' GUIDs. When it is Nothing or equals Guid.Empty as
                                                        ' text, the single default "Service" from the
                                                        ' defaults table is used instead.
                                                        If Not Equals(NewCategory.DefaultServices, Nothing) AndAlso NewCategory.DefaultServices <> Guid.Empty.ToString Then
                                                            For Each DefaultServiceId As String In NewCategory.DefaultServices.Split(","c)
                                                                Dim DefID As Guid = Nothing

                                                                ' Entries that fail to parse, or that parse to
                                                                ' Guid.Empty, are skipped. Each other entry gives
                                                                ' one task.
                                                                If Guid.TryParse(DefaultServiceId, DefID) Then
                                                                    If Not Equals(DefID, Guid.Empty) Then
                                                                        ' Looks the service up by OID in the receipt's
                                                                        ' session, taking the first match or Nothing.
                                                                        Dim DeFService As Data.PersistentObjects.Model.Service = (From sr As Data.PersistentObjects.Model.Service In New XPQuery(Of Data.PersistentObjects.Model.Service)(CurSession) Where sr.OID = DefID).FirstOrDefault
                                                                        Dim NewTask As New Data.PersistentObjects.Model.Task(CurSession, NewCarpet, DeFService, NewUnit, 0.0@, 0.0@)
                                                                        With New CarpetInfos(NewCarpet, UsedPricelist)
                                                                            .CalculateTask(NewTask, False, Nothing, False)
                                                                        End With
                                                                        NewCarpet.CarpetDetails.Add(NewTask)

                                                                    End If
                                                                End If
                                                            Next
                                                        Else

                                                            Dim DefaultServiceOID As Guid = CType(dbHelper.Defaults.GetDefaultValue(CurSession, "Service").GetMemberValue("OID"), Guid)
                                                            Dim DeFService As Data.PersistentObjects.Model.Service = (From sr As Data.PersistentObjects.Model.Service In New XPQuery(Of Data.PersistentObjects.Model.Service)(CurSession) Where sr.OID = DefaultServiceOID).FirstOrDefault
                                                            Dim NewTask As New Data.PersistentObjects.Model.Task(CurSession, NewCarpet, DeFService, NewUnit, 0.0@, 0.0@)
                                                            With New CarpetInfos(NewCarpet, UsedPricelist)
                                                                .CalculateTask(NewTask, False, Nothing, False)
                                                            End With
                                                            NewCarpet.CarpetDetails.Add(NewTask)
                                                        End If

                                                    Else
                                                        ' A reused carpet is moved to the chosen category,
                                                        ' reloaded in the carpet's own session, and all of
                                                        ' its tasks are recalculated with the receipt's
                                                        ' price list.
                                                        Dim UsedPricelist As Data.PersistentObjects.Model.Pricelist = Me.Receipt.Pricelist

                                                        NewCarpet.Categorie = NewCarpet.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Categorie), newCategoryID)

                                                        With New CarpetInfos(NewCarpet, UsedPricelist)
                                                            .CalculateTasks(False, ServiceInfos.UpdateOption.All)
                                                        End With


                                                    End If

                                                    ' An incoming for this carpet that has no receipt is
                                                    ' reused. Only when none exists is a new one
                                                    ' created, already linked to this receipt.
                                                    Dim NewIncoming As Data.PersistentObjects.Model.Incoming = CurSession.Query(Of Data.PersistentObjects.Model.Incoming)().Where(Function(x) x.Carpet.OID = NewCarpet.OID AndAlso x.Receipt Is Nothing).FirstOrDefault

                                                    If Equals(NewIncoming, Nothing) Then
                                                        NewIncoming = New Data.PersistentObjects.Model.Incoming(CurSession) With {.Receipt = MyReceipt, .Carpet = NewCarpet}
                                                    Else
                                                        Debug.WriteLine("")
                                                    End If
                                                    ' Adding to the receipt's Incomings collection is
                                                    ' what makes the new item count in every tile's
                                                    ' totals.
                                                    MyReceipt.Incomings.Add(NewIncoming)
                                                    RaiseEvent Chanced(Me, New EventArgs)
                                                Catch ex As Exception
                                                    ' Any failure while building the item is shown as a
                                                    ' message instead of being thrown from the queued
                                                    ' callback.
                                                    Call UiHelper.ShowMessageBox("Προσθήκη είδους", ex.Message)
                                                Finally
                                                    ' Whether or not the add worked, the piece count and
                                                    ' amount for this category are recomputed from the
                                                    ' receipt inside nested container and tile updates,
                                                    ' so both redraw once.
                                                    With CType(CType(UiHelper.Manager.View, WindowsUIView).ActiveContentContainer, TileContainer)
                                                        .BeginUpdate()
                                                        Me.BeginUpdate()
                                                        tie_Pieces.Text = Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).Count.ToString
                                                        tie_Amount.Text = Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).Sum(Function(s) s.Carpet.Value + s.Carpet.ValueSK).ToString("n2")
                                                        Me.EndUpdate()
                                                        .EndUpdate()
                                                    End With
                                                End Try

                                                ' This runs after the Finally block, so the wait
                                                ' cursor is restored only after the counts are
                                                ' refreshed.
                                                TheForm.Cursor = Cursors.Default
                                            End Sub)
                    End If
                ElseIf Not Equals(ItemHitInfo, Nothing) AndAlso ItemHitInfo.Element.ZIndex = 2 Then

                    ' Αφαίρεση είδους...

                    Dim ItemId As Guid = Guid.Empty

                    If TypeOf CType(e, TileEventArgs).Tile Is ItemsWizardTile AndAlso CType(CType(e, TileEventArgs).Tile, ItemsWizardTile).GroupValue = oTileGroup.Recent Then

                        ItemId = CType(CType(CType(e, TileEventArgs).Tile, ItemsWizardTile).CurrentField.xpObj.GetMemberValue("OID"), Guid)
                    ElseIf TypeOf CType(e, TileEventArgs).Tile Is ItemsWizardTile AndAlso CType(CType(e, TileEventArgs).Tile, ItemsWizardTile).GroupValue = oTileGroup.Customer Then
                        ItemId = CType(CType(CType(e, TileEventArgs).Tile, ItemsWizardTile).CurrentField.xpObj.GetMemberValue("OID"), Guid)
                    End If
                    ' Removal takes the incoming of this category with the highest carpet OID,
                    ' which is the most recent number. If there is none, nothing happens.
                    Dim lastItem As Data.PersistentObjects.Model.Incoming = Me.Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(CurrentField.xpObj.GetMemberValue("OID"), Guid)).OrderByDescending(Function(c) c.Carpet.OID).FirstOrDefault
                    If Not Equals(lastItem, Nothing) Then
                        ' After the receipt loses the incoming, the tile's numbers are recomputed,
                        ' the active ItemsWizard refreshes its tiles, and Chanced is raised.
                        Receipt.Incomings.Remove(lastItem)
                        With CType(CType(UiHelper.Manager.View, WindowsUIView).ActiveContentContainer, TileContainer)
                            .BeginUpdate()
                            Me.BeginUpdate()
                            Update()
                            Me.EndUpdate()
                            .EndUpdate()

                        End With
                        With CType(UiHelper.View.ActiveContentContainer, ItemsWizard)
                            .UpdateTiles(Me)
                        End With

                        RaiseEvent Chanced(Me, New EventArgs)
                    End If
                Else

                    ' Ctrl+click opens an editor for the tile's own category or service, reloaded
                    ' by class and OID into a new unit of work. Saving re-initialises the tile and
                    ' its wizard, as in the empty-tile case.
                    If My.Computer.Keyboard.CtrlKeyDown Then
                        UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(CurrentField.xpObj.ClassInfo, CurrentField.xpObj.GetMemberValue("OID")), Sub(ByRef Row As Object)
                                                                                                                                                                                                                                              Call Me.Initialize()
                                                                                                                                                                                                                                              With UiHelper.View.ActiveContentContainer
                                                                                                                                                                                                                                                  With CType(.Parent, ItemsWizard)
                                                                                                                                                                                                                                                      Call .Initialize()
                                                                                                                                                                                                                                                      Call .UpdateTiles(Me)
                                                                                                                                                                                                                                                  End With
                                                                                                                                                                                                                                              End With
                                                                                                                                                                                                                                              Call UiHelper.View.ActivateContainer(UiHelper.View.ActiveContentContainer.Parent)
                                                                                                                                                                                                                                          End Sub, Sub()
                                                                                                                                                                                                                                                   End Sub, False, True, False, False)

                    Else
                        ' Ο χρήστης ζητάει την προσθήκη νέου είδους...
                        Dim Me_Tile As ItemsWizardTile = e.Tile

                        ' Because ActivationTarget is cleared here, the category branch below
                        ' builds and registers a new CategoryPage on each click.
                        Me_Tile.ActivationTarget = Nothing
                        ' A tile with no fields has nothing to open.
                        If Equals(Me_Tile.CurrentField, Nothing) Then Exit Sub
                        Select Case CurrentField.xpObj.ClassInfo.FullName
                            Case GetType(Data.PersistentObjects.Model.Categorie).FullName

                                ' Collects this category's incomings on the receipt and the
                                ' category's allowed sizes and qualities, which are stored as
                                ' comma-separated text.
                                Dim CursentCarpet As IEnumerable(Of Data.PersistentObjects.Model.Incoming) = Me_Tile.Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(Me_Tile.CurrentField.xpObj.GetMemberValue("OID"), Guid))
                                Dim AllowedSizes As List(Of String) = CType(Me_Tile.CurrentField.xpObj, Data.PersistentObjects.Model.Categorie).AllowedSizes.Split(","c).ToList
                                Dim AllowedQlts As List(Of String) = CType(Me_Tile.CurrentField.xpObj, Data.PersistentObjects.Model.Categorie).AllowedQualities.Split(","c).ToList
                                ' The page is skipped only when the category has no incomings and
                                ' both lists are empty.
                                If CursentCarpet.Count = 0 AndAlso AllowedSizes.Count = 0 AndAlso AllowedQlts.Count = 0 Then
                                    Exit Sub
                                Else
                                    Dim CategoryPage As CategoryPage = Nothing

                                    ' The new page is added to the view's containers. Its parent
                                    ' is set to the container active at click time before the page
                                    ' is activated.
                                    If Equals(Me_Tile.ActivationTarget, Nothing) Then
                                        CategoryPage = New CategoryPage(Receipt, CType(CurrentField.xpObj, Data.PersistentObjects.Model.Categorie))
                                        UiHelper.View.ContentContainers.Add(CategoryPage)
                                        Me_Tile.ActivationTarget = CategoryPage
                                        Me_Tile.ActivationTarget.Parent = CType(UiHelper.Manager.View, WindowsUIView).ActiveContentContainer
                                    End If

                                    Call UiHelper.View.ActivateContainer(CategoryPage)

                                End If

                            ' Service fields have no browse action here.
                            Case GetType(Data.PersistentObjects.Model.Service).FullName


                        End Select

                    End If
                End If

                Exit Sub
            ' A multi-item tile opens a CategoriesPage built from the receipt and all of its
            ' fields, but only when the first field is a Categorie.
            Case oTileType.More
                Debug.WriteLine("")
                Dim MyTile As ItemsWizardTile = e.Tile
                Select Case CurrentField.xpObj.ClassInfo.FullName
                    Case GetType(Data.PersistentObjects.Model.Categorie).FullName

                        Dim CategoriesPage As CategoriesPage = Nothing
                        If Equals(MyTile.ActivationTarget, Nothing) Then
                            CategoriesPage = New CategoriesPage(Receipt, Fields)
                            UiHelper.View.ContentContainers.Add(CategoriesPage)
                            MyTile.ActivationTarget = CategoriesPage
                            MyTile.ActivationTarget.Parent = CType(UiHelper.Manager.View, WindowsUIView).ActiveContentContainer

                        End If
                        Call UiHelper.View.ActivateContainer(CategoriesPage)
                        ' The target is cleared after activation, so the next click builds a fresh
                        ' page that reflects the receipt's current state.
                        MyTile.ActivationTarget = Nothing
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes the wizard after an add or a remove. The active content container must be an
    ''' ItemsWizard, or the cast fails, and the sender tile is passed on to UpdateTiles and
    ''' Tile_Chanced.
    ''' </summary>
    Private Sub ItemsWizardTile_Chanced(sender As Object, e As EventArgs) Handles Me.Chanced
        With CType(UiHelper.View.ActiveContentContainer, ItemsWizard)
            .UpdateTiles(sender)
            .Tile_Chanced(sender, e)
        End With

    End Sub

End Class

' Builds a tile-based editor for a receipt: a header group with the customer, document number,
' pieces and advance, followed by one group per category type that holds the receipt's carpets.
' Assign is the single refresh path, rebuilding the tiles from the receipt's Incomings. Every
' action that adds carpets, whether a double-click in the category store or a quantity button,
' ends by calling Assign again. A short press produces a Click, while holding a tile past the 500
' ms timer opens a beak flyout whose buttons depend on the tile's category group. The lazily built
' tiles and flyouts are cached in private fields and reused on every refresh.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public Class TilesReceipt
    Inherits Views.WindowsUI.TileContainer
    ''' <summary>
    ''' Group caption shared by all header tiles; TilesReceipt_Click keeps any tile in this group
    ''' when it clears carpet tiles.
    ''' </summary>
    Private Const DocumentGroupTitle As String = "Στοιχεία Παραστατικού"
    ''' <summary>
    ''' The receipt being edited; only the constructors and Assign set it, and every tile and
    ''' carpet-numbering step reads its Session and Incomings.
    ''' </summary>
    Private _Receipt As NortaVan.Data.PersistentObjects.Model.Receipt
    Public ReadOnly Property Receipt As NortaVan.Data.PersistentObjects.Model.Receipt
        Get

            Return _Receipt
        End Get
    End Property
    ''' <summary>
    ''' Lowest carpet number used for the current branch: the year digits, then the branch
    ''' collaborator's CODE, then five zeros, joined as text and converted with CLng. For a code of
    ''' 7, the digits are the year, then 7, then 00000.
    ''' </summary>
    Public ReadOnly Property TempMin As Long
        Get
            Return CLng(String.Format("{0}{1}{2}", Today.Year, dbHelper.Defaults.CurrentBranch.Collaborator.CODE, "00000"))
        End Get
    End Property
    ''' <summary>
    ''' Each header tile is created on first access and cached, so InitializeTiles and Assign always
    ''' reach the same instance.
    ''' </summary>
    Private _AccepterTile As CustomerTile
    Private ReadOnly Property AccepterTile As CustomerTile
        Get
            If Equals(_AccepterTile, Nothing) Then _AccepterTile = New CustomerTile
            Return _AccepterTile
        End Get
    End Property
    Private _DocumentHeaderTile As DocumentNumberTile
    Private ReadOnly Property DocumentHeaderNumberTile As DocumentNumberTile
        Get
            If Equals(_DocumentHeaderTile, Nothing) Then _DocumentHeaderTile = New DocumentNumberTile
            Return _DocumentHeaderTile
        End Get
    End Property
    Private _PiecesTile As PiecesTile
    Private ReadOnly Property QuantityTile As PiecesTile
        Get
            If Equals(_PiecesTile, Nothing) Then _PiecesTile = New PiecesTile
            Return _PiecesTile
        End Get
    End Property
    Private _AdvanceTile As AdvanceTile
    Private ReadOnly Property MyAdvanceTile As AdvanceTile
        Get
            If Equals(_AdvanceTile, Nothing) Then _AdvanceTile = New AdvanceTile
            Return _AdvanceTile
        End Get
    End Property

    ''' <summary>
    ''' Starts a new receipt for the customer in the customer's own Session, with the customer as
    ''' accepter and today as the publish date. Initialize and InitializeTiles run first so that the
    ''' header tiles exist before Assign fills them.
    ''' </summary>
    Public Sub New(Customer As NortaVan.Data.PersistentObjects.Model.Customer)
        Name = "TilesReceipt"
        Initialize()
        InitializeTiles()
        _Receipt = New Data.PersistentObjects.Model.Receipt(Customer.Session)
        _Receipt.ACCEPTER = Customer
        _Receipt.PUBLISHED = Today
        Assign(_Receipt)
    End Sub
    ''' <summary>
    ''' Sets the container layout to one column of five rows with 150-pixel items and no drag, then
    ''' adds the command buttons.
    ''' </summary>
    Public Sub Initialize()
        With MyBase.Properties
            .ShowCaption = DevExpress.Utils.DefaultBoolean.True
            .ShowGroupText = DevExpress.Utils.DefaultBoolean.True
            .AllowDrag = DevExpress.Utils.DefaultBoolean.False
            .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
            .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
            .Padding = New System.Windows.Forms.Padding(15)
            .ItemSize = 150
            .IndentBetweenGroups = 25
            .RowCount = 5
            .ColumnCount = 1
        End With
        Call InitializeButtons()

    End Sub
    Public Sub InitializeTiles()
        MyBase.Items.Add(AccepterTile)
        MyBase.Items.Add(DocumentHeaderNumberTile)
        MyBase.Items.Add(QuantityTile)
        MyBase.Items.Add(MyAdvanceTile)
    End Sub

    Private Sub InitializeButtons()
        ' Each button takes its caption and image from resources keyed by the enum name, and its
        ' Tag keeps the enum value so click handlers can tell the buttons apart.
        Dim buttonList() As General.Buttons = {General.Buttons.AddCarpets, General.Buttons.Advance, General.Buttons.RemoveCarpets, General.Buttons.Customer, General.Buttons.CustomerPayments}
        For Each item As General.Buttons In buttonList
            Dim aButton As New DevExpress.XtraBars.Docking2010.WindowsUIButton
            With aButton
                .Caption = Captions.Buttons.ResourceManager.GetString(item.ToString)
                .Image = Images.ButtonImages.ResourceManager.GetObject(item.ToString)
                .Tag = item
                .ImageLocation = Docking2010.ImageLocation.BeforeText
            End With
            MyBase.Buttons.Add(aButton)

        Next
    End Sub
    ''' <summary>
    ''' Refreshes every tile from the receipt. The four header tiles are reassigned, then each
    ''' category in Incomings gets either one ItemTile, when it holds a single carpet, or one
    ''' ItemGroupTile showing the count, when it holds more. Tiles that already exist are reused
    ''' rather than added twice.
    ''' </summary>
    Public Sub Assign(Receipt As NortaVan.Data.PersistentObjects.Model.Receipt)
        _Receipt = Receipt
        ' BeginUpdate and EndUpdate bracket the adds and removals so the container lays out once
        ' instead of after each change.
        MyBase.BeginUpdate()
        Me.AccepterTile.Assign(Receipt.ACCEPTER)
        Me.DocumentHeaderNumberTile.Assign(Receipt)
        Me.QuantityTile.Assign(Receipt)
        Me.MyAdvanceTile.Assign(Receipt)
        ' Reassigns any generic field tiles that are present, each reading its own member path
        ' from the receipt.
        For Each Tile As TilesReceipt.SingleItemTile In MyBase.Items.Where(Function(v) TypeOf v Is SingleItemTile).Select(Function(v) v).ToList
            Tile.Assign(Receipt)
        Next
        ' Counts carpets per category and orders the groups by CategoryType. For example, two rugs
        ' in category A and one in B give the pairs (A,2) and (B,1).
        Dim Grouped = (
            From c In Receipt.Incomings
            Group c By Key = c.Carpet.Categorie Into Group
            Select New KeyValuePair(Of Categorie, Integer)(Key, Group.Count())
            ).ToList.OrderBy(Function(x) x.Key.CategoryType)
        For Each grp In Grouped
            ' A lone carpet is shown as its own ItemTile. A new tile is added only when no
            ' ItemTile for that category OID exists yet.
            If grp.Value = 1 Then
                Dim existingTile As ItemTile = MyBase.Items.Where(Function(it) TypeOf it Is ItemTile AndAlso CType(it, ItemTile).Carpet.Categorie.OID = grp.Key.OID).Select(Function(it) it).FirstOrDefault
                If Equals(existingTile, Nothing) Then
                    ' Takes the single carpet in this category to build its tile.
                    Dim cr = (From cc In Receipt.Incomings.Where(Function(cc) cc.Carpet.Categorie.OID = grp.Key.OID)
                        Select cc.Carpet).FirstOrDefault
                    MyBase.Items.Add(New ItemTile(cr))
                End If
            Else
                ' With two or more carpets, the single-carpet tiles for the category are removed
                ' first, so the category is shown only as a group tile.
                Dim removeItem = MyBase.Items.Where(Function(xt) TypeOf xt Is ItemTile AndAlso CType(xt, ItemTile).Carpet.Categorie.OID = grp.Key.OID).Select(Function(xt) xt).ToList
                If removeItem.Count > 0 Then MyBase.Items.RemoveRange(removeItem.ToArray)
                ' Looks up an existing group tile by category OID. It is updated in place with the
                ' new count, or a new one is created when none exists.
                Dim groupTile As ItemGroupTile = MyBase.Items.Where(Function(ctit) TypeOf ctit Is ItemGroupTile AndAlso CType(ctit, ItemGroupTile).Category.OID = grp.Key.OID).Select(Function(ctit) ctit).FirstOrDefault
                If Equals(groupTile, Nothing) Then
                    MyBase.Items.Add(New ItemGroupTile(grp))
                Else
                    groupTile.Assign(grp)
                End If
            End If
        Next
        MyBase.EndUpdate()

    End Sub

    Private Sub TilesReceipt_ButtonClick(sender As Object, e As Docking2010.ButtonEventArgs) Handles Me.ButtonClick

    End Sub

    ''' <summary>
    ''' Category store flyout, built on first access. Its tile double-click adds one carpet, its
    ''' button panel adds several, and hiding it clears the panel's tile reference.
    ''' </summary>
    Private _Fly_Categories As FlyStoreCategories
    Protected Friend ReadOnly Property Fly_Categories As FlyStoreCategories
        Get

            If Equals(_Fly_Categories, Nothing) Then
                _Fly_Categories = New FlyStoreCategories
                With _Fly_Categories
                    ' The flyout is owned by the first open form of the application.
                    .OwnerControl = Application.OpenForms(0)
                    With .Options
                        .CloseOnOuterClick = True
                        .CloseOnHidingOwner = True
                        .AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Center
                    End With
                End With
                _Fly_Categories.TileControl.EnableItemDoubleClickEvent = True
                AddHandler _Fly_Categories.TileControl.ItemDoubleClick, AddressOf TileControl_ItemDoubleClick
                ' Assumes the carpet flyout's first child control is a WindowsUIButtonPanel; the
                ' cast fails otherwise.
                AddHandler CType(_Fly_Categories.CarpetFly.Controls(0), WindowsUIButtonPanel).ButtonClick, AddressOf PiecesPanel_ButtonClick
                AddHandler _Fly_Categories.CarpetFly.Hidden, AddressOf PiecesFly_Hidden
            End If
            Return _Fly_Categories
        End Get
    End Property
    ''' <summary>
    ''' Clears the tile reference held in the panel's Tag, which PiecesPanel_ButtonClick reads as
    ''' the chosen category tile.
    ''' </summary>
    Private Sub PiecesFly_Hidden(sender As Object, e As DevExpress.Utils.FlyoutPanelEventArgs)

        CType(Fly_Categories.CarpetFly.Controls(0), WindowsUIButtonPanel).Tag = Nothing
    End Sub
    ''' <summary>
    ''' Adds one new carpet of the double-clicked category to the receipt and then redraws through
    ''' Assign.
    ''' </summary>
    Private Sub TileControl_ItemDoubleClick(sender As Object, e As TileItemEventArgs)
        If MyBase.Properties.ActualColumnCount > 4 Then
            Call UiHelper.ShowMessageBox("", "")
        End If

        ' The highest carpet OID stored for the current branch, read through the receipt's
        ' Session.
        Dim Query = New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)(Me.Receipt.Session)
        Dim LastCarpet = Query.Where(Function(c) c.Collaborator = dbHelper.Defaults.CurrentBranch.Collaborator.CODE).
            Select(Function(c) c.OID).Max
        ' A result of 0, which is what Nothing means for a Long, is replaced by TempMin so that
        ' numbering starts at the branch base.
        LastCarpet = If(LastCarpet = Nothing, TempMin, LastCarpet)
        ' The highest branch carpet OID already in this receipt, or TempMin when the receipt has
        ' no Incomings. Unsaved carpets are counted here.
        Dim LastIncoming = If(Me.Receipt.Incomings.Count <= 0, TempMin, Me.Receipt.Incomings.Where(Function(c) c.Carpet.Collaborator = dbHelper.Defaults.CurrentBranch.Collaborator.CODE).Select(Function(c) c.Carpet.OID).Max)
        ' The next number is one past the larger of the stored maximum and the receipt maximum.
        ' For example, stored 120 and receipt 125 give 126.
        Dim NewMax = If(LastCarpet >= LastIncoming, LastCarpet + 1, LastIncoming + 1)
        ' The double-clicked item's Tag holds the category key that is loaded from the Session.
        Dim Category As Categorie = Me.Receipt.Session.GetObjectByKey(GetType(Categorie), e.Item.Tag)
        Dim NewCarpet As New Carpet(Me.Receipt.Session) With {.OID = NewMax, .Categorie = Category}
        ' The carpet is attached to the receipt through a new Incoming that points both to the
        ' receipt and to the carpet.
        Me.Receipt.Incomings.Add(New Incoming(Me.Receipt.Session) With {.Receipt = Me.Receipt, .Carpet = NewCarpet})
        Call Assign(Me.Receipt)
    End Sub
    ''' <summary>
    ''' Adds as many carpets as the pressed button's Tag says, all in the category of the tile
    ''' stored in the panel's Tag, then redraws and closes the flyout.
    ''' </summary>
    Private Sub PiecesPanel_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        Dim TileCategory As DevExpress.XtraEditors.TileItem = CType(CType(sender, WindowsUIButtonPanel).Tag, DevExpress.XtraEditors.TileItem)
        Dim quantity As Integer = CInt(CType(e.Button, WindowsUIButton).Tag)
        Dim Category = CType(Me.Receipt.Session.GetObjectByKey(GetType(Categorie), TileCategory.Tag), Categorie)
        ' The number is recomputed on each pass from the growing Incomings, so the carpets get
        ' consecutive OIDs. For example, with stored 120, receipt 125 and a quantity of 3, the new
        ' carpets are 126, 127 and 128. A quantity of 0 adds nothing but still redraws.
        For i As Integer = 0 To quantity - 1
            Dim Query = New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)(Me.Receipt.Session)
            Dim LastCarpet = Query.Where(Function(c) c.Collaborator = dbHelper.Defaults.CurrentBranch.Collaborator.CODE).
                    Select(Function(c) c.OID).Max
            LastCarpet = If(LastCarpet = Nothing, TempMin, LastCarpet)
            Dim LastIncoming = If(Me.Receipt.Incomings.Count <= 0, TempMin, Me.Receipt.Incomings.Where(Function(c) c.Carpet.Collaborator = dbHelper.Defaults.CurrentBranch.Collaborator.CODE).Select(Function(c) c.Carpet.OID).Max)
            Dim NewMax = If(LastCarpet >= LastIncoming, LastCarpet + 1, LastIncoming + 1)
            Dim NewCarpet As New Carpet(Me.Receipt.Session) With {.OID = NewMax, .Categorie = Category}
            Me.Receipt.Incomings.Add(New Incoming(Me.Receipt.Session) With {.Receipt = Me.Receipt, .Carpet = NewCarpet})
        Next
        Call Assign(Me.Receipt)
        Fly_Categories.CarpetFly.HideBeakForm()
    End Sub
    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Handles a short press. Clicking a group tile replaces the carpet tiles on screen with one
    ''' ItemTile per carpet of that category, while clicking a single ItemTile just removes those
    ''' tiles. Header and category-type groups are never touched.
    ''' </summary>
    Private Sub TilesReceipt_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click
        e.Handled = True
        ' Stops the long-press timer, so a press that ends as a click never opens a flyout.
        timer.Enabled = False
        ' While the carpet flyout is open, clicks are ignored.
        If CarpetFly.IsPopupOpen Then Return

        Dim hi = CType(e.Tile, ITileItem).Control.ViewInfo.PressedInfo
        Dim Removables As List(Of BaseTile)

        If TypeOf e.Tile Is ItemGroupTile Then

            ' Removes every tile whose group is neither the header group nor one of the
            ' category-type captions, that is, the tiles added by an earlier group click.
            Removables = MyBase.Items.Where(Function(i) i.Group <> TilesReceipt.DocumentGroupTitle AndAlso Not GroupResource.Contains(i.Group)).Select(Function(i) i).ToList
            If Removables.Count > 0 Then MyBase.Items.RemoveRange(Removables.ToArray)
            Dim Carpets = (From i In Receipt.Incomings.Where(Function(i) i.Carpet.Categorie.OID = CType(e.Tile, ItemGroupTile).Category.OID)
                    Select i).ToList

            ' Each carpet of the clicked category gets its own tile under a group named after the
            ' category's DESCRIPTION, which keeps these tiles among the removable ones on the next
            ' click.
            For Each item In Carpets
                Dim aTile As New ItemTile(item.Carpet)
                aTile.Group = CType(CType(e.Tile, ItemGroupTile).Category, Auxiliary).DESCRIPTION
                MyBase.Items.Add(aTile)
            Next

        ElseIf TypeOf e.Tile Is ItemTile Then
            Removables = MyBase.Items.Where(Function(i) i.Group <> TilesReceipt.DocumentGroupTitle AndAlso Not GroupResource.Contains(i.Group)).Select(Function(i) i).ToList
            If Removables.Count > 0 Then MyBase.Items.RemoveRange(Removables.ToArray)
        End If
    End Sub

    ''' <summary>
    ''' Starts the long-press timer and closes any open flyout, so that only one flyout is shown at
    ''' a time.
    ''' </summary>
    Private Sub TilesReceipt_Press(sender As Object, e As TileEventArgs) Handles Me.Press
        timer.Enabled = True
        If CarpetFly.IsPopupOpen Then CarpetFly.HideBeakForm()
        If AdvanceFly.IsPopupOpen Then AdvanceFly.HideBeakForm()

    End Sub
    ''' <summary>
    ''' Long-press delay: if no Click stops it within 500 ms, the Tick event opens a flyout for the
    ''' tile under the mouse.
    ''' </summary>
    Private WithEvents timer As New Timer With {.Interval = 500}
    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        Try
            ' Disabled first, so that each long press opens at most one flyout.
            timer.Enabled = False
            Dim hitData As TileControlHitInfo = MyBase.Info.TileControl.CalcHitInfo(System.Windows.Forms.Control.MousePosition)
            If hitData.HitTest = TileControlHitTest.Item Then
                ' Carpet and category tiles get the carpet flyout, and tiles named Advance get the
                ' advance flyout. The beak points at the top centre of the tile: X 100 and width
                ' 150 give 175.
                If hitData.ItemInfo.Item.Name = "Carpet" Or hitData.ItemInfo.Item.Name = "Category" Then
                    CarpetFly.ShowBeakForm(New Point(CInt(hitData.ItemInfo.Bounds.X + hitData.ItemInfo.Bounds.Width / 2), hitData.ItemInfo.Bounds.Top), True)
                ElseIf hitData.ItemInfo.Item.Name = "Advance" Then
                    AdvanceFly.ShowBeakForm(New Point(CInt(hitData.ItemInfo.Bounds.X + hitData.ItemInfo.Bounds.Width / 2), hitData.ItemInfo.Bounds.Top), True)
                End If
            ElseIf hitData.HitTest = TileControlHitTest.Tile Then
            ElseIf hitData.HitTest = TileControlHitTest.GroupText Then
                ' Holding on a group caption also opens the carpet flyout, centred on that
                ' caption.
                CarpetFly.ShowBeakForm(New Point(CInt(hitData.GroupInfo.Bounds.X + hitData.GroupInfo.Bounds.Width / 2), hitData.GroupInfo.Bounds.Top), True)
            End If
        Catch ex As Exception
            Call UiHelper.ShowMessageBox("Εμφάνιση μενού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try

    End Sub

#Region "Groups"
    ''' <summary>
    ''' Localized captions for each CategoryTypes name, in enum declaration order. They are built
    ''' once and used both to recognise category groups and to map a caption back to its type.
    ''' </summary>
    Private _GroupResource As List(Of String)
    Private ReadOnly Property GroupResource As List(Of String)
        Get
            If Equals(_GroupResource, Nothing) Then
                _GroupResource = New List(Of String)
                For Each Item As String In [Enum].GetNames(GetType(CategoryTypes))
                    Dim valu As String = Enumerations.CategoryTypes.ResourceManager.GetString(Item.ToString)
                    _GroupResource.Add(valu)
                Next
            End If
            Return _GroupResource
        End Get
    End Property
    Private Function GetCaptionFromEnum(ByVal Type As CategoryTypes) As String

        Return Enumerations.CategoryTypes.ResourceManager.GetString(Type.ToString)
    End Function
    ''' <summary>
    ''' Turns a group caption back into a category type through its list index. This works only when
    ''' the enum values run 0, 1, 2 in declaration order, and a caption that is not found gives -1.
    ''' </summary>
    Private Function GetTypeFromCaption(ByVal Caption As String) As CategoryTypes
        Return GroupResource.IndexOf(Caption)
    End Function

#End Region

#Region "Popups"

    ''' <summary>
    ''' Rebuilds the service buttons each time the carpet flyout opens, based on the category group
    ''' of the item under the mouse.
    ''' </summary>
    Private Sub CarpetFly_Showing(sender As Object, e As DevExpress.Utils.FlyoutPanelEventArgs) Handles _CarpetFly.Showing

        Dim hitData As TileControlHitInfo = MyBase.Info.TileControl.CalcHitInfo(System.Windows.Forms.Control.MousePosition)
        ' Reads the caption of the hovered item's group. This must be one of the GroupResource
        ' captions for a category to be found.
        Dim hitCategory = GetTypeFromCaption(hitData.ItemInfo.Item.Group.Text)

        Dim CarpetFly_Buttons As DevExpress.XtraEditors.ButtonPanel.BaseButtonCollection = CType(CarpetFly.Controls(0), WindowsUIButtonPanel).Buttons
        ' Removes only the buttons tagged with a CategoryTypes value from the previous opening.
        ' The Delete button and the separator carry no such tag and stay.
        CarpetFly_Buttons.RemoveRange((From btn In CType(CarpetFly.Controls(0), WindowsUIButtonPanel).Buttons Where TypeOf btn Is WindowsUIButton AndAlso TypeOf CType(btn, WindowsUIButton).Tag Is CategoryTypes Select btn).ToArray)
        ' The category is turned into a two-digit code, for example 3 becomes "03", and matched as
        ' text against each service's CategoryTypes string.
        Dim code As String = CInt(hitCategory).ToString("00")
        ' Takes four services that are flagged for the beak menu and only then sorts those four by
        ' SORT, so the sort does not decide which four are chosen.
        Dim Services = (From s In New XPQuery(Of Data.PersistentObjects.Model.Service)(_Receipt.Session)
                Where s.CategoryTypes.Contains(code) AndAlso s.ShowInBeakMenu = True
                Select s Take 4).ToList.OrderBy(Function(x) x.SORT)
        If Services.Count > 0 Then
            For Each item In Services
                Dim aButton = New WindowsUIButton
                With aButton
                    ' Check buttons tagged with the category, which lets the next opening find and
                    ' remove them.
                    .Style = Docking2010.ButtonStyle.CheckButton
                    .Caption = item.Shortcut
                    .Tag = hitCategory
                End With
                CType(CarpetFly.Controls(0), WindowsUIButtonPanel).Buttons.Add(aButton)

            Next
        End If
    End Sub
    ''' <summary>
    ''' Declared WithEvents so that CarpetFly_Showing is attached to the flyout once the lazy getter
    ''' creates it.
    ''' </summary>
    Private WithEvents _CarpetFly As DevExpress.Utils.FlyoutPanel
    Private ReadOnly Property CarpetFly As DevExpress.Utils.FlyoutPanel
        Get
            If Equals(_CarpetFly, Nothing) Then
                _CarpetFly = New DevExpress.Utils.FlyoutPanel()
                With _CarpetFly
                    .Size = New System.Drawing.Size(300, 100)
                    .OwnerControl = Application.OpenForms(0)
                    ' The panel starts with a Delete button and a separator, and CarpetFly_Showing
                    ' appends the service buttons after them.
                    Dim FlyPanel As New WindowsUIButtonPanel With {.Width = 400, .Height = 100, .ContentAlignment = ContentAlignment.MiddleLeft, .Padding = New System.Windows.Forms.Padding(10)}
                    Dim Btn As WindowsUIButton = New WindowsUIButton
                    With Btn
                        .Caption = "Διαγραφή"
                    End With
                    With FlyPanel
                        .Buttons.Add(Btn)
                        .Buttons.Add(New WindowsUISeparator())
                    End With
                    .Controls.Add(FlyPanel)
                End With
            End If

            Return _CarpetFly
        End Get
    End Property
    ''' <summary>
    ''' Advance flyout, built on first access, with a wrapping panel of preset values.
    ''' </summary>
    Private WithEvents _AdvanceFly As DevExpress.Utils.FlyoutPanel
    Private ReadOnly Property AdvanceFly As DevExpress.Utils.FlyoutPanel
        Get
            If Equals(_AdvanceFly, Nothing) Then
                _AdvanceFly = New DevExpress.Utils.FlyoutPanel()
                With _AdvanceFly
                    .Size = New System.Drawing.Size(300, 200)
                    .OwnerControl = Application.OpenForms(0)
                    Dim FlyPanel As New WindowsUIButtonPanel With {.Width = 400, .Height = 200, .ContentAlignment = ContentAlignment.MiddleLeft, .Padding = New System.Windows.Forms.Padding(10), .WrapButtons = True}
                    ' Twenty buttons, 5 through 100 in steps of 5, each with its value as both
                    ' caption and Tag.
                    For i As Integer = 5 To 100 Step 5
                        Dim btn As New WindowsUIButton
                        With btn
                            .Caption = i
                            .Tag = i
                        End With
                        FlyPanel.Buttons.Add(btn)
                    Next
                    .Controls.Add(FlyPanel)
                End With
            End If

            Return _AdvanceFly
        End Get
    End Property

#End Region


#Region "Tiles"
    ''' <summary>
    ''' Header tile that shows the accepting customer's name, address, postal code and region as
    ''' stacked text elements.
    ''' </summary>
    Public Class CustomerTile
        Inherits Views.WindowsUI.Tile
        Private _FullName As TileItemElement
        Public ReadOnly Property FullName As TileItemElement
            Get
                If Equals(_FullName, Nothing) Then
                    _FullName = New TileItemElement
                    With _FullName
                        .TextAlignment = TileItemContentAlignment.TopLeft
                        .StretchHorizontal = True
                        .Text = "Ονοματεπώνυμο Πελάτη"
                        With .Appearance.Normal
                            .Font = UiHelper.TileHeaderFont
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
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
                        ' The anchor index is read from Elements, so FullName must already be
                        ' added. The constructor adds the elements in anchor order, which gives
                        ' index 0 here.
                        .AnchorElement = FullName
                        .AnchorElementIndex = Elements.IndexOf(FullName)
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Bottom
                        With .Appearance.Normal
                            .Font = UiHelper.TileMediumFont
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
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
                        .StretchHorizontal = False
                        .Text = "T.K."
                        ' Anchored under Address. Address is already added when this getter runs
                        ' from the constructor, so its index is 1.
                        .AnchorElement = Address
                        .AnchorElementIndex = Elements.IndexOf(Address)
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Bottom
                        .Width = 35
                        With .Appearance.Normal
                            .Font = UiHelper.TileMediumFont
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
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
                        .AnchorElementIndex = Elements.IndexOf(AreaCode)
                        .AnchorAlignment = DevExpress.Utils.AnchorAlignment.Right
                        With .Appearance.Normal
                            .Font = UiHelper.TileMediumFont
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                        End With
                    End With
                End If
                Return _Area
            End Get
        End Property
        Private _HomePhone As TileItemElement
        Private _WorkPhone As TileItemElement
        ''' <summary>
        ''' The elements are added in anchor order, because each later element's getter looks up the
        ''' index of the element it hangs from.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.Group = TilesReceipt.DocumentGroupTitle
            MyBase.Elements.Add(FullName)
            MyBase.Elements.Add(Address)
            MyBase.Elements.Add(AreaCode)
            MyBase.Elements.Add(Area)
            MyBase.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.False
        End Sub
        ''' <summary>
        ''' Copies the customer's fields onto the elements. The region's DESCRIPTION is read
        ''' directly, so the customer must have a Region.
        ''' </summary>
        Public Overloads Sub Assign(Customer As NortaVan.Data.PersistentObjects.Model.Customer)
            Me.FullName.Text = Customer.FullName
            Me.Address.Text = Customer.Address
            Me.AreaCode.Text = Customer.AreaCode
            Me.Area.Text = Customer.Region.DESCRIPTION
        End Sub
    End Class
    ''' <summary>
    ''' Generic tile that shows one receipt member, named by a path, above a fixed caption.
    ''' </summary>
    Public Class SingleItemTile
        Inherits Views.WindowsUI.Tile
        Private fieldName As String
        Private captionText As String
        Private _FieldElement As TileItemElement
        Public ReadOnly Property FieldElement As TileItemElement
            Get
                If Equals(_FieldElement, Nothing) Then
                    _FieldElement = New TileItemElement
                    With _FieldElement
                        .TextAlignment = TileItemContentAlignment.Default
                        .StretchHorizontal = True
                        .StretchVertical = True
                        .Text = "0"
                        With .Appearance.Normal
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                            .Font = UiHelper.TileSumFont
                            With .TextOptions
                                .HAlignment = DevExpress.Utils.HorzAlignment.Center
                                .VAlignment = DevExpress.Utils.VertAlignment.Center
                                .WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With

                    End With
                End If
                Return _FieldElement
            End Get
        End Property
        Private _CaptionElement As TileItemElement
        Public ReadOnly Property CaptionElement As TileItemElement
            Get
                If Equals(_CaptionElement, Nothing) Then
                    _CaptionElement = New TileItemElement
                    With _CaptionElement
                        .TextAlignment = TileItemContentAlignment.BottomLeft
                        .StretchHorizontal = True
                        ' Uses captionText, so the constructor sets captionText before AddElements
                        ' creates this element.
                        .Text = captionText
                        .Appearance.Normal.Font = UiHelper.TileMediumFont
                    End With
                End If
                Return _CaptionElement
            End Get
        End Property
        ''' <summary>
        ''' Stores the group, caption and member path before the elements are built, because the
        ''' caption getter reads captionText.
        ''' </summary>
        Public Sub New(ByVal Group As String, ByVal Caption As String, ByVal Field As String)
            MyBase.New()
            MyBase.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.False
            MyBase.Properties.ItemSize = TileItemSize.Medium
            Me.Group = Group
            captionText = Caption
            fieldName = Field

            AddElements()
        End Sub
        Private Sub AddElements()
            MyBase.Elements.Add(FieldElement)
            MyBase.Elements.Add(CaptionElement)
        End Sub
        ''' <summary>
        ''' Resolves the member path on the receipt. A name such as "A" is read directly, and "A.B"
        ''' reads A and then B on the result. Paths with three or more parts leave the text
        ''' unchanged.
        ''' </summary>
        Public Overloads Sub Assign(Document As Receipt)
            Dim count As Integer = fieldName.Split("."c).Count
            Select Case count
                Case 1
                    Me.FieldElement.Text = Document.GetMemberValue(fieldName)

                Case 2
                    Me.FieldElement.Text = Document.GetMemberValue(fieldName.Split("."c)(0)).GetMemberValue(fieldName.Split("."c)(1))
            End Select


        End Sub
    End Class
    ''' <summary>
    ''' Header tile that shows the receipt NUMBER with a caption.
    ''' </summary>
    Public Class DocumentNumberTile
        Inherits Views.WindowsUI.Tile
        ''' <summary>
        ''' Runs the parameterless constructor first to build the elements, then fills them.
        ''' </summary>
        Public Sub New(Document As Receipt)
            Me.New()
            Me.Assign(Document)
        End Sub
        Public Sub New()
            MyBase.New()
            Me.Group = TilesReceipt.DocumentGroupTitle
            MyBase.Elements.Add(DocumentNumber)
            MyBase.Elements.Add(TileCaption)
            MyBase.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.False
            MyBase.Properties.ItemSize = TileItemSize.Medium
        End Sub
        Private _DocumentNumber As TileItemElement
        Public ReadOnly Property DocumentNumber As TileItemElement
            Get
                If Equals(_DocumentNumber, Nothing) Then
                    _DocumentNumber = New TileItemElement
                    With _DocumentNumber
                        .TextAlignment = TileItemContentAlignment.Default
                        .StretchHorizontal = True
                        .StretchVertical = True
                        .Text = "0"
                        With .Appearance.Normal
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                            .Font = UiHelper.TileSumFont
                            With .TextOptions
                                .HAlignment = DevExpress.Utils.HorzAlignment.Center
                                .VAlignment = DevExpress.Utils.VertAlignment.Center
                                .WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With

                    End With
                End If
                Return _DocumentNumber
            End Get
        End Property
        Private _TileCaption As TileItemElement
        Public ReadOnly Property TileCaption As TileItemElement
            Get
                If Equals(_TileCaption, Nothing) Then
                    _TileCaption = New TileItemElement
                    With _TileCaption
                        .TextAlignment = TileItemContentAlignment.BottomLeft
                        .StretchHorizontal = True
                        .Text = "Αριθμός"
                        .Appearance.Normal.Font = UiHelper.TileMediumFont
                    End With
                End If
                Return _TileCaption
            End Get
        End Property
        ''' <summary>
        ''' The receipt NUMBER is assigned as the tile text.
        ''' </summary>
        Public Overloads Sub Assign(Document As Receipt)
            Me.DocumentNumber.Text = Document.NUMBER
        End Sub
    End Class
    ''' <summary>
    ''' Header tile that shows the receipt's Pieces value.
    ''' </summary>
    Public Class PiecesTile
        Inherits Views.WindowsUI.Tile
        ''' <summary>
        ''' Sets the name to Pieces and fills the tile. The parameterless constructor used by
        ''' TilesReceipt sets no name.
        ''' </summary>
        Public Sub New(Document As Receipt)
            Me.New()
            MyBase.Name = "Pieces"
            Me.Assign(Document)
        End Sub
        Public Sub New()
            MyBase.New()
            Me.Group = TilesReceipt.DocumentGroupTitle
            MyBase.Elements.Add(Pieces)
            MyBase.Elements.Add(TileCaption)
            MyBase.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.False
            MyBase.Properties.ItemSize = TileItemSize.Medium
        End Sub
        Private _Pieces As TileItemElement
        Public ReadOnly Property Pieces As TileItemElement
            Get
                If Equals(_Pieces, Nothing) Then
                    _Pieces = New TileItemElement
                    With _Pieces
                        .TextAlignment = TileItemContentAlignment.MiddleCenter
                        .StretchHorizontal = True
                        .Text = "Τεμάχια"
                        With .Appearance.Normal
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                            .Font = UiHelper.TileSumFont
                            With .TextOptions
                                .HAlignment = DevExpress.Utils.HorzAlignment.Center
                                .VAlignment = DevExpress.Utils.VertAlignment.Center
                                .WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With

                    End With
                End If
                Return _Pieces
            End Get
        End Property
        Private _TileCaption As TileItemElement
        Public ReadOnly Property TileCaption As TileItemElement
            Get
                If Equals(_TileCaption, Nothing) Then
                    _TileCaption = New TileItemElement
                    With _TileCaption
                        .TextAlignment = TileItemContentAlignment.BottomLeft
                        .StretchHorizontal = True
                        .Text = "Τεμάχια"
                        .Appearance.Normal.Font = UiHelper.TileMediumFont
                    End With
                End If
                Return _TileCaption
            End Get
        End Property
        ''' <summary>
        ''' Receipt Pieces is assigned as the text.
        ''' </summary>
        Public Overloads Sub Assign(Document As Receipt)
            Me.Pieces.Text = Document.Pieces
        End Sub
    End Class
    ''' <summary>
    ''' Header tile that shows the receipt's ADVANCE value. The name Advance, which the long-press
    ''' timer checks, is set only by the constructor that takes a receipt.
    ''' </summary>
    Public Class AdvanceTile
        Inherits Views.WindowsUI.Tile
        Public Sub New(Document As Receipt)
            Me.New()
            MyBase.Name = "Advance"
            Me.Assign(Document)
        End Sub
        Public Sub New()
            MyBase.New()
            Me.Group = TilesReceipt.DocumentGroupTitle
            MyBase.Elements.Add(Advance)
            MyBase.Elements.Add(TileCaption)
            MyBase.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.False
            MyBase.Properties.ItemSize = TileItemSize.Medium
        End Sub
        Private _Advance As TileItemElement
        Public ReadOnly Property Advance As TileItemElement
            Get
                If Equals(_Advance, Nothing) Then
                    _Advance = New TileItemElement
                    With _Advance
                        .TextAlignment = TileItemContentAlignment.MiddleCenter
                        .StretchHorizontal = True
                        .Text = "Προκαταβολή"
                        With .Appearance.Normal
                            .Options.UseTextOptions = True
                            .Options.UseFont = True
                            .Font = UiHelper.TileSumFont
                            With .TextOptions
                                .HAlignment = DevExpress.Utils.HorzAlignment.Center
                                .VAlignment = DevExpress.Utils.VertAlignment.Center
                                .WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With

                    End With
                End If
                Return _Advance
            End Get
        End Property
        Private _TileCaption As TileItemElement
        Public ReadOnly Property TileCaption As TileItemElement
            Get
                If Equals(_TileCaption, Nothing) Then
                    _TileCaption = New TileItemElement
                    With _TileCaption
                        .TextAlignment = TileItemContentAlignment.BottomLeft
                        .StretchHorizontal = True
                        .Text = "Προκαταβολή"
                        .Appearance.Normal.Font = UiHelper.TileMediumFont
                    End With
                End If
                Return _TileCaption
            End Get
        End Property
        ''' <summary>
        ''' Receipt ADVANCE is assigned as the text.
        ''' </summary>
        Public Overloads Sub Assign(Document As Receipt)
            Me.Advance.Text = Document.ADVANCE

        End Sub
    End Class

    ''' <summary>
    ''' Tile for a single carpet, showing its category description, code and summed detail value. It
    ''' keeps the carpet so Assign can match tiles by category OID.
    ''' </summary>
    Public Class ItemTile
        Inherits Views.WindowsUI.Tile
        Private _Carpet As NortaVan.Data.PersistentObjects.Model.Carpet
        Public ReadOnly Property Carpet As NortaVan.Data.PersistentObjects.Model.Carpet
            Get
                Return _Carpet
            End Get
        End Property
        ''' <summary>
        ''' The elements are filled first and the carpet is stored afterwards. The group is the
        ''' localized caption of the carpet's category type, which puts the tile in a category-type
        ''' group.
        ''' </summary>
        Public Sub New(ByVal Item As NortaVan.Data.PersistentObjects.Model.Carpet)
            Me.New()
            MyBase.Name = "Carpet"
            Me.Assign(Item)
            _Carpet = Item
            Me.Group = GetCaptionFromEnum(_Carpet.Categorie.CategoryType)
        End Sub
        Private Function GetCaptionFromEnum(ByVal Type As CategoryTypes) As String

            Return Enumerations.CategoryTypes.ResourceManager.GetString(Type.ToString)
        End Function
        Public Sub New()
            MyBase.New()
            MyBase.Name = "Carpet"
            MyBase.Elements.Add(ItemTitle)
            MyBase.Elements.Add(ItemCode)
            MyBase.Elements.Add(ItemValue)
            MyBase.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.False
            MyBase.Properties.ItemSize = TileItemSize.Medium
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
                        .Text = "0.0"
                    End With
                End If
                Return _ItemValue
            End Get
        End Property
        Private _WorkPhone As TileItemElement
        ''' <summary>
        ''' Fills title, code and value from the carpet. The value is the sum of all CarpetDetails
        ''' values with one decimal, for example 12.3 and 3.4 show as "15.7".
        ''' </summary>
        Public Overloads Sub Assign(Item As NortaVan.Data.PersistentObjects.Model.Carpet)
            Me.ItemTitle.Text = Item.Categorie.DESCRIPTION
            Me.ItemCode.Text = Item.Code
            Me.ItemValue.Text = Item.CarpetDetails.Sum(Function(t) t.Value).ToString("0.0")

        End Sub
    End Class
    ''' <summary>
    ''' Tile that stands for every carpet of one category on the receipt, showing the category
    ''' description and how many pieces it holds.
    ''' </summary>
    Public Class ItemGroupTile
        Inherits Views.WindowsUI.Tile
        Private _Category As NortaVan.Data.PersistentObjects.Model.Categorie
        Public ReadOnly Property Category As NortaVan.Data.PersistentObjects.Model.Categorie
            Get
                Return _Category
            End Get
        End Property
        Private _Pieces As Integer
        Public ReadOnly Property Pieces As Integer
            Get
                Return _Pieces
            End Get
        End Property
        ''' <summary>
        ''' Takes a category and count pair from Assign's grouping and places the tile in the
        ''' category-type group.
        ''' </summary>
        Public Sub New(ByVal Parent As KeyValuePair(Of NortaVan.Data.PersistentObjects.Model.Categorie, Integer))
            Me.New()
            MyBase.Name = "Category"
            Me.Group = GetCaptionFromEnum(Parent.Key.CategoryType)
            Me.Assign(Parent)
        End Sub
        Public Sub New()
            MyBase.New()
            MyBase.Name = "Category"
            MyBase.Elements.Add(ItemTitle)
            MyBase.Elements.Add(PiecesCaptionElement)
            MyBase.Elements.Add(PiecesElement)
            ' Unlike the header tiles, group tiles allow checking.
            MyBase.Properties.AllowCheck = DevExpress.Utils.DefaultBoolean.True
            MyBase.Properties.ItemSize = TileItemSize.Medium
        End Sub
        Private Function GetCaptionFromEnum(ByVal Type As CategoryTypes) As String

            Return Enumerations.CategoryTypes.ResourceManager.GetString(Type.ToString)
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
                        ' The anchor index is taken from Elements, so PiecesCaptionElement must be
                        ' added before this element. The constructor adds them in that order.
                        .AnchorElement = PiecesCaptionElement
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
        ''' Stores the category and count, which TilesReceipt.Assign uses to find this tile again
        ''' and update it in place.
        ''' </summary>
        Public Overloads Sub Assign(ByVal Parent As KeyValuePair(Of NortaVan.Data.PersistentObjects.Model.Categorie, Integer))
            _Category = Parent.Key
            _Pieces = Parent.Value
            Me.ItemTitle.Text = Parent.Key.DESCRIPTION
            Me.PiecesElement.Text = Parent.Value
        End Sub

    End Class

#End Region

    Private Declare Function GetCursorPos Lib "user32" (lpPoint As Point) As Long
    ''' <summary>
    ''' Opens an existing receipt: builds the layout, header tiles and buttons, then fills
    ''' everything from the receipt through Assign.
    ''' </summary>
    Public Sub New(Receipt As NortaVan.Data.PersistentObjects.Model.Receipt)
        Me.Name = "TilesReceipt"
        _Receipt = Receipt
        Me.Initialize()
        Me.InitializeTiles()
        Me.Assign(Receipt)
    End Sub

End Class

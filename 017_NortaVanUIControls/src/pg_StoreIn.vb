' Runs a receipt-entry page where items are taken in for a customer, shown as tiles grouped by
' category, given services and an advance, then printed as a numbered document and labels.
' Assign(Customer) or Assign(Receipt) sets the shared receipt, and Assign(Receipt) rebuilds the
' tiles from its Incomings; every action that adds or edits items ends by calling it again.
' Holding a tile arms a 500 ms timer whose tick opens a beak flyout for services or advance
' amounts, while a plain click disarms it. New items get sequential OIDs from GetNewItem, and
' PrintDocument commits the receipt number before any report is printed.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.Xpo.DB
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
''' <summary>
''' A WindowsUI page whose content is one lazily built TileControl; most members are lazy properties
''' creating their control on first access.
''' </summary>
Public Class pg_StoreIn
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    ''' <summary>
    ''' The receipt on screen, set only by the two Assign overloads; almost every handler
    ''' dereferences it, so Assign must run before the page is used.
    ''' </summary>
    Private _Receipt As Model.Receipt

    Public Sub New()
        ' The base constructor takes the container from UiHelper.Manager, so that manager must
        ' exist before the page is created.
        MyBase.New(UiHelper.Manager.Container)
        ' Registers the tile control as the view's document and adds the action buttons at runtime
        ' only; in the designer the page stays empty.
        If Not Me.DesignMode Then
            Document = UiHelper.View.AddDocument(TileControl)
            InitializeButtons()
        End If
        Me.Name = "StoreIn"
        MyBase.Subtitle = "Παραλαβή ειδών"
    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses below (ItemPress, ItemClick, RightItemClick) bind as
    ''' soon as the TileControl getter assigns this field.
    ''' </summary>
    Private WithEvents _tileControl As TileControl
    Private ReadOnly Property Receipt As Model.Receipt
        Get
            Return _Receipt
        End Get
    End Property

    ''' <summary>
    ''' Builds the tile control on first use, with groups in a fixed order: document info first, one
    ''' group per CategoryTypes value, and the details group last.
    ''' </summary>
    Protected Friend ReadOnly Property TileControl As TileControl
        Get
            If Object.Equals(_tileControl, Nothing) Then
                _tileControl = New TileControl()
                With _tileControl
                    .ShowGroupText = True
                    .AllowDrag = False
                    .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
                    .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
                    .Padding = New System.Windows.Forms.Padding(15)
                    .ItemSize = 150
                    .IndentBetweenGroups = 25
                    .RowCount = 5
                    .ColumnCount = 1
                    .EnableItemDoubleClickEvent = True
                End With
                ' DocumentGroup and DetailsGroup get no Tag, so the Tag filters in Assign skip
                ' them and match only category groups.
                _tileControl.Groups.Add(DocumentGroup)
                ' Each category group's Tag holds its enum value; Assign and CarpetFly_Showing use
                ' this Tag to find a category's group.
                For Each gItem As CategoryTypes In [Enum].GetValues(GetType(CategoryTypes))
                    Dim tileGroup As New TileGroup
                    With tileGroup
                        .Name = gItem.ToString()
                        .Text = GroupResource.Item(gItem)
                        .Tag = gItem
                    End With
                    _tileControl.Groups.Add(tileGroup)
                Next
                ' Added last, so the details of a clicked category always show below all category
                ' groups.
                _tileControl.Groups.Add(DetailsGroup)
            End If
            Return _tileControl
        End Get
    End Property

    ''' <summary>
    ''' Header group with the accepter, advance and document-number tiles, in that order.
    ''' </summary>
    Private _DocumentGroup As TileGroup
    Private ReadOnly Property DocumentGroup As TileGroup
        Get
            If Object.Equals(_DocumentGroup, Nothing) Then
                _DocumentGroup = New TileGroup
                With _DocumentGroup
                    .Text = "Στοιχεία Παραστατικού"
                    .Items.Add(AccepterTile)
                    .Items.Add(AdvanceTile)
                    .Items.Add(DocuNumTile)
                End With
            End If
            Return _DocumentGroup
        End Get
    End Property

    ''' <summary>
    ''' Filled by tileControl_ItemClick with one tile per item of the chosen category; its
    ''' single-space text marks it as empty.
    ''' </summary>
    Private _DetailsGroup As TileGroup
    Private ReadOnly Property DetailsGroup As TileGroup
        Get
            If Object.Equals(_DetailsGroup, Nothing) Then
                _DetailsGroup = New TileGroup
                With _DetailsGroup
                    ' A blank caption keeps the group present but untitled until a category is
                    ' chosen.
                    .Text = " "
                End With
            End If
            Return _DetailsGroup
        End Get
    End Property

    ''' <summary>
    ''' Adds the page buttons in a fixed order, each with its Buttons enum value as Tag; AddButton
    ''' finds the add button through that Tag.
    ''' </summary>
    Private Sub InitializeButtons()
        For Each button As NortaVan.Core.General.Buttons In {NortaVan.Core.General.Buttons.AddItem, NortaVan.Core.General.Buttons.Save, NortaVan.Core.General.Buttons.Delete, NortaVan.Core.General.Buttons.Print, NortaVan.Core.General.Buttons.PrintLable}
            Dim newButton As New WindowsUIButton
            With newButton
                ' Caption and image come from resources keyed by the enum member name, e.g. the
                ' key "AddItem" for Buttons.AddItem.
                .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(button.ToString())
                .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(button.ToString())
                .Tag = button
                .ImageLocation = CType(3, DevExpress.XtraBars.Docking2010.ImageLocation)
            End With
            Me.Buttons.Add(newButton)
        Next
    End Sub

    ''' <summary>
    ''' Maps each category enum value to its display caption, used as the title of that category's
    ''' tile group.
    ''' </summary>
    Private _GroupResource As Dictionary(Of CategoryTypes, String)
    Private ReadOnly Property GroupResource As Dictionary(Of CategoryTypes, String)
        Get
            If Object.Equals(_GroupResource, Nothing) Then
                _GroupResource = New Dictionary(Of CategoryTypes, String)
                With NortaVan.Core.Resources.Enumerations.CategoryTypes.ResourceManager
                    For Each category As CategoryTypes In [Enum].GetValues(GetType(CategoryTypes))
                        ' Looks up the caption by the enum member name in the category resource
                        ' file.
                        Dim text = .GetString(category.ToString())
                        _GroupResource.Add(category, text)
                    Next
                End With
            End If
            Return _GroupResource
        End Get
    End Property

    ''' <summary>
    ''' Shows the receipt's accepter; filled by Assign from Receipt.ACCEPTER.
    ''' </summary>
    Private _AccepterTile As CustomerTile
    Private ReadOnly Property AccepterTile As CustomerTile
        Get
            If Object.Equals(_AccepterTile, Nothing) Then
                _AccepterTile = New CustomerTile
            End If
            Return _AccepterTile
        End Get
    End Property
    ''' <summary>
    ''' Shows the advance payment; Assign and AdvancePanel_ButtonClick update its text.
    ''' </summary>
    Private _AdvanceTile As AdvanceTile
    Private ReadOnly Property AdvanceTile As AdvanceTile
        Get
            If Object.Equals(_AdvanceTile, Nothing) Then
                ' Starts at "0.0" until a receipt is assigned.
                _AdvanceTile = New AdvanceTile("Προκαταβολή", "0.0")
            End If
            Return _AdvanceTile
        End Get
    End Property
    Private _DocuNumTile As DocuNumTile
    Private ReadOnly Property DocuNumTile As DocuNumTile
        Get
            If Object.Equals(_DocuNumTile, Nothing) Then
                ' Shows the receipt number; it stays "0" until PrintDocument assigns the next
                ' number of the series.
                _DocuNumTile = New DocuNumTile("Αριθμός", "0")
            End If
            Return _DocuNumTile
        End Get
    End Property

    ''' <summary>
    ''' Starts a new receipt for a customer in its own nested unit of work, so all edits stay apart
    ''' from the parent session until PrintDocument commits them.
    ''' </summary>
    Public Sub Assign(Customer As Model.Customer)
        ' The nested unit of work is opened on the customer's session, which ties the receipt to
        ' the session the customer was loaded from.
        _Receipt = New Model.Receipt(Customer.Session.BeginNestedUnitOfWork())
        ' GetNestedObject brings the current branch and the customer into the nested session, so
        ' the receipt refers only to objects of its own session.
        _Receipt.Branch = CType(_Receipt.Session, NestedUnitOfWork).GetNestedObject(Of Model.Branch)(dbHelper.Defaults.CurrentBranch)
        _Receipt.ACCEPTER = CType(_Receipt.Session, NestedUnitOfWork).GetNestedObject(Of Model.Customer)(Customer)
        ' Marks the receipt as issued today; PrintDocument sets this date again at print time.
        _Receipt.PUBLISHED = Date.Today
        ' Hands off to the other overload so a new receipt is drawn the same way as an existing
        ' one.
        Assign(_Receipt)
    End Sub

    ''' <summary>
    ''' Returns the first page button whose Tag is Buttons.AddItem; First throws if
    ''' InitializeButtons has not run, as in design mode.
    ''' </summary>
    Private ReadOnly Property AddButton As WindowsUIButton
        Get
            ' Each page button is cast to WindowsUIButton, so every entry in Buttons must be one.
            Return (From b In Me.Buttons.Select(Function(b) CType(b, WindowsUIButton))
                    Where b.Tag = NortaVan.Core.General.Buttons.AddItem
                    Select b).First
        End Get
    End Property

    ''' <summary>
    ''' Redraws the page from a receipt: it fills the header tiles, then for each category adds a
    ''' single item tile or one group tile carrying the count.
    ''' </summary>
    Public Sub Assign(Receipt As Model.Receipt)
        _Receipt = Receipt
        ' BeginUpdate/EndUpdate wrap the tile changes so the page is redrawn once at the end.
        MyBase.BeginUpdate()
        ' A printed receipt can't take new items, so the add button is disabled once PRINTED is
        ' set.
        AddButton.Enabled = Not Receipt.PRINTED
        AccepterTile.Assign(Receipt.ACCEPTER)
        AdvanceTile.Assign(Receipt.ADVANCE.ToString("0.00"))
        DocuNumTile.Assign(Receipt.NUMBER.ToString("0"))
        ' Counts incomings per category; three items in one category and one in another give pairs
        ' (first category, 3) and (second category, 1).
        Dim categories = (From c In Receipt.Incomings
                          Group c By Key = c.Carpet.Categorie Into Group
                          Select New KeyValuePair(Of Model.Categorie, Integer)(Key, Group.Count)).ToList
        ' Categories are handled in CategoryTypes order, so tiles are added to groups in a stable
        ' order.
        For Each pair In categories.OrderBy(Function(x) x.Key.CategoryType)
            ' Finds the tile group whose Tag equals the category's type; the IsNot Nothing check
            ' skips the untagged document and details groups.
            Dim tileGroup = (From g In TileControl.Groups
                             Where g.Tag IsNot Nothing AndAlso g.Tag = pair.Key.CategoryType
                             Select g).FirstOrDefault
            ' A category with no matching group is skipped and gets no tile.
            If Object.Equals(tileGroup, Nothing) Then
            ElseIf pair.Value = 1 Then
                ' A category with exactly one item shows that item itself; a tile is added only
                ' when none exists yet, so repeated Assign calls don't duplicate it.
                Dim carpetTile = CType((From it In tileGroup.Items
                                        Where TypeOf it Is ItemTile AndAlso CType(it, ItemTile).Carpet.Categorie.OID = pair.Key.OID
                                        Select it).FirstOrDefault, ItemTile)
                ' Takes the first incoming of this category; with a count of one it is the only
                ' one.
                If Object.Equals(carpetTile, Nothing) Then
                    Dim carpet = (From cc In Receipt.Incomings
                                  Where cc.Carpet.Categorie.OID = pair.Key.OID
                                  Select crp = cc.Carpet).FirstOrDefault
                    tileGroup.Items.Add(New ItemTile(carpet))
                End If
            Else
                ' With two or more items the category collapses into one ItemGroupTile, so
                ' single-item tiles left from when the count was one are collected for removal.
                Dim carpetTiles = (From xt In tileGroup.Items
                                   Where TypeOf xt Is ItemTile AndAlso CType(xt, ItemTile).Carpet.Categorie.OID = pair.Key.OID
                                   Select xt).ToList
                Dim groupTile As ItemGroupTile
                ' Removal runs from the last index to the first over a separate list, so the loop
                ' never walks the collection it removes from.
                If carpetTiles.Count > 0 Then
                    ' The loop runs backwards, from the last collected tile to the first.
                    For s As Integer = carpetTiles.Count - 1 To 0 Step -1
                        tileGroup.Items.Remove(CType(carpetTiles(s), TileItem))
                    Next
                End If
                ' Looks for an existing group tile of this category so it can be updated instead
                ' of added twice.
                groupTile = CType((From ctit In tileGroup.Items
                                   Where TypeOf ctit Is ItemGroupTile AndAlso CType(ctit, ItemGroupTile).Category.OID = pair.Key.OID
                                   Select ctit).FirstOrDefault, ItemGroupTile)
                ' A new category gets a new group tile; an existing one is updated with the new
                ' count through Assign(pair).
                If Object.Equals(groupTile, Nothing) Then
                    tileGroup.Items.Add(New ItemGroupTile(pair))
                Else
                    groupTile.Assign(pair)
                End If
            End If
        Next
        ' Ends the batch update started above.
        MyBase.EndUpdate()
    End Sub

    Private Sub pg_StoreIn_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick

    End Sub
    ''' <summary>
    ''' Detects a long press: ItemPress starts this 500 ms timer and ItemClick stops it, so Tick
    ''' fires only when the button is held for 500 ms without a click.
    ''' </summary>
    Private WithEvents timer As New Timer With {.Interval = 500}
    ''' <summary>
    ''' Opens the flyout that fits whatever lies under the mouse when the long press completes.
    ''' </summary>
    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        Try
            ' One-shot: the timer is stopped first, so each press opens at most one flyout.
            timer.Enabled = False
            ' The mouse position is re-read and hit-tested here, so the flyout matches where the
            ' pointer is now, not where the press began.
            Dim p = TileControl.PointToClient(System.Windows.Forms.Control.MousePosition)
            Dim hinfo As TileControlHitInfo = TileControl.CalcHitInfo(p)
            ' For an item, the beak points at the item's top centre converted to screen
            ' coordinates.
            If hinfo.HitTest = TileControlHitTest.Item Then
                ' The centre X is X plus half the width, e.g. X 10 and width 150 give 85; the
                ' division yields a Double that is converted back when the Point is built.
                Dim p2 = CType(New Point(hinfo.ItemInfo.Bounds.X + hinfo.ItemInfo.Bounds.Width / 2, hinfo.ItemInfo.[Bounds].Top),
                            System.Drawing.Point)
                Dim location As System.Drawing.Point = TileControl.PointToScreen(p2)
                ' Item and group tiles both open the item flyout; its service buttons are enabled
                ' only while the receipt is unprinted.
                If TypeOf hinfo.ItemInfo.Item Is ItemTile Or TypeOf hinfo.ItemInfo.Item Is ItemGroupTile Then
                    With CarpetFly
                        ' The flyout's button panel is always its first child control, as built in
                        ' CarpetFly.
                        Dim piecesPanel As WindowsUIButtonPanel = CType(CarpetFly.Controls(0), WindowsUIButtonPanel)
                        For Each button As WindowsUIButton In (From i In piecesPanel.Buttons Where TypeOf i Is WindowsUIButton Select i).ToList
                            ' Disables or enables every button on the panel from the receipt's
                            ' printed state.
                            button.Enabled = Not Receipt.PRINTED
                        Next
                        .ShowBeakForm(location, True)
                    End With
                ElseIf TypeOf hinfo.ItemInfo.Item Is AdvanceTile Then
                    ' The advance tile opens the amount picker; the AdvanceFly getter refreshes
                    ' its buttons' enabled state before showing.
                    AdvanceFly.ShowBeakForm(location, True)
                End If
            Else
                ' Presses on item text do nothing; on a group's empty area the item flyout opens
                ' at the group's top centre.
                If hinfo.HitTest = TileControlHitTest.ItemText Then
                ElseIf hinfo.HitTest = TileControlHitTest.Group Then
                    ' Same centring as for items, this time using the group's bounds.
                    Dim p2 = CType(New Point(hinfo.GroupInfo.Bounds.X + hinfo.GroupInfo.Bounds.Width / 2, hinfo.GroupInfo.[Bounds].Top),
                    System.Drawing.Point)
                    ' Shows the item flyout at the computed point.
                    CarpetFly.ShowBeakForm(p2, True)
                Else
                    Debug.WriteLine("")
                End If
            End If
        Catch ex As Exception
            ' Any failure in hit-testing or showing a flyout is reported in a message box instead
            ' of escaping the timer event.
            UiHelper.ShowMessageBox("Εμφάνιση μενού", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Attached to the category flyout's tile control in Fly_Categories: a double-click on a
    ''' category tile adds one new item of that category to the receipt.
    ''' </summary>
    Private Sub tileControl_ItemDoubleClick(sender As Object, e As TileItemEventArgs)
        ' Stops the category flyout's own timer so the double-click doesn't also open its menu.
        Fly_Categories.timer.Enabled = False
        ' The tile's Tag is taken as the category's Guid key; a missing Tag becomes the default
        ' Guid.
        Dim cf = CType(If(e.Item.Tag Is Nothing, Nothing, e.Item.Tag), Guid)
        Dim nc = GetNewItem(cf)
        If Not Object.Equals(nc, Nothing) Then
            ' The new incoming is created in the receipt's session and linked both ways, through
            ' Receipt and Carpet.
            Receipt.Incomings.Add(New Model.Incoming(Receipt.Session) With {.Receipt = Receipt, .Carpet = nc})
        End If
        ' Redraws so the new item appears as a tile or raises its category's count.
        Assign(Receipt)
    End Sub

    ''' <summary>
    ''' Arms the long-press timer and closes any open flyout, so a new press never stacks two
    ''' flyouts.
    ''' </summary>
    Private Sub tileControl_ItemPress(sender As Object, e As TileItemEventArgs) Handles _tileControl.ItemPress
        ' Starts the 500 ms long-press countdown.
        timer.Enabled = True
        ' Closes any flyout left open before a new one can appear.
        If CarpetFly.IsPopupOpen Then CarpetFly.HideBeakForm()
        If AdvanceFly.IsPopupOpen Then AdvanceFly.HideBeakForm()
    End Sub
    Private Sub tileControl_RightItemClick(sender As Object, e As TileItemEventArgs) Handles _tileControl.RightItemClick
    End Sub
    ''' <summary>
    ''' A plain click ends the long-press countdown and then either fills the details group or opens
    ''' an item editor.
    ''' </summary>
    Private Sub tileControl_ItemClick(sender As Object, e As TileItemEventArgs) Handles _tileControl.ItemClick
        ' Disarms the timer so a click never also opens a flyout.
        timer.Enabled = False
        ' While the item flyout is open, clicks are ignored so they don't rebuild the details
        ' behind it.
        If CarpetFly.IsPopupOpen Then Exit Sub
        ' Clicking a group tile lists each item of that category as its own tile in the details
        ' group, captioned with the category description.
        If TypeOf e.Item Is ItemGroupTile Then
            ' The details group is emptied first, so it always shows one category at a time.
            DetailsGroup.Items.Clear()
            DetailsGroup.Text = CType(e.Item, ItemGroupTile).Category.DESCRIPTION
            Dim items = (From i In Receipt.Incomings
                         Where i.Carpet.Categorie.OID = CType(e.Item, ItemGroupTile).Category.OID
                         Select i).ToList

            For Each inc In items
                DetailsGroup.Items.Add(New ItemTile(inc.Carpet))
            Next
        Else
            ' Clicking an item tile opens the editor only when it is in the details group; an item
            ' tile in a category group just empties the details.
            If TypeOf e.Item Is ItemTile Then
                ' Item tiles in the details group are the ones ItemClick built above for the
                ' chosen category.
                If e.Item.Group Is DetailsGroup Then
                    ' RefreshValue and CancelChanges are passed as callbacks, so the page is
                    ' reactivated after the editor closes either way.
                    UiHelper.Editors.ShowEditor(Me, CType(e.Item, ItemTile).Carpet, AddressOf RefreshValue, AddressOf CancelChanges, True, False, False, False)
                Else
                    ' Emptying the details group also resets its caption to the single space used
                    ' when nothing is chosen.
                    DetailsGroup.Items.Clear()
                    DetailsGroup.Text = " "
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Editor callback after a save: returns to this page and redraws from the receipt so the edits
    ''' show up.
    ''' </summary>
    Public Overloads Sub RefreshValue(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Me)
        Assign(Receipt)
    End Sub

    ''' <summary>
    ''' Editor callback after a cancel: only returns to this page, since nothing changed.
    ''' </summary>
    Public Overloads Sub CancelChanges(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Me)
    End Sub


    ''' <summary>
    ''' Category picker flyout, built once and owned by the first open form; its tiles and pieces
    ''' panel feed new items into this page.
    ''' </summary>
    Private _Fly_Categories As FlyStoreCategories
    Protected Friend ReadOnly Property Fly_Categories As FlyStoreCategories
        Get
            If Object.Equals(_Fly_Categories, Nothing) Then
                _Fly_Categories = New FlyStoreCategories
                With _Fly_Categories
                    ' Owned by the application's first open form, so that form must exist when the
                    ' flyout is first needed.
                    .OwnerControl = System.Windows.Forms.Application.OpenForms(0)
                    With .Options
                        .CloseOnOuterClick = True
                        .CloseOnHidingOwner = True
                        .AnchorType = CType(5, DevExpress.Utils.Win.PopupToolWindowAnchor)
                    End With
                End With
                ' Double-clicks must be enabled on the picker's tile control for
                ' tileControl_ItemDoubleClick to fire.
                _Fly_Categories.TileControl.EnableItemDoubleClickEvent = True
                ' The handler is added by hand here, not through Handles, because the picker's
                ' tile control is not a WithEvents field of this page.
                AddHandler _Fly_Categories.TileControl.ItemDoubleClick, AddressOf tileControl_ItemDoubleClick
                ' Pieces-panel buttons add several items at once through PiecesPanel_ButtonClick;
                ' the panel must be the first control of the picker's CarpetFly.
                AddHandler CType(_Fly_Categories.CarpetFly.Controls(0), WindowsUIButtonPanel).ButtonClick, AddressOf PiecesPanel_ButtonClick
                ' On hiding, PiecesFly_Hidden clears the panel's Tag so a stale tile is not
                ' reused.
                AddHandler _Fly_Categories.CarpetFly.Hidden, AddressOf PiecesFly_Hidden

            End If
            Return _Fly_Categories
        End Get
    End Property

    ''' <summary>
    ''' Beak flyout shown on a long press over an item or group; its first control is a button panel
    ''' holding a delete button, a separator and service buttons added per showing.
    ''' </summary>
    Private WithEvents _CarpetFly As FlyoutPanel
    ''' <summary>
    ''' Built once and reused; CarpetFly_Showing refreshes its service buttons each time it opens.
    ''' </summary>
    Private ReadOnly Property CarpetFly As FlyoutPanel
        Get
            If Object.Equals(_CarpetFly, Nothing) Then
                _CarpetFly = New FlyoutPanel
                With _CarpetFly
                    .Size = New System.Drawing.Size(300, 100)
                    .OwnerControl = System.Windows.Forms.Application.OpenForms(0)
                    ' The panel is wider than the flyout (400 against 300).
                    Dim piecesPanel = New WindowsUIButtonPanel With {
                            .Width = 400,
                            .Height = 100,
                            .ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft,
                            .Padding = New Windows.Forms.Padding(10)
                        }
                    ' The delete button and separator have no Guid Tag, so CarpetFly_Showing keeps
                    ' them when it clears the service buttons.
                    Dim deleteButton As New WindowsUIButton
                    With deleteButton
                        .Caption = "Διαγραφή"
                    End With
                    With piecesPanel
                        .Buttons.Add(deleteButton)
                        .Buttons.Add(New WindowsUISeparator())
                    End With
                    .Controls.Add(piecesPanel)
                End With
            End If
            Return _CarpetFly
        End Get
    End Property

    ''' <summary>
    ''' Before the flyout opens, rebuilds its service check buttons for the category under the
    ''' mouse: up to four services flagged for the beak menu.
    ''' </summary>
    Private Sub CarpetFly_Showing(sender As Object, e As DevExpress.Utils.FlyoutPanelEventArgs) Handles _CarpetFly.Showing
        Dim piecesPanel As WindowsUIButtonPanel = CType(CarpetFly.Controls(0), WindowsUIButtonPanel)

        Dim p = TileControl.PointToClient(System.Windows.Forms.Control.MousePosition)
        Dim hinfo As TileControlHitInfo = TileControl.CalcHitInfo(p)
        Dim cat As CategoryTypes
        ' A details tile carries its own carpet, so its category comes from the carpet; any other
        ' tile takes it from its group's Tag.
        If hinfo.ItemInfo.Item.Group Is DetailsGroup Then
            cat = CType(hinfo.ItemInfo.Item, ItemTile).Carpet.Categorie.CategoryType
        Else
            ' Group Tags hold CategoryTypes values set in the TileControl getter, so converting to
            ' Integer gives the enum's value.
            cat = CInt(hinfo.ItemInfo.Item.Group.Tag)
        End If

        ' Removes only buttons tagged with a service Guid, i.e. those from the previous showing,
        ' and leaves the delete button and separator.
        piecesPanel.Buttons.RemoveRange((From btn In piecesPanel.Buttons.Where(Function(i) TypeOf (i) Is WindowsUIButton AndAlso TypeOf CType(i, WindowsUIButton).Tag Is Guid)
                                         Select btn).ToArray)

        ' Category value 3 becomes "03"; a service matches when its CategoryTypes text contains
        ' that code.
        Dim cn = CInt(cat).ToString("00")

        ' Runs against dbHelper.Session, not the receipt's session, and keeps at most four
        ' services, then sorts those by SORT.
        Dim srvcs = (From s In New XPQuery(Of Model.Service)(dbHelper.Session)
                     Where s.CategoryTypes.Contains(cn) AndAlso s.ShowInBeakMenu = True
                     Select s).
                     Take(4).ToList.OrderBy(Function(x) x.SORT)
        ' With no matching service, the flyout shows only the delete button and separator.
        If srvcs.Count > 0 Then
            For Each s In srvcs
                Dim newbutton As WindowsUIButton = New WindowsUIButton() With {
                    .Style = DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton,
                    .Caption = s.Shortcut,
                    .Tag = s.OID,
                    .Enabled = Not Receipt.PRINTED
                }
                ' For a details tile, each service button starts checked when the carpet already
                ' has a task with that service.
                If hinfo.ItemInfo.Item.Group Is DetailsGroup Then
                    ' Finds the carpet among the receipt's incomings by OID.
                    Dim ct = Receipt.Incomings.Where(Function(i) i.Carpet.OID = CType(hinfo.ItemInfo.Item, ItemTile).Carpet.OID).Select(Function(i) i.Carpet).FirstOrDefault()
                    ' Checked when at least one of the carpet's tasks uses this service.
                    newbutton.Checked = ct.CarpetDetails.Where(Function(z) z.Service.OID = s.OID).Select(Function(z) z).Count > 0
                End If
                ' Check changes are routed to ServiceButton_CheckedChanged.
                AddHandler newbutton.CheckedChanged, AddressOf ServiceButton_CheckedChanged
                piecesPanel.Buttons.Add(newbutton)
            Next

        End If
    End Sub
    Private Sub ServiceButton_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub ServiceButton_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CarpetFly_Hidden(sender As Object, e As DevExpress.Utils.FlyoutPanelEventArgs) Handles _CarpetFly.Hidden
    End Sub

    Private Sub oo_ButtonClick(sender As Object, e As ButtonEventArgs)

    End Sub

    Private Sub oo_ButtonChecked(sender As Object, e As ButtonEventArgs)

    End Sub

    Private Sub oo_ButtonUnchecked(sender As Object, e As ButtonEventArgs)

    End Sub

    Private Sub oo_Changed(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Flyout for picking the advance payment: 20 amounts from 5 to 100 in steps of 5, 8 from 150
    ''' to 500 in steps of 50, and a settle button tagged 9999.
    ''' </summary>
    Private WithEvents _AdvanceFly As FlyoutPanel
    Private ReadOnly Property AdvanceFly As FlyoutPanel
        Get
            ' Buttons and the click handler are made only once; the enabled loop below runs on
            ' every access.
            If Object.Equals(_AdvanceFly, Nothing) Then
                _AdvanceFly = New FlyoutPanel
                With _AdvanceFly
                    .Size = New System.Drawing.Size(530, 250)
                    .OwnerControl = System.Windows.Forms.Application.OpenForms(0)
                    Dim btnPanel = New WindowsUIButtonPanel With {
                            .Width = 510,
                            .Height = 230,
                            .ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft,
                            .Padding = New Windows.Forms.Padding(10),
                            .WrapButtons = True
                        }

                    ' Caption and Tag are both the amount; AdvancePanel_ButtonClick reads the
                    ' amount from Tag.
                    For p As Integer = 5 To 100 Step 5
                        Dim btn As WindowsUIButton = New WindowsUIButton() With {
                            .Caption = p,
                            .Tag = p,
                            .Enabled = True
                        }
                        btnPanel.Buttons.Add(btn)

                    Next
                    ' Larger amounts continue in steps of 50 after 100.
                    For p As Integer = 150 To 500 Step 50
                        Dim btn As WindowsUIButton = New WindowsUIButton() With {
                            .Caption = p,
                            .Tag = p,
                            .Enabled = True
                        }
                        btnPanel.Buttons.Add(btn)
                    Next
                    ' The settle button is the last button in the panel.
                    Dim settleButton As New WindowsUIButton
                    With settleButton
                        .Caption = "Εξόφληση"
                        ' 9999 is the value AdvancePanel_ButtonClick checks to tell this button
                        ' apart from the amounts.
                        .Tag = 9999
                    End With
                    btnPanel.Buttons.Add(settleButton)
                    .Controls.Add(btnPanel)
                    AddHandler btnPanel.ButtonClick, AddressOf AdvancePanel_ButtonClick
                End With
            End If
            ' Every access syncs all buttons with the printed state, so a printed receipt's
            ' advance can't be changed.
            For Each b In CType(_AdvanceFly.Controls(0), WindowsUIButtonPanel).Buttons
                With CType(b, WindowsUIButton)
                    .Enabled = Not Receipt.PRINTED
                End With
            Next
            Return _AdvanceFly
        End Get
    End Property
    ''' <summary>
    ''' Sets the receipt's advance from the clicked amount button and closes the flyout; the settle
    ''' button leaves the advance unchanged.
    ''' </summary>
    Private Sub AdvancePanel_ButtonClick(sender As Object, e As ButtonEventArgs)
        ' Only a Tag other than 9999 passes on; the settle button returns here without any change.
        If CInt(CType(e.Button, WindowsUIButton).Tag) <> 9999 Then
        Else
            Exit Sub
        End If
        ' A button tagged 150 sets ADVANCE to 150 and shows "150.0" on the advance tile.
        Dim value = CDec(CType(e.Button, WindowsUIButton).Tag)
        Receipt.ADVANCE = value
        AdvanceTile.Assign(value.ToString("0.0"))
        AdvanceFly.HideBeakForm()
    End Sub

    ''' <summary>
    ''' Adds as many new items as the clicked button's Tag says, all in the category of the tile
    ''' stored in the panel's Tag, then redraws and closes the picker's flyout.
    ''' </summary>
    Private Sub PiecesPanel_ButtonClick(sender As Object, e As ButtonEventArgs)
        ' The panel's Tag holds the category tile the flyout was opened for; PiecesFly_Hidden sets
        ' it back to Nothing.
        Dim oo = CType(CType(sender, WindowsUIButtonPanel).Tag, TileItem)
        ' The button's Tag is the piece count, so a button tagged 3 adds three items.
        Dim pieces = CInt(CType(e.Button, WindowsUIButton).Tag)
        ' Each pass calls GetNewItem, whose maximum over Receipt.Incomings includes items added in
        ' earlier passes, so the three items get consecutive OIDs.
        For i As Integer = 0 To pieces - 1
            ' The category Guid is read from the tile's Tag; a missing Tag becomes the default
            ' Guid.
            Dim cf = CType(If(oo.Tag Is Nothing, Nothing, oo.Tag), Guid)
            Dim nc = GetNewItem(cf)
            If Not Object.Equals(nc, Nothing) Then
                ' Same linking of incoming, receipt and carpet as in tileControl_ItemDoubleClick.
                Receipt.Incomings.Add(New Model.Incoming(Receipt.Session) With {.Receipt = Receipt, .Carpet = nc})
            End If
        Next
        ' One redraw after all pieces are added, not one per piece.
        Assign(Receipt)
        ' Closes the picker's item flyout once the pieces are added.
        Fly_Categories.CarpetFly.HideBeakForm()
    End Sub

    ''' <summary>
    ''' Drops the tile reference from the panel when the picker's flyout closes.
    ''' </summary>
    Private Sub PiecesFly_Hidden(sender As Object, e As FlyoutPanelEventArgs)
        ' Clears the tile reference stored in the panel's Tag.
        CType(Fly_Categories.CarpetFly.Controls(0), WindowsUIButtonPanel).Tag = Nothing
    End Sub

    ''' <summary>
    ''' Lowest OID for new items: the year's digits, then the branch collaborator's code, then five
    ''' zeros, read as a Long; year digits 1234 with code 5 give 1234500000.
    ''' </summary>
    Public ReadOnly Property TempMin As Long
        Get
            ' The code is used as its text, so any leading zeros of the code stay in the number.
            Return CLng($"{Today.Year}{dbHelper.Defaults.CurrentBranch.Collaborator.CODE}{"00000"}")
        End Get
    End Property

    ''' <summary>
    ''' Creates an unsaved carpet in the receipt's session, with the next free OID for the branch
    ''' and tasks for its category's default services.
    ''' </summary>
    Private Function GetNewItem(o As Guid) As Model.Carpet
        Try
            ' Highest carpet OID for this branch's collaborator visible through the receipt's
            ' session; CInt(...).ToString drops leading zeros, so a code "007" matches "7".
            Dim maxNew = (From i In New XPQuery(Of Model.Carpet)(Receipt.Session) Where i.Collaborator = CInt(Receipt.Branch.Collaborator.CODE).ToString Select i.OID).Max
            ' With no such carpet the maximum reads 0, so TempMin is used as the base.
            maxNew = If(maxNew = 0, TempMin, maxNew)

            ' Highest OID among this receipt's own items, which covers carpets created in this
            ' session but not yet committed; an empty receipt uses TempMin.
            Dim maxDB = If(1 > Receipt.Incomings.Count, TempMin,
                           (From i In Receipt.Incomings Where i.Carpet.Collaborator = CInt(Receipt.Branch.Collaborator.CODE).ToString Select i.Carpet.OID).Max)
            ' The larger of the two maxima plus one, e.g. 1234500007 and 1234500009 give
            ' 1234500010.
            Dim newoid = If(maxNew >= maxDB, maxNew + 1, maxDB + 1)

            ' The category is loaded by its Guid key from the receipt's session.
            Dim cat = CType(Receipt.Session.GetObjectByKey(GetType(Model.Categorie), o), Model.Categorie)
            Dim cr As New Model.Carpet(Receipt.Session) With {
                .OID = newoid,
                .Categorie = cat
            }
            ' DefaultServices is a comma-separated list of service Guids; it is used unless it is
            ' null or empty or its first entry is Guid.Empty.
            If Not String.IsNullOrEmpty(cr.Categorie.DefaultServices) AndAlso cr.Categorie.DefaultServices.Split(","c).Count > 0 AndAlso cr.Categorie.DefaultServices.Split(","c)(0) <> Guid.Empty.ToString Then
                ' Each listed service becomes one task on the carpet.
                Dim ids As String() = cr.Categorie.DefaultServices.Split(","c)
                For Each chid In ids
                    Dim sid As Guid
                    ' Spaces around each entry are trimmed; entries that don't parse as a Guid are
                    ' skipped without error.
                    If Guid.TryParse(chid.TrimStart(" "c).TrimEnd(" "c), sid) Then
                        Dim serv = CType(cr.Session.GetObjectByKey(GetType(Model.Service), sid), Model.Service)
                        Dim cdet = New Model.Task(cr.Session) With {.Carpet = cr, .Service = serv}
                        cr.CarpetDetails.Add(cdet)

                    End If
                Next
            Else
                ' Without a usable list, the carpet gets one task with the service stored as the
                ' default value "Service".
                Dim ds = CType(dbHelper.Defaults.GetDefaultValue(cr.Session, "Service"), Model.Service)

                Dim cdet = New Model.Task(cr.Session) With {.Carpet = cr, .Service = ds}
                cr.CarpetDetails.Add(cdet)
            End If

            ' The carpet is returned unattached; callers add it to the receipt through a new
            ' Incoming.
            Return cr
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Prints the receipt: a printed or numbered receipt is reopened from its saved PDF or
    ''' reprinted as a copy, while a new one is numbered, committed, then printed in each configured
    ''' copy.
    ''' </summary>
    Private Sub PrintDocument()
        Const Title As String = "Εκτύπωση παραστατικού"
        Dim Receipt = Me.Receipt
        ' Either a printed flag or a number above zero counts as already printed, so a number is
        ' never assigned twice.
        If Receipt.PRINTED OrElse Receipt.NUMBER > 0 Then
            Dim rslt = UiHelper.ShowMessageBox(Title, "Το παραστατικό έχει ήδη εκτυπωθεί" & vbLf + "Θέλετε να ανοίξετε το αποθηκευμένο αρχείο ? ", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rslt = Windows.Forms.DialogResult.Yes Then
                ' The saved PDF shares the receipt's OID, as written by the first printing below.
                Dim doc = (From c In New XPQuery(Of Model.SavedDoc)(dbHelper.Session) Where c.OID = Receipt.OID Select c.Content).FirstOrDefault
                If Not Object.Equals(doc, Nothing) Then
                    UiHelper.ShowPdfViewer(Me, doc)
                Else
                    ' Reprints need a series mapping for this type and series; unlike the first
                    ' print, the branch is not part of this lookup.
                    Dim dps = (From o In New XPQuery(Of Model.DocsPerSerie)(Receipt.Session) Where o.Type.OID = Receipt.TYPE.OID AndAlso o.Serie.OID = Receipt.SERIE.OID Select o).FirstOrDefault
                    If Object.Equals(dps, Nothing) Then
                        UiHelper.ShowMessageBox(Title, "Δεν έχει γίνει αντιστοίχιση παραστατικού", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        ' The report layout file is resolved from the receipt's class name and
                        ' document type; a missing setting, missing file or invalid printer each
                        ' stop with a message.
                        If Object.Equals(InvoiceHelper.Matching.ReportFile(Receipt.ClassInfo.FullName, Receipt.TYPE), Nothing) Then
                            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' The layout path is checked for existence before it is loaded.
                            Dim rfl = New FileInfo(InvoiceHelper.Matching.ReportFile(Receipt.ClassInfo.FullName, Receipt.TYPE))
                            If Not rfl.Exists Then
                                UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Else
                                ' The configured document printer must be valid before printing.
                                If Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.DocumentPrinter) Then
                                    UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Ο εκτυπωτής παραστατικών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Else
                                    ' The report's data source is a one-element list holding this
                                    ' receipt.
                                    Dim ad As New List(Of Model.Receipt)
                                    ad.Add(Receipt)

                                    Dim copyReport = New XtraReport()
                                    With copyReport
                                        .LoadLayout(rfl.FullName)
                                        .DataSource = ad
                                        .PrinterName = UiHelper.DeviceSettings.DocumentPrinter
                                        ' Layouts without a CopyValue parameter get a hidden one,
                                        ' so setting its value can't fail.
                                        If Object.Equals(.Parameters("CopyValue"), Nothing) Then
                                            .Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "CopyValue", .Type = GetType(String), .Visible = False})
                                        End If
                                        ' A reprint is always marked with the fixed copy text
                                        ' here.
                                        .Parameters("CopyValue").Value = "Ακριβές αντίγραφο"
                                        Using reportTool = New ReportPrintTool(copyReport, False)
                                            .ShowPrintStatusDialog = False
                                            .ShowPrintMarginsWarning = False
                                            .Print()
                                        End Using
                                    End With
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Else
            ' The series mapping for branch, type and series is loaded in a fresh nested unit of
            ' work, so its counter update is committed separately from the receipt.
            Dim dps = (From o In New XPQuery(Of Model.DocsPerSerie)(dbHelper.Session.BeginNestedUnitOfWork) Where o.Branch.OID = Me.Receipt.Branch.OID AndAlso o.Type.OID = Receipt.TYPE.OID AndAlso o.Serie.OID = Receipt.SERIE.OID Select o).FirstOrDefault

            ' Without a mapping there is no series counter to number from, so printing stops.
            If Object.Equals(dps, Nothing) Then
                UiHelper.ShowMessageBox(Title, "Δεν έχει γίνει αντιστοίχιση παραστατικού", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                If Object.Equals(InvoiceHelper.Matching.ReportFile(Receipt.ClassInfo.FullName, Receipt.TYPE), Nothing) Then
                    UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Dim rfl = New FileInfo(InvoiceHelper.Matching.ReportFile(Receipt.ClassInfo.FullName, Receipt.TYPE))
                    If Not rfl.Exists Then
                        UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        If Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.DocumentPrinter) Then
                            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Ο εκτυπωτής παραστατικών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            ' Date, number and printed flag are set together just before the
                            ' commit, so they are saved as one step.
                            Receipt.PUBLISHED = Date.Today
                            ' The next number follows the series counter, e.g. LastNumber 41 gives
                            ' 42.
                            Receipt.NUMBER = dps.LastNumber + 1I
                            ' Setting PRINTED locks the page: add, service and advance buttons are
                            ' disabled from now on.
                            Receipt.PRINTED = True

                            ' The mapping records the date and number used, so the next receipt
                            ' continues from here.
                            With dps
                                .LastDate = Receipt.PUBLISHED
                                .LastNumber = Receipt.NUMBER
                            End With

                            ' The receipt is committed before the counter; if either commit
                            ' throws, the receipt's pending changes are dropped and nothing is
                            ' printed.
                            Try
                                Dim r = CType(Receipt.Session, DevExpress.Xpo.NestedUnitOfWork)
                                r.CommitChanges()
                                Dim t = CType(dps.Session, DevExpress.Xpo.NestedUnitOfWork)
                                ' Commits the counter update in the mapping's own nested unit of
                                ' work.
                                t.CommitChanges()
                            Catch ex As Exception
                                ' Drops the receipt session's pending changes before the error is
                                ' shown.
                                CType(Receipt.Session, DevExpress.Xpo.NestedUnitOfWork).DropChanges()
                                UiHelper.ShowMessageBox("Αποθήκευση παραστατικού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End Try

                            Dim ad As New List(Of Model.Receipt)
                            ad.Add(Receipt)

                            ' The copies setting is a comma-separated list for the document type;
                            ' each entry yields one print.
                            Dim copies = InvoiceHelper.Matching.Copies(CType(ad(0), Model.Invoice).ClassInfo.FullName, CType(ad(0), Model.Invoice).TYPE).Split(","c)

                            ' The branch below prints once without a copy label and saves the PDF
                            ' when the type has SaveToDB.
                            If copies.Count = 0 Then
                                Dim newReport = New XtraReport()
                                With newReport
                                    .LoadLayout(rfl.FullName)
                                    .DataSource = ad
                                    .PrinterName = UiHelper.DeviceSettings.DocumentPrinter
                                    Using reportTool = New ReportPrintTool(newReport, False)
                                        .ShowPrintStatusDialog = False
                                        .ShowPrintMarginsWarning = False
                                        .Print()
                                        ' The PDF is saved under the receipt's OID, which the
                                        ' reprint branch above uses to find it.
                                        If ad(0).TYPE.SaveToDB Then
                                            Using mstream = New MemoryStream
                                                Dim pdfOptions = New DevExpress.XtraPrinting.PdfExportOptions With {.Compressed = False, .ImageQuality = PdfJpegImageQuality.Lowest}
                                                newReport.ExportToPdf(mstream, pdfOptions)
                                                Dim sdoc = New Model.SavedDoc(Receipt.Session) With {.OID = Receipt.OID, .Format = ExportFormat.Pdf, .Content = mstream.ToArray}
                                                CType(sdoc.Session, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
                                            End Using
                                        End If
                                    End Using
                                End With
                            Else
                                ' A resource manager that fails to build is left as Nothing and
                                ' still passed to GetResourceText.
                                Dim mngr As System.Resources.ResourceManager = Nothing
                                Try
                                    ' Copy labels come from the DocumentCopies resources in
                                    ' UiHelper's resource assembly.
                                    mngr = New System.Resources.ResourceManager("NortaVan.Core.Resources.DocumentCopies", UiHelper.Resources.ResourceAssembly)
                                Catch ex As Exception
                                End Try
                                ' Each entry loads the layout again and prints once, labelled with
                                ' the copy's resource text.
                                For Each copy In copies
                                    ' Each trimmed entry is converted to a DocumentCopies value,
                                    ' whose name is the resource key for the label.
                                    Dim cpv = CType(copy.Trim, DocumentCopies).ToString
                                    Dim ct As String = UiHelper.Resources.GetResourceText(mngr, cpv, -1)
                                    ' Only the Original copy is exported to PDF and saved; other
                                    ' copies are only printed.
                                    Select Case cpv
                                        Case DocumentCopies.Original.ToString
                                            Dim newOriginalReport = New XtraReport()
                                            With newOriginalReport
                                                .LoadLayout(rfl.FullName)
                                                .DataSource = ad
                                                .PrinterName = UiHelper.DeviceSettings.DocumentPrinter
                                                Using reportTool = New ReportPrintTool(newOriginalReport, False)
                                                    If Object.Equals(newOriginalReport.Parameters("CopyValue"), Nothing) Then
                                                        newOriginalReport.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "CopyValue", .Type = GetType(String), .Visible = False})
                                                    End If
                                                    newOriginalReport.Parameters("CopyValue").Value = ct
                                                    .ShowPrintStatusDialog = False
                                                    .ShowPrintMarginsWarning = False
                                                    .Print()
                                                    ' The saved PDF holds the Original print, copy label
                                                    ' included.
                                                    If ad(0).TYPE.SaveToDB Then
                                                        Using mstream = New MemoryStream
                                                            Dim pdfOptions = New DevExpress.XtraPrinting.PdfExportOptions With {.Compressed = False, .ImageQuality = PdfJpegImageQuality.Lowest}
                                                            newOriginalReport.ExportToPdf(mstream, pdfOptions)
                                                            Dim sdoc = New Model.SavedDoc(Receipt.Session) With {.OID = Receipt.OID, .Format = ExportFormat.Pdf, .Content = mstream.ToArray}
                                                            CType(sdoc.Session, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
                                                        End Using
                                                    End If

                                                End Using
                                            End With
                                        ' Other copies get their own label text in CopyValue and
                                        ' are only printed.
                                        Case Else
                                            Dim newCopyReport = New XtraReport()
                                            With newCopyReport
                                                .LoadLayout(rfl.FullName)
                                                .DataSource = ad
                                                .PrinterName = UiHelper.DeviceSettings.DocumentPrinter
                                                Using reportTool = New ReportPrintTool(newCopyReport, False)
                                                    If Object.Equals(newCopyReport.Parameters("CopyValue"), Nothing) Then
                                                        newCopyReport.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "CopyValue", .Type = GetType(String), .Visible = False})
                                                    End If
                                                    Dim cpyvl As String = UiHelper.Resources.GetResourceText(mngr, copy.Trim, -1)
                                                    newCopyReport.Parameters("CopyValue").Value = ct
                                                    .ShowPrintStatusDialog = False
                                                    .ShowPrintMarginsWarning = False
                                                    .Print()
                                                End Using
                                            End With
                                    End Select
                                    Dim tm = New Timer With {.Interval = 3000, .Enabled = True}
                                Next

                            End If


                        End If
                    End If
                End If


            End If

        End If
    End Sub
    ''' <summary>
    ''' Prints labels for the receipt's items on the label printer; holding Shift opens the label
    ''' layout in the designer instead.
    ''' </summary>
    Private Sub PrintLabels()
        Const Title As String = "Εκτύπωση Ετικετών"
        Dim Receipt = Me.Receipt
        ' A receipt with no items has nothing to label, so it stops with a message.
        If Receipt.Incomings.Count = 0 Then
            UiHelper.ShowMessageBox(Title, "Το παραστατικό δεν έχει είδη", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim dps = (From o In New XPQuery(Of Model.DocsPerSerie)(Receipt.Session) Where o.Type.OID = Receipt.TYPE.OID AndAlso o.Serie.OID = Receipt.SERIE.OID Select o).FirstOrDefault
        ' The label layout is resolved like the document layout, through the receipt's class name
        ' and type.
        If Object.Equals(InvoiceHelper.Matching.Labels(Receipt.ClassInfo.FullName, Receipt.TYPE), Nothing) Then
            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim rfl = New FileInfo(InvoiceHelper.Matching.Labels(Receipt.ClassInfo.FullName, Receipt.TYPE))
            If Not rfl.Exists Then
                UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Labels use the separate label printer, which is checked before printing.
                If Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.LabelPrinter) Then
                    UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Ο εκτυπωτής παραστατικών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Dim ad As New List(Of Model.Receipt)
                    ad.Add(Receipt)

                    Dim lbReport = New XtraReport()
                    With lbReport
                        .LoadLayout(rfl.FullName)
                        .DataSource = ad
                        .PrinterName = UiHelper.DeviceSettings.LabelPrinter

                        ' Shift is read at the moment of the call: released prints at once, held
                        ' opens the designer on the label layout.
                        Select Case My.Computer.Keyboard.ShiftKeyDown
                            Case False
                                Using reportTool = New ReportPrintTool(lbReport, False)
                                    .ShowPrintStatusDialog = False
                                    .ShowPrintMarginsWarning = False
                                    .Print()
                                End Using
                            Case True
                                ' The designer opens half transparent and modal over the first
                                ' open form, with the layout's file name set.
                                Using designerForm = New XRDesignFormEx()
                                    With designerForm
                                        .FileName = rfl.FullName
                                        .AllowTransparency = True
                                        .Opacity = 50
                                        .OpenReport(lbReport)
                                        .ShowDialog(System.Windows.Forms.Application.OpenForms(0))
                                    End With
                                End Using
                        End Select
                    End With
                End If
            End If

        End If

    End Sub

End Class

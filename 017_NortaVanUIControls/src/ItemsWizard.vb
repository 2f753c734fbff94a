' A tile container that acts as an item-entry wizard for one persistent record; only Receipt
' records get a full layout. Assign stores the record in Row and then calls Initialize, which
' rebuilds every tile: one tile per member that carries oFieldGroup, then, for receipts, four
' groups of ItemsWizardTile built by CreateGroup from category and service queries, followed by
' named summary tiles. Clicking a member tile opens a child container of selectable objects, and
' ChildTile_Click writes the choice back to Row and rebuilds the wizard. Row and its Session are
' shared by every method, so Assign must run before Initialize, UpdateSums, tile clicks or the
' Apply button.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

''' <summary>
''' Represents the ItemsWizard class.
''' </summary>
Public Class ItemsWizard
  Inherits TileContainer

  ''' <summary>
  ''' Callback signature that receives the row by reference, so a handler can replace the caller's
  ''' variable.
  ''' </summary>
  Public Delegate Sub DoAfter(ByRef Row As Object)
  Public OnSaveRecord As DoAfter
  Public OnDelete As DoAfter

  Public Sub New()
    ' Registering with the shared view lets ActivateContainer switch to this wizard, and lets
    ' child containers return to it.
    UiHelper.View.ContentContainers.Add(Me)
    Properties.Padding = New Padding(10)
    Properties.ShowGroupText = DefaultBoolean.True
    Properties.ShowText = DefaultBoolean.True
    Properties.ItemSize = 140
    Properties.ItemCheckMode = TileItemCheckMode.None
    Properties.AllowDrag = DefaultBoolean.False
    Properties.Orientation = Orientation.Horizontal
    Properties.HorizontalContentAlignment = HorzAlignment.Near
    Properties.VerticalContentAlignment = VertAlignment.Top
    Properties.IndentBetweenGroups = 15
    Properties.AllowItemHover = DefaultBoolean.True
    ' Buttons are added before the navigation actions, and ButtonClick later dispatches on each
    ' button's Tag.
    InitializeButtons()
    Actions.AddRange({Actions_Prices, Actions_Services, Actions_Categories})
  End Sub

  ''' <summary>
  ''' Built on first access and then cached, so every later read returns the same action instance.
  ''' </summary>
  Private ReadOnly Property Actions_Categories As DelegateAction
    Get
      If Equals(_Actions_Categories, Nothing) Then
        _Actions_Categories = New DelegateAction(Function() True,
                                                 Sub()
                                                   ' Setting index.Parent to this wizard gives the
                                                   ' opened index page a container to return to.
                                                   Dim index As IndexPage = UiHelper.IndexPages.FindIndex(dbHelper.NewUnitOfWork.GetClassInfo(GetType(Categorie)), True, True)
                                                   index.Parent = Me
                                                   UiHelper.View.ActivateContainer(index)
                                                 End Sub)
        With _Actions_Categories
          .Caption = "Κατηγορίες"
          .Type = ActionType.Navigation
          .Edge = ActionEdge.Right
          .Image = ButtonImages.Apply
          .Behavior = ActionBehavior.HideBarOnClick
        End With
      End If
      Return _Actions_Categories
    End Get
  End Property

  Private _Actions_Categories As DelegateAction
  ''' <summary>
  ''' Same lazy pattern as Actions_Categories, opening the index page for Service.
  ''' </summary>
  Private ReadOnly Property Actions_Services As DelegateAction
    Get
      If Equals(_Actions_Services, Nothing) Then
        _Actions_Services = New DelegateAction(Function() True,
                                                 Sub()
                                                   Dim index As IndexPage = UiHelper.IndexPages.FindIndex(dbHelper.NewUnitOfWork.GetClassInfo(GetType(Service)), True, True)
                                                   index.Parent = Me
                                                   UiHelper.View.ActivateContainer(index)
                                                 End Sub)
        With _Actions_Services
          .Caption = "Εργασίες"
          .Type = ActionType.Navigation
          .Edge = ActionEdge.Right
          .Image = ButtonImages.Apply
          .Behavior = ActionBehavior.HideBarOnClick
        End With
      End If
      Return _Actions_Services
    End Get
  End Property

  Private _Actions_Services As DelegateAction
  ''' <summary>
  ''' Same lazy pattern as Actions_Categories, opening the index page for Price.
  ''' </summary>
  Private ReadOnly Property Actions_Prices As DelegateAction
    Get
      If Equals(_Actions_Prices, Nothing) Then
        _Actions_Prices = New DelegateAction(Function() True,
                                                 Sub()
                                                   Dim index As IndexPage = UiHelper.IndexPages.FindIndex(dbHelper.NewUnitOfWork.GetClassInfo(GetType(Price)), True, True)
                                                   index.Parent = Me
                                                   UiHelper.View.ActivateContainer(index)
                                                 End Sub)
        With _Actions_Prices
          .Caption = "Τιμές"
          .Type = ActionType.Navigation
          .Edge = ActionEdge.Right
          .Image = ButtonImages.Apply
          .Behavior = ActionBehavior.HideBarOnClick
        End With
      End If
      Return _Actions_Prices
    End Get
  End Property

  Private _Actions_Prices As DelegateAction
  Private Btns As Buttons()

  Private ReadOnly Property MyParent As TileContainer
    Get
      Return (Container)
    End Get
  End Property

  ''' <summary>
  ''' The type test drops member tiles and SummaryTile items, so only wizard tiles of the requested
  ''' group are returned.
  ''' </summary>
  Private Function GetGroupTiles(ByVal Group As oTileGroup) As List(Of ItemsWizardTile)
    Return Items.Where(Function(x) TypeOf (x) Is ItemsWizardTile AndAlso CType(x, ItemsWizardTile).GroupValue = Group).Select(Function(t) CType(t, ItemsWizardTile)).ToList()
  End Function

  ''' <summary>
  ''' Refreshes the wizard tiles of the four groups created by CreateGroup, then recomputes the
  ''' piece count and gross amount.
  ''' </summary>
  Public Sub UpdateTiles(ByVal Tile As Tile)
    For Each tl As ItemsWizardTile In GetGroupTiles(oTileGroup.Customer)
      tl.Update()
    Next
    For Each tl As ItemsWizardTile In GetGroupTiles(oTileGroup.Recent)
      tl.Update()
    Next
    For Each tl As ItemsWizardTile In GetGroupTiles(oTileGroup.Service)
      tl.Update()
    Next
    For Each tl As ItemsWizardTile In GetGroupTiles(oTileGroup.Repairs)
      tl.Update()
    Next
    UpdateSums()
  End Sub

  ''' <summary>
  ''' Writes only when the active content container is a TileContainer, and wraps the writes in
  ''' BeginUpdate/EndUpdate on that container. For example, two incomings with Value+ValueSK of 30+5
  ''' and 20+0 give "2" pieces and a gross amount of 55 formatted with two decimals.
  ''' </summary>
  Public Sub UpdateSums()
    Dim Sum_Pieces As SummaryTile = CType(Items.Where(Function(x) x.Name = "Pieces").FirstOrDefault(), SummaryTile)
    Dim Sum_GrossAmount As SummaryTile = CType(Items.Where(Function(x) x.Name = "GrossAmount").FirstOrDefault(), SummaryTile)
    If TypeOf (UiHelper.View.ActiveContentContainer) Is TileContainer Then
      With CType(CType(UiHelper.Manager.View, WindowsUIView).ActiveContentContainer, TileContainer)
        .BeginUpdate()
        Sum_Pieces.Elements(1).Text = CType(Row, Receipt).Incomings.Count.ToString("n0")
        Sum_GrossAmount.Elements(1).Text = CType(Row, Receipt).Incomings.Sum(Function(a) (a.Carpet.Value + a.Carpet.ValueSK)).ToString("n2")
        .EndUpdate()
      End With
    End If
  End Sub

  ''' <summary>
  ''' Each caption and image is looked up by the enum name, and the enum value goes into Tag so
  ''' ButtonClick can recover it.
  ''' </summary>
  Private Sub InitializeButtons()
    Btns = {NortaVan.Core.General.Buttons.Apply, NortaVan.Core.General.Buttons.Delete}
    For Each btn As Buttons In Btns
      Dim obj = New WindowsUIButton()
      With obj
        .Caption = Captions.Buttons.ResourceManager.GetString(btn.ToString())
        .Image = ButtonImages.ResourceManager.GetObject(btn.ToString())
        .Tag = btn
        .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
      End With
      Buttons.Add(obj)
    Next
  End Sub


  Public Sub Assign(ByVal Row As XPBaseObject)
    ' Row must be set first because both the subtitle and Initialize read it. Other record types
    ' keep whatever subtitle they already had.
    Me.Row = Row
    Select Case Row.ClassInfo.FullName
      Case GetType(Receipt).FullName
        Subtitle = $"{IIf(Row.Session.IsNewObject(Row), "Νέα", "")} παραλαβή : {CType(Row, Receipt).ACCEPTER.FullName}"
      Case Else
    End Select
    Initialize()
  End Sub

  Public Sub Initialize()

    ' Clearing first means each call rebuilds the whole layout, including the summary tiles, and
    ' ChildTile_Click depends on this after every selection.
    Items.Clear()
    ' Only members marked with oFieldGroup become tiles, ordered by the attribute's Index and then
    ' its Sort.
    Dim members = From x In Row.ClassInfo.Members
                  Where Equals(x.FindAttributeInfo(GetType(oFieldGroup)), Nothing) = False
                  Order By CType(x.FindAttributeInfo(GetType(oFieldGroup)), oFieldGroup).Index,
                           CType(x.FindAttributeInfo(GetType(oFieldGroup)), oFieldGroup).Sort

    For Each x As XPMemberInfo In members.Distinct()

      Dim t = New Tile()
      Dim Description As oTileInfo = x.FindAttributeInfo(GetType(oTileInfo))
      Dim TileGroup As oFieldGroup = x.FindAttributeInfo(GetType(oFieldGroup))
      Dim caption As oFieldCaption = x.FindAttributeInfo(GetType(oFieldCaption))
      Dim Role As oColumnRole = x.FindAttributeInfo(GetType(oColumnRole))

      t.Group = TileGroup.Group
      Dim el As New TileItemElement() With {
          .StretchHorizontal = True,
          .TextAlignment = TileItemContentAlignment.MiddleCenter
        }

      Dim eli As New TileItemElement() With {
           .StretchHorizontal = True,
           .TextAlignment = TileItemContentAlignment.BottomLeft
       }

      ' Caption precedence is oFieldCaption first, then the localized table title for a model
      ' reference type, and an oTileInfo title set below overrides both.
      If Not Equals(caption, Nothing) Then
        eli.Text = caption.Value
      ElseIf x.ReferenceType IsNot Nothing Then
        If x.ReferenceType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
          eli.Text = TileCaption(x.MemberType)
        End If
      End If


      ' With oTileInfo, the tile takes its size and title and the value element stays empty.
      ' Without it, the tile is wide and a model reference shows its display value.
      Select Case Equals(Description, Nothing)
        Case False
          t.Properties.ItemSize = Description.Size
          eli.Text = Description.Title
        Case True
          Select Case True
            Case Equals(Description, Nothing)
              t.Properties.ItemSize = TileItemSize.Wide
              If x.ReferenceType IsNot Nothing Then

                If x.ReferenceType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
                  ' The display member is the first persistent property whose oColumnRole is
                  ' DisplayMember, with OID as the fallback, so a class without such a role shows
                  ' its key.
                  Dim RefKey = "OID"
                  Dim prop = (From p As XPMemberInfo In x.ReferenceType.PersistentProperties
                              Where Equals(p.FindAttributeInfo("oColumnRole"), Nothing) = False AndAlso
                                  CType(p.FindAttributeInfo("oColumnRole"), oColumnRole).Value = FieldRole.DisplayMember).FirstOrDefault()
                  Dim RefValue As String = Nothing
                  If Equals(prop, Nothing) = False Then
                    RefKey = prop.Name
                  End If
                  ' The reference must already be set, because with Nothing this late-bound call
                  ' throws.
                  el.Text = Row.GetMemberValue(x.Name).GetMemberValue(RefKey).ToString()
                End If
              End If
          End Select
      End Select
      t.Elements.Add(eli)
      t.Elements.Add(el)
      ' Tag holds the XPMemberInfo, which Tile_Click passes to child tiles and ChildTile_Click
      ' uses to know which member to set.
      t.Tag = x
      AddHandler t.Click, AddressOf Tile_Click
      Items.Add(t)
    Next


    Select Case Row.ClassInfo.FullName

      Case GetType(Receipt).FullName

        ' The customer group lists categories from this accepter's earlier incomings, grouped with
        ' a usage count and the latest published date. Disabled categories, categories not marked
        ' ShowInPopup and the empty-Guid category are left out.
        Dim k0 = Row.Session.Query(Of Incoming)().Where(Function(o) o.Receipt.ACCEPTER.OID = CType(Row, Receipt).ACCEPTER.OID AndAlso
                                                            o.Carpet.Categorie.ENABLED = True AndAlso
                                                            o.Carpet.Categorie.OID <> Guid.Empty AndAlso
                                                            o.Carpet.Categorie.ShowInPopup).GroupBy(Function(g) g.Carpet.Categorie).Select(
                                                Function(s) New MyItemPair With {.xpObj = CType(s.Key, XPCustomObject),
                                                                                 .MaxDay = s.Max(Function(m) m.Receipt.PUBLISHED),
                                                                                 .Items = s.Count()}).OrderByDescending(Function(z) z.Items).ToList()
        ' The re-sort adds SORT as a tiebreaker. For counts 5, 3 and 3 with SORT values 2 and 1 on
        ' the two threes, the SORT 1 category comes second.
        k0 = k0.OrderByDescending(Function(z) z.Items).ThenBy(Function(s) s.xpObj.GetMemberValue("SORT")).ToList()
        CreateGroup(oTileGroup.Customer, k0, True, True)
        ' These keys, together with those in k1, decide which categories k2 adds as unused.
        Dim Oids = (From x In k0 Select x.xpObj.GetMemberValue("OID")).ToList()

        ' The recent group counts incomings from other accepters, so a category can appear both
        ' here and in the customer group.
        Dim k1 = Row.Session.Query(Of Incoming)().Where(Function(o) o.Receipt.ACCEPTER.OID <> CType(Row, Receipt).ACCEPTER.OID AndAlso
                                                            (o.Carpet.Categorie.ENABLED = True AndAlso
                                                             o.Carpet.Categorie.ShowInPopup = True)).GroupBy(Function(g) g.Carpet.Categorie).Select(
                                                Function(s) New MyItemPair With {.xpObj = CType(s.Key, XPCustomObject),
                                                                                 .MaxDay = s.Max(Function(m) m.Receipt.PUBLISHED),
                                                                                 .Items = s.Count()}).OrderByDescending(Function(z) z.Items).ToList()

        ' k2 appends every remaining enabled popup category with a count of 0, in SORT order.
        ' Together with k0 and k1, this puts each enabled popup category with a non-empty key into
        ' one of the two groups.
        Dim UsedOids = k1.Select(Function(x) x.xpObj.GetMemberValue("OID")).Union(Oids).ToList()

        Dim k2 = Row.Session.Query(Of Categorie)().Where(Function(x) Not UsedOids.Contains(x.OID) AndAlso
                                                             x.OID <> Guid.Empty AndAlso
                                                             x.ENABLED = True AndAlso
                                                             x.ShowInPopup = True).OrderBy(Function(o) o.SORT).ToList()
        k1.AddRange(k2.Select(Function(x) New MyItemPair With {.xpObj = x, .Items = 0}).ToList())
        CreateGroup(oTileGroup.Recent, k1, True, True)


        ' Services of type Other form one group and all other enabled service types form the
        ' Repairs group. Both have zero counts because only category groups are ranked by use.
        Dim OtherServices = Row.Session.Query(Of Service)().Where(Function(x) x.ServiceType = ServiceTypes.Other AndAlso
                                                                      x.ENABLED = True AndAlso
                                                                      x.OID <> Guid.Empty).OrderBy(Function(o) o.ServiceType).ThenBy(Function(z) z.SORT).ToList()
        CreateGroup(oTileGroup.Service, OtherServices.Select(Function(x) New MyItemPair With {.xpObj = x, .Items = 0}).ToList(), True, True)

        Dim RepairServices = Row.Session.Query(Of Service)().Where(Function(x) x.ServiceType <> ServiceTypes.Other AndAlso
                                                                       x.ENABLED = True AndAlso
                                                                       x.OID <> Guid.Empty).OrderBy(Function(o) o.ServiceType).ThenBy(Function(z) z.SORT).ToList()
        CreateGroup(oTileGroup.Repairs, RepairServices.Select(Function(x) New MyItemPair With {.xpObj = x, .Items = 0}).ToList(), True, True)
        ' The Name values are the keys UpdateSums and Tile_Chanced use to find the Pieces and
        ' GrossAmount tiles.
        Items.Add(New SummaryTile("Pieces", "Τεμάχια", 120) With {.Name = "Pieces", .Receipt = Row})
        Items.Add(New SummaryTile("GrossAmount", "Μικτή Αξία", 120) With {.Name = "GrossAmount", .Receipt = Row})
        Items.Add(New SummaryTile("DiscountRate", "Εκπτωση %", 20) With {.Name = "DiscountRate", .Receipt = Row})
        Items.Add(New SummaryTile("Discount", "Εκπτωση", 20) With {.Name = "Discount", .Receipt = Row})
        Items.Add(New SummaryTile("NetAmount", "Καθαρή αξία", 100) With {.Name = "NetAmount", .Receipt = Row})
        Items.Add(New SummaryTile("Vat", "ΦΠΑ", 24) With {.Name = "Vat", .Receipt = Row})
        Items.Add(New SummaryTile("Total", "Τελική αξία", 124) With {.Name = "Total", .Receipt = Row})
        Items.Add(New SummaryTile("Advance", "Προκαταβολή", 24) With {.Name = "Advance", .Receipt = Row})
        Items.Add(New SummaryTile("Payable", "Πληρωτέο", 100) With {.Name = "Payable", .Receipt = Row})

      ' These record types get only the member tiles built above.
      Case GetType(Delivery).FullName
      Case GetType(Sale).FullName
      Case GetType(Payment).FullName

    End Select
  End Sub

  ''' <summary>
  ''' Caps a group at nine slots. With more than nine entries, the first eight get their own tiles
  ''' and one final tile receives the rest as a list. For 12 entries, eight tiles are created and
  ''' the ninth holds the remaining 4. Otherwise every entry gets a tile and empty tiles pad the
  ''' group.
  ''' </summary>
  Private Sub CreateGroup(ByVal Group As oTileGroup, ByVal Recent As List(Of MyItemPair), Optional ByVal ShowAdd As Boolean = False, Optional ShowOther As Boolean = False)
    Dim TakeNum As Integer = IIf(Recent.Count > 9, 8, 9)
    Dim i As Integer = 0
    For Each incoming As MyItemPair In Recent.Take(TakeNum)
      Dim tl = New ItemsWizardTile(Group, CType(Row, Receipt), incoming)
      Items.Add(tl)
      i = i + 1
    Next

    If TakeNum = 9 And i <= 9 Then
      For j As Integer = i To 9
        Dim tl = New ItemsWizardTile(Group, CType(Row, Receipt))
        Items.Add(tl)
      Next
    Else
      ' The entries past the first i, which are collected into the overflow tile.
      Dim vx = Recent.Except(Recent.Take(i)).ToList()
      Dim tl = New ItemsWizardTile(Group, Row, vx)
      Items.Add(tl)
    End If

  End Sub

  ''' <summary>
  ''' The record being edited. Its Session is the unit of work that Apply commits or drops, and
  ''' Protected Friend also exposes it to derived classes and to code in the same assembly.
  ''' </summary>
  Protected Friend Row As XPCustomObject

  Public Sub Tile_Chanced(sender As Object, e As EventArgs)
    Try
      ' AndAlso binds tighter than Or, so this reads as Recent or Customer, each requiring a
      ' BaseTile sender. Or is not short-circuit, so both sides are always evaluated.
      If TypeOf (sender) Is BaseTile AndAlso CType(sender, ItemsWizardTile).GroupValue = oTileGroup.Recent _
      Or TypeOf (sender) Is BaseTile AndAlso CType(sender, ItemsWizardTile).GroupValue = oTileGroup.Customer Then
        Dim Sum_Pieces As SummaryTile = CType(Items.Where(Function(x) x.Name = "Pieces").FirstOrDefault(), SummaryTile)
        Dim Sum_GrossAmount As SummaryTile = CType(Items.Where(Function(x) x.Name = "GrossAmount").FirstOrDefault(), SummaryTile)

        ' Unlike UpdateSums, there is no check that the active container is a TileContainer. Any
        ' exception here, including a failed cast, is caught and ignored.
        Dim SummaryTileContainer As TileContainer = CType(CType(UiHelper.Manager.View, WindowsUIView).ActiveContentContainer, TileContainer)
        With SummaryTileContainer
          .BeginUpdate()
          Sum_Pieces.Elements(1).Text = CType(Row, Receipt).Incomings.Count.ToString("n0")
          Sum_GrossAmount.Elements(1).Text = CType(Row, Receipt).Incomings.Sum(Function(a) (a.Carpet.Value + a.Carpet.ValueSK)).ToString("n2")
          .EndUpdate()
        End With
      End If
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Maps a model type to its class info by the short class name, then localizes its table name.
  ''' For example, ...Model.Categorie is looked up as "Categorie".
  ''' </summary>
  Private Function TileCaption(ByVal Type As System.Type) As String
    Return UIHelper.LocalizedSubTitle(Infos(Type).TableName, 0)
  End Function

  Private Function Infos(ByVal Type As System.Type) As XPClassInfo
    Return dbHelper.ClassInfos(Type.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", ""))
  End Function

  ''' <summary>
  ''' Acts only while the tile has no ActivationTarget. The first click builds and stores a
  ''' selection container, so later clicks reuse that container.
  ''' </summary>
  Private Sub Tile_Click(ByVal sender As Object, ByVal e As TileClickEventArgs)
    Dim tl As Tile = e.Tile
    Dim index As TileContainer = Nothing
    If Equals(tl.ActivationTarget, Nothing) Then
      If TypeOf (e.Tile.Tag) Is ReflectionPropertyInfo Then
        System.Diagnostics.Debug.WriteLine("")

      Else
        System.Diagnostics.Debug.WriteLine("")
      End If
      ' A selection list is built only when the referenced table holds more than one row.
      ' GetNumRows returns 0 on any lookup failure, and in that case the tile only writes a debug
      ' line.
      If Not Equals(e.Tile.Tag, Nothing) AndAlso GetNumRows(CType(e.Tile.Tag, ReflectionPropertyInfo).StorageType.FullName) > 1 Then
        index = New TileContainer(UiHelper.Manager.Container)
        UiHelper.View.ContentContainers.Add(index)
        Dim t As System.Type = CType(e.Tile.Tag, ReflectionPropertyInfo).StorageType
        With index
          .Properties.Padding = New Padding(10)
          .Properties.ShowGroupText = DefaultBoolean.True
          .Properties.ShowText = DefaultBoolean.True
          .Properties.ItemSize = 140
          .Properties.ItemCheckMode = TileItemCheckMode.None
          .Properties.AllowDrag = DefaultBoolean.False
          .Properties.Orientation = Orientation.Horizontal
          .Properties.HorizontalContentAlignment = HorzAlignment.Near
          .Properties.VerticalContentAlignment = VertAlignment.Top
          .Properties.IndentBetweenGroups = 35
          .Caption = "NortaVan .net 2025"
          .Subtitle = $"Επιλογή : {UiHelper.LocalizedSubTitle(t.Name, 0)}"
        End With
        index.Items.Clear()
        ' Loading through Row's session keeps the listed objects in the same unit of work as the
        ' record they will be assigned to.
        Dim RefList As New XPCollection(Row.Session, t)
        RefList.Load()
        For Each reference In RefList
          ' Each child tile stores its object's OID and reuses the parent tile's member info as
          ' Tag, which gives ChildTile_Click both pieces it needs.
          Dim mt As New MyReferenceTile() With {.OID = CType(reference, XPBaseObject).GetMemberValue("OID")}
          Dim RefKey = "OID"
          Dim prop = (From p As XPMemberInfo In CType(reference, XPBaseObject).ClassInfo.PersistentProperties
                      Where Equals(p.FindAttributeInfo("oColumnRole"), Nothing) = False AndAlso
                          CType(p.FindAttributeInfo("oColumnRole"), oColumnRole).Value = FieldRole.DisplayMember).FirstOrDefault()
          Dim RefValue As String = Nothing
          Dim Role As oColumnRole = Nothing
          If Equals(prop, Nothing) = False Then
            Role = prop.FindAttributeInfo(GetType(oColumnRole))
            RefKey = prop.Name
          End If
          ' Shows the same display member chosen in Initialize, falling back to OID.
          Dim el As New TileItemElement() With {
              .Text = reference.GetMemberValue(RefKey).ToString(),
              .StretchHorizontal = True,
              .TextAlignment = TileItemContentAlignment.MiddleCenter
            }

          mt.Elements.Add(el)
          mt.Tag = e.Tile.Tag
          AddHandler mt.Click, AddressOf ChildTile_Click
          index.Items.Add(mt)
        Next
        UiHelper.View.ActivateContainer(index)
        tl.ActivationTarget = index
        ' Parent points back to this wizard, and ChildTile_Click relies on that to find the wizard
        ' from the active container.
        tl.ActivationTarget.Parent = Me
      Else
        System.Diagnostics.Debug.WriteLine("Tile Clicked : " & e.Tile.Tag.ToString())
      End If
    End If
  End Sub

  ''' <summary>
  ''' Resolves the chosen OID in Row's session, assigns the object to the member, rebuilds the
  ''' wizard so the member tile shows the new value, and then returns to the wizard. It expects the
  ''' selection container to be active with an ItemsWizard as its Parent.
  ''' </summary>
  Private Sub ChildTile_Click(ByVal sender As Object, ByVal e As TileClickEventArgs)
    Dim mt As XPMemberInfo = CType(e.Tile.Tag, XPMemberInfo)
    Dim mt_OID = (CType(e.Tile, MyReferenceTile)).OID
    Row.SetMemberValue(mt.Name, Row.Session.GetObjectByKey(mt.StorageType, mt_OID))
    CType(UiHelper.View.ActiveContentContainer.Parent, ItemsWizard).Initialize()
    UiHelper.View.ActivateContainer(UiHelper.View.ActiveContentContainer.Parent)
  End Sub

  ''' <summary>
  ''' Takes the last dotted segment as the table name and upper-cases it for the XPLiteObjects
  ''' lookup, so "NortaVan.Data.PersistentObjects.Model.Categorie" becomes "CATEGORIE". It then
  ''' evaluates Count() in a fresh unit of work. An unknown type or any exception yields 0.
  ''' </summary>
  Public Function GetNumRows(ByVal table_name As String) As Long
    Dim NumRows As Long = 0
    Try
      ' Get the current number of rows in the table.
      Dim TableName As String = table_name.Split(".")(table_name.Split(".").Count - 1)
      Using uow = dbHelper.NewUnitOfWork
        Dim ObjType As Type = dbHelper.XPLiteObjects(TableName.ToUpper())
        If Not Equals(ObjType, Nothing) Then
          Dim g As Object = uow.Evaluate(ObjType, CriteriaOperator.Parse("Count()"), Nothing)
          NumRows = Convert.ToInt32(g)
        End If
      End Using
    Catch exc As Exception
      NumRows = 0
    End Try
    Return NumRows
  End Function

  ''' <summary>
  ''' For Apply, there are three outcomes. With nothing pending, it just returns to the parent. A
  ''' new receipt with no incomings is refused, its changes are dropped, and it returns to the
  ''' parent. Otherwise it commits and returns to the parent.
  ''' </summary>
  Private Sub ItemsWizard_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs) Handles Me.ButtonClick
    Dim Btn As WindowsUIButton = CType(e.Button, WindowsUIButton)
    Dim Button As Buttons = CType(Btn.Tag, Buttons)

    Select Case Button

      Case NortaVan.Core.General.Buttons.Apply
        ' The cast requires Row's session to be an oUnitOfWork.
        Dim vx = CType(Row.Session, oUnitOfWork)
        If vx.GetObjectsToSave().Count = 0 Then
          UiHelper.View.ActivateContainer(Parent)
          Return
        End If

        If vx.IsNewObject(Row) AndAlso CType(Row, Receipt).Incomings.Count = 0 Then
          UiHelper.ShowMessageBox("Αποθήκευση παραλαβής", "Δεν υπάρχουν είδη στην παραλαβή. Δεν είναι δυνατή η αποθήκευση της παραλαβής.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
          vx.DropChanges()
          UiHelper.View.ActivateContainer(Parent)
          Return
        End If

        If vx.GetObjectsToSave().Count > 0 Then
          Try
            vx.CommitChanges()
            UiHelper.View.ActivateContainer(Parent)
          Catch ex As Exception
            ' On a failed commit, the error is reported and the pending changes are dropped, and
            ' the wizard stays active because no navigation happens.
            UiHelper.SendError("Αποθήκευση αλλαγών", ex)
            vx.DropChanges()
          End Try
        End If

    End Select
  End Sub


End Class

' Builds the context menus of the receipt's banded grid. It picks a menu by where the user
' right-clicked, and it suppresses the menu entirely once the invoice behind Datasource is
' printed. The fixed-left area and the Code column header get a menu for adding carpet rows. That
' menu starts with the most frequent category, quality and size combinations counted from Incoming
' records. It then has one submenu per CategoryTypes value, which walks each category's allowed
' qualities and sizes down to a piece count. Cells in the lookup columns and in service bands get
' pick lists whose item Tag carries the chosen object to the matching click handler, and the
' XPQuery lookups run against Datasource.Session while the menu is built, so each menu reflects
' the database at the moment it opens.
#Region "Usings"

Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports System
Imports System.Resources
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.PersistentObjects.Extensions
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects.RecordEditorHelper
Imports NortaVan.UI.Controls.Extensions
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects


#End Region

Namespace Helpers.RecordEditors

    Partial Public Class Receipt
        Inherits RecordEditorHelper

        ''' <summary>
        ''' Handles PopupMenuShowing of the banded view. Branches are tested in order and the first
        ''' match decides the menu. A branch that leaves e.Menu untouched lets the grid show its own
        ''' default menu, while setting it to Nothing shows none at all.
        ''' </summary>
        Private Sub BandedView_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)
            Dim currentInvoice As Invoice = CType(Datasource, Invoice)
            ' A printed invoice can't be edited from any of these menus: clearing e.Menu stops
            ' every popup, whatever was clicked.
            If currentInvoice.PRINTED Then
                e.Menu = Nothing
            Else
                ' Right-clicks on the empty area below the rows keep the grid's default menu.
                If e.HitInfo.HitTest = GridHitTest.EmptyRow Then
                Else
                    ' HitTest Column means the column header, not a cell; cells are matched below
                    ' through InRowCell.
                    If (CType(e.HitInfo, BandedGridHitInfo).HitTest = BandedGridHitTest.FixedLeft) OrElse (CType(e.HitInfo, BandedGridHitInfo).HitTest = BandedGridHitTest.Column AndAlso e.HitInfo.Column.Name = "Code") Then
                        ' The menu is built against the sender view and only takes effect once
                        ' assigned to e.Menu at the end of this branch.
                        Dim main = New GridViewMenu(CType(sender, GridView))
#Region "Receipts History Menu Item"
                        ' The caption shows the device's RecentItemsCount, the same number that
                        ' cuts the list below.
                        Dim recentMenu As DXSubMenuItem = New DXSubMenuItem($"Top {dbHelper.Defaults.CurrentDevice.RecentItemsCount}")
                        ' Counts Incoming records per distinct category, quality and size triple,
                        ' limited to enabled categories flagged ShowInPopup, and keeps the largest
                        ' counts. ToList runs before Take, so every group is fetched and the cut
                        ' happens in memory. With RecentItemsCount 3 and groups counted 12, 9, 9
                        ' and 4, the three groups counted 12, 9 and 9 are kept.
                        For Each cdq In (From o In New XPQuery(Of Incoming)(Datasource.Session) Where o.Carpet.Categorie.ENABLED = True AndAlso o.Carpet.Categorie.ShowInPopup Group By x = New With {Key .Category = o.Carpet.Categorie, Key .Quality = o.Carpet.Quality, Key .Size = o.Carpet.Size} Into g = Group Select x.Category, x.Quality, x.Size, Items = g.Count() Order By Items Descending).ToList.Take(dbHelper.Defaults.CurrentDevice.RecentItemsCount)
                            ' Groups without a real category are left out of the recent list.
                            If Equals(cdq.Category, Nothing) OrElse cdq.Category.OID = Guid.Empty Then
                            Else
                                Dim qualityText As String = ""
                                ' A quality with an empty OID gives a blank caption part. Category
                                ' Rug, an empty quality and size Large therefore yield the caption
                                ' "Rug  Large" with two spaces.
                                If (Not Equals(cdq.Quality, Nothing)) AndAlso cdq.Quality.OID = Guid.Empty Then
                                    qualityText = ""
                                Else
                                    qualityText = cdq.Quality.DESCRIPTION
                                End If
                                Dim sizeText As String = ""
                                ' Same rule for the size slot of the caption.
                                If (Not Equals(cdq.Size, Nothing)) AndAlso cdq.Size.OID = Guid.Empty Then
                                    sizeText = ""
                                Else
                                    sizeText = cdq.Size.DESCRIPTION
                                End If
                                Dim caption As String = $"{cdq.Category.DESCRIPTION} {qualityText} {sizeText}"
                                Dim qualitySubMenu As DXSubMenuItem = New DXSubMenuItem(caption)
                                ' Finds the distinct cleaning or repair services already used on
                                ' tasks for carpets of this exact category, quality and size. How
                                ' many there are decides whether a service OID can be placed in
                                ' the menu tags.
                                Dim services = (From xx In New XPQuery(Of Task)(Datasource.Session) Where xx.Carpet.Categorie.OID = cdq.Category.OID AndAlso xx.Carpet.Quality.OID = cdq.Quality.OID AndAlso xx.Carpet.Size.OID = cdq.Size.OID AndAlso (xx.Service.ServiceType = ServiceTypes.Cleaning Or xx.Service.ServiceType = ServiceTypes.Repair) Select xx.Service).Distinct().ToList()
                                Select Case services.Count
                                    Case 0
                                        For i As Integer = 1 To dbHelper.Defaults.CurrentDevice.PiecesCount
                                            ' Each tag is a five-field comma-separated string read
                                            ' by OnAddItemByCategorieAndPieces: category OID,
                                            ' quality OID, size OID, service OID, then the piece
                                            ' count. With no known service the fourth field is
                                            ' Guid.Empty, so choosing item 2 asks for two pieces
                                            ' of this combination with no preset service.
                                            Dim Itm = $"{cdq.Category.OID},{cdq.Quality.OID},{cdq.Size.OID},{Guid.Empty},{i}"
                                            Dim itmByCategorieAndPieces = New DXMenuItem(i, AddressOf OnAddItemByCategorieAndPieces) With {.Tag = Itm}
                                            qualitySubMenu.Items.Add(itmByCategorieAndPieces)
                                        Next
                                        recentMenu.Items.Add(qualitySubMenu)
                                    Case 1
                                        For i As Integer = 1 To dbHelper.Defaults.CurrentDevice.PiecesCount
                                            ' With exactly one known service, its OID fills the
                                            ' fourth field, so the added items come with that
                                            ' service preselected.
                                            Dim Itm = $"{cdq.Category.OID},{cdq.Quality.OID},{cdq.Size.OID},{services.Item(0).OID},{i}"
                                            Dim itmByCategorieAndPieces = New DXMenuItem(i, AddressOf OnAddItemByCategorieAndPieces) With {.Tag = Itm}
                                            qualitySubMenu.Items.Add(itmByCategorieAndPieces)
                                        Next
                                        recentMenu.Items.Add(qualitySubMenu)
                                    Case Else
                                        For Each serviceItem As Data.PersistentObjects.Model.Service In services
                                        Next
                                End Select
                            End If
                        Next
                        ' The recent submenu is added to the menu even when no group qualified.
                        main.Items.Add(recentMenu)

#End Region
                        ' One submenu per CategoryTypes value, in the enum's value order;
                        ' BeginGroup draws a separator above the Normal type only.
                        For Each cs As CategoryTypes In [Enum].GetValues(GetType(CategoryTypes))
                            Dim caption As String = GetTypeCaption(cs)
                            Dim categorySubMenu As DXSubMenuItem = New DXSubMenuItem With {.Caption = caption, .BeginGroup = cs = CategoryTypes.Normal}
                            main.Items.Add(categorySubMenu)
                            ' Enabled categories of this type, alphabetically by description; the
                            ' Categorie-cell menu further down orders by SORT instead.
                            For Each ci As Categorie In (From c In New XPQuery(Of Categorie)(Datasource.Session) Where c.ENABLED = True AndAlso c.CategoryType = cs Order By c.DESCRIPTION Select c).ToList
                                ' Categories with an empty OID are never offered.
                                If ci.OID = Guid.Empty Then
                                Else
                                    Dim categoryItemMenu As New DXSubMenuItem(ci.DESCRIPTION) With {.Tag = ci}
                                    ' AllowedQualities and AllowedSizes hold comma-separated OIDs,
                                    ' and the text of Guid.Empty means the list is unrestricted.
                                    ' Three layouts follow: quality then optional size levels,
                                    ' size levels only, or piece counts straight under the
                                    ' category. A category matching none of these, such as one
                                    ' with a Nothing list, is still added but with no children.
                                    If (Not Equals(ci.AllowedQualities, Nothing)) AndAlso (ci.AllowedQualities <> Guid.Empty.ToString) Then
                                        Dim qualities() As String = ci.AllowedQualities.Split(CChar(","))
                                        For Each qualityId As String In qualities
                                            Dim qualityOid As Guid
                                            ' Ids are trimmed, so lists written with spaces after
                                            ' the commas still parse. Ids that don't parse, or
                                            ' that match no Quality record, are skipped without a
                                            ' menu entry.
                                            If Guid.TryParse(qualityId.Trim, qualityOid) Then
                                                Dim qr As Quality = (From q As Quality In New XPQuery(Of Quality)(Datasource.Session) Where q.OID = qualityOid).FirstOrDefault
                                                If Equals(qr, Nothing) Then
                                                Else
                                                    Dim subMenuQuality As New DXSubMenuItem(qr.DESCRIPTION) With {.Tag = qr}
                                                    categoryItemMenu.Items.Add(subMenuQuality)
                                                    ' An unrestricted size list puts piece counts
                                                    ' directly under the quality, with Guid.Empty in the
                                                    ' size field.
                                                    Select Case ci.AllowedSizes = Guid.Empty.ToString
                                                        Case True
                                                            ' This level offers a fixed 1 to 5 pieces, whereas
                                                            ' the recent list and the fully unrestricted
                                                            ' category use the device's PiecesCount.
                                                            For i As Integer = 1 To 5
                                                                Dim Itm = $"{ci.OID},{qr.OID},{Guid.Empty},{Guid.Empty},{i}"
                                                                Dim itmByCategorieAndPieces = New DXMenuItem(i, AddressOf OnAddItemByCategorieAndPieces) With {.Tag = Itm}
                                                                subMenuQuality.Items.Add(itmByCategorieAndPieces)
                                                            Next
                                                        Case False
                                                            ' Each allowed size becomes its own submenu under
                                                            ' the quality, with the same five piece counts and
                                                            ' the size OID in the third field; unparsable or
                                                            ' unknown sizes are dropped.
                                                            For Each sizeId In ci.AllowedSizes.Split(CChar(","))
                                                                Dim sizeOid As Guid
                                                                If Guid.TryParse(sizeId.Trim, sizeOid) Then
                                                                    Dim qs = (From q As Size In New XPQuery(Of Size)(Datasource.Session) Where q.OID = sizeOid).FirstOrDefault
                                                                    If Equals(qs, Nothing) Then
                                                                    Else
                                                                        Dim subMenuSize As New DXSubMenuItem(qs.DESCRIPTION) With {.Tag = qs}
                                                                        subMenuQuality.Items.Add(subMenuSize)
                                                                        For i As Integer = 1 To 5
                                                                            Dim Itm = $"{ci.OID},{qr.OID},{qs.OID},{Guid.Empty},{i}"
                                                                            Dim itmByCategorieAndPieces = New DXMenuItem(i, AddressOf OnAddItemByCategorieAndPieces) With {.Tag = Itm}
                                                                            subMenuSize.Items.Add(itmByCategorieAndPieces)
                                                                        Next
                                                                    End If
                                                                End If
                                                            Next
                                                    End Select
                                                End If
                                            End If
                                        Next
                                    Else
                                        ' Sizes are restricted but qualities are not. Size
                                        ' submenus sit directly under the category, and the
                                        ' quality field of each tag is Guid.Empty.
                                        If (Not Equals(ci.AllowedQualities, Nothing)) AndAlso ci.AllowedQualities = Guid.Empty.ToString AndAlso (Not Equals(ci.AllowedSizes, Nothing)) AndAlso ci.AllowedSizes <> Guid.Empty.ToString Then
                                            For Each sizeId In ci.AllowedSizes.Split(CChar(","))
                                                Dim sizeOid As Guid
                                                If Guid.TryParse(sizeId.Trim, sizeOid) Then
                                                    Dim qs = (From q As Size In New XPQuery(Of Size)(Datasource.Session) Where q.OID = sizeOid).FirstOrDefault
                                                    If Equals(qs, Nothing) Then
                                                    Else
                                                        Dim subMenuSize As New DXSubMenuItem(qs.DESCRIPTION) With {.Tag = qs}
                                                        For i As Integer = 1 To 5
                                                            Dim Itm = $"{ci.OID},{Guid.Empty},{qs.OID},{Guid.Empty},{i}"
                                                            Dim itmByCategorieAndPieces = New DXMenuItem(i, AddressOf OnAddItemByCategorieAndPieces) With {.Tag = Itm}
                                                            subMenuSize.Items.Add(itmByCategorieAndPieces)
                                                        Next
                                                        categoryItemMenu.Items.Add(subMenuSize)
                                                    End If
                                                End If
                                            Next
                                        Else
                                            ' Neither list is restricted: piece counts 1 to
                                            ' PiecesCount sit directly under the category, leaving
                                            ' quality, size and service as Guid.Empty.
                                            If ci.AllowedQualities = Guid.Empty.ToString AndAlso ci.AllowedSizes = Guid.Empty.ToString Then
                                                For i As Integer = 1 To dbHelper.Defaults.CurrentDevice.PiecesCount
                                                    Dim Itm = $"{ci.OID},{Guid.Empty},{Guid.Empty},{Guid.Empty},{i}"
                                                    Dim itmByCategorieAndPieces = New DXMenuItem(i, AddressOf OnAddItemByCategorieAndPieces) With {.Tag = Itm}
                                                    categoryItemMenu.Items.Add(itmByCategorieAndPieces)
                                                Next
                                            End If

                                        End If
                                    End If
                                    categorySubMenu.Items.Add(categoryItemMenu)
                                End If
                            Next
                            ' A category type with no enabled categories still appears in the
                            ' menu, but greyed out.
                            categorySubMenu.Enabled = categorySubMenu.Items.Count > 0
                        Next
                        e.Menu = main
                    ElseIf CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Categorie" Then
                        Dim main As New GridViewMenu(CType(sender, GridView))
                        ' Counts the distinct category types among enabled categories to choose
                        ' between a flat list and a grouped one.
                        Dim typesCount As Integer = (From o In New XPQuery(Of Categorie)(Datasource.Session) Where o.ENABLED = True Select o.CategoryType).Distinct.ToList.Count
                        If typesCount = 1 Then
                            ' A single type needs no grouping, so all enabled categories are
                            ' listed by SORT, each tag carrying the Categorie for
                            ' OnCategorieClick.
                            For Each day As Categorie In (From c As Categorie In New XPQuery(Of Categorie)(Datasource.Session) Where c.ENABLED = True Order By c.SORT Select c).ToList
                                Dim des As New DXMenuItem(day.DESCRIPTION, AddressOf OnCategorieClick) With {.Tag = day}
                                main.Items.Add(des)
                            Next
                        Else
                            Dim recentMenu As DXSubMenuItem = New DXSubMenuItem("Top 5")
                            ' With several types, the five categories most used by Incoming
                            ' records, limited to enabled ones flagged ShowInPopup, are placed at
                            ' the top level of the menu. One submenu per type follows them.
                            Dim recentList = (From o In New XPQuery(Of Incoming)(Datasource.Session) Where o.Carpet.Categorie.ENABLED = True AndAlso o.Carpet.Categorie.ShowInPopup Group By x = New With {Key .Category = o.Carpet.Categorie} Into g = Group Select x.Category, Items = g.Count() Order By Items Descending).ToList.Take(5)
                            For Each cdq In recentList
                                Dim des As New DXMenuItem(cdq.Category.DESCRIPTION, AddressOf OnCategorieClick) With {.Tag = cdq.Category}
                                main.Items.Add(des)
                            Next
                            ' Unlike the add-items menu, only types that have enabled categories
                            ' get a submenu here, so no greyed-out entries appear.
                            For Each cs As CategoryTypes In (From o In New XPQuery(Of Categorie)(Datasource.Session) Where o.ENABLED = True Select o.CategoryType).Distinct.ToList
                                Dim caption As String = GetTypeCaption(cs)
                                Dim categorySubMenu As DXSubMenuItem = New DXSubMenuItem With {.Caption = caption}
                                main.Items.Add(categorySubMenu)
                                For Each ci As Categorie In (From c In New XPQuery(Of Categorie)(Datasource.Session) Where c.ENABLED = True AndAlso c.CategoryType = cs Order By c.SORT Select c).ToList
                                    Dim des As New DXMenuItem(ci.DESCRIPTION, AddressOf OnCategorieClick) With {.Tag = ci}
                                    categorySubMenu.Items.Add(des)
                                Next
                            Next
                        End If
                        e.Menu = main
                    ElseIf CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Quality" Then
                        Dim main As New GridViewMenu(CType(sender, GridView))
                        ' Quality, Size and Color cells each get a flat list of enabled records
                        ' ordered by SORT. The tag passes the record itself to that column's click
                        ' handler.
                        For Each cr As Quality In (From c As Quality In New XPQuery(Of Quality)(Datasource.Session) Where c.ENABLED = True Order By c.SORT Select c).ToList
                            Dim des As New DXMenuItem(cr.DESCRIPTION, AddressOf OnQualityClick) With {.Tag = cr}
                            main.Items.Add(des)
                        Next
                        e.Menu = main
                    ElseIf CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Size" Then
                        Dim main As New GridViewMenu(CType(sender, GridView))
                        For Each sz As Size In (From c As Size In New XPQuery(Of Size)(Datasource.Session) Where c.ENABLED = True Order By c.SORT Select c).ToList
                            Dim des As New DXMenuItem(sz.DESCRIPTION, AddressOf OnSizeClick) With {.Tag = sz}
                            main.Items.Add(des)
                        Next
                        e.Menu = main
                    ElseIf CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Color" Then
                        Dim main As New GridViewMenu(CType(sender, GridView))
                        For Each clr As Color In (From c As Color In New XPQuery(Of Color)(Datasource.Session) Where c.ENABLED = True Order By c.SORT Select c).ToList
                            Dim des As New DXMenuItem(clr.DESCRIPTION, AddressOf OnColorClick) With {.Tag = clr}
                            main.Items.Add(des)
                        Next
                        e.Menu = main
                    ElseIf CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "CleaningUnit" Then
                        Dim main As New GridViewMenu(CType(sender, GridView))
                        ' Unit choices come from the Units enumeration turned into a table. Each
                        ' row's DES column gives the caption and its OID column becomes the tag
                        ' for OnUnitClick.
                        For Each dr As DataRow In Data.PersistentObjects.dbHelper.EnumTable(GetType(Units), NortaVan.Core.Resources.Enumerations.Units.ResourceManager, False, False, Nothing).Rows
                            Dim des As New DXMenuItem(CType(dr("DES"), String), AddressOf OnUnitClick) With {.Tag = dr("OID")}
                            main.Items.Add(des)
                        Next
                        e.Menu = main
                    ElseIf CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso (Not Equals(e.HitInfo.Column, Nothing)) AndAlso (Not Equals(CType(e.HitInfo.Column, BandedGridColumn).OwnerBand.Tag, Nothing)) AndAlso TypeOf CType(e.HitInfo.Column, BandedGridColumn).OwnerBand.Tag Is ServiceTypes Then
                        Dim main As New GridViewMenu(CType(sender, GridView))
                        ' Only data rows have non-negative handles; for other rows e.Menu is left
                        ' alone and the default menu shows.
                        If e.HitInfo.RowHandle >= 0 Then
                            ' The row object is an Incoming, which gives access to its carpet and
                            ' that carpet's task list.
                            Dim inv = CType(CType(e.HitInfo.View, ColumnView).GetRow(e.HitInfo.RowHandle), Incoming)
                            Dim columnService = CType(e.HitInfo.Column.Tag, Data.PersistentObjects.Model.Service)
                            ' Takes the carpet's first task whose service has the same type as the
                            ' column's service, not necessarily the same service.
                            Dim data As Task = (From x In inv.Carpet.CarpetDetails Where x.Service.ServiceType = columnService.ServiceType).FirstOrDefault
                            ' Without such a task the menu is still assigned, but with no items.
                            If Equals(data, Nothing) Then

                            Else
                                ' The found Task travels in the tag, so OnCleaningClick works on
                                ' that specific task.
                                Dim changeItem As New DXMenuItem("Μεταβολή", AddressOf OnCleaningClick) With {.Tag = data}
                                main.Items.Add(changeItem)
                            End If
                            e.Menu = main
                        End If
                    Else
                        ' Column headers inside the Cleaning and Repairs bands keep the grid's
                        ' default menu.
                        If CType(e.HitInfo, BandedGridHitInfo).InColumn AndAlso (CType(e.HitInfo.Column, BandedGridColumn).OwnerBand.Name = "Cleaning" Or CType(e.HitInfo.Column, BandedGridColumn).OwnerBand.Name = "Repairs") Then
                            Exit Sub
                        End If
                        ' The Colors cell gets a nested color picker whose item tags build up a
                        ' comma-joined OID path: the base alone, then base and shade, then base,
                        ' shade and tone.
                        If CType(e.HitInfo, BandedGridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Colors" Then
                            Dim main As New GridViewMenu(CType(sender, GridView))
                            Dim clrList As List(Of Color) = (From o In New XPQuery(Of Color)(Datasource.Session) Where o.ENABLED = True Order By o.DESCRIPTION).ToList
                            For Each baseColor As Color In clrList
                                ' The empty-OID color is a plain leaf item, so it can be chosen
                                ' without opening a submenu.
                                If baseColor.OID = Guid.Empty Then
                                    Dim itmEmpty As New DXMenuItem With {.Caption = baseColor.DESCRIPTION, .Tag = baseColor.OID.ToString}
                                    main.Items.Add(itmEmpty)
                                Else
                                    Dim itmColor As New DXSubMenuItem With {.Caption = baseColor.DESCRIPTION, .Tag = baseColor.OID.ToString}
                                    main.Items.Add(itmColor)
                                    ' Shades and tones are looked up by OID in the already loaded
                                    ' clrList, so building the nested levels runs no further
                                    ' queries.
                                    For Each shade As Color In (From o In clrList Where o.OID = baseColor.OID Order By o.DESCRIPTION Select o).ToList
                                        Dim itmShade As New DXSubMenuItem With {.Caption = shade.DESCRIPTION, .Tag = $"{itmColor.Tag},{shade.OID.ToString}"}
                                        itmColor.Items.Add(itmShade)
                                        For Each tone As Color In (From o In clrList Where o.OID = shade.OID Order By o.DESCRIPTION).ToList
                                            Dim itmClr As New DXMenuItem With {.Caption = tone.DESCRIPTION, .Tag = $"{itmShade.Tag},{tone.OID.ToString}"}
                                            itmShade.Items.Add(itmClr)
                                        Next
                                    Next
                                End If
                            Next
                            e.Menu = main
                            ' These items are built without a click delegate of their own, so
                            ' choices from this menu are handled through this ItemClick
                            ' subscription, which can read the OID path from each tag.
                            AddHandler CType(e.Menu, DXPopupMenu).ItemClick, AddressOf OnColorLevel_Click
                        End If
                    End If
                End If
            End If
        End Sub

    End Class

End Namespace

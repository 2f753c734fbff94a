' Builds right-click menus for the cells of a banded grid on an invoice record editor, and
' suppresses them once the invoice is printed. The column name of the clicked cell decides which
' menu is built: units, cleaning services with their units, repair extras, or categories. Each
' menu item carries its payload in Tag (a unit, a unit-and-service pair, a service, a carpet
' detail, a category or the "DELETE" marker). One ItemClick handler is attached per menu to act on
' that payload. Services and categories are queried from the invoice's XPO session every time a
' menu opens, so newly enabled records appear without a reload.
#Region " Imports "

Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Linq.Expressions
Imports System.Net.Mail
Imports System.Threading.Thread
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Dashboard.Model
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraReports.Serialization
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Data
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Nodes.Operations
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports NortaVan.Core.General
Imports NortaVan.Core.Helpers.Currency
Imports NortaVan.Core.Providers.General
Imports NortaVan.Core.Visuals.RecordEditors
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Components.Viva
Imports NortaVan.UI.Controls.Forms.RecordEditors
Imports NortaVan.Utils.Tracking
Imports NortaVan.Utils.Viva

Imports NortaVan.Core.Utils

#End Region

Namespace Helpers.RecordEditors
    Partial Public Class Delivery
        Inherits RecordEditorHelper

#Region " Functions "
        Private Sub BandedView_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)
            ' Datasource is assumed to be an Invoice; setting e.Menu to Nothing stops any menu
            ' from showing, so a printed invoice cannot be changed from the grid.
            If CType(Me.Datasource, Invoice).PRINTED Then
                e.Menu = Nothing
            Else
                ' Only a hit inside a row cell of the column named "CleaningUnit" builds this
                ' menu; the column is matched by Name, not by caption or field.
                If TypeOf e.HitInfo Is GridHitInfo AndAlso CType(e.HitInfo, GridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "CleaningUnit" Then
                    Dim m As New DevExpress.XtraGrid.Menu.GridViewMenu(sender)
                    Dim _rm As System.Resources.ResourceManager = Core.Resources.Enumerations.Units.ResourceManager
                    ' Every value of Units is listed here, including a zero value, unlike the
                    ' cleaning menu below, which filters zero out.
                    For Each u In [Enum].GetValues(GetType(Units))
                        Dim i As New DXMenuItem
                        ' The caption is looked up in the Units resource table by the enum member
                        ' name, so each member needs a matching resource entry to show text.
                        i.Caption = _rm.GetString(CType(u, Units).ToString)
                        ' The Tag holds the boxed Units value, which is how OnUnit_Click can learn
                        ' the choice through the ItemClick event.
                        i.Tag = u
                        Dim item As DevExpress.Utils.Menu.DXMenuItem = i

                        m.Items.Add(item)

                    Next

                    e.Menu = m
                    ' The handler is attached to the freshly built menu, so handlers do not pile
                    ' up across repeated right-clicks.
                    AddHandler e.Menu.ItemClick, AddressOf OnUnit_Click
                ElseIf TypeOf e.HitInfo Is GridHitInfo AndAlso CType(e.HitInfo, GridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Cleaning" Then
                    Dim m As New DevExpress.XtraGrid.Menu.GridViewMenu(sender)
                    Dim _rm As System.Resources.ResourceManager = Core.Resources.Enumerations.Units.ResourceManager
                    ' Only enabled services of type Cleaning are offered; the query runs against
                    ' the invoice's own session each time the menu opens.
                    Dim sp = New XPQuery(Of Data.PersistentObjects.Model.Service)(CType(Me.Datasource, Invoice).Session).Where(Function(s) s.ENABLED = True AndAlso s.ServiceType = ServiceTypes.Cleaning).ToList
                    For Each s In sp
                        ' When AllowedUnits has no comma it splits into exactly one entry, and the
                        ' service is then offered with every non-zero unit rather than with that
                        ' single entry.
                        If Not Object.Equals(s.AllowedUnits, Nothing) AndAlso s.AllowedUnits.Split(","c).Count = 1 Then
                            Dim ServiceMenu As New DevExpress.Utils.Menu.DXSubMenuItem With {.Caption = s.DESCRIPTION}

                            ' Units values are converted to Integer so the member with value 0 can
                            ' be excluded from the submenu.
                            For Each u In [Enum].GetValues(GetType(Units)).Cast(Of Object).Select(Function(i) CType(i, Units)).Where(Function(i) CType(i, Integer) <> 0)
                                Dim i As New DXMenuItem
                                i.Caption = _rm.GetString(CType(u, Units).ToString)
                                ' Pairing unit and service in one KeyValuePair lets
                                ' OnServiceAndUnit_Click apply both from a single click.
                                i.Tag = New KeyValuePair(Of Units, Data.PersistentObjects.Model.Service)(CType(u, Units), s)

                                Dim item As DevExpress.Utils.Menu.DXMenuItem = i

                                ServiceMenu.Items.Add(item)

                            Next

                            m.Items.Add(ServiceMenu)
                        Else
                            ' A service whose AllowedUnits is Nothing gets no submenu at all.
                            If Not Object.Equals(s.AllowedUnits, Nothing) Then
                                Dim ServiceMenu As New DevExpress.Utils.Menu.DXSubMenuItem With {.Caption = s.DESCRIPTION}
                                ' For example, "X, Y" splits into "X" and " Y"; each is trimmed
                                ' and then parsed, and entries that do not parse as a Units member
                                ' or number are silently skipped.
                                Dim units() = s.AllowedUnits.Split(","c)
                                For Each unit In units
                                    Dim selectedunit As Units
                                    If [Enum].TryParse(unit.Trim(), selectedunit) Then
                                        Dim i As New DXMenuItem
                                        i.Caption = _rm.GetString(selectedunit.ToString)
                                        i.Tag = New KeyValuePair(Of Units, Data.PersistentObjects.Model.Service)(selectedunit, s)
                                        Dim item As DevExpress.Utils.Menu.DXMenuItem = i
                                        ServiceMenu.Items.Add(item)
                                    End If
                                Next
                                m.Items.Add(ServiceMenu)
                            End If
                        End If
                    Next


                    e.Menu = m
                    ' Clicks on any unit in any service submenu reach this one handler; the
                    ' service comes from the pair in Tag, not from the parent submenu.
                    AddHandler e.Menu.ItemClick, AddressOf OnServiceAndUnit_Click

                ElseIf TypeOf e.HitInfo Is GridHitInfo AndAlso CType(e.HitInfo, GridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Repairs" Then
                    Dim m As GridViewMenu = New GridViewMenu(sender)
                    Dim i As New DXMenuItem
                    i.Caption = "Διαγραφή"
                    ' The string "DELETE" in Tag is the only way OnRepairs_Click can tell this
                    ' item apart from the service and detail items below.
                    i.Tag = "DELETE"
                    Dim item As DevExpress.Utils.Menu.DXMenuItem = i
                    m.Items.Add(item)
                    ' These three service types each get their own "add" submenu, in this order.
                    Dim carpetservices = {ServiceTypes.Repair, ServiceTypes.Stains, ServiceTypes.Preparation}
                    Dim sTypes As System.Resources.ResourceManager = Core.Resources.Enumerations.ServiceTypes.ResourceManager
                    ' The row under the cursor is assumed to be an Outgoing with a Carpet.
                    Dim _o As Outgoing = CType(BandedView.GetRow(CType(e.HitInfo, GridHitInfo).RowHandle), Outgoing)
                    ' Existing details count as extras when their service type compares greater
                    ' than Cleaning, so this relies on the numeric order of ServiceTypes.
                    Dim Services = _o.Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning)
                    If Services.Count > 0 Then
                        ' BeginGroup draws a separator above the submenu of extras that are
                        ' already on the carpet.
                        Dim menExtras As New DXSubMenuItem("Μεταβολή") With {.BeginGroup = True}
                        For Each Service In Services
                            Dim itemx As New DXMenuItem(Service.Service.DESCRIPTION, AddressOf OnExtrasClick)
                            ' Extras items carry the carpet detail itself, not its service, so the
                            ' click can act on that specific detail.
                            itemx.Tag = Service
                            Dim itemxx As DevExpress.Utils.Menu.DXMenuItem = itemx
                            menExtras.Items.Add(itemxx)
                        Next

                        m.Items.Add(menExtras)

                    End If
                    For Each Servicecarpettype In carpetservices
                        Dim menByType As New DXSubMenuItem(sTypes.GetString(Servicecarpettype.ToString))
                        ' Only the first type submenu starts a new group, so a single separator
                        ' divides existing extras from services that can be added.
                        menByType.BeginGroup = carpetservices.ToList.IndexOf(Servicecarpettype) = 0
                        ' The submenu Tag keeps the clicked row, so the target carpet is available
                        ' alongside the service tag of the child item.
                        menByType.Tag = BandedView.GetRow(CType(e.HitInfo, GridHitInfo).RowHandle)
                        Dim availableServices = New XPQuery(Of Data.PersistentObjects.Model.Service)(CType(Me.Datasource, Invoice).Session).Where(Function(s) s.ServiceType = Servicecarpettype AndAlso s.ENABLED = True).OrderBy(Function(x) x.DESCRIPTION).ToList
                        For Each Service In availableServices
                            ' Services already present on the carpet are skipped by a reference
                            ' comparison on the Service object, so each service can be added at
                            ' most once from here.
                            If CType(BandedView.GetRow(CType(e.HitInfo, GridHitInfo).RowHandle), Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service Is Service).Count = 0 Then
                                Dim itemD As New DXMenuItem(Service.DESCRIPTION, AddressOf OnNewClick)
                                itemD.Tag = Service
                                Dim itemDD As DevExpress.Utils.Menu.DXMenuItem = itemD
                                menByType.Items.Add(itemDD)
                            End If
                        Next
                        ' Type submenus with nothing left to add are dropped rather than shown
                        ' empty.
                        If menByType.Items.Count > 0 Then m.Items.Add(menByType)
                    Next

                    e.Menu = m
                    AddHandler e.Menu.ItemClick, AddressOf OnRepairs_Click
                ElseIf TypeOf e.HitInfo Is GridHitInfo AndAlso CType(e.HitInfo, GridHitInfo).InRowCell AndAlso e.HitInfo.Column.Name = "Categorie" Then
                    Dim m As New DevExpress.XtraGrid.Menu.GridViewMenu(sender)

                    ' These are the distinct CategoryType values among enabled categories; the
                    ' query runs when Count is evaluated.
                    Dim types = (From o In New XPQuery(Of Categorie)(CType(Me.Datasource, PersistentBase).Session) Where o.ENABLED = True Select o.CategoryType).Distinct
                    ' With exactly one type, a flat list ordered by SORT is shown. Zero or several
                    ' types fall through to the grouped layout, which then has no type submenus
                    ' when there are zero types.
                    If types.Count = 1 Then
                        Dim categories = (From c In New XPQuery(Of Categorie)(CType(Me.Datasource, PersistentBase).Session) Where c.ENABLED = True Order By c.SORT Select c).ToList

                        For Each category In categories
                            Dim i As New DXMenuItem(category.DESCRIPTION)
                            i.Tag = category
                            Dim item As DevExpress.Utils.Menu.DXMenuItem = i
                            m.Items.Add(item)
                        Next
                    Else
                        Dim menTop As New DXSubMenuItem("Top 5")
                        ' Incoming records are grouped by their carpet's category, limited to
                        ' enabled categories flagged ShowInPopup, and ordered by count descending.
                        ' ToList runs before Take, so every group is loaded and only the five most
                        ' used are kept.
                        Dim topCategories = (From o In New XPQuery(Of Incoming)(CType(Me.Datasource, PersistentBase).Session) Where o.Carpet.Categorie.ENABLED = True AndAlso o.Carpet.Categorie.ShowInPopup Group By x = New With {.Category = o.Carpet.Categorie} Into g = Group Select x.Category, Items = g.Count).OrderByDescending(Function(z) z.Items).ToList.Take(5)
                        For Each item In topCategories
                            Dim i As New DXMenuItem(item.Category.DESCRIPTION)
                            i.Tag = item.Category
                            Dim itemT As DevExpress.Utils.Menu.DXMenuItem = i
                            menTop.Items.Add(itemT)
                        Next
                        m.Items.Add(menTop)
                        ' The distinct-type query is repeated here, and ToList below fixes the
                        ' list before the per-type queries run.
                        Dim types1 = (From o In New XPQuery(Of Categorie)(CType(Me.Datasource, PersistentBase).Session) Where o.ENABLED = True Select o.CategoryType).Distinct
                        For Each t In types1.ToList

                            Dim tx As String = GetTypeCaption(t)
                            Dim MenuItem = New DXSubMenuItem With {.Caption = tx}
                            m.Items.Add(MenuItem)
                            ' Each type submenu lists that type's enabled categories in SORT
                            ' order, so a category can appear both in Top 5 and under its type.
                            Dim categories2 = (From c In New XPQuery(Of Categorie)(CType(Me.Datasource, PersistentBase).Session) Where c.ENABLED = True AndAlso c.CategoryType = t Order By c.SORT Select c).ToList

                            For Each category In categories2
                                Dim i As New DXMenuItem(category.DESCRIPTION)
                                i.Tag = category
                                Dim itemx As DevExpress.Utils.Menu.DXMenuItem = i
                                MenuItem.Items.Add(itemx)
                            Next

                        Next
                    End If

                    e.Menu = m
                    ' Every category item, whether flat, in Top 5 or under a type, carries a
                    ' Categorie in Tag for OnCategorieClick.
                    AddHandler e.Menu.ItemClick, AddressOf OnCategorieClick

                End If
            End If
        End Sub


#End Region
    End Class
End Namespace

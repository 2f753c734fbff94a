' Builds a vertical tile panel that shows how many records fall in each year for the entity class
' of its parent index page, plus one extra tile with the total. Assign picks a query by table
' name, groups the matching rows by a year value and turns each group into a tile. Clicking a tile
' activates the parent container and passes that tile's year, or -1 for the total tile, to the
' oIndex control hosted in the parent IndexPage's document. Any toolbar button click reruns Assign
' with the parent's class info while an overlay covers the panel.
Imports System.ComponentModel
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources.Captions
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.Controler.dbHelper.Filtering
Imports NortaVan.Data.PersistentObjects.Model.Carpet
Imports NortaVan.Data.PersistentObjects.Model.Appointments
Imports NortaVan.Data.PersistentObjects.Model.Invoices
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects.Model

Public Class IndexPageSums
    Inherits TileContainer

    ''' <summary>
    ''' Registering with the view's ContentContainers lets the view activate this panel, and the
    ''' tile size comes from the current device defaults.
    ''' </summary>
    Sub New()
        MyBase.New(UIHelper.Manager.Container)
        UIHelper.View.ContentContainers.Add(Me)
        Properties.ItemSize = dbHelper.Defaults.CurrentDevice.UI_TileSize
        Properties.Padding = New System.Windows.Forms.Padding(20)
        Properties.Orientation = Orientation.Vertical
    End Sub

    ''' <summary>
    ''' Items are cleared first, so repeated calls rebuild the tiles rather than append to them. Any
    ''' exception from the query or tile building is shown in a message box, which can leave only
    ''' part of the tiles in place.
    ''' </summary>
    Public Sub Assign(info As DevExpress.Xpo.Metadata.XPClassInfo)
        Items.Clear()
        Try
            Dim fd = Filtering.YearFilterField(info)
            Dim y As YearFilter = fd.FindAttributeInfo(GetType(YearFilter))
            Dim u As New List(Of Sums)


            ' "Carpets" groups carpets by Seazon cast to an integer and "Appointments" groups by
            ' the year of DoDate. Every other table counts only invoices whose EntityType equals
            ' info.FullName, grouped by the year of PUBLISHED. All three results are sorted by
            ' ascending year.
            Select Case info.TableName
                Case "Carpets"
                    u.AddRange(From i In dbHelper.NewUnitOfWork.Query(Of Carpet)()
                               Group By Seazon = CInt(i.Seazon) Into Group
                               Order By Seazon
                               Select New Sums With {.Year = Seazon, .Items = Group.Count})
                Case "Appointments"
                    u.AddRange((From i In dbHelper.NewUnitOfWork.Query(Of Appointment)() Group By i.DoDate.Year Into Group Order By Year Select New Sums With {.Year = Year, .Items = Group.Count}).ToList)
                Case Else
                    u.AddRange((From i In dbHelper.NewUnitOfWork.Query(Of Invoice)() Where i.EntityType = info.FullName Group By i.PUBLISHED.Year Into Group Order By Year Select New Sums With {.Year = Year, .Items = Group.Count}).ToList)
            End Select

            ' Each year gets one medium tile showing the year and then the count. The year is also
            ' stored in Tag so the click handler can read it.
            For Each s In u
                Dim tile As New Tile()
                With tile
                    .Properties.ItemSize = TileItemSize.Medium
                    .Elements.Add(New TileItemElement() With {.Text = s.Year})
                    .Elements.Add(New TileItemElement() With {.Text = s.Items, .TextAlignment = TileItemContentAlignment.MiddleCenter})
                    .Properties.BackgroundImageAlignment = TileItemContentAlignment.MiddleCenter

                    .Enabled = True
                    .Tag = s.Year
                End With
                ' The handler captures this tile and reads its Tag when clicked. The casts throw
                ' if Parent is not an IndexPage or its document control is not an oIndex.
                AddHandler tile.Click, Sub()
                                           UIHelper.View.ActivateContainer(Parent)
                                           CType(CType(CType(Parent, IndexPage).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, oIndex).InitCollection(tile.Tag)

                                       End Sub
                Items.Add(tile)
            Next

            ' The total is the sum of the group counts, so groups of 5 and 7 items give 12. An
            ' empty list gives 0, and the total tile is still added.
            Dim total = u.Sum(Function(x) x.Items)
            Dim tileall As New Tile()
            With tileall
                .Properties.ItemSize = TileItemSize.Medium
                .Elements.Add(New TileItemElement() With {.Text = "Ολα"})
                .Elements.Add(New TileItemElement() With {.Text = total, .TextAlignment = TileItemContentAlignment.MiddleCenter})
                .Properties.BackgroundImageAlignment = TileItemContentAlignment.MiddleCenter

                .Enabled = True
                ' -1 marks the all-years tile and reaches InitCollection the same way a year
                ' would.
                .Tag = -1
                AddHandler tileall.Click, Sub()
                                              UIHelper.View.ActivateContainer(Parent)
                                              CType(CType(CType(Parent, IndexPage).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, oIndex).InitCollection(tileall.Tag)
                                          End Sub
            End With
            Items.Add(tileall)
        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' One WindowsUIButton is added per entry of the array, with its caption and image looked up in
    ''' resources by the enum name and Tag holding the enum value. In every branch the array has one
    ''' element, the enum's default value.
    ''' </summary>
    Protected Friend Sub InitializeButtons()
        Buttons.CleanUp()
        Dim Buttonss As NortaVan.Core.General.Buttons() = {}
        If Object.Equals(dbHelper.Defaults.CurrentUser, Nothing) Then
            Buttonss = New NortaVan.Core.General.Buttons(0) {}
        Else
            Select Case dbHelper.Defaults.CurrentUser.Role
                Case NortaVan.Core.General.UserRole.Simple, NortaVan.Core.General.UserRole.Admin, NortaVan.Core.General.UserRole.Dev
                    Buttonss = New NortaVan.Core.General.Buttons(0) {}
                Case Else
                    Buttonss = New NortaVan.Core.General.Buttons(0) {}
            End Select
        End If
        For Each bname In Buttonss
            Dim b As New WindowsUIButton
            With b
                .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(bname.ToString())
                .Image = ButtonImages.ResourceManager.GetObject(bname.ToString())
                .Tag = bname
                .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                .Enabled = True
            End With
            Buttons.Add(b)
        Next
    End Sub

    ''' <summary>
    ''' The overlay sits on the manager's container while Assign rebuilds the tiles, and the Finally
    ''' block closes it whether or not loading fails.
    ''' </summary>
    Private Sub IndexPageSums_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles MyBase.ButtonClick

        Dim showSplash As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing
        Try
            showSplash = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Manager.ContainerControl)
            Assign(Infos)
        Catch ee As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(showSplash)
            UIHelper.ShowMessageBox("Φόρτωση δεδομένων", ee.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(showSplash)
        End Try

    End Sub

    ''' <summary>
    ''' The cast throws if Parent is not an IndexPage.
    ''' </summary>
    Private ReadOnly Property Infos As DevExpress.Xpo.Metadata.XPClassInfo
        Get
            Return CType(Parent, IndexPage).infos
        End Get
    End Property

    ''' <summary>
    ''' Holds one row of the grouped query: the year and the number of records in it.
    ''' </summary>
    Public Class Sums
        Public Property Year As Integer
        Public Property Items As Integer
    End Class
End Class

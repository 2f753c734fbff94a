Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler

''' <summary>
''' The start-up screen: one tile per saved database profile, grouped by the profile's Group.
''' Clicking a tile connects to that database; the "Νέα βάση" button opens the editor of a new
''' profile, which is listed once it is saved.
''' </summary>
Public Class DatabasesContainer
    Inherits TileContainer

    Public Sub New(container As IContainer)
        MyBase.New(container)
        Caption = "NortaVan"
        Subtitle = "Βάσεις δεδομένων"
        Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.True
        Properties.ShowText = DevExpress.Utils.DefaultBoolean.True
        Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.False
        Buttons.Add(New WindowsUIButton("Νέα βάση", Core.Resources.Images.ButtonImages.Add))
    End Sub

    ''' <summary>
    ''' Lists the profiles again from the profiles store, in the order of their Position.
    ''' </summary>
    Public Sub InitializeProfiles()
        Items.Clear()
        Dim profiles = dbHelper.SharedCollections.dbProfiles
        If profiles Is Nothing Then Exit Sub
        profiles.Reload()
        For Each profile As dbProfile In profiles.Cast(Of dbProfile)().OrderBy(Function(p) p.Position)
            Dim tile As New Tile With {.Name = profile.OID.ToString, .Text = profile.Description, .Group = profile.Group, .Tag = profile}
            tile.Properties.ItemSize = profile.tileSize
            tile.Elements.Add(New DevExpress.XtraEditors.TileItemElement With {.Text = profile.Description})
            tile.Elements.Add(New DevExpress.XtraEditors.TileItemElement With {.Text = profile.Database})
            If profile.ICON IsNot Nothing Then tile.Elements.Add(New DevExpress.XtraEditors.TileItemElement With {.Image = profile.ICON})
            Items.Add(tile)
        Next
    End Sub

    Private Sub DatabasesContainer_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click
        e.Handled = True
        UiHelper.ConnectAndView(CType(e.Tile.Tag, dbProfile))
    End Sub

    Private Sub DatabasesContainer_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        Dim profiles = dbHelper.SharedCollections.dbProfiles
        Dim profile As New dbProfile(profiles.Session) With {.OID = Guid.NewGuid, .Position = profiles.Count, .Description = "Νέα βάση", .dbProvider = dbFormat.Sqlite, .CheckOnStartUp = True, .Group = "Βάσεις εργασίας", .tileSize = DevExpress.XtraEditors.TileItemSize.Wide}
        Editors.ShowEditor(Me, profile, Sub(ByRef row As Object)
                                            profiles.Add(row)
                                            InitializeProfiles()
                                        End Sub, Sub()

                                                 End Sub, False, True)
    End Sub

End Class

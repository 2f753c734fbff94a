' Lays out one tile per type in the data helper's Indexes collection, grouped under localized
' category captions in category order, and opens that type's index page on a click.
' InitializeTiles reads each type's oTableCategorie attribute for grouping and its Persistent
' attribute for caption and image, keeping the Type in the tile's Tag. The click handler maps that
' Tag to class info and creates the tile's activation target only on the first click.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General

<NortaVan.Core.General.oAppInfos(NortaVan.Core.General.Apps.NotInitialized, AppGroups.Erga)>
Public Class IndexesScreen
    Inherits TileContainer

    Private idx As Type() = {
        GetType(NortaVan.Data.PersistentObjects.Model.Customer),
        GetType(NortaVan.Data.PersistentObjects.Model.Carpet),
        GetType(NortaVan.Data.PersistentObjects.Model.Appointment),
        GetType(NortaVan.Data.PersistentObjects.Model.Receipt),
        GetType(NortaVan.Data.PersistentObjects.Model.Delivery),
        GetType(NortaVan.Data.PersistentObjects.Model.Sale),
        GetType(NortaVan.Data.PersistentObjects.Model.InterTrans),
        GetType(NortaVan.Data.PersistentObjects.Model.Log),
        GetType(NortaVan.Data.PersistentObjects.Model.AlgoBoxLog),
        GetType(NortaVan.Data.PersistentObjects.Model.CallLog),
        GetType(NortaVan.Data.PersistentObjects.Model.SipLog),
        GetType(NortaVan.Data.PersistentObjects.Model.Message),
        GetType(NortaVan.Data.PersistentObjects.Model.SmsMessage),
        GetType(NortaVan.Data.PersistentObjects.Model.Item),
        GetType(NortaVan.Data.PersistentObjects.Model.SmsLog),
        GetType(NortaVan.Data.PersistentObjects.Model.MailLog)
        }

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)

        UiHelper.View.ContentContainers.Add(Me)
        With Properties
            .ItemSize = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_TileSize
            .Padding = New Padding(20)
            .AllowDrag = DefaultBoolean.False
            .ShowGroupText = DefaultBoolean.True
        End With

        InitializeTiles()
    End Sub

    Private Function GroupCaption(Categorie As NortaVan.Core.General.TableCategorie) As String
        ' The resource key is the category enum's name; ResourceManager returns Nothing when no
        ' entry exists, so a missing entry yields Nothing as the group name.
        Return NortaVan.Core.Resources.TableCategorie.ResourceManager.GetString(Categorie.ToString())
    End Function

    Private Sub InitializeTiles()
        Dim tps = From t In NortaVan.Data.Controler.dbHelper.Indexes.Values.ToList
                  Select tp = t

        ' Every indexed type must carry oTableCategorie, since ct.Value is read for ordering;
        ' Distinct relies on attribute equality, so types sharing a category value collapse into
        ' one entry, and groups come out in ascending Value order.
        Dim cats = (From tp As Type In tps
                    Select ct = CType(System.Reflection.CustomAttributeExtensions.GetCustomAttribute(tp, GetType(NortaVan.Core.General.oTableCategorie)), NortaVan.Core.General.oTableCategorie)
                    Distinct
                    Order By ct.Value).ToList

        Items.Clear()

        For Each cat As NortaVan.Core.General.oTableCategorie In cats
            Dim grpCaption As String = GroupCaption(cat.Value)

            ' The type list is scanned again for every category, so each type lands in the group
            ' whose Value matches its own attribute.
            Dim sinfos = (From ap In tps
                          Where CType(System.Reflection.CustomAttributeExtensions.GetCustomAttribute(ap, GetType(NortaVan.Core.General.oTableCategorie)), NortaVan.Core.General.oTableCategorie).Value = cat.Value
                          Select t = ap).ToList

            For Each classinfo In sinfos
                Dim tile As New Tile()
                With tile
                    .Group = grpCaption
                    .Appearances.Normal.BackColor = System.Drawing.Color.WhiteSmoke
                    .Appearances.Normal.ForeColor = System.Drawing.Color.Black
                    .Appearances.Normal.BorderColor = System.Drawing.Color.WhiteSmoke
                    ' Tiles here are always Medium, whatever device tile size the container uses.
                    .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                    .Elements.Add(
                        New DevExpress.XtraEditors.TileItemElement With {
                            .Text = TileCaption(classinfo)})
                    .BackgroundImage = TileImage(classinfo)
                    .Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    .Enabled = True
                    ' The Type is kept in Tag so the click handler can map it back to class info.
                    .Tag = classinfo
                End With
                Items.Add(tile)
            Next
        Next
    End Sub

    ''' <summary>
    ''' A type with a Persistent attribute is captioned from its mapped table name through the
    ''' localization helper; otherwise the bare class name is shown.
    ''' </summary>
    Private Function TileCaption(Type As Type) As String
        Dim idx As DevExpress.Xpo.PersistentAttribute = TryCast(System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Type, GetType(DevExpress.Xpo.PersistentAttribute)), DevExpress.Xpo.PersistentAttribute)

        If Not Object.Equals(idx, Nothing) Then
            Return NortaVan.UI.BaseObjects.UIHelper.LocalizedSubTitle(idx.MapTo, 1)
        Else
            Return Type.Name
        End If
    End Function

    ''' <summary>
    ''' Without a Persistent attribute no image is returned, so the tile shows only its caption.
    ''' </summary>
    Private Function TileImage(Type As Type) As System.Drawing.Image
        Dim idx As DevExpress.Xpo.PersistentAttribute = TryCast(System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Type, GetType(DevExpress.Xpo.PersistentAttribute)), DevExpress.Xpo.PersistentAttribute)

        If Not Object.Equals(idx, Nothing) Then
            Return NortaVan.UI.BaseObjects.ImageHelper.TableImage(idx.MapTo)
        Else
            Return Nothing
        End If
    End Function


    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private Sub IndexesScreen_Click(sender As Object, e As TileClickEventArgs) Handles MyBase.Click

        Dim ct = CType(e.Tile, Tile)
        Dim info = NortaVan.Data.Controler.dbHelper.ClassInfos(ct.Tag)

        ' The index page is found and given this screen as its parent only once per tile, then
        ' cached in ActivationTarget, so later clicks reuse the same page.
        If Object.Equals(ct.ActivationTarget, Nothing) Then
            ct.ActivationTarget = UiHelper.IndexPages.FindIndex(info, True, True)
            ct.ActivationTarget.Parent = Me
        End If

    End Sub

End Class

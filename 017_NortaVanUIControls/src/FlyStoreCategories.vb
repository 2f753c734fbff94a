' Builds a tile menu of item categories and shows it as a page of a WindowsUIView, with one tile
' group per CategoryTypes value, each filled with the enabled Categorie records of that type.
' Pressing a tile starts a short timer. If no Click cancels it first, the tick hit-tests the
' current mouse position and opens a beak flyout of numbered buttons above the tile or group under
' the cursor. The tile control and the flyout are both created lazily on first access, so the
' constructor's call to AddDocument is what runs the database queries.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class FlyStoreCategories
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase
    ''' <summary>
    ''' Page that hosts the tile control as its document; it is built once in the constructor.
    ''' </summary>
    Private WithEvents Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Public Sub New()
        InitializeComponent()

        Page = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        With Page
            .Properties.Margin = New Padding(10I)
            .Caption = "Κατηγορίες ειδών"
        End With
        ' Reading TileControl here builds it on first use, running one category query per enum
        ' value before the page is added.
        Page.Document = WindowsUIView.AddDocument(TileControl)

        Me.WindowsUIView.ContentContainers.Add(Page)
    End Sub
    Private Sub TileControl_ItemPress(sender As Object, e As TileItemEventArgs) Handles _TileControl.ItemPress
        ' The flyout is not opened here; the 500 ms timer is started so that TileControl_Click can
        ' cancel it first.
        timer.Enabled = True
    End Sub
    ''' <summary>
    ''' One-shot delay: each tick disables the timer first, so a single press yields at most one
    ''' flyout.
    ''' </summary>
    Protected Friend WithEvents timer As New Timer() With {.Interval = 500}
    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        Try
            timer.Enabled = False
            ' The hit test uses the mouse position at tick time, not at press time, so moving the
            ' mouse within 500 ms changes what is hit.
            Dim pt As Point = New Point(MousePosition.X, MousePosition.Y)
            Dim clientPt As Point = Me.TileControl.PointToClient(pt)
            Dim hi As TileControlHitInfo = Me.TileControl.CalcHitInfo(clientPt)
            If hi.HitTest = TileControlHitTest.Item Then
                ' Controls(0) is the button panel added in CarpetFly, so the pressed TileItem is
                ' kept in that panel's Tag.
                CarpetFly.Controls(0).Tag = hi.ItemInfo.Item

                Dim screenPoint = Application.OpenForms(0).PointToClient(New Point(hi.ItemInfo.Bounds.X + hi.ItemInfo.Bounds.Width / 2I, hi.ItemInfo.Bounds.Top))

                ' Top centre of the item in screen coordinates. The width is halved with floating
                ' division and converted back, e.g. X 10 with width 75 gives 47.5, which rounds to
                ' even as 48.
                Dim pti = TileControl.PointToScreen(New Point(hi.ItemInfo.Bounds.X + hi.ItemInfo.Bounds.Width / 2I, hi.ItemInfo.Bounds.Top))

                CarpetFly.ShowBeakForm(pti, True)
            ElseIf hi.HitTest = TileControlHitTest.CloseButton OrElse hi.HitTest = TileControlHitTest.Label Then
            ElseIf hi.HitTest = TileControlHitTest.Group Then
                ' A press on a group area points the beak at the top centre of that group's
                ' bounds; close buttons and labels fall through with no action.
                Dim groupHi As TileGroupViewInfo = hi.GroupInfo
                CarpetFly.ShowBeakForm(New Point(groupHi.Bounds.X + groupHi.Bounds.Width / 2I, groupHi.Bounds.Top), True)
            End If
        Catch ex As Exception
            ' Any failure in hit testing or showing the flyout goes to an error message box
            ' instead of escaping the tick handler.
            UiHelper.ShowMessageBox("Εμφάνιση μενού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub

    Private Sub TileControl_Click(sender As Object, e As EventArgs) Handles _TileControl.Click
        ' Cancels a flyout that ItemPress has armed but the timer has not yet shown.
        timer.Enabled = False
    End Sub


    Private WithEvents _CarpetFly As DevExpress.Utils.FlyoutPanel
    ''' <summary>
    ''' Created once: a 260x100 flyout owned by TileControl, holding a single button panel with
    ''' buttons captioned and tagged 2, 3, 4, 5 and 10.
    ''' </summary>
    Protected Friend ReadOnly Property CarpetFly As DevExpress.Utils.FlyoutPanel
        Get
            If Object.Equals(_CarpetFly, Nothing) Then
                _CarpetFly = New DevExpress.Utils.FlyoutPanel
                With _CarpetFly
                    .Size = New Size(260I, 100I)
                    .OwnerControl = TileControl
                End With

                Dim pnl As New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel With {.Width = 300I, .Height = 100I, .ContentAlignment = ContentAlignment.MiddleLeft, .Padding = New System.Windows.Forms.Padding(10I)}
                For i As Integer = 2 To 5 Step 1
                    Dim btn As DevExpress.XtraBars.Docking2010.WindowsUIButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton With {.Caption = CStr(i), .Tag = i}
                    pnl.Buttons.Add(btn)
                Next
                Dim btnS As DevExpress.XtraBars.Docking2010.WindowsUIButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton With {.Caption = CStr(10), .Tag = 10I}
                pnl.Buttons.Add(btnS)


                _CarpetFly.Controls.Add(pnl)

            End If
            Return _CarpetFly
        End Get
    End Property
    Private WithEvents _TileControl As DevExpress.XtraEditors.TileControl
    Public ReadOnly Property TileControl As DevExpress.XtraEditors.TileControl
        Get
            ' On first access this sets up a six-column vertical tile layout with dragging off and
            ' fills it from the database; later accesses return the same instance.
            If Object.Equals(_TileControl, Nothing) Then
                _TileControl = New DevExpress.XtraEditors.TileControl
                With _TileControl
                    .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
                    .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
                    .ColumnCount = 6I
                    .RowCount = 1I
                    .Orientation = Windows.Forms.Orientation.Vertical
                    .ItemSize = 70I
                    .ShowGroupText = True
                    .IndentBetweenGroups = 20I
                    .IndentBetweenItems = 8I
                    .AllowDrag = False
                End With

                For Each enumVal As Object In [Enum].GetValues(GetType(Core.General.CategoryTypes))


                    ' ResourceManager.GetString returns Nothing when no entry matches the enum
                    ' name, which leaves the group caption empty.
                    Dim oText As String = Core.Resources.Enumerations.CategoryTypes.ResourceManager.GetString(enumVal.ToString)

                    ' The group keeps the enum value in Tag and its name in Name, so a group can
                    ' be mapped back to its category type.
                    Dim gr As DevExpress.XtraEditors.TileGroup = New DevExpress.XtraEditors.TileGroup With {.Name = enumVal.ToString, .Text = oText, .Tag = enumVal}

                    _TileControl.Groups.Add(gr)


                    ' Each enum value runs its own query in a fresh unit of work and keeps only
                    ' ENABLED categories whose CategoryType equals the value cast to Short.
                    For Each o As NortaVan.Data.PersistentObjects.Model.Categorie In (From C As Data.PersistentObjects.Model.Categorie In New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.Categorie)(NortaVan.Data.Controler.dbHelper.NewUnitOfWork) Where C.CategoryType = CType(enumVal, Short) AndAlso C.ENABLED = True).ToList


                        ' IndexOf finds the group just added, so Items is gr's own collection.
                        Dim idx As Integer = _TileControl.Groups.IndexOf(gr)
                        Dim Items As TileItemCollection = _TileControl.Groups(idx).Items

                        ' Each tile stores the category OID in Tag and shows its DESCRIPTION.
                        Dim item As TileItem = New TileItem With {.Tag = o.OID, .Text = o.DESCRIPTION, .ItemSize = TileItemSize.Wide}
                        Items.Add(item)
                    Next

                Next

            End If
            Return _TileControl
        End Get
    End Property
End Class

' Builds a two-level tile navigation over the auxiliary table types in dbHelper.Auxiliaries.
' TableCategories shows one tile per category taken from the oTableCategorie attributes on those
' types. Clicking a category tile hands that tile to one shared TablesScreen, whose ParentTile
' setter rebuilds the table tiles for that category. Each table tile shows a caption, an image and
' a row count, and on first click it is bound to an index page. Both containers register with
' UiHelper.View.ContentContainers when they are constructed, and activation targets are assigned
' only while still Nothing, then reused.
Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010.Views
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler

''' <summary>
''' Top-level screen that lists table categories as tiles and routes every category click to a
''' single TablesScreen.
''' </summary>
<oAppInfos(Core.General.Apps.Χωρίς, Core.General.AppGroups.Εφαρμογής)>
Public Class TableCategories
    Inherits WindowsUI.TileContainer

    Private rnd As New Random()

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        UiHelper.View.ContentContainers.Add(Me)

        ' Item size must be set before InitializeTiles so that the container layout uses the
        ' device tile size.
        Me.Properties.ItemSize = dbHelper.Defaults.CurrentDevice.UI_TileSize

        InitializeTiles()
        Me.Properties.Padding = New System.Windows.Forms.Padding(20)
    End Sub

    ''' <summary>
    ''' Picks the text colour from the sum of R+G+B against 384: (100,100,100) gives
    ''' 384-300=84&gt;0, so white; (200,200,200) gives -216, so black; a sum of exactly 384 gives
    ''' black.
    ''' </summary>
    Private Function FontColor(ByVal BackColor As Color) As Color
        Return If((384 - BackColor.R - BackColor.G - BackColor.B) > 0, Color.White, Color.Black)
    End Function

    Private Sub InitializeTiles()
        ' Attribute equality compares field values, so Distinct collapses attributes carrying the
        ' same category into one entry, and each category yields one tile.
        Dim a As List(Of Attribute) = (From tp As Type In dbHelper.Auxiliaries.Values.ToList Where Not Object.Equals(tp.GetCustomAttribute(GetType(oTableCategorie)), Nothing) Select tp.GetCustomAttribute(GetType(oTableCategorie))).Distinct.Distinct.ToList

        Dim b = From tp As Attribute In a
                Select DirectCast(tp, oTableCategorie).Value
                Order By Value

        ' Categories are visited in ascending enum order, which fixes the tile order on screen.
        For Each tableCatgorie As Core.General.TableCategorie In From tp As Attribute In a
                                                                 Select DirectCast(tp, oTableCategorie).Value
                                                                 Order By Value

            ' The enum's zero value is excluded, so types marked with it never get a category
            ' tile.
            If Not tableCatgorie.Equals(CType(0, Core.General.TableCategorie)) Then
                Dim tile As New WindowsUI.Tile()
                With tile
                    .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                    ' The caption is looked up in the resources by the enum member name; a missing
                    ' resource entry gives an empty caption.
                    .Elements.Add(New DevExpress.XtraEditors.TileItemElement() With {.Text = TileCaption(tableCatgorie)})
                    .BackgroundImage = TileImage(tableCatgorie.ToString)
                    .Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
                    .Enabled = True
                    ' TablesScreen.Categorie reads this Tag back to filter its tables.
                    .Tag = tableCatgorie
                End With
                AddHandler tile.Click, AddressOf Tile_Click
                Me.Items.Add(tile)
            End If
        Next
    End Sub

    Private Function TileImage(ByVal Categorie As String) As Drawing.Image
        Return BaseObjects.ImageHelper.TableCategorieImage(Categorie)
    End Function

    Private Sub Tile_Click(ByVal sender As System.Object, ByVal e As WindowsUI.TileClickEventArgs)
        Dim tile As WindowsUI.Tile = CType(e.Tile, WindowsUI.Tile)
        ' Assigning ParentTile on every click rebuilds the shared screen's tiles for the clicked
        ' category before navigation takes place, even when the activation target already exists.
        Me.TablesScreen.ParentTile = e.Tile
        If Object.Equals(tile.ActivationTarget, Nothing) Then
            tile.ActivationTarget = Me.TablesScreen
            tile.ActivationTarget.Parent = Me
        End If
        tile = Nothing
    End Sub

    Private Function TileCaption(ByVal Categorie As Core.General.TableCategorie) As String
        Return NortaVan.Core.Resources.TableCategorie.ResourceManager.GetString(Categorie.ToString)
    End Function

#Region "Properties"
    Private _TablesScreen As TablesScreen
    ''' <summary>
    ''' Created lazily once, so all category tiles activate the same TablesScreen instance.
    ''' </summary>
    Private ReadOnly Property TablesScreen As TablesScreen
        Get
            If Object.Equals(_TablesScreen, Nothing) Then
                _TablesScreen = New TablesScreen
            End If
            Return _TablesScreen
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Second-level screen listing the tables of the category held in ParentTile.Tag.
''' </summary>
<oAppInfos(Core.General.Apps.Χωρίς, Core.General.AppGroups.Εφαρμογής)>
Public Class TablesScreen
    Inherits WindowsUI.TileContainer

#Region "Constructor"
    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        UiHelper.View.ContentContainers.Add(Me)
        Me.Properties.ItemSize = dbHelper.Defaults.CurrentDevice.UI_TileSize
        Me.Properties.Padding = New System.Windows.Forms.Padding(20)
    End Sub
#End Region

#Region "Properties"
    Protected _Categorie As Core.General.TableCategorie = Nothing
    Protected Friend ReadOnly Property Categorie As Core.General.TableCategorie
        Get
            ' Depends on ParentTile having been set; until then it has no tile to read.
            Return ParentTile.Tag
        End Get
    End Property

    Protected _ParentTile As WindowsUI.Tile
    Protected Friend Property ParentTile As WindowsUI.Tile
        Get
            Return _ParentTile
        End Get
        Set(ByVal value As WindowsUI.Tile)
            _ParentTile = value
            ' Uses the first element's text, which is the category caption added by
            ' TableCategories.
            Me.Subtitle = String.Format("Ομάδα βοηθητικών πινάκων εφαρμογής [ {0} ]", _ParentTile.Elements(0).Text)
            ' Must run after _ParentTile is stored, because InitializeTiles reads Categorie and
            ' the parent tile's colours.
            InitializeTiles()
        End Set
    End Property
#End Region

#Region "Methods"
    Private Sub InitializeTiles()
        ' Clearing first stops tiles from earlier categories piling up when the shared screen is
        ' reused.
        Me.Items.Clear()
        For Each tableClass As Type In (From tp As Type In dbHelper.Auxiliaries.Values.ToList Where Not Object.Equals(tp.GetCustomAttribute(GetType(oTableCategorie)), Nothing) AndAlso DirectCast(tp.GetCustomAttribute(GetType(oTableCategorie)), oTableCategorie).Value.Equals(Categorie) Select tp).ToList
            Dim tile As New WindowsUI.Tile()
            ' Table tiles copy the category tile's colours so the two levels look alike.
            tile.Appearances.Normal.BackColor = ParentTile.Appearances.Normal.BackColor
            tile.Appearances.Normal.ForeColor = ParentTile.Appearances.Normal.ForeColor
            tile.Appearances.Normal.BorderColor = ParentTile.Appearances.Normal.BorderColor
            tile.Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
            tile.Elements.Add(New DevExpress.XtraEditors.TileItemElement() With {.Text = TileCaption(tableClass)})
            ' The second element carries the row count, aligned to the bottom-right corner.
            tile.Elements.Add(New DevExpress.XtraEditors.TileItemElement() With {.Text = TileRecords(tableClass), .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight})
            tile.BackgroundImage = TileImage(tableClass)
            tile.Properties.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            tile.Enabled = True
            ' The XPClassInfo stored here is what Tile_Click passes to FindIndex.
            tile.Tag = Infos(tableClass)
            AddHandler tile.Click, AddressOf Tile_Click
            Me.Items.Add(tile)
        Next
    End Sub

    Private Function Infos(ByVal Type As Type) As DevExpress.Xpo.Metadata.XPClassInfo
        ' The lookup key is the type name with the model namespace stripped. For example,
        ' NortaVan.Data.PersistentObjects.Model.Customer becomes Customer, while types in other
        ' namespaces keep their full name.
        Return dbHelper.ClassInfos(Type.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", ""))
    End Function
#End Region

#Region "Rows Container"
    Private _Tiles As WindowsUI.TileContainer
    ''' <summary>
    ''' Lazily built horizontal container with ten rows and no selection or checking, registered
    ''' with the view on first access.
    ''' </summary>
    Private ReadOnly Property Tiles As WindowsUI.TileContainer
        Get
            If _Tiles Is Nothing Then
                _Tiles = New WindowsUI.TileContainer(UiHelper.Manager.Container)
                With _Tiles
                    .Properties.ItemSize = 90
                    .Properties.Padding = New System.Windows.Forms.Padding(12)
                    .Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
                    .Properties.AllowSelectedItem = DevExpress.Utils.DefaultBoolean.False
                    .Properties.Orientation = System.Windows.Forms.Orientation.Horizontal
                    .Properties.IndentBetweenItems = 4
                    .Properties.RowCount = 10
                End With
                UiHelper.View.ContentContainers.Add(_Tiles)
            End If
            Return _Tiles
        End Get
    End Property

    Private Sub InitRows(ByVal Tile As WindowsUI.Tile)
        Me.Tiles.Items.Clear()
        ' Each persistent row becomes a tile captioned by its DESCRIPTION member, with the object
        ' itself kept in Tag.
        Dim Table As DevExpress.Xpo.XPCollection = dbHelper.Table(Tile.Tag, False)
        For Each tableRow As DevExpress.Xpo.XPCustomObject In Table
            Dim TileRow As New WindowsUI.Tile()
            With TileRow
                .Elements.Add(New DevExpress.XtraEditors.TileItemElement() With {.Text = CStr(tableRow.GetMemberValue("DESCRIPTION"))})
                .Tag = tableRow
                .Properties.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
                .Visible = True
            End With
            Me.Tiles.Items.Add(TileRow)
        Next
    End Sub
#End Region

#Region "Tiles Container"
    Private Sub Tile_Click(ByVal sender As System.Object, ByVal e As WindowsUI.TileClickEventArgs)
        Dim tile As WindowsUI.Tile = CType(e.Tile, WindowsUI.Tile)
        If Object.Equals(tile.ActivationTarget, Nothing) Then
            ' The index page is resolved from the tile's XPClassInfo, and this screen becomes its
            ' parent container.
            tile.ActivationTarget = UiHelper.IndexPages.FindIndex(tile.Tag, True, True)
            tile.ActivationTarget.Parent = Me
        End If
        tile = Nothing
    End Sub

    Private Function TileCaption(ByVal Type As Type) As String
        Return BaseObjects.UIHelper.LocalizedSubTitle(Infos(Type).TableName, Core.General.IndexPageOptions.List)
    End Function


    Private Function TileImage(ByVal Type As Type) As Drawing.Image
        Return BaseObjects.ImageHelper.TableImage(Infos(Type).TableName)
    End Function

    Private Function TileRecords(ByVal Type As Type) As Long
        Return GetNumRows(Type.FullName)
    End Function

    ''' <summary>
    ''' Takes the segment after the last dot, upper-cases it and looks it up in XPLiteObjects. For
    ''' example, X.Y.Customer becomes CUSTOMER. It then evaluates Count() in a fresh UnitOfWork. An
    ''' unknown name or any exception yields 0.
    ''' </summary>
    Public Function GetNumRows(ByVal table_name As String) As Long
        GetNumRows = 0
        Try
            Dim name() = table_name.Split(".")
            Dim TableName As String = name(name.Count - 1)
            Using UnitWork As DevExpress.Xpo.UnitOfWork = dbHelper.NewUnitOfWork
                Dim classType As Type = dbHelper.XPLiteObjects.Item(TableName.ToUpper)
                If Not classType Is Nothing Then
                    Dim count = UnitWork.Evaluate(classType, CriteriaOperator.Parse("Count()"), Nothing)
                    GetNumRows = Convert.ToInt32(count)
                End If
            End Using
        Catch ex As Exception
            GetNumRows = 0
        End Try
    End Function
#End Region

End Class

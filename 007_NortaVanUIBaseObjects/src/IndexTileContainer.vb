' Builds a tile-based index page for one persistent XPO class. It creates one tile for each
' Date-typed persistent property and one for each reference-style property, and tags each tile
' with a dbQueryInfos that describes its field. The constructor stores the class metadata, builds
' the tiles from it and then registers the container with the shared UIHelper view. Clicking a
' Date tile fetches the Year-level calendar page from UIHelper.IndexPages, assigns it the clicked
' tile and this container, and makes it the tile's activation target. dbQueryInfos turns a field
' and an optional calendar target into table, column and date format-pattern strings.
Imports System.Windows.Forms
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Base
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources

Public Class IndexTileContainer
  Inherits TileContainer

  ''' <summary>
  ''' Popup action built lazily and cached by ViewsPopUpAction; it stays Nothing until that function
  ''' first runs.
  ''' </summary>
  Protected _ViewsAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupControlAction

  ''' <summary>
  ''' Metadata of the indexed class; the tile groups and the popup buttons are both derived from its
  ''' PersistentProperties.
  ''' </summary>
  Protected Friend infos As XPClassInfo

  Public Sub New(ByVal classInfos As XPClassInfo)
    ' Must be assigned before InitializeBasicGroupTiles runs, because that method reads infos.
    infos = classInfos
    ' The name is keyed on the class full name, so each indexed class gets a distinct container
    ' name made of idx_Tiles_ followed by that name.
    Name = $"idx_Tiles_{classInfos.FullName}"
    Caption = "NortaVan"
    Subtitle = UIHelper.LocalizedSubTitle(classInfos.TableName, 1)
    With Properties
      .HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
      .VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
      .ShowGroupText = DevExpress.Utils.DefaultBoolean.True
      .Orientation = System.Windows.Forms.Orientation.Horizontal
      .AllowDrag = DevExpress.Utils.DefaultBoolean.False
      .Padding = New Padding(20)
    End With

    InitializeBasicGroupTiles()
    UIHelper.View.ContentContainers.Add(Me)
  End Sub

  Private Function ViewsPopUpAction() As DelegatePopupControlAction

    ' The action is built only on the first call; later calls return the same cached instance.
    If Equals(_ViewsAction, Nothing) Then
      _ViewsAction = New DelegatePopupControlAction(Function() canShowSeazonsAction())
      Dim pnl As New WindowsUIButtonPanel
      With pnl

        ' Adds one button for each Date-typed persistent property, in metadata order; each
        ' button's Tag keeps the member info.
        For Each fld As XPMemberInfo In (From o As XPMemberInfo In infos.PersistentProperties Where o.MemberType Is GetType(Date) Select o).ToList

          Dim btn As New WindowsUIButton With {.Caption = fld.Name, .Tag = fld}
          .Buttons.Add(btn)

        Next

        .Orientation = Orientation.Vertical
        ' Height grows by 50 px per button plus 50, so 3 date fields give a 180 x 200 panel.
        .Size = New Size(180, .Buttons.Count * 50 + 50)
        .WrapButtons = True
        .ContentAlignment = System.Drawing.ContentAlignment.TopLeft
        .Padding = New Padding(10)
        With .AppearanceButton
          With .Normal
            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
            .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
          End With
        End With

      End With
      With _ViewsAction
        .Caption = "Προβολές"
        .Type = ActionType.Navigation
        .Edge = ActionEdge.Right
        .Behavior = ActionBehavior.HideBarOnClick
        .Image = Images.ButtonImages.Find

        .Control = pnl

      End With

    End If

    Return _ViewsAction

  End Function

  Function canShowSeazonsAction() As Boolean
    Return True
  End Function

  Private Sub InitializeBasicGroupTiles()
    ' Date-typed properties become the first group of tiles, in metadata order.
    Dim gfields As List(Of XPMemberInfo) = (From o As XPMemberInfo In infos.PersistentProperties Where o.MemberType Is GetType(Date) Select o).ToList

    For Each fld As XPMemberInfo In gfields

      Dim tl As New Tile
      With tl
        ' Created with no value, so Target stays Unknown and both format-pattern properties return
        ' empty strings.
        .Tag = New dbQueryInfos(fld)
        .Properties.ItemSize = TileItemSize.Medium
        .Group = "Ημερομηνίες"
      End With

      Dim tlItem As New TileItemElement
      With tlItem
        .TextAlignment = TileItemContentAlignment.MiddleCenter
        .Text = fld.Name
      End With
      tl.Elements.Add(tlItem)

      Items.Add(tl)
    Next

    ' And binds before Or, so a member qualifies either as a class type whose base type is named
    ' XPCustomObject, or when its type's base type is named Auxiliary; the matches are sorted by
    ' name.
    Dim rlfields As List(Of XPMemberInfo) = (From o As XPMemberInfo In infos.PersistentProperties Where o.MemberType.IsClass And o.MemberType.BaseType.Name = "XPCustomObject" Or o.MemberType.BaseType.Name = "Auxiliary" Select o).OrderBy(Function(o) o.Name).ToList

    For Each fld As XPMemberInfo In rlfields

      Dim tl As New Tile
      With tl
        .Tag = New dbQueryInfos(fld)
        .Properties.ItemSize = TileItemSize.Medium
        .Group = "Συναφή πεδία"
      End With

      Dim tlItem As New TileItemElement
      With tlItem
        .TextAlignment = TileItemContentAlignment.MiddleCenter
        .Text = fld.Name
      End With
      tl.Elements.Add(tlItem)

      Items.Add(tl)
    Next

  End Sub

  Public Class dbQueryInfos

    Public Sub New(ByVal Field As XPMemberInfo, Optional ByVal Value As Object = Nothing)
      _Field = Field

      ' Only a KeyValuePair(Of CalendarTarget, Object) sets the target and value; any other value,
      ' including Nothing, leaves Target Unknown and Value Nothing.
      If Not Equals(Value, Nothing) AndAlso TypeOf Value Is KeyValuePair(Of CalendarTarget, Object) Then
        With CType(Value, KeyValuePair(Of CalendarTarget, Object))
          _Target = .Key
          _Value = .Value
        End With
      Else
        _Target = CalendarTarget.Unknown
        _Value = Nothing
      End If

    End Sub

    Private _Field As XPMemberInfo

    Private _Value As Object
    Private _Target As CalendarTarget

    Public ReadOnly Property Field As XPMemberInfo
      Get
        Return _Field
      End Get

    End Property

    Public ReadOnly Property Table As String
      Get
        Return Field.Owner.TableName
      End Get
    End Property

    Public ReadOnly Property Column As String
      Get
        Return Field.Name
      End Get
    End Property

    Public ReadOnly Property Target As CalendarTarget
      Get
        Return _Target
      End Get
    End Property

    Public ReadOnly Property Value As String
      Get
        Return _Value
      End Get
    End Property

    Public ReadOnly Property TargetProthema As String
      Get
        ' Returns the date format pattern for the current calendar level, so Target Month gives
        ' MM; non-Date fields and an Unknown target give an empty string.
        If Field.MemberType Is GetType(Date) Then
          Select Case Target
            Case CalendarTarget.Year : Return "yyyy"
            Case CalendarTarget.Month : Return "MM"
            Case CalendarTarget.Day : Return "dd"
            Case Else : Return ""
          End Select
        End If
        Return ""
      End Get
    End Property

    Public ReadOnly Property NextLevelProthema As String
      Get
        ' Returns the pattern one level finer than TargetProthema: Year gives MM and Month gives
        ' dd, while Day has no finer level and gives an empty string.
        If Field.MemberType Is GetType(Date) Then
          Select Case Target
            Case CalendarTarget.Year : Return "MM"
            Case CalendarTarget.Month : Return "dd"
            Case Else : Return ""
          End Select
        End If
        Return ""
      End Get
    End Property
  End Class

  Private Sub IndexTileContainer_Click(sender As Object, e As TileClickEventArgs) Handles Me.Click
    ' Every tile built by InitializeBasicGroupTiles carries a dbQueryInfos tag, so this cast holds
    ' for those tiles.
    Dim fld As XPMemberInfo = CType(e.Tile.Tag, dbQueryInfos).Field
    Dim vl As Object = CType(e.Tile.Tag, dbQueryInfos).Value

    ' Only Date fields navigate, and the calendar page always starts at Year level; clicks on
    ' other tiles do nothing here.
    If fld.MemberType Is GetType(Date) Then
      Dim indx As IndexTileCalendar = UIHelper.IndexPages.FindIndexTileCalendar(CalendarTarget.Year)
      indx.Assign(CType(e.Tile, Tile), Me)
      CType(e.Tile, Tile).ActivationTarget = indx
    End If
  End Sub

End Class

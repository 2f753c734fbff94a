' Lets the user inspect a pivot grid's fields and the grid itself in a property grid, and manage
' the pivot layouts stored on a query. AssignData must run first: it stores the owning stats
' control, the pivot and the query, then builds one tile per visible pivot field and one tile per
' saved layout. Clicking a field tile or the pivot tile shows that object in a property grid,
' which is created once and handed to the WindowsUI view on request. Delegate actions on the views
' container save the current layout as bytes, save it as a new layout, delete a layout or make it
' the query default. Each action is enabled by the number of checked view tiles and by whether the
' owner currently shows a layout.
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports System.IO
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid
Imports NortaVan.Core.Resources
Public Class fp_PivotProperties
    Inherits oFlyoutPanelControlBase

    ''' <summary>
    ''' Owner, Pivot and Query stay Nothing until AssignData runs, so the tile builders and every
    ''' action function depend on that call coming first.
    ''' </summary>
    Protected Owner As sg_Stats
    Protected Pivot As PivotGridControl
    Protected Query As Query

    ''' <summary>
    ''' Pivot field names are compared after "field" is removed from them, so a field named
    ''' "fieldSession" becomes "Session" and gets no tile.
    ''' </summary>
    Dim excludedFields() As String = New String() {"ClassInfo", "Session", "IsLoading", "IsDeleted", "This", "Loading"}

    ''' <summary>
    ''' Refills both tile containers each time, so calling it again with another pivot or query
    ''' replaces the old tiles.
    ''' </summary>
    Public Sub AssignData(ByVal Container As sg_Stats, ByVal Pivot As PivotGridControl, ByVal Query As Query)
        Me.Owner = Container
        Me.Pivot = Pivot
        Me.Query = Query

        InitializeFields()
        InitializeViews()

    End Sub

    Protected Friend Sub InitializeFields()
        dx_tc_Fields.Items.Clear()
        Dim Runner As IEnumerator
        Runner = Pivot.Fields.GetEnumerator

        While Runner.MoveNext
            Dim crntField As PivotGridField = CType(Runner.Current, PivotGridField)
            ' Replace removes every occurrence of "field", not just a leading one.
            If Not excludedFields.Contains(crntField.Name.Replace("field", "")) Then
                Dim crntTile As New Tile
                With crntTile
                    .Properties.ItemSize = TileItemSize.Wide
                    .Elements.Add(New TileItemElement() With {.Text = GetFieldCaption(crntField)})
                    ' The tile keeps the field in its Tag so the click handler can show it in the
                    ' property grid.
                    .Tag = crntField
                End With
                dx_tc_Fields.Items.Add(crntTile)
            End If
        End While

    End Sub

    Private Function GetFieldCaption(ByVal F As PivotGridField) As String
        ' A caption of "" or Nothing falls back to the field name, so a field with no caption
        ' still gets a readable tile.
        If Not Object.Equals(F.Caption, Nothing) And F.Caption <> "" Then
            Return F.Caption
        Else
            Return F.Name
        End If
    End Function

    ''' <summary>
    ''' Each tile's Tag holds its PivotLayout, which the delete, default and view-click handlers
    ''' read back.
    ''' </summary>
    Protected Friend Sub InitializeViews()
        dx_tc_Views.Items.Clear()

        For Each crntView As PivotLayout In Query.PivotLayouts
            Dim crntTile As New Tile
            With crntTile
                .Properties.ItemSize = TileItemSize.Large
                .Elements.Add(New TileItemElement() With {.Text = crntView.Name})
                .Tag = crntView
            End With
            dx_tc_Views.Items.Add(crntTile)
        Next

    End Sub

    Private WithEvents _PropertyGrid As PropertyGridControl
    ''' <summary>
    ''' Created on first access, docked to fill its host, with root categories hidden, and reused
    ''' afterwards so the view always shows the same grid.
    ''' </summary>
    Protected Friend ReadOnly Property PropertyGrid As PropertyGridControl
        Get
            If _PropertyGrid Is Nothing Then
                _PropertyGrid = New PropertyGridControl With {.Dock = DockStyle.Fill}
                _PropertyGrid.OptionsView.ShowRootCategories = False
            End If
            Return _PropertyGrid
        End Get
    End Property


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it adds actions to dx_tc_Views, which the
        ' designer code creates.
        InitializeActions()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler dx_tile_Pivot.Click, AddressOf dx_tile_Pivot_Click
    End Sub

    Private Sub WindowsUIView_QueryControl(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles WindowsUIView.QueryControl
        ' The view asks for a document's control by name, and only the "PropertyGrid" document
        ' gets one here.
        Select Case e.Document.ControlName
            Case "PropertyGrid"
                e.Control = PropertyGrid
            Case Else
                Return
        End Select

    End Sub

    Private Sub dx_tc_Fields_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles dx_tc_Fields.Click
        PropertyGrid.SelectedObject = e.Tile.Tag
        ' The subtitle uses Caption directly, so it can be blank where the tile itself showed the
        ' field name.
        dx_Page_FieldProperties.Subtitle = CType(e.Tile.Tag, DevExpress.XtraPivotGrid.PivotGridField).Caption
    End Sub

#Region "Actions"

    Private _SaveAction As DelegateAction
    ''' <summary>
    ''' Built once on first access and then reused, like the other action properties.
    ''' </summary>
    Private ReadOnly Property SaveAction As DelegateAction
        Get
            If Object.Equals(_SaveAction, Nothing) Then
                _SaveAction = New DelegateAction(AddressOf canExecuteSaveFunction, AddressOf SaveActionFunction)
                With _SaveAction
                    .Caption = "Αποθήκευση"
                    .Type = ActionType.Context
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Images.ButtonImages.Save
                End With
            End If
            Return _SaveAction
        End Get
    End Property
    Function canExecuteSaveFunction() As Boolean
        ' Saving is offered only when no view tile is checked.
        Return dx_tc_Views.CheckedTiles.Count = 0
    End Function
    ''' <summary>
    ''' With no layout shown by the owner, the layout becomes a new PivotLayout named from the
    ''' current count plus one (two saved layouts give "Προβολή 3"). It is made the query default
    ''' and the tiles are refreshed. Otherwise the bytes overwrite the shown layout.
    ''' </summary>
    Sub SaveActionFunction()
        Dim crntStream As New MemoryStream
        Pivot.SaveLayoutToStream(crntStream, OptionsLayoutBase.FullLayout)
        If Object.Equals(Owner.View, Nothing) Then
            Dim crntView As New Model.PivotLayout(Query.Session)
            With crntView
                .Query = Query
                .Name = String.Format("Προβολή {0}", Query.PivotLayouts.Count + 1)
                .Data = crntStream.GetBuffer
            End With
            crntView.Save()
            Query.DefaultPivotLayout = crntView
            Query.Save()
            InitializeViews()
        Else
            ' The new bytes go onto the owner's current layout, and the owner's query is saved
            ' afterwards.
            Owner.View.Data = crntStream.GetBuffer
            Owner.Query.Save()
        End If
    End Sub

    Private _SaveAsAction As DelegateAction
    Private ReadOnly Property SaveAsAction As DelegateAction
        Get
            If Object.Equals(_SaveAsAction, Nothing) Then
                _SaveAsAction = New DelegateAction(AddressOf canExecuteSaveAsFunction, AddressOf SaveAsActionFunction)
                With _SaveAsAction
                    .Caption = "Αποθήκευση ως"
                    .Type = ActionType.Context
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Images.ButtonImages.SaveAs
                End With
            End If
            Return _SaveAsAction
        End Get
    End Property
    Function canExecuteSaveAsFunction() As Boolean
        ' Save As is offered only while the owner shows a layout and no view tile is checked; with
        ' no layout shown, plain Save already creates a new one.
        Return Not Object.Equals(Owner.View, Nothing) AndAlso dx_tc_Views.CheckedTiles.Count = 0
    End Function
    ''' <summary>
    ''' Always creates a new layout with the next number, makes it the query default and rebuilds
    ''' the view tiles, leaving the shown layout unchanged.
    ''' </summary>
    Sub SaveAsActionFunction()
        Dim crntStream As New MemoryStream
        Pivot.SaveLayoutToStream(crntStream, OptionsLayoutBase.FullLayout)
        Dim crntView As New Model.PivotLayout(Query.Session)
        With crntView
            .Query = Query
            .Name = String.Format("Προβολή {0}", Query.PivotLayouts.Count + 1)
            .Data = crntStream.GetBuffer
        End With
        crntView.Save()
        Query.DefaultPivotLayout = crntView
        Query.Save()
        InitializeViews()
    End Sub

    Private _EditAction As DelegateAction
    Private ReadOnly Property EditAction As DelegateAction
        Get
            If Object.Equals(_EditAction, Nothing) Then
                _EditAction = New DelegateAction(AddressOf canExecuteEditFunction, AddressOf EditActionFunction)
                With _EditAction
                    .Caption = "Αλλαγή"
                    .Type = ActionType.Context
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Images.ButtonImages.Edit
                End With
            End If
            Return _EditAction
        End Get
    End Property
    Function canExecuteEditFunction() As Boolean
        Return dx_tc_Views.CheckedTiles.Count = 1
    End Function
    Sub EditActionFunction()
    End Sub

    Private _DeleteAction As DelegateAction
    Private ReadOnly Property DeleteAction As DelegateAction
        Get
            If Object.Equals(_DeleteAction, Nothing) Then
                _DeleteAction = New DelegateAction(AddressOf canExecuteDeleteFunction, AddressOf DeleteActionFunction)
                With _DeleteAction
                    .Caption = "Διαγραφή"
                    .Type = ActionType.Context
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Images.ButtonImages.Delete
                End With
            End If
            Return _DeleteAction
        End Get
    End Property
    Function canExecuteDeleteFunction() As Boolean
        Return dx_tc_Views.CheckedTiles.Count = 1
    End Function
    Sub DeleteActionFunction()
        ' canExecuteDeleteFunction allows this only with exactly one tile checked, so index 0 is
        ' that tile.
        Dim crntView As PivotLayout = CType(dx_tc_Views.CheckedTiles(0).Tag, PivotLayout)
        ' When the layout is the query default, that reference is cleared and saved before
        ' deleting, so the query does not point at a deleted layout.
        If Object.Equals(Query.DefaultPivotLayout, crntView.This) Then
            crntView.Query.DefaultPivotLayout = Nothing
            crntView.Query.Save()
        End If
        crntView.Delete()
        crntView = Nothing
        ' Rebuilding the tiles drops the tile whose Tag held the deleted layout.
        InitializeViews()
    End Sub

    Private _DefaultAction As DelegateAction
    Private ReadOnly Property DefaultAction As DelegateAction
        Get
            If Object.Equals(_DefaultAction, Nothing) Then
                _DefaultAction = New DelegateAction(AddressOf canExecuteDefaultFunction, AddressOf DefaultActionFunction)
                With _DefaultAction
                    .Caption = "Προεπιλογή"
                    .Type = ActionType.Context
                    .Edge = ActionEdge.Right
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image = Images.ButtonImages.Apply
                End With
            End If
            Return _DefaultAction
        End Get
    End Property
    Function canExecuteDefaultFunction() As Boolean
        Return dx_tc_Views.CheckedTiles.Count = 1
    End Function
    Sub DefaultActionFunction()
        ' Makes the single checked layout the default and saves the query; the tiles are not
        ' rebuilt because names and count are unchanged.
        Query.DefaultPivotLayout = CType(dx_tc_Views.CheckedTiles(0).Tag, PivotLayout)
        Query.Save()
    End Sub


    ''' <summary>
    ''' Puts all five actions on the views container; each one's canExecute function decides when it
    ''' is available.
    ''' </summary>
    Sub InitializeActions()
        dx_tc_Views.Actions.Add(DeleteAction)
        dx_tc_Views.Actions.Add(EditAction)
        dx_tc_Views.Actions.Add(SaveAsAction)
        dx_tc_Views.Actions.Add(SaveAction)
        dx_tc_Views.Actions.Add(DefaultAction)
    End Sub

#End Region

    Private Sub dx_tile_Pivot_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        PropertyGrid.SelectedObject = Pivot
    End Sub

    Private Sub WindowsUIView_ContentContainerActionCustomization(sender As Object, e As ContentContainerActionCustomizationEventArgs) Handles WindowsUIView.ContentContainerActionCustomization
        ' Walks backwards so removing an action does not shift the indexes still to be visited.
        For i As Integer = e.Actions.Count - 1 To 0 Step -1
            Dim crntAction As Object = e.Actions(i)
            ' Keeps only the delegate actions defined here and removes every other action the
            ' container would show.
            If Not TypeOf crntAction Is DelegateAction Then
                e.Remove(CType(crntAction, IContentContainerAction))
            End If
        Next

    End Sub

    Private Sub dx_tc_Views_Click(sender As Object, e As TileClickEventArgs) Handles dx_tc_Views.Click
        ' Updates to the tile container are suspended while the owner's view is switched, then
        ' resumed.
        dx_tc_Views.BeginUpdate()
        ' Once Owner.View is set, Save overwrites this layout instead of creating one, and Save As
        ' becomes available.
        Owner.View = CType(e.Tile.Tag, PivotLayout)
        Me.Update()
        dx_tc_Views.EndUpdate()
    End Sub

End Class

' Places scanned carpets onto a chosen shelf and lists the shelf's open carpets in a grid. The
' user picks a shelf through a TileIndex flyout opened from a button editor. Setting CurrentShelf
' reloads the carpet list and rebinds the grid to it. Pressing Enter, Return or Tab in the code
' box runs ScanCode, which turns the typed code into a numeric key with FixID and loads that
' carpet. It then moves the carpet to the shelf and commits, with every query and commit going
' through one lazily created unit of work. FlyoutIndex is a grid-based picker with CODE and
' DESCRIPTION columns.
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.Controler

Public Class uc_Placement
    Inherits oXtraUserControl

    Private _currentShelf As Model.Shelf
    Private _CarpetsOnShelf As List(Of Model.Carpet)
    ''' <summary>
    ''' Shared by the shelf query, the carpet lookup and the commit, so all loaded objects belong to
    ''' one session.
    ''' </summary>
    Private _uow As oUnitOfWork

    Protected Friend ReadOnly Property uow As oUnitOfWork
        Get
            ' Created on first use, so it exists before the first query or commit.
            If Object.Equals(_uow, Nothing) Then
                _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Protected Friend Property CurrentShelf As Model.Shelf
        Get
            Return _currentShelf
        End Get
        Set(ByVal value As Model.Shelf)
            _currentShelf = value
            ' value must not be Nothing, or value.OID throws. Finalized carpets are left out, and
            ' the old list is replaced, so the grid shows only the new shelf's open carpets.
            _CarpetsOnShelf = (From x In uow.Query(Of Model.Carpet)() Where x.Shelf.OID = value.OID AndAlso x.Finalized = False Select x).ToList
            ' The grid is bound to this list instance; ScanCode adds to the same list and
            ' refreshes the view rather than rebinding.
            Me.dx_GridControl.DataSource = Me.CarpetsOnShelf
        End Set
    End Property
    Protected Friend ReadOnly Property CarpetsOnShelf As List(Of Model.Carpet)
        Get
            ' Gives an empty list instead of Nothing before any shelf has been set.
            If Object.Equals(_CarpetsOnShelf, Nothing) Then
                _CarpetsOnShelf = New List(Of Model.Carpet)
            End If
            Return _CarpetsOnShelf
        End Get

    End Property

    ''' <summary>
    ''' Sees key-down and key-up messages before the focused child does; returning False on every
    ''' path lets the key go on to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean

        If m.Msg = &H100 Or m.Msg = &H101 Then
            Dim key As System.Windows.Forms.Keys = CType(CInt(m.WParam), System.Windows.Forms.Keys)
            If key = Keys.LineFeed Or key = Keys.Return Or key = Keys.Tab Then

                ' ScanCode runs only when the focused layout item holds a text editor and the code
                ' box itself is being edited.
                Dim fc As System.ComponentModel.Component = Me.LayoutControl.FocusHelper.SelectedComponent

                If TypeOf fc Is DevExpress.XtraLayout.LayoutControlItem AndAlso TypeOf CType(fc, DevExpress.XtraLayout.LayoutControlItem).Control Is DevExpress.XtraEditors.TextEdit Then
                    If Me.dx_te_Code.IsEditorActive Then
                        ScanCode()
                    End If
                    Return False
                End If
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Normalizes a typed code to a 12-digit key by length. Up to 5 chars: current year, 000, id
    ''' padded to 5, so 351 ends in 00000351. 7 or 8 chars: 12345678 gives 2012, 000 and 34567,
    ''' which is 201200034567. 9 or 10 chars: 123456789 gives 2012, 034 and 56789, which is
    ''' 201203456789. 12 or 13 chars: the first 12 are kept. Other lengths give 0. Non-digit input
    ''' throws, and the error shows through ScanCode's handler.
    ''' </summary>
    Private Function FixID(ByVal id As String) As Long
        FixID = 0
        Dim newi As String = ""
        Dim leng As Integer = id.Length
        '2019000004351
        If leng <= 5 Then
            newi = String.Format("{0}{1}{2}", DateTime.Today.Year.ToString, "000", id.PadLeft(5, "0"c))
            FixID = Convert.ToInt64(newi)
        ElseIf leng = 7 OrElse leng = 8 Then
            newi = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString, "000", id.Substring(2, 5).PadLeft(5, "0"c))
            FixID = Convert.ToInt64(newi)
        ElseIf leng = 9 OrElse leng = 10 Then
            newi = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString, id.Substring(2, 2).PadLeft(3, "0"c), id.Substring(4, 5))
            FixID = Convert.ToInt64(newi)
        ElseIf leng = 12 OrElse leng = 13 Then
            newi = id.ToString.Substring(0, 12)
            FixID = Convert.ToInt64(newi)
        Else
            FixID = 0
        End If
    End Function

    Private Sub ScanCode()

        ' Without a shelf there is nowhere to place the carpet, so the code is reselected for
        ' another try.
        If Object.Equals(CurrentShelf, Nothing) Then
            UiHelper.ShowMessageBox("Αναζήτηση είδους", "Δεν έχετε επιλέξει θέση")
            Me.dx_te_Code.Focus()
            Me.dx_te_Code.SelectAll()
            Exit Sub
        End If

        Try
            Dim carpet_ID As Long = FixID(dx_te_Code.Text)
            ' Matches the carpet's key directly against the FixID result.
            Dim carpet As Model.Carpet = (From c In uow.Query(Of Model.Carpet)() Where c.OID = carpet_ID Select c).FirstOrDefault

            If Not Object.Equals(carpet, Nothing) Then

                With carpet
                    ' Fetches the shelf by class and key inside uow, so the carpet points to an
                    ' object from its own session rather than the instance picked in the dialog.
                    .Shelf = uow.GetObjectByKey(CurrentShelf.ClassInfo, CurrentShelf.OID)
                    .Placed = Date.Now
                    .Finalized = False
                End With
                ' Each scan is saved at once; scanning a carpet from another shelf moves it here.
                uow.CommitChanges()

                ' Rescanning a carpet already listed updates its placement time without adding a
                ' second row.
                If Not Me.CarpetsOnShelf.Contains(carpet) Then
                    Me.CarpetsOnShelf.Add(carpet)
                End If

                ' Focuses the row at the carpet's list index, then refreshes so the new Placed
                ' value shows.
                Me.dx_GridView.FocusedRowHandle = Me.CarpetsOnShelf.IndexOf(carpet)
                Me.dx_GridView.RefreshRow(Me.dx_GridView.FocusedRowHandle)
                Me.dx_GridView.RefreshData()
                Me.dx_te_Code.Focus()
                Me.dx_te_Code.SelectAll()
            Else
                ' OK and Cancel both just close the dialog; the code box is then reselected.
                Dim action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
                action.Caption = "Δεν βρέθηκε το είδος "
                action.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.OK)
                action.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.Cancel)

                With New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Me.FindForm, action)
                    .Text = "Αναζήτηση είδους"
                    .ShowDialog()
                End With
                Me.dx_te_Code.Focus()
                Me.dx_te_Code.SelectAll()
                Exit Sub

            End If
        Catch ex As Exception
            ' Catches parse failures from FixID as well as query and commit errors; focus is not
            ' reset on this path.
            UiHelper.ShowMessageBox("Αναζήτηση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The ButtonEdit's Tag is the key into dbHelper.ClassInfos, which chooses the persistent class
    ''' listed in the dialog.
    ''' </summary>
    Private Sub dx_gle_Shelf_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim cinfo As DevExpress.Xpo.Metadata.XPClassInfo = Nothing
        Dim action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
        action.Caption = "Επιλογή"
        action.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.OK)
        action.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.Cancel)

        Try

            cinfo = NortaVan.Data.Controler.dbHelper.ClassInfos(CType(sender, DevExpress.XtraEditors.ButtonEdit).Tag)
            Using dlg As New TileIndex(cinfo, action)
                dlg.ShowDialog()
                ' The shelf changes only when a tile is selected and the dialog ends with OK;
                ' Cancel keeps the current shelf and list.
                If Not Object.Equals(dlg.TileControl.SelectedItem, Nothing) AndAlso dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Assigning through the property reloads the open carpets for the new shelf.
                    Me.CurrentShelf = CType(dlg.TileControl.SelectedItem.Tag, Model.Shelf)
                End If
            End Using
        Catch ex As Exception
            UiHelper.ShowMessageBox("Σφάλμα εφαρμογής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Nested Classes"

    ''' <summary>
    ''' A popup flyout whose content is a grid listing the objects of one persistent class, sorted
    ''' by CODE.
    ''' </summary>
    Public Class FlyoutIndex
        Inherits DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog

        Private _infos As DevExpress.Xpo.Metadata.XPClassInfo
        Sub New(ByVal info As DevExpress.Xpo.Metadata.XPClassInfo, ByVal Action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction)
            MyBase.New(UiHelper.Manager.ContainerControl, Action, New DevExpress.XtraGrid.GridControl With {.Size = New Size(My.Computer.Screen.WorkingArea.Width - 600, 300)})
            Me.LookAndFeel.SetWindowsXPStyle()
            Me.Properties.Style = DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutStyle.Popup
            Me._infos = info
            With Me.GridControl
                Me.GridView.Columns.AddField("CODE")
                Me.GridView.Columns.AddField("DESCRIPTION")
                Dim exp As DevExpress.XtraGrid.Columns.GridColumn
                With Me.GridView.Columns
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.Name = "CODE", .FieldName = "CODE", .Caption = "Κωδικός", .Visible = True})
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.Name = "DESCRIPTION", .FieldName = "DESCRIPTION", .Caption = "Περιγραφή", .Visible = True})
                End With
                With Me.GridView
                    .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
                    With .OptionsBehavior
                        .Editable = False
                    End With
                    With .OptionsDetail
                        .EnableMasterViewMode = False
                    End With
                    With .OptionsSelection
                        .EnableAppearanceFocusedCell = False
                    End With
                    With .OptionsView
                        .ShowGroupPanel = False
                    End With
                    With .OptionsFind
                        .AlwaysVisible = True
                    End With
                End With
                ' An extra column with no field; it cannot be moved, grouped, sorted, filtered or
                ' focused.
                exp = New DevExpress.XtraGrid.Columns.GridColumn
                With exp
                    .FieldName = Nothing
                    .Caption = ""
                    .Visible = True

                    With .OptionsColumn
                        .AllowMove = False
                        .AllowMerge = DevExpress.Utils.DefaultBoolean.False
                        .AllowGroup = DevExpress.Utils.DefaultBoolean.False
                        .AllowFocus = False
                        .AllowSort = DevExpress.Utils.DefaultBoolean.False
                    End With

                    With .OptionsFilter
                        .AllowAutoFilter = False
                        .AllowFilter = False
                    End With
                End With
                Me.GridView.Columns.Add(exp)
                ' item.CODE is resolved at run time on each object in the collection.
                .DataSource = (From item In NortaVan.Data.PersistentObjects.dbHelper.xpCollection(info) Order By item.CODE Select item).ToList
            End With

        End Sub
        Protected Friend ReadOnly Property GridControl As DevExpress.XtraGrid.GridControl
            Get
                Return CType(Me.FlyoutControl, DevExpress.XtraGrid.GridControl)
            End Get
        End Property

        ''' <summary>
        ''' Creates a GridView if the control has no main view, so the constructor can add columns.
        ''' </summary>
        Protected Friend ReadOnly Property GridView As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                If Object.Equals(GridControl.MainView, Nothing) Then
                    GridControl.MainView = New DevExpress.XtraGrid.Views.Grid.GridView
                End If

                Return CType(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A popup flyout showing one tile per object of a persistent class, ordered by CODE, with the
    ''' chosen tile readable through TileControl.
    ''' </summary>
    Public Class TileIndex
        Inherits DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog

        Private _infos As DevExpress.Xpo.Metadata.XPClassInfo


        Sub New(ByVal info As DevExpress.Xpo.Metadata.XPClassInfo, ByVal Action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction)
            MyBase.New(UiHelper.Manager.ContainerControl, Action, New DevExpress.XtraEditors.TileControl With {.Size = New Size(My.Computer.Screen.WorkingArea.Width - 400, 300)})
            Me.LookAndFeel.SetWindowsXPStyle()
            Me.Properties.Style = DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutStyle.Popup
            With Me.TileControl
                .Orientation = Orientation.Horizontal
                .ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.Default
                .ItemSize = 80
                ' The loop below adds every tile to Groups(0), so this group must exist first.
                .Groups.Add(New DevExpress.XtraEditors.TileGroup)
                .AllowSelectedItem = True
                .AllowDrag = False

                With .AppearanceItem.Selected
                    .BackColor = Color.Orange
                    .BorderColor = Color.Red
                End With

            End With

            Me._infos = info

            ' Each collection item must be an XPCustomObject, or the loop cast fails.
            For Each item As DevExpress.Xpo.XPCustomObject In (From x In NortaVan.Data.PersistentObjects.dbHelper.xpCollection(info) Order By x.CODE).ToList

                ' The tile shows the CODE value and keeps the object itself in Tag, which the
                ' shelf button handler casts to Model.Shelf.
                Dim ti As New DevExpress.XtraEditors.TileItem With {
                    .ItemSize = DevExpress.XtraEditors.TileItemSize.Medium,
                    .Text = item.GetMemberValue("CODE"),
                    .Tag = item
                }
                Me.TileControl.Groups.Item(0).Items.Add(ti)

            Next
        End Sub

        Protected Friend ReadOnly Property TileControl As DevExpress.XtraEditors.TileControl
            Get
                ' Returns the TileControl passed to the base constructor as the flyout content.
                Return CType(Me.FlyoutControl, DevExpress.XtraEditors.TileControl)
            End Get
        End Property


    End Class
#End Region

End Class

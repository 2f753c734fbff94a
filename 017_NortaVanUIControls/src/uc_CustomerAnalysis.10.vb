' Adds bulk tools for the selected rows of the carpet grid and a photo menu for its focused row.
' canExFixPrices rebuilds a button panel of rounded target totals for the selection. ChangeBasic
' moves the cleaning tasks of the selected carpets to another service inside one unit of work,
' then reloads the grid. canBulkChanges gates both bulk paths: it rejects an empty selection and
' any selection that holds a carpet whose state has reached Mounted. The photo actions are built
' lazily, cached in fields, and enabled only when the focused row has a matching photo.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase
    ''' <summary>
    ''' Returns False for an empty selection. Otherwise, when bulk changes are allowed, it fills
    ''' fpr's button panel with amount buttons and edit buttons, then returns the result of
    ''' canBulkChanges.
    ''' </summary>
    Private Function canExFixPrices(container As IContentContainer) As Boolean
        ' bb is True when no row is selected, so the empty branch lets only a non-empty selection
        ' go on.
        Dim bb = CType(_idx_Carpets.MainView, GridView).SelectedRowsCount = 0
        If Not bb Then
        Else
            Return False
        End If
        If canBulkChanges() Then
            Dim bp = CType(fpr.Control, DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel)
            ' The panel is cleared and rebuilt on every call, so its buttons always match the
            ' current selection.
            bp.Buttons.Clear()
            Dim gv = CType(_idx_Carpets.MainView, GridView)
            Dim mylist = SelectedRows()
            Dim MyValues = mylist.Select(Function(x) x)
            ' The total is each row's net value plus its tax, with the tax rounded to two decimals
            ' per row before summing.
            Dim tot = MyValues.Sum(Function(x) x.NetValue + Math.Round(x.NetValue * x.TaxPercent, 2))
            ' b1 rounds the total to the nearest ten, with a tie going to the even ten. For
            ' example, 143.40 gives 14.34, then 14, then 140, and 145 gives 14.5, then 14, then
            ' 140.
            Dim b1 = Math.Round(tot / 10, MidpointRounding.ToEven) * 10
            Dim b2 = Math.Round(tot / 10, MidpointRounding.AwayFromZero) * 10
            ' If rounding went above the total, the step back of 5 keeps b1 at or below it. For
            ' example, 147.20 rounds to 150, which becomes 145.
            If b1 > tot Then
                b1 = b1 - 5
            End If
            Dim ll = -5
            If ll * 5 + tot < 0 Then
                ll = tot / 5
            End If
            Dim f As New Font("Arial Narrow", 16, FontStyle.Bold, GraphicsUnit.Pixel)
            ' Six amount buttons are made, going down from b1 in steps of 5. With b1 = 140 they
            ' are 115, 120, 125, 130, 135 and 140.
            For i = -5 To 0
                Dim B = b1 + i * 5
                ' The amount shows only as a drawn image, since the caption is empty. Tag keeps
                ' the amount so a click handler can read it.
                Dim _btn As New WindowsUIButton() With {.Caption = "", .Image = MakeNumberBitmap(32, System.Drawing.Color.Transparent, System.Drawing.Color.Black, False, f, B), .Tag = B}
                With _btn
                    .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
                End With
                bp.Buttons.Add(_btn)
            Next
            ' Negative tags mark the command buttons so they can't be mistaken for an amount: -1
            ' change, -2 back to original, -3 plus, -4 minus. The change button starts disabled.
            Dim _btn1 As New WindowsUIButton() With {.Caption = "Αλλαγή", .Image = Core.Resources.Images.ButtonImages.Edit, .Tag = -1, .Enabled = False}
            Dim _btn12 As New WindowsUIButton() With {.Caption = "Αρχική", .Image = Core.Resources.Images.ButtonImages.Undo, .Tag = -2}
            Dim _btn11 As New WindowsUIButton() With {.Caption = "", .Image = Core.Resources.Images.ButtonImages.Plus, .Tag = -3}
            Dim _btn121 As New WindowsUIButton() With {.Caption = "", .Image = Core.Resources.Images.ButtonImages.Minus, .Tag = -4}
            With _btn1
                .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
            End With
            With _btn12
                .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
            End With
            With _btn11
                .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
            End With
            With _btn121
                .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
            End With
            ' The inserts must run in this order, because each one shifts the later indexes. The
            ' final layout is change, separator, the three lower amounts, separator, minus,
            ' original, separator, the three higher amounts, separator, plus. Indexes 12 and 13
            ' equal the current count, so those two inserts append.
            bp.Buttons.Insert(0, _btn1)
            bp.Buttons.Insert(1, New WindowsUISeparator())
            bp.Buttons.Insert(5, New WindowsUISeparator())
            bp.Buttons.Insert(6, _btn121)
            bp.Buttons.Insert(7, _btn12)
            bp.Buttons.Insert(8, New WindowsUISeparator())
            bp.Buttons.Insert(12, New WindowsUISeparator())
            bp.Buttons.Insert(13, _btn11)
            With bp
                .Orientation = System.Windows.Forms.Orientation.Vertical
                .Size = New System.Drawing.Size(135, 330)
                .WrapButtons = True
                .ContentAlignment = System.Drawing.ContentAlignment.TopCenter
                .Padding = New Padding(10)
            End With
        End If
        ' canBulkChanges is checked again here, so the result also covers the case where the panel
        ' was left unchanged.
        Return canBulkChanges()
    End Function
    ''' <summary>
    ''' Draws txt centred in a transparent square bitmap of width by width pixels, inside a
    ''' rectangle inset by 2 pixels. The caller receives the new bitmap and keeps it.
    ''' </summary>
    Private Function MakeNumberBitmap(ByVal width As Integer, ByVal bg_color As System.Drawing.Color, ByVal fg_color As System.Drawing.Color, ByVal draw_border As Boolean, ByVal fg_font As Font, ByVal txt As String) As Bitmap
        Dim bm As New Bitmap(width, width)
        Using gr As Graphics = Graphics.FromImage(bm)
            gr.SmoothingMode = SmoothingMode.AntiAlias
            gr.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            gr.Clear(System.Drawing.Color.Transparent)
            ' Make a rectangle just inside the bounding rectangle.
            Dim rect As New Rectangle(2, 2, width - 4, width - 4)
            ' Make a gradient brush.
            Using br As New LinearGradientBrush(rect, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent, LinearGradientMode.BackwardDiagonal)
                ' Draw the ellipse.
                gr.FillEllipse(br, rect)
            End Using
            ' Draw the border
            If draw_border Then
                ' bg_color is used only for this outline, so with draw_border False it has no
                ' effect.
                Using thick_pen As New Pen(bg_color)
                    gr.DrawEllipse(thick_pen, rect)
                End Using
            End If
            ' Draw the text.
            ' Make a StringFormat to center the text.
            Using string_format As New StringFormat()
                string_format.Alignment = StringAlignment.Center
                string_format.LineAlignment = StringAlignment.Center
                Using fg_brush As Brush = New SolidBrush(fg_color)
                    ' Centring on both axes puts the number in the middle of the icon, whatever
                    ' its length.
                    gr.DrawString(txt, fg_font, fg_brush, rect, string_format)
                End Using
            End Using
        End Using
        Return bm
    End Function
    ''' <summary>
    ''' Returns True only when at least one row is selected and every selected row is in a state
    ''' below Mounted. It stops at the first row that fails.
    ''' </summary>
    Private Function canBulkChanges() As Boolean
        Dim b = True
        Dim mm = CType(_idx_Carpets.MainView, GridView)
        If mm.GetSelectedRows().Count = 0 Then
            b = False
        Else
            For Each i In mm.GetSelectedRows
                Dim x = CType(mm.GetRow(i), xtraInfo)
                ' This relies on the numeric order of CarpetStates: Mounted and every later state
                ' block bulk changes.
                If CType(x.State, CarpetStates) >= CarpetStates.Mounted Then
                    b = False
                    Exit For
                End If
            Next
        End If
        Return b
    End Function
    Private Function CanShowBasic() As Boolean
        Dim b = True
        Return b
    End Function
    ''' <summary>
    ''' Assigns Service to the cleaning tasks of each selected carpet that is not yet mounted,
    ''' recalculating each changed task. All edits go through one unit of work that is committed
    ''' once.
    ''' </summary>
    Private Sub ChangeBasic(Service As Service)
        Dim xpgv = CType(_idx_Carpets.MainView, GridView)
        Try
            UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            Using uow = dbHelper.NewUnitOfWork()
                ' The service is fetched again inside this unit of work, so the object assigned to
                ' the tasks belongs to the same session as the carpets.
                Dim nservice = CType(uow.GetObjectByKey(Service.ClassInfo, Service.OID), Service)
                For Each i In xpgv.GetSelectedRows()
                    Try
                        Dim row = CType(xpgv.GetRow(i), xtraInfo)
                        ' Rows at Mounted or later are skipped here as well, matching
                        ' canBulkChanges.
                        If CType(row.State, CarpetStates) < CarpetStates.Mounted Then
                            Dim xcarpet = CType(uow.GetObjectByKey(GetType(Carpet), row.OID), Carpet)
                            For Each task In xcarpet.CarpetDetails
                                ' A task is changed only when it is a cleaning task, doesn't
                                ' already use the new service, and doesn't point to the service
                                ' with the fixed Guid shown.
                                If Not Equals(task.Service.OID, nservice.OID) AndAlso Not Equals(task.Service.OID, New Guid("99999999-9999-9999-9999-999999999999")) AndAlso task.Service.ServiceType = ServiceTypes.Cleaning Then
                                    task.Service = nservice
                                    With New CarpetInfos(xcarpet)
                                        .CalculateTask(task, True, Nothing, False)
                                    End With
                                End If
                            Next
                            ' The inner Try catches an error on one row, so the other rows are
                            ' still processed and the commit still runs.
                            xpgv.RefreshRow(i)
                        End If
                    Catch ex As Exception
                    End Try
                Next
                uow.CommitChanges()
                ' The grid is rebuilt from the three saved filter values and the selection is put
                ' back, so the user keeps the same rows selected after the reload.
                CurrentView.GridControl.DataSource = FilterCarpets(LastFilter(0), LastFilter(1), LastFilter(2))
                ApplySelection(CurrentView.GridControl, View.Carpets)
            End Using
            ' If the call-center container is active, its contact details redraw their bottom area
            ' and captions to show the new values.
            If TypeOf UiHelper.View.ActiveContentContainer Is CallCenter Then
                With CType(UiHelper.View.ActiveContentContainer, CallCenter).ContactDetails
                    .InitBottom()
                    .ApplyCaptions()
                End With
            End If

        Catch ex As Exception
            UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Finally refreshes the grid and restores the cursor even when the change or the
            ' commit fails.
            xpgv.RefreshData()
            UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Callback after a commit: on error it shows the message, otherwise it reloads the carpet grid
    ''' and the call-center details.
    ''' </summary>
    Private Sub CallBackCommitChanges(ByVal ex As Exception)
        If ex IsNot Nothing Then
            UiHelper.ShowMessageBox("Αλλαγή εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            GetGridData(View.Carpets, 0, True, CType(0, CarpetStates))
            If TypeOf UiHelper.View.ActiveContentContainer Is CallCenter Then
                With CType(UiHelper.View.ActiveContentContainer, CallCenter).ContactDetails
                    .InitBottom()
                End With
            End If
        End If
    End Sub

    ''' <summary>The photos menu opens when the focused row has a receipt or an item photo to show.</summary>
    Private Function canExCommitChanges(container As IContentContainer) As Boolean
        Return canShowPhotoFunction() OrElse canShowCarpetPhotoFunction()
    End Function

    ''' <summary>
    ''' Built on the first read and then cached in _Photos, so later reads return the same menu with
    ''' its two child actions.
    ''' </summary>
    Private ReadOnly Property PhotosActionMenu() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupMenuAction
        Get
            If Object.Equals(_Photos, Nothing) Then
                _Photos = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupMenuAction(AddressOf canExCommitChanges)
                With _Photos
                    .Caption = Core.Resources.Captions.Buttons.Photos
                    .Orientation = System.Windows.Forms.Orientation.Vertical
                    .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                    .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Top
                    .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.Default
                    .ImageOptions.Image = Core.Resources.Images.ButtonImages.Photos
                    .Actions.Add(ShowPhotoAction)
                    .Actions.Add(ShowCarpetPhotoAction)
                End With
            End If
            Return _Photos
        End Get
    End Property
    Private ReadOnly Property ShowPhotoAction() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If Object.Equals(_ShowPhotoAction, Nothing) Then
                ' Lazily created like the menu. The first delegate decides whether the action is
                ' enabled and the second runs it. It hides the bar once clicked.
                _ShowPhotoAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(AddressOf canShowPhotoFunction, AddressOf ShowPhotoActionFunction)
                With _ShowPhotoAction
                    .Caption = "Δελτίου παραλαβής"
                    .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                    .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Default
                    .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                    .Image = Core.Resources.Images.ButtonImages.Photo
                End With
            End If
            Return _ShowPhotoAction
        End Get
    End Property
    Public Function canShowPhotoFunction() As Boolean
        ' The messages page is excluded, and so is a missing focused row, before the photo lookup
        ' runs.
        If CType(dx_pg_Main.SelectedDocument, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document).Tag = View.Messages Then Return False
        If Object.Equals(CurrentView.GetFocusedRow, Nothing) Then Return False
        Return PhotoHelper.PhotoExists(CurrentView.GetFocusedRow)
    End Function
    Public Sub ShowPhotoActionFunction()
        ' ShowPhotoGroup receives a single pair: a blank key and the photo path of the focused
        ' row.
        Dim group As New KeyValuePair(Of String, String)(" ", PhotoHelper.PhotoPath(CurrentView.GetFocusedRow))
        UiHelper.ShowPhotoGroup(Owner.Page, group)
    End Sub
    Private ReadOnly Property ShowCarpetPhotoAction() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If Object.Equals(_ShowCarpetPhotoAction, Nothing) Then
                _ShowCarpetPhotoAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(AddressOf canShowCarpetPhotoFunction, AddressOf ShowCarpetPhotoActionFunction)
                With _ShowCarpetPhotoAction
                    .Caption = "Είδους"
                    .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                    .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Default
                    .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                    .Image = Core.Resources.Images.ButtonImages.Photo
                End With
            End If
            Return _ShowCarpetPhotoAction
        End Get
    End Property
    ''' <summary>
    ''' Same checks as canShowPhotoFunction, but it looks for the item photo instead of the receipt
    ''' photo.
    ''' </summary>
    Public Function canShowCarpetPhotoFunction() As Boolean
        If CType(dx_pg_Main.SelectedDocument, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document).Tag = View.Messages Then Return False
        If Object.Equals(CurrentView.GetFocusedRow, Nothing) Then Return False
        Return PhotoHelper.CarpetPhotoExists(CurrentView.GetFocusedRow)
    End Function
    Public Sub ShowCarpetPhotoActionFunction()
        Dim group As New KeyValuePair(Of String, String)(" ", PhotoHelper.CarpetPhotoPath(CurrentView.GetFocusedRow))
        UiHelper.ShowPhotoGroup(Owner.Page, group)
    End Sub

End Class

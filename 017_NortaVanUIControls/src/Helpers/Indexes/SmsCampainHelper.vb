' Lets users browse SMS campaigns, create new ones from message templates or by copying an
' existing campaign, and block deletion of campaigns that already have sent messages. The
' constructor detaches the index page's own double-click and button handlers and attaches this
' helper's, adding a Copy button to the page toolbar. Add and Copy both end in OnCopyButtonClick,
' which builds an unsaved SmsCampain in the page's unit of work and opens it in the editor. The
' template picker dialog and its grid are built lazily on first use and then kept for the helper's
' lifetime, with the grid's template list reloaded on later reads.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Windows.Forms
Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.Indexes

Namespace Helpers.Indexes
    <oIndexHelperInfos(GetType(SmsCampain))>
    Public Class SmsCampainHelper
        Inherits IndexHelper

        Private _CopyFrom As FlyoutDialog
        Private WithEvents _CopyFromGrid As GridControl

        ''' <summary>
        ''' Swaps the page's default handlers for this helper's, so double-clicks and toolbar clicks
        ''' on this index run only the logic below; nothing changes when the page is not an
        ''' IndexPage.
        ''' </summary>
        Public Sub New(Index As oIndex)
            MyBase.New(Index)
            If TypeOf Index.Page Is IndexPage Then
                With DirectCast(Index.Page, IndexPage)
                    RemoveHandler Index.GridView.DoubleClick, AddressOf .IndexGrid_DoubleClick
                    AddHandler Index.GridView.DoubleClick, AddressOf IndexGridView_DoubleClick

                    RemoveHandler .ButtonClick, AddressOf .IndexPage_ButtonClick
                    AddHandler .ButtonClick, AddressOf IndexPage_ButtonClick
                    ' Caption and image are looked up in the resource managers by the enum name,
                    ' and the Tag carries the enum so IndexPage_ButtonClick can tell which button
                    ' was pressed. Inserting at index 3 needs the toolbar to hold at least three
                    ' buttons already.
                    Dim btn = New WindowsUIButton
                    Dim typ As Buttons = Buttons.Copy
                    With btn
                        .Caption = Captions.Buttons.ResourceManager.GetString(typ.ToString)
                        .Image = Images.ButtonImages.ResourceManager.GetObject(typ.ToString)
                        .Tag = typ
                        .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
                    End With
                    .Buttons.Insert(3, btn)

                End With
            End If
        End Sub

        ''' <summary>
        ''' Dispatches on the button's Tag, so every button on the page must carry a Buttons value.
        ''' Refresh and Edit are handed back to the page, and the cases with no body do nothing.
        ''' </summary>
        Public Overridable Sub IndexPage_ButtonClick(sender As Object, e As ButtonEventArgs)
            Select Case CType(DirectCast(e.Button, WindowsUIButton).Tag, Buttons)
                Case Buttons.Refresh
                    Page.OnRefreshButtonClick()
                Case Buttons.Add
                    OnAddButtonClick()
                Case Buttons.Edit
                    Page.OnEditButtonClick()
                Case Buttons.Copy
                    ' Copy and Delete act on the focused row and are ignored when nothing is
                    ' focused.
                    Dim c As SmsCampain = View.GetFocusedRow
                    If Not Object.Equals(c, Nothing) Then
                        OnCopyButtonClick(c.Title, c.Query, c.Message)
                    End If
                Case Buttons.CustomFunction

                Case Buttons.Delete
                    Dim c As SmsCampain = View.GetFocusedRow
                    If Not Object.Equals(c, Nothing) Then
                        ' Deletion is allowed only while the campaign has no messages; otherwise a
                        ' message box explains why it was refused.
                        If c.Messages.Count = 0 Then
                            Page.OnDeleteButtonClick()
                        Else
                            ShowMessageBox("Ελεγχος εγγραφής", "Η καμπάνια δεν είναι δυνατό να διαγραφεί .Εχουν αποσταλεί ήδη μηνύματα .")

                        End If
                    End If
                Case Buttons.Commit


                Case Buttons.Revert


                Case Buttons.Check

            End Select
        End Sub

        ''' <summary>
        ''' Runs when the template picker is confirmed with OK. The focused template's description,
        ''' query text and SMS text become the seed for a new campaign, and the dialog is hidden
        ''' afterwards. Each read of CopyFromDialog after the first also reloads the template
        ''' collection.
        ''' </summary>
        Public Sub OnAddButtonClick()
            If CopyFromDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim gr As GridControl = CopyFromDialog.Controls(1)
                Dim grv As GridView = gr.MainView
                If Not Object.Equals(grv.GetFocusedRow, Nothing) Then
                    Dim tmpl As Data.PersistentObjects.Model.MessageTemplate = grv.GetFocusedRow
                    OnCopyButtonClick(tmpl.DESCRIPTION, tmpl.Query.QueryTxt, tmpl.Sms)
                    CopyFromDialog.Hide()
                End If
            End If

        End Sub

        ''' <summary>
        ''' Shared by Copy, Add and the picker's double-click. The new campaign belongs to the
        ''' page's unit of work and is only shown in the editor here, with Page.ApplyValue as the
        ''' callback; it is not committed. The title is the description with a fixed suffix
        ''' appended.
        ''' </summary>
        Public Sub OnCopyButtonClick(Description As String, Query As String, Message As String)
            Dim c As New SmsCampain(Page.uow)
            With c
                .Title = String.Format("{0} - Αντίγραφο", Description)
                .Query = Query
                .Message = Message
            End With
            UiHelper.Editors.ShowEditor(Page, c, AddressOf Page.ApplyValue, Nothing, True, False)

        End Sub


        ''' <summary>
        ''' Reacts only when the hit test lands on a row or cell, so double-clicks on headers or
        ''' empty space are ignored.
        ''' </summary>
        Public Sub IndexGridView_DoubleClick(sender As Object, e As EventArgs)
            Dim grid As GridView = DirectCast(sender, GridView)
            Dim clickPoint As Point = grid.GridControl.PointToClient(Control.MousePosition)
            Dim info As GridHitInfo = grid.CalcHitInfo(clickPoint)
            If (info.InRow OrElse info.InRowCell) Then

                If Not Object.Equals(grid.GetFocusedRow, Nothing) Then
                    Dim br = grid.GetFocusedRow
                    ' A RouteCampain opens the SMS grid for its template, filtered by its route
                    ' and date. If it has no template, Id stays Guid.Empty and an error message is
                    ' shown instead.
                    If TypeOf br Is RouteCampain Then
                        Dim Id As Guid = Guid.Empty
                        If Not Object.Equals(br.Template, Nothing) Then
                            Id = DirectCast(br, RouteCampain).Template.OID
                        End If
                        With DirectCast(br, RouteCampain)
                            If Not Object.Equals(Id, Guid.Empty) Then
                                ShowSmsGrid(MyBase.Index.Page, Id, {New dbHelper.Structures.ParamPair("Route", .Route.OID), New dbHelper.Structures.ParamPair("DoDate", .DoDate)})
                            Else
                                ShowMessageBox("Καμπάνιες", "Προβλημα στον εντοπισμό προτύπου")
                            End If
                        End With
                    ElseIf TypeOf br Is SmsCampain Then
                        With DirectCast(br, SmsCampain)
                            ' A plain SmsCampain passes itself together with a single "Route"
                            ' parameter set to its own OID.
                            ShowSmsGrid(MyBase.Index.Page, br, New dbHelper.Structures.ParamPair() {New dbHelper.Structures.ParamPair("Route", .OID)})
                        End With

                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' True only while the main grid has a focused row.
        ''' </summary>
        Public Function canExecuteFunction() As Boolean

            Return Not Object.Equals(Index.GridView.GetFocusedRow, Nothing)

        End Function

        Public Sub ShowCheckDialog()

        End Sub

#Region "CopyFrom"
        ''' <summary>
        ''' First read builds an OK/Cancel flyout around CopyFromGrid, hosted in the page's manager
        ''' container. Later reads keep the same dialog and reload the grid's template list so it
        ''' reflects current data.
        ''' </summary>
        Private ReadOnly Property CopyFromDialog As FlyoutDialog
            Get
                If Object.Equals(_CopyFrom, Nothing) Then
                    Dim cm As New FlyoutAction With {.Caption = "Διαθέσιμα πρότυπα"}
                    cm.Commands.Add(FlyoutCommand.OK)
                    cm.Commands.Add(FlyoutCommand.Cancel)
                    _CopyFrom = New FlyoutDialog(DirectCast(Page, BaseContentContainer).Manager.ContainerControl, cm, CopyFromGrid) With {.Width = 500, .Height = 250, .ControlBox = True, .Padding = New Padding(0, 100, 0, 0)}
                Else
                    CopyFromGrid.DataSource.Reload()
                End If
                Return _CopyFrom
            End Get
        End Property

        ''' <summary>
        ''' Read-only, header-less list with full-row focus. The hidden OID column sits next to a
        ''' single visible description column.
        ''' </summary>
        Private ReadOnly Property CopyFromGrid As GridControl
            Get
                If Object.Equals(_CopyFromGrid, Nothing) Then
                    _CopyFromGrid = New GridControl With {.Width = 700, .Height = 350}
                    With _CopyFromGrid
                        .MainView = New GridView
                        .Margin = New Padding(0, 40, 0, 0)
                        .Padding = New Padding(0, 40, 0, 0)

                    End With
                    With DirectCast(_CopyFromGrid.MainView, GridView)
                        .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                        .FocusRectStyle = DrawFocusRectStyle.RowFullFocus
                        .RowHeight = 25
                        Dim c As GridColumn
                        With .OptionsBehavior
                            .Editable = False
                        End With
                        With .OptionsView
                            .ShowGroupPanel = False
                            .ShowFooter = False
                            .ShowIndicator = False
                            .ShowColumnHeaders = False
                            .ShowHorizontalLines = DefaultBoolean.True
                        End With
                        With .OptionsSelection
                            .EnableAppearanceFocusedCell = False
                        End With
                        With .OptionsDetail
                            .EnableMasterViewMode = False
                        End With
                        c = New GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False}
                        Dim c1 = New GridColumn With {.FieldName = "DESCRIPTION", .Caption = "Περιγραφή", .VisibleIndex = 0}

                        .Columns.AddRange({c, c1})


                    End With

                    ' Templates come from a fresh unit of work, separate from the page's. Only
                    ' their string values are copied into the new campaign.
                    _CopyFromGrid.DataSource = New DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.MessageTemplate)(dbHelper.NewUnitOfWork)

                    AddHandler _CopyFromGrid.DoubleClick, AddressOf CopyFromGrid_DoubleClick
                End If
                Return _CopyFromGrid
            End Get
        End Property

        ''' <summary>
        ''' Double-clicking a template row has the same effect as choosing it and pressing OK.
        ''' </summary>
        Private Sub CopyFromGrid_DoubleClick(sender As Object, e As EventArgs)
            Dim grc As GridControl = sender
            Dim grid As GridView = grc.MainView
            Dim clickPoint As Point = grc.PointToClient(Control.MousePosition)
            Dim info As GridHitInfo = grid.CalcHitInfo(clickPoint)
            If (info.InRow OrElse info.InRowCell) Then
                If Not Object.Equals(grid.GetFocusedRow, Nothing) Then

                    Dim tmpl As Data.PersistentObjects.Model.MessageTemplate = grid.GetFocusedRow
                    OnCopyButtonClick(tmpl.DESCRIPTION, tmpl.Query.QueryTxt, tmpl.Sms)
                    CopyFromDialog.Hide()
                End If
            End If

        End Sub
#End Region

    End Class


End Namespace

' Adds persistent, user-editable layouts and keyboard behaviour to DevExpress grid views. A view's
' Tag names its layout XML file, which lives under the application's Layouts\Views folder and
' mirrors a web folder of the same shape. Initialize sets that Tag, hooks a custom column-header
' menu and restores the saved layout, downloading it first when no local copy exists. Each menu
' item carries its view in its own Tag, so the shared click handlers can find the grid to save,
' refresh, reopen or download. The remaining helpers move focus out of the grid on Tab, set up
' focus on entry, and add bound or unbound columns with captions taken from XPO metadata.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Svg
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports System.Xml
Imports System.Net
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Namespace DevX
Public Class Grid

    Private WithEvents View As GridView

    ''' <summary>
    ''' Shared by every view, and null until the Svg property first builds it.
    ''' </summary>
    Protected Shared _Svg As SvgImageCollection

    ''' <summary>
    ''' Prepares a view whose Tag names its layout file: the column-header menu for its layouts,
    ''' then the saved layout. A view with no Tag takes "{Name}\{view name}.xml", or
    ''' "{view name}.xml" when Name is empty.
    ''' </summary>
    Public Shared Sub Initialize(View As BaseView, Name As String)
        ' The cast throws InvalidCastException for any view that is not a GridView.
        Dim GridView As GridView = CType(View, GridView)
        If GridView.Tag Is Nothing Then
            ' For example, Name "Orders" and view "gridView1" give "Orders\gridView1.xml", which
            ' LayoutFile then places under Layouts\Views\Orders. A Tag set beforehand is kept, and
            ' one starting with "idx" is routed to the Indexes folder instead.
            GridView.Tag = If(String.IsNullOrEmpty(Name), String.Format("{0}.xml", GridView.Name), String.Format("{0}\{1}.xml", Name, GridView.Name))
        End If
        ' Removed first, so a view initialized twice still shows one menu.
        RemoveHandler GridView.PopupMenuShowing, AddressOf View_PopupMenuShowing
        AddHandler GridView.PopupMenuShowing, AddressOf View_PopupMenuShowing
        ' Runs on every initialization, so a failed download or an invalid XML file propagates out
        ' of Initialize.
        DownloadAndRestore(GridView)
    End Sub

    Public Shared Sub DownloadAndRestore(View As GridView)
        Try
            ' A local file always wins, even an older one. The web copy is fetched only when none
            ' exists, with no credentials, a progress UI, a 500 ms connection timeout and
            ' overwrite enabled.
            If Not My.Computer.FileSystem.FileExists(LayoutFile(View)) Then
                My.Computer.Network.DownloadFile(WebLayoutFile(View), LayoutFile(View), Nothing, Nothing, True, 500, True)
            End If
            ' Makes the control build its view before the layout is applied to it.
            View.GridControl.ForceInitialize()
            View.RestoreLayoutFromXml(LayoutFile(View))
        Catch ex As XmlException
            Throw ex
        Catch ex As WebException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Built on first use with 24x24 images. The keys are the names the column menu looks up.
    ''' </summary>
    Protected Shared ReadOnly Property Svg As SvgImageCollection
        Get
            If Equals(_Svg, Nothing) Then
                _Svg = New SvgImageCollection With {.ImageSize = New Size(24, 24)}
                With _Svg
                    .Add("save", "image://svgimages/save/save.svg")
                    .Add("update", "image://svgimages/dashboards/update.svg")
                    .Add("editquery", "image://svgimages/dashboards/editquery.svg")
                    .Add("open", "image://svgimages/actions/open.svg")
                    .Add("download", "image://svgimages/PDF Viewer/openfromweb.svg")
                End With
            End If
            Return _Svg
        End Get
    End Property

    Public Shared Sub View_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs)
        ' Only column-header menus are replaced. Any other menu type keeps its default content.
        Select Case e.MenuType
            Case GridMenuType.Column

            Case Else
                Exit Sub
        End Select
        ' Within a column menu, only a hit on a header itself gets the custom items. Any other hit
        ' leaves e.Menu unchanged.
        Select Case e.HitInfo.HitTest
            Case DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column

                ' Assigning this new menu to e.Menu means the five items below are the only ones
                ' shown. The grid's default column commands are not included.
                Dim ColumMenu = New GridViewMenu(CType(sender, GridView))
                Dim it1 As New DevExpress.Utils.Menu.DXMenuItem()
                With it1
                    .Caption = "Επεξεργασία"
                    .ImageOptions.SvgImage = Svg("editquery")
                    ' The shared click handler has no other link to the grid, so it reads the view
                    ' back from this Tag.
                    .Tag = sender
                    AddHandler it1.Click, AddressOf OnEditClick
                End With
                Dim it2 As New DevExpress.Utils.Menu.DXMenuItem()
                With it2
                    .Caption = "Αποθήκευση"
                    .ImageOptions.SvgImage = Svg("save")
                    .Tag = sender
                    AddHandler it2.Click, AddressOf OnSaveClick
                End With
                Dim it3 As New DevExpress.Utils.Menu.DXMenuItem()
                With it3
                    .Caption = "Ανανέωση στηλών"
                    .ImageOptions.SvgImage = Svg("update")
                    .Tag = sender
                    AddHandler it3.Click, AddressOf OnRefreshClick
                End With

                Dim it4 As New DevExpress.Utils.Menu.DXMenuItem()
                With it4
                    .Caption = "Ανοιγμα φακέλου"
                    .ImageOptions.SvgImage = Svg("open")
                    .Tag = sender
                    ' Starts a separate group, so folder and download sit apart from the edit,
                    ' save and refresh items.
                    .BeginGroup = True
                    AddHandler it4.Click, AddressOf OnOpenFolderClick
                End With

                Dim it5 As New DevExpress.Utils.Menu.DXMenuItem()
                With it5
                    .Caption = "Λήψη"
                    .ImageOptions.SvgImage = Svg("download")
                    .Tag = sender
                    .BeginGroup = True
                    AddHandler it5.Click, AddressOf OnDownloadClick
                End With

                ColumMenu.Items.Add(it1)
                ColumMenu.Items.Add(it2)
                ColumMenu.Items.Add(it3)
                ColumMenu.Items.Add(it4)
                ColumMenu.Items.Add(it5)
                e.Menu = ColumMenu
        End Select
    End Sub


    ''' <summary>
    ''' Lets Tab leave the grid instead of cycling through its cells. And binds tighter than Or, so
    ''' there are two cases: plain Tab on the last visible column of the last row, or Shift+Tab on
    ''' the first visible column of the first row. For example, with three visible columns, plain
    ''' Tab on VisibleIndex 2 of the last row moves to the next control.
    ''' </summary>
    Public Shared Sub gridControl_ProcessGridKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Tab Then

            Dim grid As GridControl = CType(sender, GridControl)
            Dim focusedView As GridView = CType(grid.FocusedView, GridView)
            If CInt(e.Modifiers) = 0 AndAlso focusedView.IsLastRow AndAlso Not Equals(focusedView.FocusedColumn, Nothing) AndAlso focusedView.FocusedColumn.VisibleIndex = focusedView.VisibleColumns.Count - 1 OrElse e.Modifiers = Keys.Shift AndAlso focusedView.IsFirstRow AndAlso Not Equals(focusedView.FocusedColumn, Nothing) AndAlso focusedView.FocusedColumn.VisibleIndex = 0 Then
                ' Inside a LayoutControl, the search starts from the layout control, so focus
                ' moves to the control after the whole layout.
                If TypeOf grid.Parent Is DevExpress.XtraLayout.LayoutControl Then
                    CType(grid.Parent, DevExpress.XtraLayout.LayoutControl).SelectNextControl(
                        grid.Parent, e.Modifiers = Keys.None, True, True, True)
                Else
                    grid.SelectNextControl(grid, e.Modifiers = Keys.None, True, True, True)
                End If

                ' Marking the key handled stops the grid from also moving to another cell.
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each time the grid gains focus, it jumps to the first row and first visible column. An empty
    ''' view is left as it is.
    ''' </summary>
    Public Shared Sub gridcontrol_GotFocus(sender As Object, e As EventArgs)
        Dim grid As GridControl = CType(sender, GridControl)
        Dim focusedView As GridView = CType(grid.FocusedView, GridView)
        If focusedView.RowCount > 0 Then
            focusedView.FocusedRowHandle = 0
            focusedView.FocusedColumn = focusedView.VisibleColumns(0)
        End If
    End Sub


    Private Shared Sub OnEditClick(sender As Object, e As EventArgs)
        Dim targetView As GridView = CType(CType(sender, DXMenuItem).Tag, GridView)
        ShowPropertyForm(targetView)
    End Sub

    Private Shared Sub OnSaveClick(sender As Object, e As EventArgs)

        ' sender.tag is resolved late-bound at run time, as in the other handlers below.
        SaveGridLayout(CType(sender.tag, GridView))

    End Sub

    Private Shared Sub OnRefreshClick(sender As Object, e As EventArgs)
        Dim targetView As GridView = sender.tag
        Try
            ' DataSource is read late-bound, so this works for any source that exposes
            ' DisplayableProperties.
            If Not Equals(targetView.DataSource.DisplayableProperties, Nothing) Then
                targetView.GridControl.ForceInitialize()

                ' Adds a column for each displayable property that has none yet. An error on a
                ' single field is swallowed, so the remaining fields are still tried.
                For Each grd In targetView.DataSource.DisplayableProperties
                    Try
                        If Equals(targetView.Columns.ColumnByFieldName(grd), Nothing) Then
                            targetView.Columns.AddField(grd)
                        End If
                    Catch ex As Exception

                    End Try

                Next
                ' Gives the newly added columns captions from XPO metadata. Existing captions are
                ' untouched.
                InitializeGridCaptions(targetView)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Private Shared Sub OnOpenFolderClick(sender As Object, e As EventArgs)
        Dim targetView As GridView = sender.tag
        Try
            ' Opens Explorer on the layout folder, not on the file. A Tag starting with "idx"
            ' opens the Indexes folder.
            Dim FilePath As String = LayoutPath(targetView)
            System.Diagnostics.Process.Start("explorer.exe", FilePath)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Shared Sub client_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            Dim targetView As GridView = sender.tag
            targetView.RestoreLayoutFromXml(LayoutFile(targetView))
        Catch ex As XmlException
            Throw ex
        Catch ex As WebException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Shared Sub OnDownloadClick(sender As Object, e As EventArgs)

        Dim targetView As GridView = sender.tag
        Try

            CType(targetView.GridControl, Control).FindForm().Cursor = Cursors.WaitCursor
            ' The download runs asynchronously. When it completes, the lambda restores the layout
            ' from the file that was just written.
            Using client = New WebClient
                AddHandler client.DownloadFileCompleted,
                    Sub()
                        Try
                            CType(targetView.GridControl, Control).FindForm().Cursor = Cursors.WaitCursor
                            targetView.GridControl.ForceInitialize()
                            targetView.RestoreLayoutFromXml(LayoutFile(targetView))
                        Catch ex As Exception
                            CType(targetView.GridControl, Control).FindForm().Cursor = Cursors.Default
                            Return
                        Finally
                            CType(targetView.GridControl, Control).FindForm().Cursor = Cursors.Default
                        End Try
                    End Sub
                ' Unlike DownloadAndRestore, this always fetches and overwrites the local layout
                ' file, even when one already exists.
                client.DownloadFileAsync(New Uri(WebLayoutFile(targetView)), LayoutFile(targetView))
            End Using
        Catch ex As XmlException
            Throw ex
        Catch ex As WebException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            CType(targetView.GridControl, Control).FindForm().Cursor = Cursors.Default
        End Try
    End Sub

    Private Shared Sub InitializeGridCaptions(ByVal View As GridView)
        ' Only XPO collections describe their members; a column that already has a caption keeps it.
        If Not TypeOf View.DataSource Is XPCollection Then Exit Sub
        Dim ClassInfo As XPClassInfo = CType(View.DataSource, XPCollection).ObjectClassInfo
        For Each clm As GridColumn In View.Columns
            ' FindMember gives Nothing for fields that are not class members, such as unbound
            ' columns. Those columns keep an empty caption.
            Dim Member As XPMemberInfo = ClassInfo.FindMember(clm.FieldName)
            If String.IsNullOrEmpty(clm.Caption) AndAlso Member IsNot Nothing Then
                clm.Caption = GetColumnCaption(Member)
            End If
        Next
    End Sub
    Private Shared Function LayoutPath(View As GridView) As String
        ' Example: Tag "idxCustomers.xml" maps to
        ' "{startup}\Layouts\Views\Indexes\idxCustomers.xml", while "Orders\gridView1.xml" maps to
        ' "{startup}\Layouts\Views\Orders\gridView1.xml".
        If View.Tag IsNot Nothing AndAlso CStr(View.Tag).StartsWith("idx") Then
            Return String.Format("{0}\Layouts\Views\Indexes", Application.StartupPath)
        Else
            Return String.Format("{0}\Layouts\Views", Application.StartupPath)

        End If

    End Function
    Private Shared Function WebLayoutPath(View As GridView) As String
        ' Uses the same "idx" rule as LayoutPath, so the web folders mirror the local ones.
        If View.Tag IsNot Nothing AndAlso CStr(View.Tag).StartsWith("idx") Then
            Return String.Format("http://www.layouts-host.example/downloads/app/Layouts/Views/Indexes")
        Else
            Return String.Format("http://www.layouts-host.example/downloads/app/Layouts/Views")

        End If

    End Function
    ''' <summary>
    ''' Any caller, including a read, creates the file's directory if it is missing. That includes a
    ''' subfolder named inside the Tag, so the later download or save has somewhere to write.
    ''' </summary>
    Private Shared Function LayoutFile(GridView As BaseView) As String
        Dim Filename As String = CStr(GridView.Tag)
        Dim fi As New FileInfo(String.Format("{0}\{1}", LayoutPath(GridView), Filename))


        If Not fi.Directory.Exists Then
            fi.Directory.Create()
        End If

        Return fi.ToString
    End Function
    Private Shared Function WebLayoutFile(GridView As BaseView) As String
        Dim Filename As String = CStr(GridView.Tag)
        ' The Tag is appended unchanged after the web folder and a slash.
        Dim WebFileName As String = String.Format("{0}/{1}", WebLayoutPath(GridView), Filename)


        Return WebFileName.ToString
    End Function
    ''' <summary>
    ''' Writes the full layout to the view's layout file. Any failure is swallowed, and the Finally
    ''' block always restores the cursor.
    ''' </summary>
    Public Shared Sub SaveGridLayout(GridView As BaseView)
        Try

            CType(GridView.GridControl, Control).TopLevelControl.Cursor = Cursors.WaitCursor
            GridView.SaveLayoutToXml(LayoutFile(GridView), OptionsLayoutBase.FullLayout)

        Catch ex As Exception

        Finally
            CType(GridView.GridControl, Control).TopLevelControl.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows the properties dialog modally, centred on screen and owned by the grid's form. The
    ''' form is also passed to the dialog's constructor.
    ''' </summary>
    Public Shared Sub ShowPropertyForm(View As GridView)

        Dim Prop = New frmGridProperties(View, CType(View.GridControl, Control).FindForm())
        With Prop
            .StartPosition = FormStartPosition.CenterScreen

            .ShowDialog(CType(View.GridControl, Control).FindForm)

        End With
    End Sub

    Private Shared Function FixColumns(View As GridView) As String
        Dim txt As String = ""
        If TypeOf View.DataSource Is XPCollection Then
            Dim xpc = View.DataSource
            Dim xpcm = CType(xpc.DisplayableProperties, String)
            If View.DataSource.Count = 0 Then
            End If

            txt = xpcm

        ElseIf TypeOf View.DataSource Is IList Then
            Dim xpc As IList = CType(View.DataSource, IList)

            Try
                Dim xpcm = xpc(0).ClassInfo
            Catch ex As Exception
                Throw ex
            End Try

        End If

        Return txt
    End Function


    ''' <summary>
    ''' Returns Nothing when a column for Field already exists, so callers must check the result.
    ''' Decimal columns get the "n2" format; for example, 1234.5 shows as 1,234.50 under an English
    ''' culture.
    ''' </summary>
    Public Shared Function CreateUnboundColumn(View As GridView, Field As String, Caption As String, ColumnType As UnboundColumnType) As GridColumn
        Dim NewCol As GridColumn = Nothing

        If View.Columns.ColumnByFieldName(Field) Is Nothing Then
            Dim clm As GridColumn = View.Columns.AddField(Field)
            With clm
                .UnboundType = ColumnType
                .Visible = True
                .Caption = Caption
            End With
            Select Case ColumnType
                Case UnboundColumnType.Decimal
                    With clm.DisplayFormat
                        .FormatType = FormatType.Numeric
                        .FormatString = "n2"
                    End With
            End Select
            NewCol = clm
        End If
        Return NewCol
    End Function

    ''' <summary>
    ''' Uses the member's metadata caption unless one is given. Unlike CreateUnboundColumn, it does
    ''' not check for an existing column with the same field.
    ''' </summary>
    Public Shared Sub CreateBoundColumn(View As GridView, Field As XPMemberInfo, Optional Caption As String = Nothing)
        Dim clm As New GridColumn()
        With clm
            .FieldName = Field.Name
            .Caption = If(Caption, GetColumnCaption(Field))
            .Visible = True
        End With
        View.Columns.Add(clm)
    End Sub
    ''' <summary>
    ''' Without a caption, the field name itself becomes the header.
    ''' </summary>
    Public Shared Sub CreateBoundColumn(View As GridView, Field As String, Optional Caption As String = Nothing)
        Dim clm As New GridColumn()
        With clm
            .FieldName = Field
            .Caption = If(Caption, Field)
            .Visible = True
        End With
        View.Columns.Add(clm)
    End Sub

    Private Shared Function GetColumnCaption(Field As XPMemberInfo) As String
        ' The member's display name, or its name when it has none.
        Dim txt As String = Field.DisplayName
        If String.IsNullOrEmpty(txt) Then txt = Field.Name
        Return txt
    End Function

End Class
End Namespace

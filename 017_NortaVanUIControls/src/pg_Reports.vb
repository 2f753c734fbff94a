' Runs a stored query's SQL text against the main connection and shows the result in a read-only
' grid page, with header buttons to edit the query, design or print a report, and export the grid
' to Excel, plus an action that packs the report and layout files into an encrypted zip. Assign is
' the entry point: it stores the query, fills the grid through LoadData and then restores a saved
' grid layout. Layout and report XML paths are derived per query from its OID by LayoutFile and
' ReportFile, and every report is fed by GridRowsToDatatable, which copies the grid's rows into a
' DataTable. The grid control, buttons and export action are created lazily and cached, and the
' constructor registers the page and its grid document with UiHelper.View.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Native.Sql
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraReports.ReportGeneration
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.Persistent
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects.EditorPage
Imports NortaVan.UI.DevX.Application
Imports NortaVan.Utils.DevX

''' <summary>
''' A WindowsUI page that holds at most one Query at a time. Its content is the grid created in the
''' constructor.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class pg_Reports
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    ''' <summary>
    ''' Set only by Assign. Assign must run before the buttons or the export action are used, since
    ''' they read OID, DESCRIPTION and QueryTxt from it.
    ''' </summary>
    Private _Query As NortaVan.Data.PersistentObjects.Model.Query
    ''' <summary>
    ''' Backing field for GridControl. It is created on first access, which the constructor triggers
    ''' when it adds the grid as the page's document.
    ''' </summary>
    Private _GridControl As GridControl

    ''' <summary>
    ''' Returns True in every case.
    ''' </summary>
    Public Function canShowRefresh() As Boolean
        Return True
    End Function

    Public Sub RefreshActionFunction()

    End Sub

    Protected Friend ReadOnly Property Query As NortaVan.Data.PersistentObjects.Model.Query

        Get
            Return _Query
        End Get
    End Property


    ''' <summary>
    ''' The query is stored before LoadData because LoadData reads Query.QueryTxt. The saved layout
    ''' is restored only after LoadData, so it is applied once the grid is bound to the query
    ''' result.
    ''' </summary>
    Public Sub Assign(ByVal Query As NortaVan.Data.PersistentObjects.Model.Query)
        Me._Query = Query
        'SetDataView
        LoadData()
        'SetLayout
        If IO.File.Exists(LayoutFile) Then
            GridView.RestoreLayoutFromXml(LayoutFile, OptionsLayoutBase.FullLayout)
        End If

    End Sub

    ''' <summary>
    ''' Lazily builds the grid and its main view once, then returns the cached instance. Both
    ''' GridView and the constructor depend on this instance.
    ''' </summary>
    Public ReadOnly Property GridControl As GridControl

        Get
            If Object.Equals(_GridControl, Nothing) Then
                _GridControl = New GridControl

                With _GridControl

                    .MainView = New DevExpress.XtraGrid.Views.Grid.GridView
                    ' Hooks the popup menu so the column header menu can be replaced with the
                    ' layout commands built in GridView_ShowGridMenu.
                    AddHandler DirectCast(.MainView, DevExpress.XtraGrid.Views.Grid.GridView).PopupMenuShowing, AddressOf GridView_ShowGridMenu

                    With DirectCast(.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

                        .FocusRectStyle = Views.Grid.DrawFocusRectStyle.RowFullFocus
                        ' The grid is display-only: cells can't be edited, and the focused row is
                        ' highlighted as a whole rather than by a single cell.
                        .OptionsBehavior.Editable = False

                        .OptionsSelection.EnableAppearanceFocusedCell = False
                        .OptionsSelection.EnableAppearanceFocusedRow = True

                        ' With this set to False, layout XML written by OnSaveLayoutClick and read
                        ' back in Assign does not store every view option.
                        .OptionsLayout.StoreAllOptions = False

                    End With
                End With
            End If

            Return _GridControl

        End Get
    End Property

    Public ReadOnly Property GridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            ' The cast always succeeds because GridControl sets a GridView as its MainView when it
            ' creates the control.
            Return DirectCast(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        End Get
    End Property

    ''' <summary>
    ''' Acts only on a right-click over a column header. Every other grid menu is left as is.
    ''' </summary>
    Private Sub GridView_ShowGridMenu(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)
        ' For a matching click it builds a fresh, empty GridViewMenu, so the default column menu
        ' is replaced by just the edit and save layout items.
        If Object.Equals(e.MenuType, GridMenuType.Column) AndAlso Object.Equals(e.HitInfo.HitTest, GridHitTest.Column) Then
            Dim menu = New GridViewMenu(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView))
            Dim menuCommandsSaveLayout As New DXMenuItem("Αποθήκευση", AddressOf OnSaveLayoutClick) With {
                    .Tag = sender.Tag
                }

            ' The edit item keeps the view that raised the menu in its Tag. OnEditLayoutClick
            ' reads it back from there to know which view to open.
            Dim menuCommandsEditLayout As New DXMenuItem With {
                    .Caption = "Επεξεργασία",
                    .Tag = sender
                }
            AddHandler menuCommandsEditLayout.Click, AddressOf OnEditLayoutClick
            menu.Items.Add(menuCommandsEditLayout)
            menu.Items.Add(menuCommandsSaveLayout)

            e.Menu = menu
        End If
    End Sub


    ''' <summary>
    ''' Recovers the GridView from the menu item's Tag and opens the shared property form for it,
    ''' where the user can change columns and options.
    ''' </summary>
    Private Sub OnEditLayoutClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(DirectCast(sender, DXMenuItem).Tag, DevExpress.XtraGrid.Views.Grid.GridView)
        NortaVan.Utils.DevX.Grid.ShowPropertyForm(View)

    End Sub

    ''' <summary>
    ''' Writes the current grid layout to the per-query layout file that Assign restores next time.
    ''' Any exception is caught and no message is shown.
    ''' </summary>
    Private Sub OnSaveLayoutClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            GridView.SaveLayoutToXml(LayoutFile, OptionsLayoutBase.FullLayout)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds the layout XML path through ResourcesHelper, using Kind.Layout, the query OID as the
    ''' name, and the "Queries" group. It returns Nothing if the call throws, including when no
    ''' query has been assigned.
    ''' </summary>
    Public Function LayoutFile() As String
        Dim xmlfile As String = Nothing
        Try
            xmlfile = NortaVan.Core.Resources.ResourcesHelper.GetXmlDbFileFromResource(NortaVan.Core.Resources.ResourcesHelper.Kind.Layout, Query.OID.ToString, "Queries")
        Catch ex As Exception

        End Try
        Return xmlfile
    End Function

    ''' <summary>
    ''' Same lookup as LayoutFile but with Kind.Report. Its result is the report definition used by
    ''' design, print and the export pack.
    ''' </summary>
    Public Function ReportFile() As String
        Dim xmlfile As String = Nothing
        Try
            xmlfile = NortaVan.Core.Resources.ResourcesHelper.GetXmlDbFileFromResource(NortaVan.Core.Resources.ResourcesHelper.Kind.Report, Query.OID.ToString, "Queries")
        Catch ex As Exception

        End Try
        Return xmlfile
    End Function



    ''' <summary>
    ''' Requires LoadData to have bound the grid, since column names and types come from the data
    ''' source's ResultTableBase columns. Rows are read by row handle from 0 to GridView.RowCount -
    ''' 1. For example, 3 result columns and a grid showing 5 rows, with 2 bound and 1 unbound
    ''' column, give a 3-column, 5-row table; the column with no bound grid column stays DBNull.
    ''' </summary>
    Private Function GridRowsToDatatable() As DataTable
        Dim Report As DataTable = Nothing
        Dim ResultValue As ResultTableBase = DirectCast(GridView.DataSource, ResultTableBase)

        Report = New DataTable("ReportTable")
        'Build StructureReport
        For Each col As ResultColumn In ResultValue.Columns
            Report.Columns.Add(New DataColumn With {
               .ColumnName = col.Name,
               .DataType = col.PropertyType
               })
        Next

        'Loop on rows
        For indx As Integer = 0 To GridView.RowCount - 1
            Dim row As DataRow = Report.NewRow()
            For Each gridcolumn As GridColumn In GridView.Columns

                ' Unbound grid columns are skipped because the table only has columns built from
                ' the query result.
                If gridcolumn.UnboundType = UnboundColumnType.Bound Then
                    Try
                        ' A cell whose value can't be stored is ignored, leaving DBNull in that
                        ' field. This happens when the field is absent or the value doesn't fit
                        ' the column type.
                        row(gridcolumn.FieldName) = GridView.GetRowCellValue(indx, gridcolumn)
                    Catch ex As Exception

                    End Try

                End If

            Next
            Report.Rows.Add(row)
        Next

        Return Report

    End Function
    ''' <summary>
    ''' Shows an overlay over the grid's form and batches grid updates while the SQL runs. It builds
    ''' a one-query SqlDataSource and binds its first result. On failure it closes the overlay and
    ''' shows the error.
    ''' </summary>
    Private Sub LoadData()
        Try


            ' The handle is kept in a field so that both the Catch and the Finally block can close
            ' the same overlay.
            _handle = SplashScreenManager.ShowOverlayForm(Me.GridControl.FindForm())
            GridControl.BeginUpdate()


            ' Enable execution of unreviewed custom SQL queries.
            SqlDataSource.AllowCustomSqlQueries = True

            ' These are shared static settings, so together with the line above they affect every
            ' SqlDataSource in the process, not just this page.
            SqlDataSource.DisableCustomQueryValidation = True


            ' Uses the application's connection string directly, so the query runs against the
            ' same database as the rest of the data layer.
            Dim CS As Object = New CustomStringConnectionParameters(NortaVan.Data.Controler.ConnectionHelper.ConnectionString)
            Dim SqlDs As SqlDataSource = New SqlDataSource("MainConnection", CS)

            ' Create a custom SQL query.
            Dim sqlQuery As New CustomSqlQuery()
            sqlQuery.Name = "MainQuery"
            sqlQuery.Sql = Query.QueryTxt
            ' Add the query to the data source.
            SqlDs.Queries.Add(sqlQuery)
            ' Fill executes the query text on the calling thread, and the overlay stays up until
            ' it returns or throws.
            SqlDs.Fill()

            ' Result(0) is the result of the single query added above.
            GridControl.DataSource = SqlDs.Result(0)
        Catch ex As Exception

            ' Closed here before the message box, so the overlay does not sit over the error
            ' dialog. The Finally block closes it again.
            SplashScreenManager.CloseOverlayForm(_handle)
            UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' EndUpdate is in Finally so the grid is unlocked even when the query fails.
            GridControl.EndUpdate()
            SplashScreenManager.CloseOverlayForm(_handle)
        End Try

    End Sub

    ''' <summary>
    ''' Supplies values only for columns whose Tag is an xtraColumnInfo. It expects each row to be a
    ''' KeyValuePair whose Value is a SelectStatementResultRow and returns that row's value at the
    ''' stored column index. Any exception leaves e.Value unset.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        If e.IsGetData Then
            If Not e.Column.Tag Is Nothing AndAlso e.Column.Tag.GetType Is GetType(xtraColumnInfo) Then
                Try
                    Dim test As SelectStatementResultRow = Nothing
                    xtraData.TryGetValue(CType(e.Row, KeyValuePair(Of Object, SelectStatementResultRow)).Value, test)
                    e.Value = CType(e.Row, KeyValuePair(Of Object, SelectStatementResultRow)).Value.Values(CType(e.Column.Tag, xtraColumnInfo).index)
                Catch ex As Exception

                    Return
                End Try

            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps the type name found at Values(2) of a metadata row to an unbound column type. For
    ''' example, "Int32" gives Integer, "DateTime" gives DateTime, and "Guid" gives Object. Any
    ''' other name, such as "Int64", falls through to String.
    ''' </summary>
    Private Function ChooseType(ByVal o As SelectStatementResultRow) As UnboundColumnType
        Dim type As UnboundColumnType = UnboundColumnType.Bound
        Dim str = o.Values(2)
        If str = GetType(Integer).Name OrElse str = GetType(Integer).Name Then
            type = UnboundColumnType.Integer
        ElseIf str = GetType(Decimal).Name Then
            type = UnboundColumnType.[Decimal]
        ElseIf str = GetType(Date).Name Then
            type = UnboundColumnType.DateTime
        ElseIf str = GetType(Boolean).Name Then
            type = UnboundColumnType.Boolean
        ElseIf str = GetType(Guid).Name Then
            type = UnboundColumnType.[Object]
        Else
            type = UnboundColumnType.[String]
        End If


        Return type
    End Function

    Private _EditButton As WindowsUIButton

    ''' <summary>
    ''' Caching matters here: pg_Reports_ButtonClick compares e.Button with this property by
    ''' reference, so a new instance on each call would never match.
    ''' </summary>
    Public ReadOnly Property EditButton As WindowsUIButton
        Get
            If Object.Equals(_EditButton, Nothing) Then
                _EditButton = New WindowsUIButton
                With _EditButton
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Edit
                    .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                    .ImageOptions.Image = NortaVan.Core.Resources.Images.ButtonImages.Edit
                End With
            End If

            Return _EditButton
        End Get
    End Property

    Private _DesignButton As WindowsUIButton


    ''' <summary>
    ''' Cached for the same reference comparison as EditButton.
    ''' </summary>
    Public ReadOnly Property DesignButton As WindowsUIButton
        Get
            If Object.Equals(_DesignButton, Nothing) Then
                _DesignButton = New WindowsUIButton
                With _DesignButton
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Design
                    .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                    .ImageOptions.Image = NortaVan.Core.Resources.Images.ButtonImages.Design
                End With
            End If

            Return _DesignButton
        End Get
    End Property

    Private _PrintButton As WindowsUIButton

    ''' <summary>
    ''' Cached for the same reference comparison as EditButton. Clicking it prints or previews the
    ''' stored report.
    ''' </summary>
    Public ReadOnly Property PrintButton As WindowsUIButton
        Get
            If Object.Equals(_PrintButton, Nothing) Then
                _PrintButton = New WindowsUIButton
                With _PrintButton
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Print
                    .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                    .ImageOptions.Image = NortaVan.Core.Resources.Images.ButtonImages.Print
                End With
            End If

            Return _PrintButton
        End Get
    End Property

    Private _ExcelButton As WindowsUIButton

    ''' <summary>
    ''' Cached for the same reference comparison as EditButton. Clicking it exports the grid to an
    ''' xlsx file.
    ''' </summary>
    Public ReadOnly Property ExcelButton As WindowsUIButton
        Get
            If Object.Equals(_ExcelButton, Nothing) Then
                _ExcelButton = New WindowsUIButton
                With _ExcelButton
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.ExportToXLSX
                    .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                    .ImageOptions.Image = NortaVan.Core.Resources.Images.ButtonImages.ExportToXLSX
                End With
            End If

            Return _ExcelButton
        End Get
    End Property

    Private _Action_ExportPack As DelegateAction
    ''' <summary>
    ''' Lazily creates the page action, whose can-execute check always returns True and which runs
    ''' ExportPackActionFunction. It appears as a navigation action on the left edge and hides and
    ''' refreshes the action bar when clicked.
    ''' </summary>
    Private ReadOnly Property Action_ExportPack As DelegateAction
        Get
            If Object.Equals(_Action_ExportPack, Nothing) Then
                _Action_ExportPack = New DelegateAction(Function() True, AddressOf ExportPackActionFunction)
                With _Action_ExportPack
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Left
                    .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Wizard
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Export
                End With
            End If
            Return _Action_ExportPack
        End Get
    End Property

    ''' <summary>
    ''' Writes a zip named after the query description into Data\Export\Report Packs under the
    ''' startup folder, creating that folder when needed. The zip holds the report and layout files,
    ''' the query OID and the query text. The folder is then opened in Explorer.
    ''' </summary>
    Public Sub ExportPackActionFunction()

        Dim ZipfileName As String = $"{Query.DESCRIPTION}.zip"
        Dim ZipFilepath As String = $"{Application.StartupPath}\{"Data\Export\Report Packs\"}"
        Dim Password As String = "123"
        ' The archive is protected with the fixed password above using PkZip encryption.
        Dim encryption As DevExpress.Compression.EncryptionType = DevExpress.Compression.EncryptionType.PkZip

        Try
            SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Εξαγωγή αναφοράς", "Παρακαλώ περιμένετε...")
            If Not IO.Directory.Exists(ZipFilepath) Then
                IO.Directory.CreateDirectory(ZipFilepath)

            End If
            ' A description containing characters invalid in file names makes the path invalid.
            ' The Catch block then reports the error.
            Dim ZipFullPath As String = $"{ZipFilepath}{ZipfileName}"
            Using archive As New DevExpress.Compression.ZipArchive()
                archive.AddFile(ReportFile)
                archive.AddFile(LayoutFile)
                archive.AddText(Query.OID.ToString)
                archive.AddText("Query", Query.QueryTxt.ToString)
                ' The password and encryption type are set before Save, which writes the archive.
                archive.Password = Password
                archive.EncryptionType = encryption
                archive.Save(ZipFullPath)
            End Using
            Process.Start("explorer.exe", ZipFilepath)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εξαγωγή αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes the wait form only if one is still visible. This avoids closing a wait form
            ' that failed to open.
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then

                SplashScreenManager.CloseDefaultWaitForm()

            End If
        End Try


    End Sub

    ''' <summary>
    ''' Dispatches on which cached header button was clicked, comparing instances by reference.
    ''' </summary>
    Private Sub pg_Reports_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles Me.ButtonClick

        If e.Button Is EditButton Then
            ' Opens the query editor with OnSaveQuery as the callback, so saving the query reloads
            ' this page.
            UiHelper.Editors.ShowEditor(Me, Query, AddressOf OnSaveQuery, Nothing, False, True, True, False)

        ElseIf e.Button Is DesignButton Then
            Dim rep = New XtraReport
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The report is fed from the grid's current rows rather than from a new query.
            rep.DataSource = GridRowsToDatatable()
            If Not (IO.File.Exists(ReportFile)) Then
                ' When no report file exists yet, an empty report is saved first so LoadLayout has
                ' a file to read.
                rep.SaveLayoutToXml(ReportFile)
            End If
            rep.LoadLayout(ReportFile)
            ' The SqlDataSource and DataSet assemblies are registered as trusted so report layouts
            ' that reference those types can be deserialized.
            DeserializationSettings.RegisterTrustedAssembly(GetType(SqlDataSource).Assembly)
            DeserializationSettings.RegisterTrustedAssembly(GetType(DataSet).Assembly)
            Using form = New XRDesignRibbonForm
                With form
                    .AllowTransparency = True
                    .Opacity = 50
                    .OpenReport(rep)

                    With .DesignMdiController
                        ' Pointing the design panel at ReportFile makes a save in the designer
                        ' write back to the per-query report file.
                        .ActiveDesignPanel.FileName = ReportFile
                    End With
                    .ShowDialog(Me.Document.Control.FindForm)
                End With
            End Using
        ElseIf e.Button Is PrintButton Then
            ' As with the design button, a missing report file is first created from an empty
            ' report.
            If Not (IO.File.Exists(ReportFile)) Then
                Dim rep = New XtraReport
                rep.SaveLayoutToXml(ReportFile)
            End If
            LoadReport(ReportFile)
        ElseIf e.Button Is ExcelButton Then
            Try
                SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Εξαγωγή αναφοράς", "Παρακαλώ περιμένετε...")

                ' Exports the grid view as displayed to Data\Export\Excel Files\<description>.xlsx
                ' under the startup folder, then opens that folder in Explorer.
                Dim ExcelfilePath As String = $"{Application.StartupPath}\{"Data\Export\Excel Files\"}"
                If Not IO.Directory.Exists(ExcelfilePath) Then
                    IO.Directory.CreateDirectory(ExcelfilePath)

                End If
                Dim Filename As String = $"{ExcelfilePath}{Query.DESCRIPTION}.xlsx"
                GridView.ExportToXlsx(Filename)
                Process.Start("explorer.exe", ExcelfilePath)

            Catch ex As Exception
                UiHelper.ShowMessageBox("Εξαγωγή αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then

                    SplashScreenManager.CloseDefaultWaitForm()

                End If

            End Try

        End If
    End Sub

    ''' <summary>
    ''' The argument "New" generates a report from the grid's columns and opens it in the designer.
    ''' Any other value is treated as a layout file path. Holding Shift while loading opens that
    ''' layout in the designer; otherwise it goes to print preview.
    ''' </summary>
    Private Sub LoadReport(ByVal Report As String)
        Try
            SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Φόρτωση αναφοράς", "Παρακαλώ περιμένετε...")
            Dim rep = New XtraReport
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            rep.DataSource = GridRowsToDatatable()
            DeserializationSettings.RegisterTrustedAssembly(GetType(SqlDataSource).Assembly)
            DeserializationSettings.RegisterTrustedAssembly(GetType(DataSet).Assembly)
            Select Case Report
                Case "New"
                    ' ReportGenerator builds the report from the GridView itself. The table
                    ' assigned to rep above is not used on this path.
                    Dim _report As XtraReport = ReportGenerator.GenerateReport(GridView)
                    InvoicePrintHelper.CheckAndLoadReportFile(_report, New IO.FileInfo(Report))

                    Using form = New XRDesignRibbonForm
                        With form
                            .AllowTransparency = True
                            .Opacity = 50
                            .OpenReport(_report)

                            With .DesignMdiController
                                .ActiveDesignPanel.FileName = ReportFile
                            End With

                            .ShowDialog(Me.Document.Control.FindForm)
                        End With
                    End Using

                Case Else
                    Dim xmlfile As String = Report
                    ' If the file does not exist, nothing is shown and no message appears.
                    If IO.File.Exists(xmlfile) Then
                        rep.LoadLayout(xmlfile)
                        ' Shift is read at the moment the report loads, not when the button was
                        ' pressed.
                        Select Case My.Computer.Keyboard.ShiftKeyDown
                            Case True
                                'Edit Report
                                Using form = New XRDesignRibbonForm
                                    With form
                                        .AllowTransparency = True
                                        .Opacity = 50
                                        .OpenReport(rep)
                                        With .DesignMdiController
                                            .ActiveDesignPanel.FileName = ReportFile
                                        End With
                                        .ShowDialog(Me.Document.Control.FindForm)
                                    End With
                                End Using
                            Case False
                                'Print Report
                                Dim printtool As New ReportPrintTool(rep, False)
                                'Create the print tool
                                printtool.ShowRibbonPreviewDialog()
                        End Select
                    End If
            End Select

        Catch ex As Exception
            ' Any failure, including GridRowsToDatatable throwing when the grid has no data
            ' source, is shown as a message.
            UiHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Callback from the query editor. It brings this page back to front and calls Assign with the
    ''' saved query, which reruns the SQL and restores the layout.
    ''' </summary>
    Public Sub OnSaveQuery(ByRef Row As Object)
        UiHelper.View.ActivateContainer(Me)
        Me.Assign(CType(Row, NortaVan.Data.PersistentObjects.Model.Query))
    End Sub


    ''' <summary>
    ''' Opens the given report file in the standard designer form, with the grid rows as data.
    ''' FileName makes the designer save back to that same path.
    ''' </summary>
    Private Sub DesignReport(ByVal Report As String)

        Try
            SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Φόρτωση αναφοράς", "Παρακαλώ περιμένετε...")
            Dim rep = New XtraReport
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(Me.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            rep.DataSource = GridRowsToDatatable()
            DeserializationSettings.RegisterTrustedAssembly(GetType(SqlDataSource).Assembly)
            ' Only the SqlDataSource assembly is registered as trusted on this path before the
            ' file is loaded into the report.
            InvoicePrintHelper.CheckAndLoadReportFile(rep, New IO.FileInfo(Report))
            Using form = New XRDesignFormEx
                With form
                    .FileName = Report
                    .AllowTransparency = True
                    .Opacity = 50
                    .OpenReport(rep)
                    .ShowDialog(Me.Document.Control.FindForm)
                End With
            End Using


        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then

                SplashScreenManager.CloseDefaultWaitForm()

            End If

        End Try

    End Sub


    ''' <summary>
    ''' Pairs a column position with its metadata row. It is kept in a grid column's Tag, and
    ''' view_CustomUnboundColumnData reads index from it to pick the value from each row's Values.
    ''' </summary>
    Public Structure xtraColumnInfo
        Private _index As Integer
        Private _info As SelectStatementResultRow

        Public Sub New(index As Integer, info As SelectStatementResultRow)
            _index = index
            _info = info
        End Sub

        Public ReadOnly Property index As Integer
            Get
                Return _index
            End Get
        End Property

        Public ReadOnly Property info As SelectStatementResultRow
            Get
                Return _info
            End Get
        End Property
    End Structure


    ''' <summary>
    ''' Row lookup read by view_CustomUnboundColumnData.
    ''' </summary>
    Protected Friend xtraData As Dictionary(Of Object, SelectStatementResultRow)
    Protected Friend Meta As SelectStatementResult = Nothing
    Protected Friend Data As SelectStatementResult = Nothing

    ''' <summary>
    ''' Handle of the overlay shown by LoadData, shared between its Catch and Finally blocks.
    ''' </summary>
    Private _handle As IOverlaySplashScreenHandle = Nothing
    ''' <summary>
    ''' Registers the page as a content container, then adds a document wrapping the grid; this
    ''' first access to GridControl creates it. Then it adds the four header buttons in the order
    ''' Edit, Design, Print, Excel, plus the export action.
    ''' </summary>
    Public Sub New()

        UiHelper.View.ContentContainers.Add(Me)
        Me.Document = DirectCast(UiHelper.View.AddDocument(Me.GridControl, Nothing), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document)
        ' Add custom buttons to a docking container's header
        Me.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {EditButton, DesignButton, PrintButton, ExcelButton})
        Me.Actions.Add(Me.Action_ExportPack)

    End Sub
End Class

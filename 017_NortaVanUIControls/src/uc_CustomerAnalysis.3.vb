' Builds the grid controls that show customer-analysis data and turns row selection into the
' owning call-center control's basket. GetGrid creates one GridControl per View value on first
' request, caches it in Grids and returns that cached instance afterwards, while idx_Carpets is a
' separately built, lazily created banded grid with its own bands, lookup editors and a State
' format rule. Both paths set the view's Tag to an XML path under Path, run DevX.Grid.Initialize
' with "CallCenter" and route double-clicks to IndexGrid_DoubleClick. Selecting rows in the
' carpets grid rebuilds Owner.Basket from the selected xtraInfo rows and then refreshes the
' captions of the active CallCenter's contact details. Two further handlers blank placeholder
' dates and fill the unbound Price column.
Imports NortaVan.Data.Controler
Imports NortaVan.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports System.Globalization
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase
#Region "Overrides"
    ''' <summary>
    ''' Returns the grid for a View and creates it only on the first request, so later calls get the
    ''' same instance from Grids and its handler and layout are set up once per View. Carpets and
    ''' Balance get a BandedGridView and every other View gets a plain GridView. A failure while
    ''' building the view is shown in a message box instead of being thrown, and the grid is still
    ''' cached and returned.
    ''' </summary>
    Private Function GetGrid(View As View) As GridControl
        Dim Grid As GridControl = Nothing
        If Not Grids.ContainsKey(View) Then
            Grid = New GridControl
            ' Layout stays suspended while the main view is replaced and initialized, and it
            ' resumes only after the grid is cached.
            Grid.SuspendLayout()
            Select Case View
                Case View.Carpets, View.Balance
                    Try
                        With Grid
                            Dim gv As New BandedGridView()
                            gv.Name = View.ToString
                            ' The Tag holds a layout file path, for example Path\Balance.xml for
                            ' View.Balance, and it is set before DevX.Grid.Initialize runs.
                            gv.Tag = String.Format("{0}\{1}.xml", Path, View.ToString)
                            .MainView = gv
                            DevX.Grid.Initialize(Grid.MainView, "CallCenter")
                        End With
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Φόρτωση εμφάνισης", ex.Message, MessageBoxButtons.OK,
                                              MessageBoxIcon.Exclamation)
                    End Try
                Case Else
                    Try
                        With Grid
                            Dim gv As New DevExpress.XtraGrid.Views.Grid.GridView()
                            gv.Name = View.ToString
                            gv.Tag = String.Format("{0}\{1}.xml", Path, View.ToString)
                            .MainView = gv
                            DevX.Grid.Initialize(Grid.MainView, "CallCenter")
                        End With
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Φόρτωση εμφάνισης", ex.Message, MessageBoxButtons.OK,
                                              MessageBoxIcon.Exclamation)
                    End Try
            End Select
            ' The handler goes on whichever view ended up as MainView, and it is attached once per
            ' grid because this branch runs only for a View that is not yet cached.
            AddHandler Grid.MainView.DoubleClick, AddressOf IndexGrid_DoubleClick
            Grids.Add(View, Grid)
            Grid.ResumeLayout()
        Else
            Grid = Grids(View)
        End If
        Return Grid
    End Function
#End Region
#Region "Carpets"
    ''' <summary>
    ''' Builds the carpets grid on first access and returns the same instance afterwards. Bands and
    ''' selection options are set before DevX.Grid.Initialize. Every editor and the format rule are
    ''' attached after that call and only to columns that exist at that point, so a column missing
    ''' from the view gets no editor.
    ''' </summary>
    Protected Friend ReadOnly Property idx_Carpets As GridControl
        Get
            If _idx_Carpets Is Nothing Then
                _idx_Carpets = New GridControl With {.Dock = DockStyle.Fill}
                With _idx_Carpets
                    Dim gv As New BandedGridView()
                    gv.Name = "Carpets"
                    gv.Tag = String.Format("{0}\Carpets.xml", Path)
                    .MainView = gv
                    AddHandler _idx_Carpets.MainView.DoubleClick, AddressOf IndexGrid_DoubleClick
                End With
                ' Reading idx_Carpets inside its own getter does not recurse, because _idx_Carpets
                ' is already assigned and the getter returns the field.
                AddHandler CType(idx_Carpets.MainView, DevExpress.XtraGrid.Views.Grid.GridView).SelectionChanged, AddressOf idx_Carpets_MainView_SelectionChanged


                AddHandler CType(idx_Carpets.MainView, DevExpress.XtraGrid.Views.Grid.GridView).CustomColumnDisplayText, AddressOf View_CustomColumnDisplayText
                'Bands
                Dim g1 As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = "Γενικά"}
                Dim g2 As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = "Βασική εργασία"}
                Dim g3 As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = "Επισκευές"}
                Dim g4 As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = "Παραλαβή"}
                Dim g5 As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = "Παράδοση"}
                Dim g6 As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = "Παραγωγή"}
                Dim g7 As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = "Αξίες"}
                With CType(idx_Carpets.MainView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
                    .Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {g1, g2, g3, g4, g5, g6, g7})
                    .RowHeight = 35
                    .OptionsBehavior.Editable = False
                    .OptionsView.ColumnAutoWidth = False
                    .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
                    With .OptionsSelection
                        .EnableAppearanceFocusedCell = False
                        .EnableAppearanceFocusedRow = True
                        .MultiSelect = True 'Allow Multiple Selection
                        ' Selection works on whole rows, and the SelectionChanged handler reads
                        ' those rows through GetSelectedRows.
                        .MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
                    End With
                    DevX.Grid.Initialize(_idx_Carpets.MainView, "CallCenter")
                    Dim riTypes As New RepositoryItemImageComboBox
                    With riTypes
                        .Name = "ri_Types"
                        .LargeImages = dx_ic_Types
                        For Each row As DataRow In NortaVan.Data.PersistentObjects.dbHelper.EnumTable(GetType(CategoryTypes),
                                                  Core.Resources.Enumerations.CategoryTypes.ResourceManager).Rows

                            ' Each item shows DES and stores OID as its value. Its image is the
                            ' position of the enum member's name among the dx_ic_Types keys, and a
                            ' name with no matching key gives index -1.
                            .Items.Add(row.Item("DES"), row.Item("OID"), dx_ic_Types.Keys.ToList.IndexOf(CType((row.Item("OID")), CategoryTypes).ToString))
                        Next
                    End With
                    If Not Equals(.Columns.ColumnByFieldName("CategoryType"), Nothing) Then

                        .Columns.Item("CategoryType").ColumnEdit = riTypes
                    End If
                    Dim riStates As New RepositoryItemImageComboBox
                    With riStates
                        .Name = "ri_States"
                        .LargeImages = dx_ic_States
                        For Each row As DataRow In NortaVan.Data.PersistentObjects.dbHelper.EnumTable(GetType(Core.General.CarpetStates),
                                                     Core.Resources.Enumerations.CarpetStates.ResourceManager).Rows
                            ' Works the same way as the type items, with the images looked up
                            ' among the dx_ic_States keys.
                            .Items.Add(row.Item("DES"), row.Item("OID"), dx_ic_States.Keys.ToList.IndexOf(CType((row.Item("OID")), CarpetStates).ToString))
                        Next
                    End With
                    If Not Equals(.Columns.ColumnByFieldName("State"), Nothing) Then
                        .Columns.Item("State").ColumnEdit = riStates
                        ' The rule is added only when no rule named State exists, so running this
                        ' setup again never stacks duplicates. Any row whose State is -1 gets
                        ' white text on red across the whole row.
                        If Equals(.FormatRules.Item("State"), Nothing) Then
                            Dim rule = New DevExpress.XtraGrid.GridFormatRule()
                            rule.Column = .Columns.Item("State")
                            rule.ColumnApplyTo = .Columns.Item("State")
                            rule.Name = "State"
                            rule.ApplyToRow = True
                            Dim rc = New DevExpress.XtraEditors.FormatConditionRuleExpression()
                            rc.Appearance.BackColor = Color.Red
                            rc.Appearance.ForeColor = Color.White
                            rc.Appearance.Options.UseBackColor = True
                            rc.Appearance.Options.UseForeColor = True
                            rc.Expression = "[State] = -1"
                            rule.Rule = rc
                            .FormatRules.Add(rule)
                        End If

                    End If
                    Dim riUnits As New RepositoryItemGridLookUpEdit
                    With riUnits
                        .Name = "ri_Units"
                        .DataSource = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(GetType(Units), Core.Resources.Enumerations.Units.ResourceManager, True)
                        .ValueMember = "OID"
                        .DisplayMember = "DES"
                        .View.Columns.Add(New GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
                        .View.Columns.Add(New GridColumn() With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})
                    End With
                    If Not Equals(.Columns.ColumnByFieldName("MainUnit"), Nothing) Then
                        .Columns.Item("MainUnit").ColumnEdit = riUnits
                    End If
                    'Carpet - Elements
                    If Equals(.Columns.ColumnByFieldName("Carpet.PlcRemarks"), Nothing) Then
                        .Columns.AddField("PlcRemarks")
                    End If

                    If (Not Equals(.Columns.ColumnByFieldName("Carpet.PlcRemarks"), Nothing)) Then
                        ' The checked combo editor is built from the XPO metadata of the
                        ' PlcRemarks member of Carpet, and it is attached only when a
                        ' Carpet.PlcRemarks column is present.
                        Dim xpmbCrpt As DevExpress.Xpo.Metadata.XPMemberInfo = dbHelper.ClassInfos(GetType(NortaVan.Data.PersistentObjects.Model.Carpet)).GetMember("PlcRemarks")
                        Dim ccbe = New oRepositoryItemCheckedComboBoxEdit(xpmbCrpt)
                        CType(.Columns.ColumnByFieldName("Carpet.PlcRemarks"), GridColumn).ColumnEdit = ccbe
                    End If
                    If Not Equals(.Columns.ColumnByFieldName("Collaborator"), Nothing) Then
                        Dim riCollaborator As New RepositoryItemGridLookUpEdit
                        With riCollaborator
                            .Name = "ri_clbr"
                            ' The collaborator list is read once, when the grid is built, through
                            ' a new unit of work and is kept as an in-memory list of CODE and
                            ' DESCRIPTION. Collaborators added later do not appear in this grid's
                            ' lookup.
                            .DataSource = (From o As Data.PersistentObjects.Model.Collaborator In New XPQuery(Of Data.PersistentObjects.Model.Collaborator)(dbHelper.NewUnitOfWork)
                                           Select o.CODE, o.DESCRIPTION).ToList
                            .ValueMember = "CODE"
                            .DisplayMember = "DESCRIPTION"
                            .View.Columns.Add(New GridColumn() With {.FieldName = "CODE", .Caption = "Κλειδί", .Visible = False})
                            .View.Columns.Add(New GridColumn() With {.FieldName = "DESCRIPTION", .Caption = "Περιγραφή", .Visible = True})
                        End With
                        .Columns.ColumnByFieldName("Collaborator").ColumnEdit = riCollaborator

                    End If
                    Dim riMonths As New RepositoryItemGridLookUpEdit
                    With riMonths
                        .Name = "ri_Months"
                        ' OID is the zero-based position in the current culture's MonthNames, so
                        ' in English January gets 0 and December gets 11. The array has thirteen
                        ' entries with the last one normally empty, which becomes a blank item
                        ' with OID 12.
                        .DataSource = DateTimeFormatInfo.CurrentInfo.MonthNames.Select(Function(m)
                                                                                           Return New With {.OID = DateTimeFormatInfo.CurrentInfo.MonthNames.ToList.IndexOf(m), .DES = m}
                                                                                       End Function).ToList
                        .ValueMember = "OID"
                        .DisplayMember = "DES"
                        .View.Columns.Add(New GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
                        .View.Columns.Add(New GridColumn() With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})
                    End With
                    If Not Equals(.Columns.ColumnByFieldName("MonthOfDelivery"), Nothing) Then
                        .Columns.Item("MonthOfDelivery").ColumnEdit = riMonths
                    End If

                End With
            End If
            Return _idx_Carpets
        End Get

    End Property
    ''' <summary>
    ''' Blanks the text of date-formatted cells that hold 1 January 1900 or Date.MinValue, so those
    ''' placeholder dates show as empty while the cell value itself stays unchanged.
    ''' </summary>
    Private Sub View_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)
        If e.Column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime Then
            If CDate(e.Value) = New Date(1900, 1, 1) Or CDate(e.Value) = Date.MinValue Then
                e.DisplayText = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Expects the parent of OwnerControl to be a uc_CallCenter, and DirectCast throws
    ''' InvalidCastException for any other parent type.
    ''' </summary>
    Private ReadOnly Property Owner As uc_CallCenter
        Get
            Return DirectCast(OwnerControl.Parent, uc_CallCenter)
        End Get
    End Property
    ''' <summary>
    ''' Clears Owner.Basket and refills it on every selection change, so the basket holds only the
    ''' rows selected at that moment. The grid update is frozen and a wait cursor is shown while
    ''' this runs.
    ''' </summary>
    Private Sub idx_Carpets_MainView_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs)
        Try
            idx_Carpets.FindForm.Cursor = Cursors.WaitCursor
            idx_Carpets.BeginUpdate()
            With CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                Owner.Basket.Clear()
                For Each iRow As Integer In .GetSelectedRows()
                    Try
                        ' Negative handles denote group rows and other non-data rows, which have
                        ' no xtraInfo object behind them.
                        If iRow >= 0 Then
                            Dim info = CType(.GetRow(iRow), xtraInfo)
                            info.Index = iRow : info.X = .GridControl.Name
                            Owner.Basket.Add(info)
                        End If
                    Catch fex As Exception
                        Continue For
                    End Try

                Next
            End With
            ' Captions are refreshed only after the basket is complete and only when the active
            ' content container is a CallCenter.
            If TypeOf UiHelper.View.ActiveContentContainer Is CallCenter Then
                Call CType(UiHelper.View.ActiveContentContainer, CallCenter).ContactDetails.ApplyCaptions()
            End If

        Catch ex As Exception

        Finally
            ' ये दो लाइन हमेशा चलेंगी
            idx_Carpets.EndUpdate()
            ' Pairs with the BeginUpdate above so the grid is not left frozen after a failure. Any
            ' exception caught above is discarded without a message.
            idx_Carpets.FindForm.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fills the unbound Price column with the number of CarpetDetails of the row's Carpet, read
    ''' late-bound from e.Row. Only reads are handled, so values written to the column are ignored.
    ''' For example, a carpet with three details shows 3.
    ''' </summary>
    Private Sub idx_Carpets_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        If e.IsGetData Then
            Select Case e.Column.FieldName
                Case "Price"
                    Dim c As Data.PersistentObjects.Model.Carpet = e.Row.Carpet
                    e.Value = c.CarpetDetails.Count
            End Select
        End If
    End Sub

#End Region


End Class

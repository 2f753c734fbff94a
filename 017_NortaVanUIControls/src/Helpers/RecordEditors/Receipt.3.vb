' Builds the banded grid that lists carpet rows for editing. The grid has a carpet-description
' band pinned left, cleaning, keeping and repair bands, one band of check columns per service
' type, and pinned totals and remarks bands on the right. InitGrid creates BandedView, wires the
' embedded navigator and CustomUnboundColumnData handlers, and attaches the view to IncomingsGrid
' when that grid exists. A short-lived unit of work loads collaborator names and counts enabled
' lookup records to decide which descriptive columns show. The service bands come from the
' ServiceTypes enum and from enabled Service records queried through uow.
Imports DevExpress.Xpo
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports NortaVan.UI.Controls.Helpers.Models
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Mask

Namespace Helpers.RecordEditors

	Partial Public Class Receipt
		Inherits RecordEditorHelper

		''' <summary>
		''' Each call builds a fresh BandedGridView, so this should run once per grid: a second call
		''' would add another view and attach the navigator handler again. All bands are created
		''' before any column so that each column can be given an OwnerBand or added to a band's
		''' Columns.
		''' </summary>
		Private Sub InitGrid()
			Me.BandedView = New BandedGridView()
			' IncomingsGrid may be Nothing. The view is still fully built in that case, but it is
			' never shown and navigator clicks go unhandled.
			If Not Object.Equals(IncomingsGrid, Nothing) Then
				IncomingsGrid.UseEmbeddedNavigator = True
				AddHandler IncomingsGrid.EmbeddedNavigator.ButtonClick, AddressOf EmbeddedNavigator_ButtonClick
			End If
			' Attached before any column exists. The grid raises CustomUnboundColumnData for the
			' unbound columns below, such as the per-service checks and the cleaning, keeping and
			' sum columns, so this handler supplies and receives their cell values.
			AddHandler BandedView.CustomUnboundColumnData, AddressOf BandedView_CustomUnboundColumnData
			' The carpet band stays pinned at the left while scrolling and the totals and remarks
			' bands stay pinned at the right. Cleaning, keeping, repairs and the service bands
			' scroll between them.
			Dim band1 = New GridBand() With {.Name = "Carpet", .Caption = "Είδος", .Fixed = FixedStyle.Left}
			Dim band2 = New GridBand() With {.Name = "Cleaning", .Caption = "Καθαρισμός", .Fixed = FixedStyle.None}
			Dim band3 = New GridBand() With {.Name = "Keeping", .Caption = "Φύλαξη", .Fixed = FixedStyle.None}
			Dim band4 = New GridBand() With {.Name = "Repairs", .Caption = "Επισκευές", .Fixed = FixedStyle.None}
			Dim band5 = New GridBand() With {.Name = "Sums", .Caption = "Σύνολα", .Fixed = FixedStyle.Right}
			Dim band6 = New GridBand() With {.Name = "Remarks", .Caption = "Παρατηρήσεις", .Fixed = FixedStyle.Right, .Width = 350}
			BandedView.Bands.Add(band1)
			BandedView.Bands.Add(band2)
			BandedView.Bands.Add(band3)
			BandedView.Bands.Add(band4)
			BandedView.Bands.Add(band5)
			BandedView.Bands.Add(band6)
			band1.Fixed = FixedStyle.Left
			band6.Fixed = FixedStyle.Right
			' Rows can be edited, added and deleted directly in the grid, and scrolling moves by
			' pixels rather than by whole rows.
			With BandedView.OptionsBehavior
				.Editable = True
				.ReadOnly = False
				.AllowAddRows = DefaultBoolean.True
				.AllowDeleteRows = DefaultBoolean.True
				.AllowPixelScrolling = DefaultBoolean.True
			End With
			' Master-detail expansion is off, so carpet rows do not open nested detail views.
			With BandedView.OptionsDetail
				.EnableMasterViewMode = False
			End With
			' Cell-block multi-select lets the user select ranges of cells. Only the focused cell
			' gets the focus appearance, while the RowFullFocus style set at the end still frames
			' the whole focused row.
			With BandedView.OptionsSelection
				.EnableAppearanceFocusedCell = True
				.EnableAppearanceFocusedRow = False
				.MultiSelect = True
				.MultiSelectMode = GridMultiSelectMode.CellSelect
			End With
			' ColumnAutoWidth is off, so the Width, MinWidth and MaxWidth values below are kept
			' and the view scrolls sideways instead of squeezing columns. The footer is needed for
			' the Sum, Count and Average summaries.
			With BandedView.OptionsView
				.ShowGroupPanel = False
				.ColumnAutoWidth = False
				.ShowFooter = True
			End With
			With BandedView.OptionsFind
				.AllowFindPanel = False
			End With
			With BandedView.OptionsFilter
				.AllowFilterEditor = False
			End With
			' Enter and Tab do not move between cells, and focus does not advance to another row
			' on its own.
			With BandedView.OptionsNavigation
				.AutoMoveRowFocus = False
				.EnterMoveNextColumn = False
				.UseTabKey = False
				.UseOfficePageNavigation = False
			End With
			' Together with the find and filter settings above, this stops users from moving,
			' hiding, sorting or filtering the columns laid out here.
			With BandedView.OptionsCustomization
				.AllowColumnMoving = False
				.AllowQuickHideColumns = False
                .AllowFilter = False
                .AllowSort = False
            End With
			' Setting MainView and adding the view to ViewCollection makes BandedView the view the
			' grid displays.
			If Not Object.Equals(IncomingsGrid, Nothing) Then
				IncomingsGrid.MainView = BandedView
				IncomingsGrid.ViewCollection.Add(BandedView)
			End If
			' This unit of work serves the lookups and counts needed while building the carpet
			' columns and is disposed at End Using. The service query further down uses uow
			' instead.
			Using hi = Data.Controler.dbHelper.NewUnitOfWork
				' Equal MinWidth, Width and MaxWidth pin the year column at exactly 40 pixels.
				Dim bandedgridcoord = BandedView.Columns.AddField("Carpet.Seazon")
				With bandedgridcoord
					.Name = "Seazon" : .Caption = "Ετος" : .Visible = True : .MinWidth = 40 : .Width = 40 : .MaxWidth = 40
					.OwnerBand = band1
				End With
				' ToList materializes the collaborators before the unit of work is disposed, so
				' the lookup's DataSource is a plain list that outlives the session. CInt makes
				' the CODE keys integers.
				Dim persons = (From o In New DevExpress.Xpo.XPQuery(Of Collaborator)(hi)
							   Select CODE = CInt(o.CODE), DESCRIPTION = o.DESCRIPTION).ToList()
				' Read-only, with its text box disabled and its drop-down button hidden, this
				' editor only turns the stored collaborator code into its DESCRIPTION for display.
				Dim repItemGriedLokkup = New RepositoryItemGridLookUpEdit()
				With repItemGriedLokkup
					.DataSource = persons
					.ValueMember = "CODE"
					.DisplayMember = "DESCRIPTION"
					.ReadOnly = True
					.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
					.Buttons(0).Visible = False
				End With
				Dim coll = BandedView.Columns.AddField("Carpet.Collaborator")
				With coll
					.Name = "Collaborator" : .Caption = "Συνεργάτης" : .Visible = True : .MinWidth = 50 : .Width = 50 : .MaxWidth = 50
					' The Count summary gives the footer the number of rows, for example 3 when
					' three carpets are listed.
					.SummaryItem.FieldName = "Carpet.Collaborator" : .SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
					.ColumnEdit = repItemGriedLokkup
					.OwnerBand = band1
				End With
				Dim codeColumn = BandedView.Columns.AddField("Carpet.Code")
				With codeColumn
					.Name = "Code" : .Caption = "Κωδικός" : .Visible = True : .MinWidth = 50 : .Width = 50 : .MaxWidth = 50
					.OwnerBand = band1
				End With
				Dim categ = BandedView.Columns.AddField("Carpet.Categorie.DESCRIPTION")
				With categ
					' Category, quality, size and colors show only when more than one enabled
					' record of that type exists. With a single enabled Quality, Count() is 1, 1 >
					' 1 is False, and the quality column is hidden.
					.Name = "Categorie" : .Caption = "Κατηγορία" : .Visible = (From x In (New XPQuery(Of Categorie)(hi)) Where x.ENABLED = True).Count() > 1 : .Width = 100 : .MinWidth = 100
					.OwnerBand = band1
				End With
				Dim qual = BandedView.Columns.AddField("Carpet.Quality.DESCRIPTION")
				With qual
					.Name = "Quality" : .Caption = "Ποιότητα" : .Visible = (From x In (New XPQuery(Of Quality)(hi)) Where x.ENABLED = True).Count() > 1 : .Width = 80 : .MinWidth = 80
					.OwnerBand = band1
				End With
				Dim sizeColumn = BandedView.Columns.AddField("Carpet.Size.DESCRIPTION")
				With sizeColumn
					.Name = "Size" : .Caption = "Μέγεθος" : .Visible = (From x In (New XPQuery(Of Size)(hi)) Where x.ENABLED = True).Count() > 1 : .Width = 60 : .MinWidth = 60
					.OwnerBand = band1
				End With
				Dim colo = BandedView.Columns.AddField("Carpet.Color.DESCRIPTION")
				With colo
					' The single Color description column is created hidden, and colors appear
					' through the Colors column below.
					.Name = "Color" : .Caption = "Χρώμα" : .Visible = False : .Width = 60 : .MinWidth = 60
					.OwnerBand = band1
				End With
				Dim cola = BandedView.Columns.AddField("Carpet.Colors")
				With cola
					.Name = "Colors" : .Caption = "Χρώματα" : .Visible = (From x In (New XPQuery(Of Color)(hi)) Where x.ENABLED = True).Count() > 1 : .Width = 60 : .MinWidth = 60
					.OwnerBand = band1
					' Colors is display-only: editing is off, the checked combo editor built from
					' Carpet's persistent Colors member renders the value, and
					' Colors_CustomDisplayText produces the text shown.
					.OptionsColumn.AllowEdit = False
					.OptionsColumn.ReadOnly = True
				Dim defcl = New XPCollection(Of Color)(hi)
				' The member info is read from hi's class info while hi is still open inside the
				' Using block.
				Dim xPMemberInfo As DevExpress.Xpo.Metadata.XPMemberInfo = hi.GetClassInfo(GetType(Data.PersistentObjects.Model.Carpet)).GetPersistentMember("Colors")
				.ColumnEdit = New oRepositoryItemCheckedComboBoxEdit(xPMemberInfo)
				AddHandler DirectCast(.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit).CustomDisplayText, AddressOf Colors_CustomDisplayText
				End With
			End Using
			' Length and Width are built as standalone BandedGridColumn objects rather than
			' through AddField, and are placed when they are added to band1 further down.
			Dim lgth = New BandedGridColumn()
			With lgth
				.Name = "Length" : .FieldName = "Carpet.Length" : .Caption = "Μήκος" : .Visible = True : .MinWidth = 45 : .Width = 45 : .MaxWidth = 45
				.DisplayFormat.FormatType = FormatType.Numeric
				.DisplayFormat.FormatString = "n2"
				.UnboundDataType = GetType(System.Decimal)
                .OptionsColumn.AllowEdit = True
            End With
			Dim wdth = New BandedGridColumn()
			With wdth
				.Name = "Width" : .FieldName = "Carpet.Width" : .Caption = "Πλάτος" : .Visible = True : .MinWidth = 45 : .Width = 45 : .MaxWidth = 45
				.DisplayFormat.FormatType = FormatType.Numeric
				.DisplayFormat.FormatString = "n2"
				.UnboundDataType = GetType(System.Decimal)
                .OptionsColumn.AllowEdit = True
            End With
			' The numeric mask uses currency format, and UseMaskAsDisplayFormat shows the same
			' currency text when the cell is not being edited. The footer sums the agreed values.
			Dim ri_AgreedValue = New RepositoryItemTextEdit() With {.Name = "ri_AgreedValue"}
			With ri_AgreedValue
				.Mask.MaskType = MaskType.Numeric
				.Mask.EditMask = "c2"
				.Mask.UseMaskAsDisplayFormat = True
				.Mask.SaveLiteral = True
			End With
			Dim vlakd = New BandedGridColumn()
			With vlakd
				.Name = "AgreedValue" : .FieldName = "Carpet.AgreedValue" : .Caption = "Συμφ." : .CustomizationCaption = "Συμφωνημένη αξία" : .Visible = True : .MinWidth = 50 : .Width  = 50 : .MaxWidth = 50
				.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
				.DisplayFormat.FormatString = "c2"
				.ColumnEdit = ri_AgreedValue
				.UnboundDataType = GetType(System.Decimal)
                .OptionsColumn.AllowEdit = True
                .ToolTip = "Συμφωνημένη αξία"
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem( DevExpress.Data.SummaryItemType.Sum, "Carpet.AgreedValue", "{0:c2}"))
            End With
			Dim safk = New BandedGridColumn()
			With safk
				' SafeKeeping and IgnoreAdvance are 25-pixel boolean columns with very short
				' captions, so their tooltips carry the full meaning. IgnoreAdvance has no Carpet.
				' prefix in its FieldName, unlike the carpet fields.
				.Name = "SafeKeeping" : .FieldName = "Carpet.SafeKeeping" : .Caption = "Φ" : .CustomizationCaption = "Φύλαξη" : .Visible = True : .MinWidth = 25 : .Width = 25 : .MaxWidth = 25
                .OptionsColumn.AllowEdit = True
                .UnboundDataType = GetType(System.Boolean)
                .ToolTip = "Φύλαξη"
                .OptionsColumn.AllowFocus = True
                .OptionsColumn.TabStop = True
            End With
			Dim ignoreAdvance = New BandedGridColumn()
			With ignoreAdvance
				.Name = "IgnoreAdvance" : .FieldName = "IgnoreAdvance" : .Caption = "Οχι" : .CustomizationCaption = "Χωρίς προκαταβολη" : .Visible = True : .MinWidth = 25 : .Width = 25 : .MaxWidth = 25
                .OptionsColumn.AllowEdit = True
                .UnboundDataType = GetType(System.Boolean)
                .ToolTip = "Χωρις προκαταβολη"
                .OptionsColumn.AllowFocus = True
                .OptionsColumn.TabStop = True
            End With
			' The order of these Add calls fixes the order of these columns inside band1.
			band1.Columns.Add(lgth)
			band1.Columns.Add(wdth)
			band1.Columns.Add(New BandedGridColumn() With {.Name = "Shelf", .FieldName = "Carpet.Shelf.DESCRIPTION", .Caption = "Θέση", .Visible = True, .MinWidth = 45, .Width = 45, .MaxWidth = 45})
			band1.Columns.Add(New BandedGridColumn() With {.Name = "Urgent", .FieldName = "Carpet.Urgent", .Caption = "Επείγον", .Visible = True, .Width = 45, .MinWidth = 45, .UnboundType = DevExpress.Data.UnboundColumnType.Boolean})
			band1.Columns.Add(safk)
			band1.Columns.Add(ignoreAdvance)
            band1.Columns.Add(vlakd)

            Dim RM As System.Resources.ResourceManager
            ' The resource name is built from the enum type name, which gives
            ' "NortaVan.Core.Resources.ServiceTypes". Band captions are then looked up by each
            ' enum member's name.
            Dim resName = String.Format("NortaVan.Core.Resources.{0}", GetType(ServiceTypes).Name)
            RM = New System.Resources.ResourceManager(resName, NortaVan.UI.BaseObjects.UIHelper.Resources)

            ' Each ServiceTypes member gets its own band, captioned from the resource found by the
            ' member name and tagged with the enum value.
            For Each s In [Enum].GetValues(GetType(ServiceTypes))
                Try
                    ' s arrives from Enum.GetValues as Object and is converted to ServiceTypes
                    ' here.
                    Dim cde As ServiceTypes = s
                    Dim uicaption As String = Nothing
                    If RM IsNot Nothing Then uicaption = NortaVan.UI.BaseObjects.UIHelper.GetResourceText(RM, cde.ToString, -1)
                    Dim bnd As New DevExpress.XtraGrid.Views.BandedGrid.GridBand() With {.Name = cde.ToString, .Caption = uicaption, .Tag = cde}
                    BandedView.Bands.Add(bnd)
                    ' The band's services are the enabled Service records of this type flagged
                    ' ShowInLine, in SORT order, which becomes their column order. The query runs
                    ' through uow, because hi is already disposed at this point.
                    For Each ser In From ss In New XPQuery(Of Data.PersistentObjects.Model.Service)(uow) Where ss.ENABLED = True AndAlso ss.ServiceType = cde AndAlso ss.ShowInLine = True Order By ss.SORT
                        ' If building one service's column fails, only that column is left out and
                        ' the loop moves on to the next service. The outer Try likewise skips a
                        ' whole service type.
                        Try
                            ' Name and FieldName are both built from the service OID, so OID 17
                            ' gives "dx_bgc_17". As unbound Boolean columns, their check states
                            ' pass through the CustomUnboundColumnData handler.
                            Dim col = bnd.View.Columns.AddField(String.Format("dx_bgc_{0}", ser.OID.ToString()))
                            With col
                                .Name = String.Format("dx_bgc_{0}", ser.OID.ToString())
                                ' The caption is the Shortcut when set, otherwise the service
                                ' Counter as text. The full DESCRIPTION becomes the tooltip, and
                                ' the Service object itself is stored in Tag.
                                If Not Object.Equals(ser.Shortcut, Nothing) Then
                                    .Caption = ser.Shortcut
                                Else
                                    .Caption = CStr(ser.Counter)
                                End If
                                .Visible = True
                                .UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                                .Width = 35
                                .ToolTip = ser.DESCRIPTION
                                .MinWidth = 35
                                .Tag = ser
                            End With
                            ' Each service column is locked at 35 pixels and cannot be resized,
                            ' sorted, grouped, moved, hidden or filtered.
                            With col.OptionsColumn
                                .FixedWidth = True
                                .AllowSize = False
                                .AllowSort = DefaultBoolean.False
                                .AllowGroup = DefaultBoolean.False
                                .AllowMove = False
                                .AllowShowHide = False
                            End With
                            With col.OptionsFilter
                                .AllowAutoFilter = False
                                .AllowFilter = False
                            End With
                            bnd.Columns.Add(col)
                        Catch ex As Exception

                        End Try

                    Next
                    ' A service type with no matching services ends with zero columns, so its band
                    ' is hidden.
                    bnd.Visible = bnd.Columns.Count > 0
                Catch ex As Exception

                End Try
            Next
            ' The unit lookup's source is a table built from the Units enum with texts from the
            ' Units resource manager. OID is the stored value and DES the text shown, and the OID
            ' column stays hidden in the drop-down.
            Dim ri_Units = New RepositoryItemGridLookUpEdit() With {.Name = "ri_Units", .DataSource = Data.PersistentObjects.dbHelper.EnumTable(GetType(Units), NortaVan.Core.Resources.Enumerations.Units.ResourceManager, False, False, Nothing), .ValueMember = "OID", .DisplayMember = "DES"}
			ri_Units.View.Columns.Add(New GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
			ri_Units.View.Columns.Add(New GridColumn() With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})
			Dim cleaningunit = New BandedGridColumn()
			With cleaningunit
				' Cleaning unit and quantity are display-only. The quantity footer sums to two
				' decimals.
				.Name = "CleaningUnit" : .FieldName = "CleaningUnit" : .MinWidth = 60 : .Width = 60 : .Caption = "Μονάδα" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.String : .OptionsColumn.AllowEdit = False
				.ColumnEdit = ri_Units
			End With
			band2.Columns.Add(cleaningunit)
			Dim cleaningquantity = New BandedGridColumn()
			With cleaningquantity
				.Name = "CleaningQuantity" : .FieldName = "CleaningQuantity" : .MinWidth = 60 : .Width = 60 : .Caption = "Ποσότητα" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "n2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = False
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleaningQuantity", "{0:n2}"))
			End With
			band2.Columns.Add(cleaningquantity)
			Dim cleaningprice = New BandedGridColumn()
			' Cleaning price and price with VAT are editable currency cells, each with its own
			' masked editor so the settings of one do not affect the other.
			Dim ritm_cleaningprice = New RepositoryItemTextEdit()
			With ritm_cleaningprice
				.Mask.MaskType = MaskType.Numeric
				.Mask.EditMask = "c2"
				.Mask.UseMaskAsDisplayFormat = True
			End With
			With cleaningprice
				.Name = "CleaningPrice" : .FieldName = "CleaningPrice" : .MinWidth = 60 : .Width = 60 : .Caption = "Τιμή" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = True
				.ColumnEdit = ritm_cleaningprice
			End With
			band2.Columns.Add(cleaningprice)
			Dim cleaningpricewithvat = New BandedGridColumn()
			Dim ritm_cleaningpricewithvat = New RepositoryItemTextEdit()
			With ritm_cleaningpricewithvat
				.Mask.MaskType = MaskType.Numeric
				.Mask.EditMask = "c2"
				.Mask.UseMaskAsDisplayFormat = True
			End With
			With cleaningpricewithvat
				.Name = "CleaningPriceWithVat" : .FieldName = "CleaningPriceWithVat" : .MinWidth = 60 : .Width = 60 : .Caption = "Τιμή με φόρο" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = True
				.ColumnEdit = ritm_cleaningpricewithvat
			End With
			band2.Columns.Add(cleaningpricewithvat)

			' The cleaning value is read-only and summed in the footer.
			Dim cleaningvalue = New BandedGridColumn()
			With cleaningvalue
				.Name = "CleaningValue" : .FieldName = "CleaningValue" : .MinWidth = 60 : .Width = 60 : .Caption = "Αξία" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = False
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleaningValue", "{0:c2}"))
			End With
			band2.Columns.Add(cleaningvalue)
			' The keeping band holds read-only currency columns for price and value, each with a
			' footer sum.
			Dim keepingprice = New BandedGridColumn()
			With keepingprice
				.Name = "KeepingPrice" : .FieldName = "KeepingPrice" : .MinWidth = 60 : .Width = 60 : .Caption = "Τιμή" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = False
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KeepingValue", "{0:c2}"))
			End With
			band3.Columns.Add(keepingprice)
			Dim keepingvalue = New BandedGridColumn()
			With keepingvalue
				.Name = "KeepingValue" : .FieldName = "KeepingValue" : .MinWidth = 60 : .Width = 60 : .Caption = "Φύλαξη" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = False
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KeepingValue", "{0:c2}"))
			End With
			band3.Columns.Add(keepingvalue)
			' The repairs band holds a single read-only currency column with a footer sum.
			Dim othervalue = New BandedGridColumn()
			With othervalue
				.Name = "OtherValue" : .FieldName = "OtherValue" : .MinWidth = 60 : .Width = 60 : .Caption = "Επισκευές" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = False
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OtherValue", "{0:c2}"))
			End With
			band4.Columns.Add(othervalue)
			Dim SumValue = New BandedGridColumn()
			Dim riSumValue = New RepositoryItemTextEdit()
			With riSumValue
				.Mask.MaskType = MaskType.Numeric
				.Mask.EditMask = "c2"
				.Mask.UseMaskAsDisplayFormat = True
			End With
			' SumValue stays editable with a currency mask even though it sits in the totals band,
			' and its footer shows the sum over all rows.
			With SumValue
				.Name = "SumValue" : .FieldName = "SumValue" : .MinWidth = 60 : .Width = 60 : .Caption = "Σύνολο" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.Decimal : .OptionsColumn.AllowEdit = True
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SumValue", "{0:c2}"))
				.ColumnEdit = riSumValue
			End With
			band5.Columns.Add(SumValue)

			Dim crCleaningDiscount = New BandedGridColumn()
			' Buffered firing with a 500 ms delay makes EditValueChanged fire after typing pauses
			' for half a second rather than on every keystroke. The same applies to the discount
			' amount editor below.
			Dim ri_CleaningDiscountRateValue = New RepositoryItemTextEdit() With {.Name = "ri_CleaningDiscountRateValue"}
			With ri_CleaningDiscountRateValue
				.Mask.MaskType = MaskType.Numeric
				.Mask.EditMask = "n2"
				.Mask.UseMaskAsDisplayFormat = True
				.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
				.EditValueChangedDelay = 500
			End With
			With crCleaningDiscount
				.Name = "CleaningDiscountRate" : .FieldName = "CleaningDiscountRate" : .MinWidth = 70 : .Width = 70 : .Caption = "Εκπτωση %" : .Visible = True : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "n2" : .UnboundDataType = GetType(System.Decimal) : .OptionsColumn.AllowEdit = True
				' The rate footer shows the average across rows, so rates of 10 and 20 give 15.00,
				' while the discount amount footer shows the sum.
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "CleaningDiscountRate", "{0:n2}"))
				.ColumnEdit = ri_CleaningDiscountRateValue
			End With
			band5.Columns.Add(crCleaningDiscount)

			Dim clmCleaningDiscount = New BandedGridColumn()
			Dim ri_cleaningDiscountValue = New RepositoryItemTextEdit() With {.Name = "ri_cleaningDiscountValue"}
			With ri_cleaningDiscountValue
				.Mask.MaskType = MaskType.Numeric
				.Mask.EditMask = "c2"
				.Mask.UseMaskAsDisplayFormat = True
				.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
				.EditValueChangedDelay = 500
			End With
			With clmCleaningDiscount
				.Name = "CleaningDiscount" : .FieldName = "CleaningDiscount" : .MinWidth = 60 : .Width = 60 : .Caption = "Εκπτωση" : .Visible = True : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .UnboundDataType = GetType(System.Decimal) : .OptionsColumn.AllowEdit = True
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleaningDiscount", "{0:c2}"))
				.ColumnEdit = ri_cleaningDiscountValue
			End With
			band5.Columns.Add(clmCleaningDiscount)

			Dim FinalDiscount = New BandedGridColumn()
			With FinalDiscount
				' FinalDiscount binds to the carpet's FinalDiscount and is editable in place.
				.Name = "FinalDiscount" : .FieldName = "Carpet.FinalDiscount" : .MinWidth = 60 : .Width = 60 : .Caption = "Σ.έκπτωση" : .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : .DisplayFormat.FormatString = "c2" : .Visible = True : .OptionsColumn.AllowEdit = True
				.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FinalDiscount", "{0:c2}"))
			End With
			band5.Columns.Add(FinalDiscount)

			Dim Remark1 = New BandedGridColumn()
			' Two editable unbound string columns of 120 pixels each fill the 350-pixel remarks
			' band.
			With Remark1
				.Name = "Remark1" : .FieldName = "Remark1" : .MinWidth = 120 : .Width = 120 : .Caption = "Σχόλιο 1" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.String : .OptionsColumn.AllowEdit = True
			End With
			band6.Columns.Add(Remark1)
			Dim Remark2 = New BandedGridColumn()
			With Remark2
				.Name = "Remark2" : .FieldName = "Remark2" : .MinWidth = 120 : .Width = 120 : .Caption = "Σχόλιο 2" : .Visible = True : .UnboundType = DevExpress.Data.UnboundColumnType.String : .OptionsColumn.AllowEdit = True
			End With
			band6.Columns.Add(Remark2)
			' Taller 35-pixel rows fit the check columns, and RowFullFocus draws the focus frame
			' around the whole row even though focused-row highlighting is off.
			BandedView.RowHeight = 35
			BandedView.FocusRectStyle = DrawFocusRectStyle.RowFullFocus
		End Sub

	End Class


End Namespace

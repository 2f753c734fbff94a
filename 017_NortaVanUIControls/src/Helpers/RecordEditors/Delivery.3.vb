' Builds the editable banded grid that the Delivery record editor shows in its Outgoings grid
' control. A new BandedGridView is configured and installed as the main view. Bands for item
' identity, main task, safekeeping, repairs, task totals, remarks and item totals are then created
' and filled with columns. Item columns read dotted paths off each row's Carpet object and are
' mostly read-only, while the price, value and discount columns carry typed, masked editors and
' footer sums or averages. Both lookups are loaded once while the grid is built: collaborators
' from the unit of work uow through XPQuery, and units from an enum table.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraDataLayout
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Camera
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraSpreadsheet.SpreadsheetCommandId
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.Resources
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.Viva
Imports TasksPreview = NortaVan.Data.PersistentObjects.OPERATION.TasksPreview
Imports THEMES.Defaults
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports NortaVan.Data.Controler
Imports NortaVan.Core.General
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls

Namespace Helpers.RecordEditors

    Partial Public Class Delivery
        Inherits RecordEditorHelper

        ''' <summary>
        ''' Builds the whole grid layout in one pass and takes no arguments. It needs uow ready for
        ''' queries, because it reads Collaborator rows and XPO class metadata while creating
        ''' columns. Each call creates a new view, new bands and new columns rather than changing
        ''' the ones from an earlier call.
        ''' </summary>
        Private Sub InitGrid()

            ' A fresh view is created on every call, so any bands, columns or format rules from an
            ' earlier view are not carried over.
            BandedView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView

            With BandedView
                ' Rows are 30 pixels high, and focus draws around the entire focused row rather
                ' than only the focused cell.
                .RowHeight = 30
                .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
                ' Editing is switched on for the whole view. Each column turns it off with
                ' OptionsColumn.AllowEdit = False, so a column that never sets AllowEdit stays
                ' editable.
                .OptionsBehavior.Editable = True
                .OptionsBehavior.ReadOnly = False
                ' DefaultBoolean.True sets row adding and deleting explicitly on, instead of
                ' leaving it to the view's default.
                .OptionsBehavior.AllowAddRows = DefaultBoolean.True
                .OptionsBehavior.AllowDeleteRows = DefaultBoolean.True
                ' Pixel scrolling is off, so vertical scrolling moves by whole rows.
                .OptionsBehavior.AllowPixelScrolling = DefaultBoolean.False
                .OptionsDetail.EnableMasterViewMode = True
                ' Only the focused cell gets the focus appearance, because the focused-row
                ' appearance is turned off two lines below.
                .OptionsSelection.EnableAppearanceFocusedCell = True
                .OptionsSelection.EnableAppearanceFocusedRow = False
                ' Multi-select in CellSelect mode lets the user select a block of cells across
                ' rows and columns, not just whole rows.
                .OptionsSelection.MultiSelect = True
                .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
                .OptionsView.ShowGroupPanel = False
                ' With auto width off, every column keeps the width set below. When the bands are
                ' wider than the control, a horizontal scrollbar appears, and the bands fixed left
                ' and right stay in place while the middle bands scroll.
                .OptionsView.ColumnAutoWidth = False
                ' The footer must be visible for the column summaries added below to show.
                .OptionsView.ShowFooter = True
                .OptionsFind.AllowFindPanel = False
                .OptionsFilter.AllowFilterEditor = False
                ' Enter and Tab both move to the next column. AutoMoveRowFocus carries focus on to
                ' the next row after the last column, so entry can run along a row and wrap to the
                ' next one.
                .OptionsNavigation.AutoMoveRowFocus = True
                .OptionsNavigation.EnterMoveNextColumn = True
                .OptionsNavigation.UseTabKey = True
                .OptionsNavigation.UseOfficePageNavigation = True
                ' The customization options here and below disable column moving, quick hiding,
                ' filtering, sorting, grouping, moving columns between bands, and the column and
                ' footer menus, so the user cannot change the layout built here.
                .OptionsCustomization.AllowColumnMoving = False
                .OptionsCustomization.AllowQuickHideColumns = False
                .OptionsCustomization.AllowFilter = False
                .OptionsCustomization.AllowSort = False
                .OptionsCustomization.AllowGroup = False
                .OptionsCustomization.AllowChangeColumnParent = False
                .OptionsCustomization.UseAdvancedCustomizationForm = DefaultBoolean.True
                .OptionsMenu.EnableColumnMenu = False
                .OptionsMenu.EnableFooterMenu = False
            End With

            ' The view becomes the grid control's main view and is also registered in its
            ' ViewCollection.
            Outgoings.MainView = BandedView
            Outgoings.ViewCollection.Add(BandedView)

            ' The Carpet band is fixed to the left edge, so the item identity columns stay visible
            ' while the task bands scroll horizontally.
            dx_gb_Carpet = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "Carpet", .Caption = "Είδος", .Fixed = FixedStyle.Left}
            dx_gb_Cleaning = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "Cleaning", .Caption = "Κύρια εργασία"}
            dx_gb_Keeping = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "Keeping", .Caption = "Φύλαξη"}
            dx_gb_Repairs = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "Repairs", .Caption = "Επισκευές"}
            dx_gb_Tasks = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "Tasks", .Caption = "Σύνολα εργασιών"}
            dx_gb_Remarks = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "Remarks", .Caption = "Παρατηρήσεις είδους"}
            ' The Totals band is fixed to the right edge, so its columns stay visible during
            ' horizontal scrolling.
            dx_gb_Totals = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "Totals", .Caption = "Σύνολα είδους", .Fixed = FixedStyle.Right}
            dx_gb_RowRems = New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Name = "RowRems", .Caption = "Λοιπά", .Fixed = FixedStyle.Right, .MinWidth = 180, .Width = 180}

            ' Bands appear in the order of these Add calls. Fixed bands are placed at the left or
            ' right edge regardless of that order.
            BandedView.Bands.Add(dx_gb_Carpet)
            BandedView.Bands.Add(dx_gb_Cleaning)
            BandedView.Bands.Add(dx_gb_Keeping)
            BandedView.Bands.Add(dx_gb_Repairs)
            BandedView.Bands.Add(dx_gb_Tasks)
            BandedView.Bands.Add(dx_gb_Remarks)
            BandedView.Bands.Add(dx_gb_Totals)
            '''''SEAZON
            Dim dx_col As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Seazon", .FieldName = "Carpet.Seazon", .Caption = "Ετος", .Visible = True, .MinWidth = 40, .Width = 40, .MaxWidth = 40}
            ' The year column is read-only. Its MinWidth, Width and MaxWidth are all 40, which
            ' keeps the user from resizing it.
            dx_col.OptionsColumn.AllowEdit = False
            dx_gb_Carpet.Columns.Add(dx_col)

            '''''COLL
            Dim dx_col0 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Collaborator", .FieldName = "Carpet.Collaborator", .Caption = "Συνεργάτης", .Visible = True, .MinWidth = 50, .Width = 50, .MaxWidth = 50}
            dx_col0.OptionsColumn.AllowEdit = False
            dx_gb_Carpet.Columns.Add(dx_col0)
            ' ToList runs the query at once and keeps the collaborator list from that moment.
            ' Collaborators added or renamed later will not appear in the lookup until the grid is
            ' built again. CODE is converted to Integer, so the lookup's key values are integers.
            Dim tlist = (From o In New XPQuery(Of Collaborator)(uow) Select CODE = CInt(o.CODE), o.DESCRIPTION).ToList
            ' The collaborator column is found again by its field name. The editor is attached to
            ' the column object the grid holds under that name.
            Dim rupose_coll As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = BandedView.Columns.ColumnByFieldName("Carpet.Collaborator")
            ' The lookup maps a stored code to its DESCRIPTION for display. For example, a cell
            ' holding 3 shows the description of the collaborator whose CODE is 3. ReadOnly on the
            ' editor and AllowEdit = False on the column together keep the cell display-only.
            Dim ri_grid_cart_collab As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit With {.ReadOnly = True, .ValueMember = "CODE", .DisplayMember = "DESCRIPTION"}
            ri_grid_cart_collab.DataSource = tlist
            rupose_coll.ColumnEdit = ri_grid_cart_collab

            '''''CODE
            Dim dx_col1 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Code", .FieldName = "Carpet.Code", .Caption = "Κωδικός", .Visible = True, .MinWidth = 50, .Width = 50, .MaxWidth = 50}
            dx_col1.OptionsColumn.AllowEdit = False
            ' The Count summary is attached under the Code column but counted over Carpet.OID.
            ' With "{0:n0}", a grid of 12 rows shows "12" in the footer.
            dx_col1.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Count, .FieldName = "Carpet.OID", .DisplayFormat = "{0:n0}"})
            dx_gb_Carpet.Columns.Add(dx_col1)

            '''''CATEGORIE
            Dim dx_col2 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Categorie", .FieldName = "Carpet.Categorie.DESCRIPTION", .Caption = "Κατηγορία", .Visible = True, .Width = 80, .MinWidth = 80}
            ' Category, quality and size read DESCRIPTION through the Carpet and then through its
            ' Categorie, Quality or Size reference. All three columns are display-only.
            dx_col2.OptionsColumn.AllowEdit = False
            dx_gb_Carpet.Columns.Add(dx_col2)

            '''''QUALITY
            Dim dx_col3 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Quality", .FieldName = "Carpet.Quality.DESCRIPTION", .Caption = "Ποιότητα", .Visible = True, .Width = 80, .MinWidth = 80}
            dx_col3.OptionsColumn.AllowEdit = False
            dx_gb_Carpet.Columns.Add(dx_col3)

            '''''SIZE
            Dim dx_col4 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Size", .FieldName = "Carpet.Size.DESCRIPTION", .Caption = "Μέγεθος", .Visible = True, .Width = 80, .MinWidth = 8}
            dx_col4.OptionsColumn.AllowEdit = False
            dx_gb_Carpet.Columns.Add(dx_col4)

            '''''KEEPING
            Dim dx_col_Keep As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Keeping", .FieldName = "SafeKeeping", .Caption = "Φ", .Visible = True, .Width = 25, .MinWidth = 25, .UnboundDataType = GetType(Boolean)}
            ' SafeKeeping is typed as Boolean and is editable. The grid shows its default check
            ' editor for a Boolean column in this narrow 25-pixel column.
            dx_col_Keep.OptionsColumn.AllowEdit = True
            dx_gb_Keeping.Columns.Add(dx_col_Keep)

            '''''PLATOS
            Dim rupose_len As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The Length editor uses a numeric mask with two decimals. UseMaskAsDisplayFormat
            ' applies the same format when the cell is not being edited, so 2.5 shows as "2.50".
            Dim ri_user_col_len As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_length"}
            With ri_user_col_len
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "n2"
                .Mask.UseMaskAsDisplayFormat = True
            End With

            ' Length is an editable column fixed at 45 pixels. Its display format matches the
            ' editor's "n2" mask.
            With rupose_len
                .Name = "Length"
                .FieldName = "Carpet.Length"
                .Caption = "Μήκος"
                .Visible = True
                .MinWidth = 45
                .Width = 45
                .MaxWidth = 45
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .ColumnEdit = ri_user_col_len
                ' Giving the column an unbound data type makes the grid treat it as unbound. Its
                ' values are supplied through the view's unbound-column data handling instead of
                ' being read from a data field of that name.
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True
            End With
            dx_gb_Carpet.Columns.Add(rupose_len)

            '''''WIDTH
            Dim rupose_width As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The Width editor and column repeat the Length setup: the "n2" numeric mask, a fixed
            ' 45-pixel width, an unbound Decimal type, and editing allowed.
            Dim ri_user_col_width As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_width"}
            With ri_user_col_width
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "n2"
                .Mask.UseMaskAsDisplayFormat = True
            End With

            With rupose_width
                .Name = "Width"
                .FieldName = "Carpet.Width"
                .Caption = "Πλάτος"
                .Visible = True
                .MinWidth = 45
                .Width = 45
                .MaxWidth = 45
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .ColumnEdit = ri_user_col_width
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True
            End With
            dx_gb_Carpet.Columns.Add(rupose_width)


            '''''SHELF
            Dim dx_col7 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Shelf", .FieldName = "Carpet.Shelf.DESCRIPTION", .Caption = "Θέση", .Visible = True, .Width = 45, .MinWidth = 45, .MaxWidth = 45}
            ' The Shelf column sets no AllowEdit, so it keeps the view's editable default even
            ' though it shows a DESCRIPTION reached through the Carpet's Shelf reference.
            dx_gb_Carpet.Columns.Add(dx_col7)

            '''''REMARKS
            Dim dx_col8 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Remark1", .FieldName = "Carpet.Remark1", .Caption = "Σχόλιο 1", .Visible = True, .Width = 120, .MinWidth = 120}
            ' The two remark columns read Remark1 and Remark2 from the Carpet. Each has a minimum
            ' width of 120 but no maximum, so the user can widen them.
            dx_gb_Remarks.Columns.Add(dx_col8)

            Dim dx_col9 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Remark2", .FieldName = "Carpet.Remark2", .Caption = "Σχόλιο 2", .Visible = True, .Width = 120, .MinWidth = 120}
            dx_gb_Remarks.Columns.Add(dx_col9)
            Dim roupa_VatExemption As XPMemberInfo = uow.GetClassInfo(GetType(Outgoing)).FindMember("VatExemption")
            Dim oRepositoryItemImageComboBoxEdit_VatExemption_General As New oRepositoryItemImageComboBoxEdit(roupa_VatExemption, False)

            '''''CLEANING
            Dim dx_Cleaning_Task As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The main-task column is an unbound String column and is display-only. Its text comes
            ' from the unbound-column handling, not from a data field.
            With dx_Cleaning_Task
                .Name = "Cleaning"
                .FieldName = "Cleaning"
                .MinWidth = 60
                .Width = 60
                .Caption = "Εργασία"
                .Visible = True
                .UnboundType = DevExpress.Data.UnboundColumnType.String
                .OptionsColumn.AllowEdit = False
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_Task)

            Dim dx_Cleaning_Price As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The price editor uses the "c2" currency mask: the current culture's currency format
            ' with two decimals.
            Dim ri_Cleaning_Price As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_cleaningPrice"}
            With ri_Cleaning_Price
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
            End With

            ' CleaningPrice is editable. Its footer shows an average rather than a sum, so rows
            ' priced 10 and 20 give a footer of 15.00 in currency format.
            With dx_Cleaning_Price
                .Name = "CleaningPrice"
                .FieldName = "CleaningPrice"
                .MinWidth = 60
                .Width = 60
                .Caption = "Τιμή"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .Visible = True
                .ColumnEdit = ri_Cleaning_Price
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True  '''μετακινείται από την υπορουτίνα επιλογής τύπου εργασίας
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Average, .FieldName = "CleaningPrice", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_Price)


            Dim dx_Cleaning_PriceWithVat As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            Dim ri_Cleaning_PriceWithVat As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_CleaningPriceWithVat"}
            With ri_Cleaning_PriceWithVat
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
            End With

            ' UnboundType = Decimal is the enum form of setting a Decimal unbound type, with the
            ' same effect as UnboundDataType = GetType(Decimal) on the other money columns.
            With dx_Cleaning_PriceWithVat
                .Name = "CleaningPriceWithVat"
                .FieldName = "CleaningPriceWithVat"
                .MinWidth = 60
                .Width = 60
                .Caption = "Τιμή με φόρο"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .Visible = True
                .ColumnEdit = ri_Cleaning_Price
                .UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                .OptionsColumn.AllowEdit = True  '''μετακινείται από την υπορουτίνα επιλογής τύπου εργασίας
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_PriceWithVat)

            ' The units lookup is filled from an enum table built from the Units enumeration and
            ' its resource strings. OID is the stored key and DES is the text shown.
            Dim rupose_cleaning_units As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit With {.Name = "ri_Units"}
            rupose_cleaning_units.DataSource = Data.PersistentObjects.dbHelper.EnumTable(GetType(NortaVan.Core.General.Units), NortaVan.Core.Resources.Enumerations.Units.ResourceManager, False, False, Nothing)
            rupose_cleaning_units.ValueMember = "OID"
            rupose_cleaning_units.DisplayMember = "DES"
            ' The popup's columns are added explicitly so that the OID key stays hidden and only
            ' the DES description is listed.
            rupose_cleaning_units.View.Columns.Add(New GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            rupose_cleaning_units.View.Columns.Add(New GridColumn With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})

            ' CleaningUnit is a display-only String column. Through the units lookup, a stored OID
            ' appears as its DES text.
            Dim dx_Cleaning_Unit As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            With dx_Cleaning_Unit
                .Name = "CleaningUnit"
                .FieldName = "CleaningUnit"
                .MinWidth = 60
                .Width = 60
                .Caption = "Μονάδα"
                .Visible = True
                .UnboundType = DevExpress.Data.UnboundColumnType.String
                .OptionsColumn.AllowEdit = False
                .ColumnEdit = rupose_cleaning_units
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_Unit)

            Dim dx_Cleaning_Quantity As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' Quantity is read-only and has a Sum summary in "n2". For example, rows with 2.5 and
            ' 3 give a footer of "5.50".
            With dx_Cleaning_Quantity
                .Name = "CleaningQuantity"
                .FieldName = "CleaningQuantity"
                .MinWidth = 60
                .Width = 60
                .Caption = "Ποσότητα"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .Visible = True
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = False
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "CleaningQuantity", .DisplayFormat = "{0:n2}"})
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_Quantity)

            Dim dx_Cleaning_Value As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The Buffered firing mode with a 500 ms delay raises EditValueChanged once typing has
            ' paused for half a second, not on every keystroke. Any handler tied to this editor
            ' therefore runs once per pause.
            Dim ri_Cleaning_Value As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_cleaningValue"}
            With ri_Cleaning_Value
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            ' CleaningValue is editable through the buffered currency editor. Its footer is the
            ' sum of all rows in currency format.
            With dx_Cleaning_Value
                .Name = "CleaningValue"
                .FieldName = "CleaningValue"
                .MinWidth = 60
                .Width = 60
                .Caption = "Αξία"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .Visible = True
                .ColumnEdit = ri_Cleaning_Value
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "CleaningValue", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_Value)


            ' The discount-rate editor is a plain two-decimal number, not currency, because it
            ' holds a percentage. It is buffered like the value editors.
            Dim dx_Cleaning_DiscountRate As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            Dim rupose_DiscountRate As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_CleaningDiscountRateValue"}
            With rupose_DiscountRate
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "n2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            ' CleaningDiscountRate is editable. Its footer averages the rates, so rates of 10 and
            ' 20 show "15.00".
            With dx_Cleaning_DiscountRate
                .Name = "CleaningDiscountRate"
                .FieldName = "CleaningDiscountRate"
                .MinWidth = 70
                .Width = 70
                .Caption = "Εκπτωση %"
                .Visible = True
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Average, .FieldName = "CleaningDiscountRate", .DisplayFormat = "{0:n2}"})
                .ColumnEdit = rupose_DiscountRate
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_DiscountRate)

            ' The discount amount uses the buffered currency editor. Its footer is a sum, unlike
            ' the rate column's average.
            Dim dx_Cleaning_Discount As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            Dim rupose_Discount As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_cleaningDiscountValue"}
            With rupose_Discount
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            With dx_Cleaning_Discount
                .Name = "CleaningDiscount"
                .FieldName = "CleaningDiscount"
                .MinWidth = 60
                .Width = 60
                .Caption = "Εκπτωση"
                .Visible = True
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True   '''μετακινείται από την υπορουτίνα επιλογής τύπου εργασίας
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "CleaningDiscount", .DisplayFormat = "{0:c2}"})
                .ColumnEdit = rupose_Discount
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_Discount)

            ' CleaningNetValue sets neither AllowEdit nor ColumnEdit. It keeps the view's editable
            ' default and the grid's default editor for a Decimal column, and its footer sums the
            ' column in currency.
            Dim dx_Cleaning_NetValue As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            With dx_Cleaning_NetValue
                .Name = "CleaningNetValue"
                .FieldName = "CleaningNetValue"
                .MinWidth = 60
                .Width = 60
                .Caption = "Καθαρό"
                .Visible = True
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .UnboundDataType = GetType(Decimal)
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "CleaningNetValue", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Cleaning.Columns.Add(dx_Cleaning_NetValue)

            '''''KEEPING
            Dim dx_Keeping_Price As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The safekeeping price editor is a buffered currency mask, the same as the cleaning
            ' value and discount editors.
            Dim ri_Keeping_Price As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_KeepingPrice"}
            With ri_Keeping_Price
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            ' KeepingPrice is editable and has no footer summary.
            With dx_Keeping_Price
                .Name = "KeepingPrice"
                .FieldName = "KeepingPrice"
                .MinWidth = 60
                .Width = 60
                .Caption = "Τιμή"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .Visible = True
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True  '''μετακινείται από την υπορουτίνα επιλογής τύπου εργασίας
                .ColumnEdit = ri_Keeping_Price
            End With
            dx_gb_Keeping.Columns.Add(dx_Keeping_Price)

            Dim dx_Keeping_Value As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            Dim ri_Keeping_Value As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_KeepingValue"}
            With ri_Keeping_Value
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            ' KeepingValue is editable through its buffered currency editor, and its footer sums
            ' all rows.
            With dx_Keeping_Value
                .Name = "KeepingValue"
                .FieldName = "KeepingValue"
                .MinWidth = 60
                .Width = 60
                .Caption = "Αξία"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .Visible = True
                .ColumnEdit = ri_Keeping_Value
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "KeepingValue", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Keeping.Columns.Add(dx_Keeping_Value)

            '''''REPAIRS
            Dim dx_Repairs_Task As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The repairs task column is an unbound String column and is display-only, the same as
            ' the main-task column.
            With dx_Repairs_Task
                .Name = "Repairs"
                .FieldName = "Repairs"
                .MinWidth = 60
                .Width = 60
                .Caption = "Εργασία"
                .Visible = True
                .UnboundType = DevExpress.Data.UnboundColumnType.String
                .OptionsColumn.AllowEdit = False
            End With
            dx_gb_Repairs.Columns.Add(dx_Repairs_Task)

            Dim dx_Repairs_Value As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' RepairsValue is read-only and has no custom editor. Its footer sums the repairs
            ' values in currency.
            With dx_Repairs_Value
                .Name = "RepairsValue"
                .FieldName = "RepairsValue"
                .MinWidth = 60
                .Width = 60
                .Caption = "Αξία"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .Visible = True
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = False
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "RepairsValue", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Repairs.Columns.Add(dx_Repairs_Value)

            Dim dx_Repairs_DiscountRate As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            Dim rupose_Repairs_DiscountRate As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_RepairsDiscountRateValue"}
            With rupose_Repairs_DiscountRate
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "n2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            ' RepairsDiscountRate is editable through the buffered two-decimal editor, and its
            ' footer averages the rates.
            With dx_Repairs_DiscountRate
                .Name = "RepairsDiscountRate"
                .FieldName = "RepairsDiscountRate"
                .MinWidth = 70
                .Width = 70
                .Caption = "Εκπτωση %"
                .Visible = True
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Average, .FieldName = "RepairsDiscountRate", .DisplayFormat = "{0:n2}"})
                .ColumnEdit = rupose_Repairs_DiscountRate
            End With
            dx_gb_Repairs.Columns.Add(dx_Repairs_DiscountRate)

            Dim dx_Repairs_Discount As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            Dim rupose_Repairs_Discount As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_RepairsDiscountValue"}
            With rupose_Repairs_Discount
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            ' RepairsDiscount has a buffered currency editor attached but starts with AllowEdit =
            ' False, so the editor is used only if editing is turned on for this column.
            With dx_Repairs_Discount
                .Name = "RepairsDiscount"
                .FieldName = "RepairsDiscount"
                .MinWidth = 60
                .Width = 60
                .Caption = "Εκπτωση"
                .Visible = True
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = False   '''μετακινείται από την υπορουτίνα επιλογής τύπου εργασίας
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "RepairsDiscount", .DisplayFormat = "{0:c2}"})
                .ColumnEdit = rupose_Repairs_Discount
            End With
            dx_gb_Repairs.Columns.Add(dx_Repairs_Discount)

            Dim dx_Repairs_NetValue As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' RepairsNetValue sets no AllowEdit, so it keeps the view's editable default. Its
            ' footer is a currency sum.
            With dx_Repairs_NetValue
                .Name = "RepairsNetValue"
                .FieldName = "RepairsNetValue"
                .MinWidth = 60
                .Width = 60
                .Caption = "Καθαρό"
                .Visible = True
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .UnboundDataType = GetType(Decimal)
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "RepairsNetValue", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Repairs.Columns.Add(dx_Repairs_NetValue)

            ' Carpet.Value sets no unbound type, so its values are read from the row's
            ' Carpet.Value path. It sits in the task-totals band with a currency sum in the
            ' footer.
            Dim dx_col5 As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "Value", .FieldName = "Carpet.Value", .Caption = "Αξία",
                        .Visible = True, .Width = 55, .MinWidth = 55}
            dx_col5.DisplayFormat.FormatType = FormatType.Numeric
            dx_col5.DisplayFormat.FormatString = "c2"
            dx_col5.Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "Carpet.Value", .DisplayFormat = "{0:c2}"})
            dx_gb_Tasks.Columns.Add(dx_col5)

            Dim dx_col_TasksDiscount As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' TasksDiscountRate is a read-only unbound Decimal column with no footer summary.
            With dx_col_TasksDiscount
                .Name = "TasksDiscountRate"
                .FieldName = "TasksDiscountRate"
                .MinWidth = 60
                .Width = 60
                .Caption = "Εκπτωση %"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
                .Visible = True
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = False
            End With
            dx_gb_Tasks.Columns.Add(dx_col_TasksDiscount)


            Dim dx_col_TasksDiscountValue As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' TasksDiscountValue is read-only, and its footer sums the discount amounts in
            ' currency.
            With dx_col_TasksDiscountValue
                .Name = "TasksDiscountValue"
                .FieldName = "TasksDiscountValue"
                .MinWidth = 60
                .Width = 60
                .Caption = "Εκπτωση"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .Visible = True
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = False
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "TasksDiscountValue", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Tasks.Columns.Add(dx_col_TasksDiscountValue)


            Dim dx_col_TasksFN As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
            ' The editor for TasksNetValue is a buffered currency mask, so a typed net value
            ' raises EditValueChanged once per 500 ms pause.
            Dim rupose_TasksFN As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit With {.Name = "ri_TasksNetValue"}
            With rupose_TasksFN
                .Mask.MaskType = MaskType.Numeric
                .Mask.EditMask = "c2"
                .Mask.UseMaskAsDisplayFormat = True
                .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
                .EditValueChangedDelay = 500
            End With

            ' TasksNetValue is the only column in the task-totals band with AllowEdit = True. Its
            ' footer is a currency sum.
            With dx_col_TasksFN
                .Name = "TasksNetValue"
                .FieldName = "TasksNetValue"
                .MinWidth = 60
                .Width = 60
                .Caption = "Καθαρό"
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
                .Visible = True
                .UnboundDataType = GetType(Decimal)
                .OptionsColumn.AllowEdit = True
                .ColumnEdit = rupose_TasksFN
                .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem() With {.SummaryType = DevExpress.Data.SummaryItemType.Sum, .FieldName = "TasksNetValue", .DisplayFormat = "{0:c2}"})
            End With
            dx_gb_Tasks.Columns.Add(dx_col_TasksFN)

            ' The rule is added only if the view has no format rule named "NetValue" yet, so the
            ' same rule is not added twice to this view.
            If BandedView.FormatRules("NetValue") Is Nothing Then
                ' ApplyToRow = True paints the whole row, not just the column named in the rule.
                Dim rupose_sfk_nv As New DevExpress.XtraGrid.GridFormatRule With {.Column = BandedView.Columns("NetValue"), .ColumnApplyTo = BandedView.Columns("NetValue"), .Name = "NetValue", .ApplyToRow = True}
                Dim formatConditionRule_sfk_nv As New FormatConditionRuleExpression()
                formatConditionRule_sfk_nv.Appearance.BackColor = System.Drawing.Color.Red
                formatConditionRule_sfk_nv.Appearance.ForeColor = System.Drawing.Color.White
                formatConditionRule_sfk_nv.Appearance.Options.UseBackColor = True
                formatConditionRule_sfk_nv.Appearance.Options.UseForeColor = True

                ' The rule matches rows where [NetValue] equals 0. For example, a row whose
                ' NetValue is 0 is drawn with a red background and white text, while a row with
                ' 12.50 keeps the normal appearance.
                formatConditionRule_sfk_nv.Expression = "[NetValue] = 0"
                rupose_sfk_nv.Rule = formatConditionRule_sfk_nv
                BandedView.FormatRules.Add(rupose_sfk_nv)
            End If

        End Sub

    End Class

End Namespace

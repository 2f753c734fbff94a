<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_XmlMess
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'Μεταγλωττίζει τα στοιχεία της φόρμας. 
    'Μην την τροποποιείτε χρησιμοποιώντας το χειριστή συντακτικού κώδικα.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.colMTRC_ID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_ri_gle_categorie = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_bgc_Carpet_Categorie = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.dx_GridBand_Carpet = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.dx_bgc_State = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_ri_icbe_Status = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.dx_bgc_Code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_GridBand_Mess = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCLRM_ID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSZ_ID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBNC_POSITION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBNC_HEIGTH = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBNC_WIDTH = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBNC_WASHING = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBNC_DRY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBNC_FCN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_GridBand_Storage = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.dx_bgc_Carpet_Color = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_bgc_Carpet_Size = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_bgc_Carpet_Length = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_bgc_Carpet_Width = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_bgc_Carpet_Shelf = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_GridBand_Dates = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colMBNC_PACKING = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colMBNC_DEPOSITION = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dx_ri_gle_Position = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_ri_gle_Seazon = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemGridLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_ri_gle_Color = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_ri_gle_Size = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.dx_ri_gle_categorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_icbe_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_gle_Position, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_gle_Seazon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_gle_Color, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_gle_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colMTRC_ID
        '
        Me.colMTRC_ID.Caption = "Κατηγορία"
        Me.colMTRC_ID.FieldName = "XmlCarpet.MTRC_ID.MTRC_GRDESC"
        Me.colMTRC_ID.Name = "colMTRC_ID"
        Me.colMTRC_ID.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colMTRC_ID.Visible = True
        Me.colMTRC_ID.Width = 120
        '
        'dx_ri_gle_categorie
        '
        Me.dx_ri_gle_categorie.AutoHeight = False
        Me.dx_ri_gle_categorie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_gle_categorie.DisplayMember = "MTRC_GRDESC"
        Me.dx_ri_gle_categorie.Name = "dx_ri_gle_categorie"
        Me.dx_ri_gle_categorie.ValueMember = "MTRC_ID"
        Me.dx_ri_gle_categorie.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'dx_bgc_Carpet_Categorie
        '
        Me.dx_bgc_Carpet_Categorie.Caption = "Κατηγορία"
        Me.dx_bgc_Carpet_Categorie.FieldName = "Carpet.Categorie.DESCRIPTION"
        Me.dx_bgc_Carpet_Categorie.Name = "dx_bgc_Carpet_Categorie"
        Me.dx_bgc_Carpet_Categorie.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.dx_bgc_Carpet_Categorie.Visible = True
        Me.dx_bgc_Carpet_Categorie.Width = 41
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dx_ri_gle_categorie, Me.dx_ri_gle_Position, Me.dx_ri_gle_Seazon, Me.RepositoryItemGridLookUpEdit1, Me.dx_ri_icbe_Status, Me.dx_ri_gle_Color, Me.dx_ri_gle_Size})
        Me.GridControl.Size = New System.Drawing.Size(1351, 636)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.dx_GridBand_Carpet, Me.dx_GridBand_Mess, Me.dx_GridBand_Storage, Me.dx_GridBand_Dates})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.dx_bgc_State, Me.dx_bgc_Code, Me.colMTRC_ID, Me.colCLRM_ID, Me.colSZ_ID, Me.colMBNC_POSITION, Me.colMBNC_WIDTH, Me.colMBNC_HEIGTH, Me.colMBNC_WASHING, Me.colMBNC_DRY, Me.colMBNC_PACKING, Me.colMBNC_DEPOSITION, Me.colMBNC_FCN, Me.dx_bgc_Carpet_Categorie, Me.dx_bgc_Carpet_Length, Me.dx_bgc_Carpet_Width, Me.dx_bgc_Carpet_Color, Me.dx_bgc_Carpet_Size, Me.dx_bgc_Carpet_Shelf})
        Me.BandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BandedGridView1.OptionsView.ShowFooter = True
        '
        'dx_GridBand_Carpet
        '
        Me.dx_GridBand_Carpet.Caption = "Είδος"
        Me.dx_GridBand_Carpet.Columns.Add(Me.dx_bgc_State)
        Me.dx_GridBand_Carpet.Columns.Add(Me.dx_bgc_Code)
        Me.dx_GridBand_Carpet.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_GridBand_Carpet.Name = "dx_GridBand_Carpet"
        Me.dx_GridBand_Carpet.VisibleIndex = 0
        Me.dx_GridBand_Carpet.Width = 210
        '
        'dx_bgc_State
        '
        Me.dx_bgc_State.Caption = "Κατάσταση"
        Me.dx_bgc_State.ColumnEdit = Me.dx_ri_icbe_Status
        Me.dx_bgc_State.FieldName = "State"
        Me.dx_bgc_State.Name = "dx_bgc_State"
        Me.dx_bgc_State.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.dx_bgc_State.Visible = True
        Me.dx_bgc_State.Width = 140
        '
        'dx_ri_icbe_Status
        '
        Me.dx_ri_icbe_Status.AutoHeight = False
        Me.dx_ri_icbe_Status.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_icbe_Status.Name = "dx_ri_icbe_Status"
        '
        'dx_bgc_Code
        '
        Me.dx_bgc_Code.Caption = "Κωδικός"
        Me.dx_bgc_Code.FieldName = "XmlCarpet.Ean8"
        Me.dx_bgc_Code.Name = "dx_bgc_Code"
        Me.dx_bgc_Code.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "XmlCarpet.Ean8", "{0}")})
        Me.dx_bgc_Code.Visible = True
        Me.dx_bgc_Code.Width = 70
        '
        'dx_GridBand_Mess
        '
        Me.dx_GridBand_Mess.Caption = "Μετρήσεις"
        Me.dx_GridBand_Mess.Columns.Add(Me.colMTRC_ID)
        Me.dx_GridBand_Mess.Columns.Add(Me.colCLRM_ID)
        Me.dx_GridBand_Mess.Columns.Add(Me.colSZ_ID)
        Me.dx_GridBand_Mess.Columns.Add(Me.colMBNC_POSITION)
        Me.dx_GridBand_Mess.Columns.Add(Me.colMBNC_HEIGTH)
        Me.dx_GridBand_Mess.Columns.Add(Me.colMBNC_WIDTH)
        Me.dx_GridBand_Mess.Columns.Add(Me.colMBNC_WASHING)
        Me.dx_GridBand_Mess.Columns.Add(Me.colMBNC_DRY)
        Me.dx_GridBand_Mess.Columns.Add(Me.colMBNC_FCN)
        Me.dx_GridBand_Mess.Name = "dx_GridBand_Mess"
        Me.dx_GridBand_Mess.VisibleIndex = 1
        Me.dx_GridBand_Mess.Width = 427
        '
        'colCLRM_ID
        '
        Me.colCLRM_ID.Caption = "Χρώμα"
        Me.colCLRM_ID.FieldName = "XmlCarpet.CLRM_ID.CLRM_GRDESC"
        Me.colCLRM_ID.Name = "colCLRM_ID"
        Me.colCLRM_ID.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colCLRM_ID.Visible = True
        Me.colCLRM_ID.Width = 55
        '
        'colSZ_ID
        '
        Me.colSZ_ID.Caption = "Μέγεθος"
        Me.colSZ_ID.FieldName = "XmlCarpet.SZ_ID.SZ_GRDESC"
        Me.colSZ_ID.Name = "colSZ_ID"
        Me.colSZ_ID.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colSZ_ID.Visible = True
        '
        'colMBNC_POSITION
        '
        Me.colMBNC_POSITION.Caption = "Θέση"
        Me.colMBNC_POSITION.FieldName = "XmlCarpet.MBNC_POSITION.STGL_GRDESC"
        Me.colMBNC_POSITION.Name = "colMBNC_POSITION"
        Me.colMBNC_POSITION.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colMBNC_POSITION.Visible = True
        Me.colMBNC_POSITION.Width = 38
        '
        'colMBNC_HEIGTH
        '
        Me.colMBNC_HEIGTH.Caption = "Μήκος"
        Me.colMBNC_HEIGTH.DisplayFormat.FormatString = "n2"
        Me.colMBNC_HEIGTH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMBNC_HEIGTH.FieldName = "XmlCarpet.MBNC_HEIGTH"
        Me.colMBNC_HEIGTH.Name = "colMBNC_HEIGTH"
        Me.colMBNC_HEIGTH.Visible = True
        Me.colMBNC_HEIGTH.Width = 73
        '
        'colMBNC_WIDTH
        '
        Me.colMBNC_WIDTH.Caption = "Πλάτος"
        Me.colMBNC_WIDTH.DisplayFormat.FormatString = "n2"
        Me.colMBNC_WIDTH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMBNC_WIDTH.FieldName = "XmlCarpet.MBNC_WIDTH"
        Me.colMBNC_WIDTH.Name = "colMBNC_WIDTH"
        Me.colMBNC_WIDTH.Visible = True
        Me.colMBNC_WIDTH.Width = 66
        '
        'colMBNC_WASHING
        '
        Me.colMBNC_WASHING.Caption = "Πλύθηκε"
        Me.colMBNC_WASHING.FieldName = "MBNC_WASHING"
        Me.colMBNC_WASHING.Name = "colMBNC_WASHING"
        Me.colMBNC_WASHING.OptionsColumn.ShowInCustomizationForm = False
        Me.colMBNC_WASHING.Width = 44
        '
        'colMBNC_DRY
        '
        Me.colMBNC_DRY.Caption = "Στέγνωσε"
        Me.colMBNC_DRY.FieldName = "MBNC_DRY"
        Me.colMBNC_DRY.Name = "colMBNC_DRY"
        Me.colMBNC_DRY.OptionsColumn.ShowInCustomizationForm = False
        Me.colMBNC_DRY.Width = 44
        '
        'colMBNC_FCN
        '
        Me.colMBNC_FCN.Caption = "Φασόν"
        Me.colMBNC_FCN.FieldName = "MBNC_FCN"
        Me.colMBNC_FCN.Name = "colMBNC_FCN"
        Me.colMBNC_FCN.OptionsColumn.ShowInCustomizationForm = False
        Me.colMBNC_FCN.Width = 44
        '
        'dx_GridBand_Storage
        '
        Me.dx_GridBand_Storage.Caption = "Αποθήκη"
        Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Categorie)
        Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Color)
        Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Size)
        Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Length)
        Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Width)
        Me.dx_GridBand_Storage.Columns.Add(Me.dx_bgc_Carpet_Shelf)
        Me.dx_GridBand_Storage.Name = "dx_GridBand_Storage"
        Me.dx_GridBand_Storage.VisibleIndex = 2
        Me.dx_GridBand_Storage.Width = 299
        '
        'dx_bgc_Carpet_Color
        '
        Me.dx_bgc_Carpet_Color.Caption = "Χρώμα"
        Me.dx_bgc_Carpet_Color.FieldName = "Carpet.Color.DESCRIPTION"
        Me.dx_bgc_Carpet_Color.Name = "dx_bgc_Carpet_Color"
        Me.dx_bgc_Carpet_Color.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.dx_bgc_Carpet_Color.Visible = True
        Me.dx_bgc_Carpet_Color.Width = 55
        '
        'dx_bgc_Carpet_Size
        '
        Me.dx_bgc_Carpet_Size.Caption = "Μέγεθος"
        Me.dx_bgc_Carpet_Size.FieldName = "Carpet.Size.DESCRIPTION"
        Me.dx_bgc_Carpet_Size.Name = "dx_bgc_Carpet_Size"
        Me.dx_bgc_Carpet_Size.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.dx_bgc_Carpet_Size.Visible = True
        Me.dx_bgc_Carpet_Size.Width = 55
        '
        'dx_bgc_Carpet_Length
        '
        Me.dx_bgc_Carpet_Length.Caption = "Μήκος"
        Me.dx_bgc_Carpet_Length.DisplayFormat.FormatString = "n2"
        Me.dx_bgc_Carpet_Length.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_bgc_Carpet_Length.FieldName = "Carpet.Length"
        Me.dx_bgc_Carpet_Length.Name = "dx_bgc_Carpet_Length"
        Me.dx_bgc_Carpet_Length.Visible = True
        Me.dx_bgc_Carpet_Length.Width = 44
        '
        'dx_bgc_Carpet_Width
        '
        Me.dx_bgc_Carpet_Width.Caption = "Πλάτος"
        Me.dx_bgc_Carpet_Width.DisplayFormat.FormatString = "n2"
        Me.dx_bgc_Carpet_Width.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dx_bgc_Carpet_Width.FieldName = "Carpet.Width"
        Me.dx_bgc_Carpet_Width.Name = "dx_bgc_Carpet_Width"
        Me.dx_bgc_Carpet_Width.Visible = True
        Me.dx_bgc_Carpet_Width.Width = 45
        '
        'dx_bgc_Carpet_Shelf
        '
        Me.dx_bgc_Carpet_Shelf.Caption = "Θέση"
        Me.dx_bgc_Carpet_Shelf.FieldName = "Carpet.Shelf.DESCRIPTION"
        Me.dx_bgc_Carpet_Shelf.Name = "dx_bgc_Carpet_Shelf"
        Me.dx_bgc_Carpet_Shelf.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.dx_bgc_Carpet_Shelf.Visible = True
        Me.dx_bgc_Carpet_Shelf.Width = 59
        '
        'dx_GridBand_Dates
        '
        Me.dx_GridBand_Dates.Caption = "Ημερομηνίες"
        Me.dx_GridBand_Dates.Columns.Add(Me.colMBNC_PACKING)
        Me.dx_GridBand_Dates.Columns.Add(Me.colMBNC_DEPOSITION)
        Me.dx_GridBand_Dates.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Right
        Me.dx_GridBand_Dates.Name = "dx_GridBand_Dates"
        Me.dx_GridBand_Dates.VisibleIndex = 3
        Me.dx_GridBand_Dates.Width = 200
        '
        'colMBNC_PACKING
        '
        Me.colMBNC_PACKING.Caption = "Συσκευάστηκε"
        Me.colMBNC_PACKING.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
        Me.colMBNC_PACKING.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMBNC_PACKING.FieldName = "XmlCarpet.MBNC_PACKING"
        Me.colMBNC_PACKING.Name = "colMBNC_PACKING"
        Me.colMBNC_PACKING.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colMBNC_PACKING.Visible = True
        Me.colMBNC_PACKING.Width = 100
        '
        'colMBNC_DEPOSITION
        '
        Me.colMBNC_DEPOSITION.Caption = "Τοποθετήθηκε"
        Me.colMBNC_DEPOSITION.DisplayFormat.FormatString = "dd/MM/yy HH:mm"
        Me.colMBNC_DEPOSITION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMBNC_DEPOSITION.FieldName = "XmlCarpet.MBNC_DEPOSITION"
        Me.colMBNC_DEPOSITION.Name = "colMBNC_DEPOSITION"
        Me.colMBNC_DEPOSITION.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
        Me.colMBNC_DEPOSITION.Visible = True
        Me.colMBNC_DEPOSITION.Width = 100
        '
        'dx_ri_gle_Position
        '
        Me.dx_ri_gle_Position.AutoHeight = False
        Me.dx_ri_gle_Position.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_gle_Position.DisplayMember = "STGL_CODE"
        Me.dx_ri_gle_Position.Name = "dx_ri_gle_Position"
        Me.dx_ri_gle_Position.ValueMember = "STGL_ID"
        Me.dx_ri_gle_Position.View = Me.GridView6
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'dx_ri_gle_Seazon
        '
        Me.dx_ri_gle_Seazon.AutoHeight = False
        Me.dx_ri_gle_Seazon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_gle_Seazon.DisplayMember = "SZN_GRDESC"
        Me.dx_ri_gle_Seazon.Name = "dx_ri_gle_Seazon"
        Me.dx_ri_gle_Seazon.ValueMember = "SZN_ID"
        Me.dx_ri_gle_Seazon.View = Me.GridView7
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemGridLookUpEdit1
        '
        Me.RepositoryItemGridLookUpEdit1.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.View = Me.GridView1
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'dx_ri_gle_Color
        '
        Me.dx_ri_gle_Color.AutoHeight = False
        Me.dx_ri_gle_Color.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_gle_Color.Name = "dx_ri_gle_Color"
        Me.dx_ri_gle_Color.View = Me.RepositoryItemGridLookUpEdit2View
        '
        'RepositoryItemGridLookUpEdit2View
        '
        Me.RepositoryItemGridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit2View.Name = "RepositoryItemGridLookUpEdit2View"
        Me.RepositoryItemGridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        '
        'dx_ri_gle_Size
        '
        Me.dx_ri_gle_Size.AutoHeight = False
        Me.dx_ri_gle_Size.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ri_gle_Size.Name = "dx_ri_gle_Size"
        Me.dx_ri_gle_Size.View = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'uc_XmlMess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "uc_XmlMess"
        Me.Size = New System.Drawing.Size(1351, 636)
        CType(Me.dx_ri_gle_categorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_icbe_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_gle_Position, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_gle_Seazon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_gle_Color, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_gle_Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_ri_gle_categorie As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_ri_gle_Seazon As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_ri_gle_Position As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemGridLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_ri_icbe_Status As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents dx_bgc_State As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_bgc_Code As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMTRC_ID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCLRM_ID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSZ_ID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_POSITION As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_WIDTH As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_HEIGTH As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_WASHING As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_DRY As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_PACKING As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_DEPOSITION As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMBNC_FCN As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_GridBand_Carpet As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_GridBand_Mess As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_GridBand_Storage As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_GridBand_Dates As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dx_bgc_Carpet_Categorie As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_bgc_Carpet_Length As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_bgc_Carpet_Width As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_bgc_Carpet_Color As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_bgc_Carpet_Size As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_bgc_Carpet_Shelf As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_ri_gle_Color As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_ri_gle_Size As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
End Class

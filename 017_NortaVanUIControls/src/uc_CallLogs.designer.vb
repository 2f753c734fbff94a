<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CallLogs
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TileColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition7 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition8 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileRowDefinition6 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileRowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan10 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan11 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan12 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement13 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement14 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement15 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_CallLogs))
        Dim TileColumnDefinition9 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition10 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition11 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition12 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileRowDefinition8 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileRowDefinition9 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileRowDefinition10 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan13 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan14 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan15 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement19 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement20 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim Transition1 As DevExpress.Utils.Animation.Transition = New DevExpress.Utils.Animation.Transition()
        Dim ZoomTransition1 As DevExpress.Utils.Animation.ZoomTransition = New DevExpress.Utils.Animation.ZoomTransition()
        Me.dx_tvc_Customer = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tv_CallerID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Time = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Status = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tcv_Customer = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tcv_HomePhone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Address = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Photo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.PanelControl = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.TileView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.dx_GridControl_details = New DevExpress.XtraGrid.GridControl()
        Me.dx_tileview_details = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.dx_wubp = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.TransitionManager = New DevExpress.Utils.Animation.TransitionManager(Me.components)
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_GridControl_details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tileview_details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dx_tvc_Customer
        '
        Me.dx_tvc_Customer.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_tvc_Customer.AppearanceCell.Options.UseFont = True
        Me.dx_tvc_Customer.Caption = "Πελάτης"
        Me.dx_tvc_Customer.FieldName = "Customer.FullName"
        Me.dx_tvc_Customer.Name = "dx_tvc_Customer"
        Me.dx_tvc_Customer.Visible = True
        Me.dx_tvc_Customer.VisibleIndex = 1
        '
        'dx_tv_CallerID
        '
        Me.dx_tv_CallerID.Caption = "Τηλέφωνο"
        Me.dx_tv_CallerID.FieldName = "CallerID"
        Me.dx_tv_CallerID.Name = "dx_tv_CallerID"
        Me.dx_tv_CallerID.Visible = True
        Me.dx_tv_CallerID.VisibleIndex = 2
        '
        'dx_tvc_Time
        '
        Me.dx_tvc_Time.Caption = "Ωρα"
        Me.dx_tvc_Time.DisplayFormat.FormatString = "dddd dd MMMM HH:mm"
        Me.dx_tvc_Time.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dx_tvc_Time.FieldName = "DoDate"
        Me.dx_tvc_Time.Name = "dx_tvc_Time"
        Me.dx_tvc_Time.Visible = True
        Me.dx_tvc_Time.VisibleIndex = 0
        '
        'dx_tvc_Status
        '
        Me.dx_tvc_Status.Caption = "Κατάσταση"
        Me.dx_tvc_Status.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.dx_tvc_Status.ImageOptions.ImageIndex = 0
        Me.dx_tvc_Status.MaxWidth = 75
        Me.dx_tvc_Status.MinWidth = 75
        Me.dx_tvc_Status.Name = "dx_tvc_Status"
        Me.dx_tvc_Status.OptionsColumn.FixedWidth = True
        Me.dx_tvc_Status.Visible = True
        Me.dx_tvc_Status.VisibleIndex = 3
        '
        'dx_tcv_Customer
        '
        Me.dx_tcv_Customer.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_tcv_Customer.AppearanceCell.Options.UseFont = True
        Me.dx_tcv_Customer.Caption = "Πελάτης"
        Me.dx_tcv_Customer.FieldName = "FullName"
        Me.dx_tcv_Customer.Name = "dx_tcv_Customer"
        Me.dx_tcv_Customer.Visible = True
        Me.dx_tcv_Customer.VisibleIndex = 1
        '
        'dx_tcv_HomePhone
        '
        Me.dx_tcv_HomePhone.Caption = "Τηλέφωνο"
        Me.dx_tcv_HomePhone.FieldName = "HomePhone"
        Me.dx_tcv_HomePhone.Name = "dx_tcv_HomePhone"
        Me.dx_tcv_HomePhone.Visible = True
        Me.dx_tcv_HomePhone.VisibleIndex = 2
        '
        'dx_tvc_Address
        '
        Me.dx_tvc_Address.Caption = "Διεύθυνση"
        Me.dx_tvc_Address.FieldName = "Address"
        Me.dx_tvc_Address.Name = "dx_tvc_Address"
        Me.dx_tvc_Address.Visible = True
        Me.dx_tvc_Address.VisibleIndex = 0
        '
        'dx_tvc_Photo
        '
        Me.dx_tvc_Photo.Caption = "Κατάσταση"
        Me.dx_tvc_Photo.ImageOptions.ImageIndex = 0
        Me.dx_tvc_Photo.Name = "dx_tvc_Photo"
        Me.dx_tvc_Photo.Visible = True
        Me.dx_tvc_Photo.VisibleIndex = 3
        '
        'PanelControl
        '
        Me.PanelControl.Controls.Add(Me.GridControl)
        Me.PanelControl.Controls.Add(Me.dx_GridControl_details)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(319, 365)
        Me.PanelControl.TabIndex = 3
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(2, 2)
        Me.GridControl.MainView = Me.TileView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(315, 361)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView})
        '
        'TileView
        '
        Me.TileView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_tvc_Customer, Me.dx_tvc_Time, Me.dx_tv_CallerID, Me.dx_tvc_Status})
        Me.TileView.GridControl = Me.GridControl
        Me.TileView.Images = Me.SvgImageCollection
        Me.TileView.Name = "TileView"
        Me.TileView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView.OptionsTiles.IndentBetweenItems = 0
        Me.TileView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(4)
        Me.TileView.OptionsTiles.ItemSize = New System.Drawing.Size(248, 60)
        Me.TileView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.MultiColumn
        Me.TileView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView.OptionsTiles.RowCount = 0
        TileColumnDefinition5.Length.Value = 60.0R
        TileColumnDefinition6.Length.Value = 89.0R
        TileColumnDefinition7.Length.Value = 31.0R
        TileColumnDefinition8.Length.Value = 60.0R
        Me.TileView.TileColumns.Add(TileColumnDefinition5)
        Me.TileView.TileColumns.Add(TileColumnDefinition6)
        Me.TileView.TileColumns.Add(TileColumnDefinition7)
        Me.TileView.TileColumns.Add(TileColumnDefinition8)
        Me.TileView.TileRows.Add(TileRowDefinition5)
        Me.TileView.TileRows.Add(TileRowDefinition6)
        Me.TileView.TileRows.Add(TileRowDefinition7)
        TableSpan10.ColumnIndex = 1
        TableSpan10.ColumnSpan = 3
        TableSpan11.RowSpan = 3
        TableSpan12.ColumnIndex = 1
        TableSpan12.ColumnSpan = 3
        TableSpan12.RowIndex = 2
        Me.TileView.TileSpans.Add(TableSpan10)
        Me.TileView.TileSpans.Add(TableSpan11)
        Me.TileView.TileSpans.Add(TableSpan12)
        TileViewItemElement13.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        TileViewItemElement13.Appearance.Normal.Options.UseFont = True
        TileViewItemElement13.Column = Me.dx_tvc_Customer
        TileViewItemElement13.ColumnIndex = 2
        TileViewItemElement13.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement13.StretchHorizontal = True
        TileViewItemElement13.Text = "dx_tvc_Customer"
        TileViewItemElement14.Column = Me.dx_tv_CallerID
        TileViewItemElement14.ColumnIndex = 1
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement14.RowIndex = 1
        TileViewItemElement14.StretchHorizontal = True
        TileViewItemElement14.Text = "dx_tv_CallerID"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement15.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement15.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        TileViewItemElement15.Column = Me.dx_tvc_Time
        TileViewItemElement15.ColumnIndex = 3
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement15.RowIndex = 2
        TileViewItemElement15.StretchHorizontal = True
        TileViewItemElement15.Text = "dx_tvc_Time"
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement16.Column = Me.dx_tvc_Status
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.ImageOptions.ImageIndex = 0
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement16.MaxWidth = 48
        TileViewItemElement16.StretchHorizontal = True
        TileViewItemElement16.StretchVertical = True
        TileViewItemElement16.Text = "dx_tvc_Status"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement16.TextVisible = False
        TileViewItemElement16.Width = 48
        Me.TileView.TileTemplate.Add(TileViewItemElement13)
        Me.TileView.TileTemplate.Add(TileViewItemElement14)
        Me.TileView.TileTemplate.Add(TileViewItemElement15)
        Me.TileView.TileTemplate.Add(TileViewItemElement16)
        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.SvgImageCollection.Add("Active", CType(resources.GetObject("SvgImageCollection.Active"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection.Add("Incoming", CType(resources.GetObject("SvgImageCollection.Incoming"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection.Add("Outgoing", CType(resources.GetObject("SvgImageCollection.Outgoing"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection.Add("Rejected", CType(resources.GetObject("SvgImageCollection.Rejected"), DevExpress.Utils.Svg.SvgImage))
        '
        'dx_GridControl_details
        '
        Me.dx_GridControl_details.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dx_GridControl_details.Location = New System.Drawing.Point(2, 2)
        Me.dx_GridControl_details.MainView = Me.dx_tileview_details
        Me.dx_GridControl_details.Name = "dx_GridControl_details"
        Me.dx_GridControl_details.Size = New System.Drawing.Size(315, 361)
        Me.dx_GridControl_details.TabIndex = 2
        Me.dx_GridControl_details.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dx_tileview_details})
        '
        'dx_tileview_details
        '
        Me.dx_tileview_details.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_tcv_Customer, Me.dx_tvc_Address, Me.dx_tcv_HomePhone, Me.dx_tvc_Photo})
        Me.dx_tileview_details.GridControl = Me.dx_GridControl_details
        Me.dx_tileview_details.Images = Me.SvgImageCollection
        Me.dx_tileview_details.Name = "dx_tileview_details"
        Me.dx_tileview_details.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.dx_tileview_details.OptionsTiles.IndentBetweenGroups = 0
        Me.dx_tileview_details.OptionsTiles.IndentBetweenItems = 0
        Me.dx_tileview_details.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(4)
        Me.dx_tileview_details.OptionsTiles.ItemSize = New System.Drawing.Size(248, 60)
        Me.dx_tileview_details.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.MultiColumn
        Me.dx_tileview_details.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.dx_tileview_details.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.dx_tileview_details.OptionsTiles.RowCount = 0
        Me.dx_tileview_details.TileColumns.Add(TileColumnDefinition9)
        Me.dx_tileview_details.TileColumns.Add(TileColumnDefinition10)
        Me.dx_tileview_details.TileColumns.Add(TileColumnDefinition11)
        Me.dx_tileview_details.TileColumns.Add(TileColumnDefinition12)
        Me.dx_tileview_details.TileRows.Add(TileRowDefinition8)
        Me.dx_tileview_details.TileRows.Add(TileRowDefinition9)
        Me.dx_tileview_details.TileRows.Add(TileRowDefinition10)
        TableSpan13.ColumnIndex = 1
        TableSpan13.ColumnSpan = 3
        TableSpan14.RowSpan = 3
        TableSpan15.ColumnIndex = 1
        TableSpan15.ColumnSpan = 3
        TableSpan15.RowIndex = 2
        Me.dx_tileview_details.TileSpans.Add(TableSpan13)
        Me.dx_tileview_details.TileSpans.Add(TableSpan14)
        Me.dx_tileview_details.TileSpans.Add(TableSpan15)
        TileViewItemElement17.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        TileViewItemElement17.Appearance.Normal.Options.UseFont = True
        TileViewItemElement17.Column = Me.dx_tcv_Customer
        TileViewItemElement17.ColumnIndex = 2
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement17.StretchHorizontal = True
        TileViewItemElement17.Text = "dx_tcv_Customer"
        TileViewItemElement18.Column = Me.dx_tcv_HomePhone
        TileViewItemElement18.ColumnIndex = 1
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement18.RowIndex = 1
        TileViewItemElement18.StretchHorizontal = True
        TileViewItemElement18.Text = "dx_tcv_HomePhone"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement19.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement19.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        TileViewItemElement19.Column = Me.dx_tvc_Address
        TileViewItemElement19.ColumnIndex = 3
        TileViewItemElement19.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement19.RowIndex = 2
        TileViewItemElement19.StretchHorizontal = True
        TileViewItemElement19.Text = "TileViewColumn2"
        TileViewItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement20.Column = Me.dx_tvc_Photo
        TileViewItemElement20.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement20.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TileViewItemElement20.StretchHorizontal = True
        TileViewItemElement20.StretchVertical = True
        TileViewItemElement20.Text = "dx_tvc_Address"
        TileViewItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement20.TextVisible = False
        Me.dx_tileview_details.TileTemplate.Add(TileViewItemElement17)
        Me.dx_tileview_details.TileTemplate.Add(TileViewItemElement18)
        Me.dx_tileview_details.TileTemplate.Add(TileViewItemElement19)
        Me.dx_tileview_details.TileTemplate.Add(TileViewItemElement20)
        '
        'dx_wubp
        '
        WindowsUIButtonImageOptions1.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_wubp.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Button", False, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1, True)})
        Me.dx_wubp.Dock = System.Windows.Forms.DockStyle.Top
        Me.dx_wubp.Location = New System.Drawing.Point(0, 0)
        Me.dx_wubp.Name = "dx_wubp"
        Me.dx_wubp.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.dx_wubp.Size = New System.Drawing.Size(319, 65)
        Me.dx_wubp.TabIndex = 1
        Me.dx_wubp.Text = "WindowsUIButtonPanel1"
        '
        'TransitionManager
        '
        Me.TransitionManager.FrameCount = 200
        Transition1.BarWaitingIndicatorProperties.Caption = ""
        Transition1.BarWaitingIndicatorProperties.Description = ""
        Transition1.Control = Me.PanelControl
        Transition1.EasingMode = DevExpress.Data.Utils.EasingMode.EaseInOut
        Transition1.LineWaitingIndicatorProperties.AnimationElementCount = 5
        Transition1.LineWaitingIndicatorProperties.Caption = ""
        Transition1.LineWaitingIndicatorProperties.Description = ""
        Transition1.RingWaitingIndicatorProperties.AnimationElementCount = 5
        Transition1.RingWaitingIndicatorProperties.Caption = ""
        Transition1.RingWaitingIndicatorProperties.Description = ""
        Transition1.TransitionType = ZoomTransition1
        Transition1.WaitingIndicatorProperties.Caption = ""
        Transition1.WaitingIndicatorProperties.Description = ""
        Me.TransitionManager.Transitions.Add(Transition1)
        '
        'uc_CallLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.dx_wubp)
        Me.Name = "uc_CallLogs"
        Me.Size = New System.Drawing.Size(319, 430)
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_GridControl_details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tileview_details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents dx_tvc_Time As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Customer As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tv_CallerID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Status As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents dx_wubp As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents TransitionManager As DevExpress.Utils.Animation.TransitionManager
    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dx_GridControl_details As DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_tileview_details As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents dx_tcv_Customer As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Address As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tcv_HomePhone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Photo As DevExpress.XtraGrid.Columns.TileViewColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_VoipClient
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_VoipClient))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.dx_tvc_FullName = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Address = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_tvc_Active = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.dx_rici_Active = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.dx_NavFrame = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.dx_np_WhoIs = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.TileView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.dx_np_CustomerPhones = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DialPad = New NortaVan.Services.CallCenter.DialPad()
        Me.dx_np_Numbers = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.dx_sb_Entry = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_sb_Other = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_sb_Mobile = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_sb_Work = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_sb_Home = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dx_rici_Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_NavFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dx_NavFrame.SuspendLayout()
        Me.dx_np_WhoIs.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dx_np_CustomerPhones.SuspendLayout()
        Me.dx_np_Numbers.SuspendLayout()
        Me.SuspendLayout()
        '
        'dx_tvc_FullName
        '
        Me.dx_tvc_FullName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.dx_tvc_FullName.AppearanceCell.Options.UseFont = True
        Me.dx_tvc_FullName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.dx_tvc_FullName.AppearanceHeader.Options.UseFont = True
        Me.dx_tvc_FullName.Caption = "Ονοματεπώνυμο"
        Me.dx_tvc_FullName.FieldName = "FullName"
        Me.dx_tvc_FullName.Name = "dx_tvc_FullName"
        Me.dx_tvc_FullName.Visible = True
        Me.dx_tvc_FullName.VisibleIndex = 0
        Me.dx_tvc_FullName.Width = 273
        '
        'dx_tvc_Address
        '
        Me.dx_tvc_Address.Caption = "Διεύθυνση"
        Me.dx_tvc_Address.FieldName = "Address"
        Me.dx_tvc_Address.Name = "dx_tvc_Address"
        Me.dx_tvc_Address.Visible = True
        Me.dx_tvc_Address.VisibleIndex = 1
        Me.dx_tvc_Address.Width = 273
        '
        'dx_tvc_Active
        '
        Me.dx_tvc_Active.Caption = "Ενεργός"
        Me.dx_tvc_Active.ColumnEdit = Me.dx_rici_Active
        Me.dx_tvc_Active.FieldName = "Active"
        Me.dx_tvc_Active.Name = "dx_tvc_Active"
        Me.dx_tvc_Active.Visible = True
        Me.dx_tvc_Active.VisibleIndex = 2
        '
        'dx_rici_Active
        '
        Me.dx_rici_Active.AutoHeight = False
        Me.dx_rici_Active.CheckBoxOptions.Style = CType(8, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.dx_rici_Active.Name = "dx_rici_Active"
        '
        'WindowsUIButtonPanel
        '
        Me.WindowsUIButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowsUIButtonPanel.Images = Me.ImageCollection
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(0, 283)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(304, 66)
        Me.WindowsUIButtonPanel.TabIndex = 1
        Me.WindowsUIButtonPanel.Text = "WindowsUIButtonPanel1"
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "dialpad.png")
        Me.ImageCollection.Images.SetKeyName(1, "1491307110_BT_iphone.png")
        Me.ImageCollection.Images.SetKeyName(2, "1491307092_office.png")
        Me.ImageCollection.Images.SetKeyName(3, "phone.png")
        '
        'dx_NavFrame
        '
        Me.dx_NavFrame.Controls.Add(Me.dx_np_WhoIs)
        Me.dx_NavFrame.Controls.Add(Me.dx_np_CustomerPhones)
        Me.dx_NavFrame.Controls.Add(Me.dx_np_Numbers)
        Me.dx_NavFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dx_NavFrame.Location = New System.Drawing.Point(0, 0)
        Me.dx_NavFrame.Name = "dx_NavFrame"
        Me.dx_NavFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.dx_np_WhoIs, Me.dx_np_CustomerPhones, Me.dx_np_Numbers})
        Me.dx_NavFrame.SelectedPage = Me.dx_np_WhoIs
        Me.dx_NavFrame.Size = New System.Drawing.Size(304, 283)
        Me.dx_NavFrame.TabIndex = 0
        Me.dx_NavFrame.TransitionAnimationProperties.FrameCount = 500
        Me.dx_NavFrame.TransitionAnimationProperties.FrameInterval = 5000
        Me.dx_NavFrame.TransitionType = CType(0, DevExpress.Utils.Animation.Transitions)
        '
        'dx_np_WhoIs
        '
        Me.dx_np_WhoIs.Caption = "dx_np_WhoIs"
        Me.dx_np_WhoIs.Controls.Add(Me.GridControl)
        Me.dx_np_WhoIs.Name = "dx_np_WhoIs"
        Me.dx_np_WhoIs.Size = New System.Drawing.Size(304, 283)
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.TileView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dx_rici_Active})
        Me.GridControl.Size = New System.Drawing.Size(304, 283)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView})
        '
        'TileView
        '
        Me.TileView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.dx_tvc_FullName, Me.dx_tvc_Address, Me.dx_tvc_Active})
        Me.TileView.GridControl = Me.GridControl
        Me.TileView.Name = "TileView"
        Me.TileView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView.OptionsTiles.IndentBetweenItems = 0
        Me.TileView.OptionsTiles.ItemSize = New System.Drawing.Size(248, 70)
        Me.TileView.OptionsTiles.LayoutMode = CType(2, DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode)
        Me.TileView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView.OptionsTiles.RowCount = 0
        Me.TileView.TileColumns.Add(TableColumnDefinition1)
        Me.TileView.TileColumns.Add(TableColumnDefinition2)
        Me.TileView.TileColumns.Add(TableColumnDefinition3)
        Me.TileView.TileRows.Add(TableRowDefinition1)
        Me.TileView.TileRows.Add(TableRowDefinition2)
        Me.TileView.TileRows.Add(TableRowDefinition3)
        TableSpan1.ColumnSpan = 3
        TableSpan2.ColumnSpan = 3
        TableSpan2.RowIndex = 1
        Me.TileView.TileSpans.Add(TableSpan1)
        Me.TileView.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.dx_tvc_FullName
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.Text = "dx_tvc_FullName"
        TileViewItemElement2.Column = Me.dx_tvc_Address
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.StretchHorizontal = True
        TileViewItemElement2.Text = "dx_tvc_Address"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Column = Me.dx_tvc_Active
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 2
        TileViewItemElement3.Text = "dx_tvc_Active"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileView.TileTemplate.Add(TileViewItemElement1)
        Me.TileView.TileTemplate.Add(TileViewItemElement2)
        Me.TileView.TileTemplate.Add(TileViewItemElement3)
        '
        'dx_np_CustomerPhones
        '
        Me.dx_np_CustomerPhones.Caption = "dx_np_CustomerPhones"
        Me.dx_np_CustomerPhones.Controls.Add(Me.DialPad)
        Me.dx_np_CustomerPhones.Name = "dx_np_CustomerPhones"
        Me.dx_np_CustomerPhones.Size = New System.Drawing.Size(304, 283)
        '
        'DialPad
        '
        Me.DialPad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DialPad.Location = New System.Drawing.Point(0, 0)
        Me.DialPad.Name = "DialPad"
        Me.DialPad.Size = New System.Drawing.Size(304, 283)
        Me.DialPad.TabIndex = 0
        '
        'dx_np_Numbers
        '
        Me.dx_np_Numbers.Caption = "dx_np_Numbers"
        Me.dx_np_Numbers.Controls.Add(Me.dx_sb_Entry)
        Me.dx_np_Numbers.Controls.Add(Me.dx_sb_Other)
        Me.dx_np_Numbers.Controls.Add(Me.dx_sb_Mobile)
        Me.dx_np_Numbers.Controls.Add(Me.dx_sb_Work)
        Me.dx_np_Numbers.Controls.Add(Me.dx_sb_Home)
        Me.dx_np_Numbers.Name = "dx_np_Numbers"
        Me.dx_np_Numbers.Size = New System.Drawing.Size(304, 283)
        '
        'dx_sb_Entry
        '
        Me.dx_sb_Entry.ImageOptions.ImageIndex = 0
        Me.dx_sb_Entry.ImageOptions.ImageList = Me.ImageCollection
        Me.dx_sb_Entry.ImageOptions.ImageToTextAlignment = CType(1, DevExpress.XtraEditors.ImageAlignToText)
        Me.dx_sb_Entry.ImageOptions.ImageToTextIndent = 10
        Me.dx_sb_Entry.Location = New System.Drawing.Point(20, 190)
        Me.dx_sb_Entry.Name = "dx_sb_Entry"
        Me.dx_sb_Entry.Size = New System.Drawing.Size(265, 66)
        Me.dx_sb_Entry.TabIndex = 4
        Me.dx_sb_Entry.Text = "Πληκτρολόγηση"
        '
        'dx_sb_Other
        '
        Me.dx_sb_Other.ImageOptions.ImageIndex = 3
        Me.dx_sb_Other.ImageOptions.ImageList = Me.ImageCollection
        Me.dx_sb_Other.ImageOptions.ImageToTextAlignment = CType(8, DevExpress.XtraEditors.ImageAlignToText)
        Me.dx_sb_Other.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.dx_sb_Other.Location = New System.Drawing.Point(151, 108)
        Me.dx_sb_Other.Name = "dx_sb_Other"
        Me.dx_sb_Other.Size = New System.Drawing.Size(134, 75)
        Me.dx_sb_Other.TabIndex = 3
        Me.dx_sb_Other.Text = "Αλλο"
        '
        'dx_sb_Mobile
        '
        Me.dx_sb_Mobile.ImageOptions.ImageIndex = 1
        Me.dx_sb_Mobile.ImageOptions.ImageList = Me.ImageCollection
        Me.dx_sb_Mobile.ImageOptions.ImageToTextAlignment = CType(8, DevExpress.XtraEditors.ImageAlignToText)
        Me.dx_sb_Mobile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.dx_sb_Mobile.Location = New System.Drawing.Point(20, 108)
        Me.dx_sb_Mobile.Name = "dx_sb_Mobile"
        Me.dx_sb_Mobile.Size = New System.Drawing.Size(125, 75)
        Me.dx_sb_Mobile.TabIndex = 2
        Me.dx_sb_Mobile.Text = "Κινητό"
        '
        'dx_sb_Work
        '
        Me.dx_sb_Work.ImageOptions.ImageIndex = 2
        Me.dx_sb_Work.ImageOptions.ImageList = Me.ImageCollection
        Me.dx_sb_Work.ImageOptions.ImageToTextAlignment = CType(8, DevExpress.XtraEditors.ImageAlignToText)
        Me.dx_sb_Work.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.dx_sb_Work.Location = New System.Drawing.Point(151, 25)
        Me.dx_sb_Work.Name = "dx_sb_Work"
        Me.dx_sb_Work.Size = New System.Drawing.Size(134, 77)
        Me.dx_sb_Work.TabIndex = 1
        Me.dx_sb_Work.Text = "Εργασίας"
        '
        'dx_sb_Home
        '
        Me.dx_sb_Home.ImageOptions.Image = CType(resources.GetObject("dx_sb_Home.ImageOptions.Image"), System.Drawing.Image)
        Me.dx_sb_Home.ImageOptions.ImageToTextAlignment = CType(8, DevExpress.XtraEditors.ImageAlignToText)
        Me.dx_sb_Home.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.dx_sb_Home.Location = New System.Drawing.Point(20, 25)
        Me.dx_sb_Home.Name = "dx_sb_Home"
        Me.dx_sb_Home.Size = New System.Drawing.Size(125, 77)
        Me.dx_sb_Home.TabIndex = 0
        Me.dx_sb_Home.Text = "Οικείας"
        '
        'uc_VoipClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.dx_NavFrame)
        Me.Controls.Add(Me.WindowsUIButtonPanel)
        Me.Name = "uc_VoipClient"
        Me.Size = New System.Drawing.Size(304, 349)
        CType(Me.dx_rici_Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_NavFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dx_NavFrame.ResumeLayout(False)
        Me.dx_np_WhoIs.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dx_np_CustomerPhones.ResumeLayout(False)
        Me.dx_np_Numbers.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents dx_NavFrame As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents dx_np_WhoIs As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents dx_np_CustomerPhones As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DialPad As NortaVan.Services.CallCenter.DialPad
    Friend WithEvents dx_np_Numbers As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents dx_sb_Entry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Other As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Mobile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Work As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Home As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents dx_tvc_FullName As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Address As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_tvc_Active As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_rici_Active As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

End Class

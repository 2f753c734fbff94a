Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class oLink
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
        components = New System.ComponentModel.Container()
        Dim resources As ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(oLink))
        dx_BarManager = New DevExpress.XtraBars.BarManager(components)
        Bar1 = New DevExpress.XtraBars.Bar()
        dx_bbi_Link = New DevExpress.XtraBars.BarButtonItem()
        dx_bbi_Unlink = New DevExpress.XtraBars.BarButtonItem()
        barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        dx_GridControl = New DevExpress.XtraGrid.GridControl()
        SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(components)
        dx_GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(dx_BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dx_GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dx_GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' dx_BarManager
        ' 
        dx_BarManager.AllowCustomization = False
        dx_BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar1})
        dx_BarManager.DockControls.Add(barDockControlTop)
        dx_BarManager.DockControls.Add(barDockControlBottom)
        dx_BarManager.DockControls.Add(barDockControlLeft)
        dx_BarManager.DockControls.Add(barDockControlRight)
        dx_BarManager.DockWindowTabFont = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(161))
        dx_BarManager.Form = Me
        dx_BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {dx_bbi_Link, dx_bbi_Unlink, BarStaticItem1})
        dx_BarManager.MaxItemId = 3
        ' 
        ' Bar1
        ' 
        Bar1.BarName = "Tools"
        Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, dx_bbi_Link, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, dx_bbi_Unlink, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar1.OptionsBar.AllowQuickCustomization = False
        Bar1.OptionsBar.DrawDragBorder = False
        Bar1.OptionsBar.DrawSizeGrip = True
        Bar1.OptionsBar.UseWholeRow = True
        Bar1.Text = "Tools"
        Bar1.Visible = False
        ' 
        ' dx_bbi_Link
        ' 
        dx_bbi_Link.Caption = "Προσθήκη"
        dx_bbi_Link.Id = 0
        dx_bbi_Link.ImageOptions.SvgImage = CType(resources.GetObject("dx_bbi_Link.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        dx_bbi_Link.ImageOptions.SvgImageSize = New Size(32, 32)
        dx_bbi_Link.Name = "dx_bbi_Link"
        ' 
        ' dx_bbi_Unlink
        ' 
        dx_bbi_Unlink.Caption = "Διαγραφή"
        dx_bbi_Unlink.Id = 1
        dx_bbi_Unlink.ImageOptions.SvgImage = CType(resources.GetObject("dx_bbi_Unlink.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        dx_bbi_Unlink.ImageOptions.SvgImageSize = New Size(32, 32)
        dx_bbi_Unlink.Name = "dx_bbi_Unlink"
        ' 
        ' barDockControlTop
        ' 
        barDockControlTop.CausesValidation = False
        barDockControlTop.Dock = DockStyle.Top
        barDockControlTop.Location = New Point(0, 0)
        barDockControlTop.Manager = dx_BarManager
        barDockControlTop.Size = New Size(646, 40)
        ' 
        ' barDockControlBottom
        ' 
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = DockStyle.Bottom
        barDockControlBottom.Location = New Point(0, 353)
        barDockControlBottom.Manager = dx_BarManager
        barDockControlBottom.Size = New Size(646, 0)
        ' 
        ' barDockControlLeft
        ' 
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = DockStyle.Left
        barDockControlLeft.Location = New Point(0, 40)
        barDockControlLeft.Manager = dx_BarManager
        barDockControlLeft.Size = New Size(0, 313)
        ' 
        ' barDockControlRight
        ' 
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = DockStyle.Right
        barDockControlRight.Location = New Point(646, 40)
        barDockControlRight.Manager = dx_BarManager
        barDockControlRight.Size = New Size(0, 313)
        ' 
        ' BarStaticItem1
        ' 
        BarStaticItem1.Caption = "Πίνακας"
        BarStaticItem1.Id = 2
        BarStaticItem1.Name = "BarStaticItem1"
        ' 
        ' dx_GridControl
        ' 
        dx_GridControl.Dock = DockStyle.Fill
        dx_GridControl.EmbeddedNavigator.Buttons.Append.ImageIndex = 0
        dx_GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.First.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.ImageList = SvgImageCollection1
        dx_GridControl.EmbeddedNavigator.Buttons.Last.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.Next.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.Prev.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        dx_GridControl.EmbeddedNavigator.Buttons.Remove.ImageIndex = 1
        dx_GridControl.Location = New Point(0, 40)
        dx_GridControl.MainView = dx_GridView
        dx_GridControl.MenuManager = dx_BarManager
        dx_GridControl.Name = "dx_GridControl"
        dx_GridControl.Size = New Size(646, 313)
        dx_GridControl.TabIndex = 4
        dx_GridControl.UseEmbeddedNavigator = True
        dx_GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {dx_GridView})
        ' 
        ' SvgImageCollection1
        ' 
        SvgImageCollection1.ImageSize = New Size(24, 24)
        SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        SvgImageCollection1.Add("delete", "image://svgimages/scheduling/delete.svg")
        ' 
        ' dx_GridView
        ' 
        dx_GridView.GridControl = dx_GridControl
        dx_GridView.Name = "dx_GridView"
        dx_GridView.OptionsView.ShowGroupPanel = False
        ' 
        ' oLink
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(dx_GridControl)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        Name = "oLink"
        Size = New Size(646, 353)
        CType(dx_BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dx_GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dx_GridView, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents dx_BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dx_bbi_Link As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dx_bbi_Unlink As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents dx_GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection

End Class

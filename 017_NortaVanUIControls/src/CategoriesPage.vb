' Shows a receipt's categories as a vertical tile page with one tile per category entry. The full
' constructor stores the receipt and the entry list, styles the container, sets a subtitle and
' then calls Initialize. Initialize groups the entries by their CategoryType value and adds one
' MyCategoryTile per entry, each sharing the receipt.
Imports System.Collections.Generic
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.PersistentObjects

Public Class CategoriesPage
    Inherits TileContainer
    Private Receipt As Model.Receipt
    Private Fields As List(Of MyItemPair)
    ''' <summary>
    ''' Builds an empty page: no receipt or list is stored and no tiles are made.
    ''' </summary>
    Public Sub New()

        MyBase.New(UiHelper.Manager.Container)
    End Sub
    Public Sub New(ByVal Row As Model.Receipt, ByVal Fields As List(Of MyItemPair))

        MyBase.New(UiHelper.Manager.Container)
        Me.Receipt = Row
        Me.Fields = Fields
        Me.Properties.Padding = New System.Windows.Forms.Padding(10)
        Me.Properties.ShowGroupText = DevExpress.Utils.DefaultBoolean.False
        Me.Properties.ShowText = DevExpress.Utils.DefaultBoolean.False
        Me.Properties.ItemSize = 140
        Me.Properties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
        Me.Properties.AllowDrag = DevExpress.Utils.DefaultBoolean.True
        Me.Properties.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.Properties.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Properties.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Properties.IndentBetweenGroups = 15
        ' Orientation is also set to Horizontal above, but this later assignment wins, so the
        ' tiles are laid out vertically.
        Me.Properties.Orientation = System.Windows.Forms.Orientation.Vertical

        Me.Caption = "NortaVan .net 2025"
        ' Adds the "Νέα" prefix only while the receipt is still unsaved in its session; otherwise
        ' the subtitle starts with a blank.
        Me.Subtitle = String.Format("{0} παραλαβή : {1}", IIf(Row.Session.IsNewObject(Row), "Νέα", ""), Row.ACCEPTER.FullName)
        Initialize()
    End Sub
    Private Sub Initialize()
        Me.Items.Clear()
        ' Types are visited in the order they first appear. Within each type, entries are sorted
        ' so the largest Items value comes first; for example, Items 5, 2 and 9 become 9, 5, 2.
        For Each Kind In Fields.Select(Function(x) x.xpObj.GetMemberValue("CategoryType")).Distinct
            Dim Group As Core.General.CategoryTypes = CType(Kind, Core.General.CategoryTypes)
            For Each Field In Fields.Where(Function(x) x.xpObj.GetMemberValue("CategoryType") = Group).Distinct.OrderByDescending(Function(f) CType(f, MyItemPair).Items).ToList

                Dim Item As New MyCategoryTile(Receipt, Field)
                Me.Items.Add(Item)
            Next
        Next

    End Sub
End Class

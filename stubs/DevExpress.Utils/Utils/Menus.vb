' Stand-in for DevExpress.Utils.Menu: menu items that show as a plain Windows Forms context menu.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils.Menu

    Public Interface IDXMenuItemCollectionOwner
    End Interface

    Public Class DXMenuItemEventArgs
        Inherits EventArgs
        Public Sub New(item As DXMenuItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As DXMenuItem
    End Class

    Public Delegate Sub DXMenuItemEventHandler(sender As Object, e As DXMenuItemEventArgs)

    Public Class DXMenuItem
        Private ReadOnly _click As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub

        Public Sub New(caption As String, click As EventHandler, image As Image)
            Me.New(caption, click)
            ImageOptions.Image = image
        End Sub

        Public Property Caption As String
        Public Property Tag As Object
        Public Property BeginGroup As Boolean
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Shortcut As Shortcut
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions()
        Public Property Collection As DXMenuItemCollection

        Public Event Click As EventHandler

        ''' Runs the item's Click handlers and the owning menus' ItemClick, as a user's click does.
        Public Overridable Sub OnClick()
            RaiseEvent Click(Me, New DXMenuItemEventArgs(Me))
            Dim owner = TryCast(Collection?.Owner, DXSubMenuItem)
            While owner IsNot Nothing
                owner.RaiseItemClick(Me)
                owner = TryCast(owner.Collection?.Owner, DXSubMenuItem)
            End While
        End Sub

        Friend Overridable Function ToToolStripItem() As ToolStripItem
            ' The shown item takes only the caption, image, enabled and visible state. Shortcut is
            ' not passed on, unlike a DevExpress menu, which displays it. BeginGroup becomes a
            ' separator added by the parent.
            Dim mi As New ToolStripMenuItem(Caption, ImageOptions.Image) With {.Enabled = Enabled, .Visible = Visible, .Tag = Me}
            AddHandler mi.Click, Sub() OnClick()
            Return mi
        End Function
    End Class

    Public Class DXMenuCheckItem
        Inherits DXMenuItem
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub
        Public Sub New(caption As String, check As Boolean)
            MyBase.New(caption)
            Checked = check
        End Sub
        Public Property Checked As Boolean
        Public Event CheckedChanged As EventHandler
        Public Overrides Sub OnClick()
            Checked = Not Checked
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            MyBase.OnClick()
        End Sub
        Friend Overrides Function ToToolStripItem() As ToolStripItem
            Dim mi = CType(MyBase.ToToolStripItem(), ToolStripMenuItem)
            mi.Checked = Checked
            Return mi
        End Function
    End Class

    Public Class DXMenuItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of DXMenuItem)

        Public Sub New(owner As IDXMenuItemCollectionOwner)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Owner As IDXMenuItemCollectionOwner

        Protected Overrides Sub InsertItem(index As Integer, item As DXMenuItem)
            item.Collection = Me
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As DXMenuItem)
            item.Collection = Me
            MyBase.SetItem(index, item)
        End Sub
    End Class

    Public Class DXSubMenuItem
        Inherits DXMenuItem
        Implements IDXMenuItemCollectionOwner

        Public Sub New()
            _items = New DXMenuItemCollection(Me)
        End Sub

        Public Sub New(caption As String)
            Me.New()
            Me.Caption = caption
        End Sub

        Private ReadOnly _items As DXMenuItemCollection
        Public ReadOnly Property Items As DXMenuItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Event ItemClick As DXMenuItemEventHandler
        ''' <summary>
        ''' Never raised in this stub, unlike DevExpress, which raises it before the submenu opens.
        ''' </summary>
        Public Event BeforePopup As EventHandler

        Friend Sub RaiseItemClick(item As DXMenuItem)
            RaiseEvent ItemClick(Me, New DXMenuItemEventArgs(item))
        End Sub

        Friend Overrides Function ToToolStripItem() As ToolStripItem
            Dim mi As New ToolStripMenuItem(Caption, ImageOptions.Image) With {.Enabled = Enabled, .Visible = Visible, .Tag = Me}
            For Each it In _items
                If it.BeginGroup AndAlso mi.DropDownItems.Count > 0 Then mi.DropDownItems.Add(New ToolStripSeparator())
                mi.DropDownItems.Add(it.ToToolStripItem())
            Next
            Return mi
        End Function
    End Class

    Public Class DXPopupMenu
        Inherits DXSubMenuItem

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub

        ''' Shows the menu as a plain context menu at a point of a control.
        Public Sub ShowPopup(control As Control, pt As Point)
            Dim strip As New ContextMenuStrip()
            For Each it In Items
                If it.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator())
                strip.Items.Add(it.ToToolStripItem())
            Next
            ' The stub builds a new strip on every call, so changes made to the items after
            ' ShowPopup do not reach a menu that is already open.
            strip.Show(control, pt)
        End Sub
    End Class

End Namespace

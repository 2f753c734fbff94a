' Stand-in for DevExpress XtraBars TileBar, its groups, items and drop-downs: the plain tile control of DevExpress.Utils with a drop-down under an item.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraBars.Navigation

    Public Enum TileBarItemSize
        [Default]
        Medium
        Wide
    End Enum

    Public Class TileBarDropDownOptions
        Public Property AutoHeight As DevExpress.Utils.DefaultBoolean
        Public Property CloseOnOuterClick As DevExpress.Utils.DefaultBoolean
        Public Property BeakColor As Color
    End Class

    ''' <summary>The panel a TileBarItem shows under itself when clicked.</summary>
    Public Class TileBarDropDownContainer
        Inherits Panel

        Public Sub New()
            Visible = False
        End Sub
    End Class

    Public Class TileBarGroup
        Inherits TileGroup
    End Class

    ''' <summary>A tile of a TileBar; with a DropDownControl and ShowDropDownButton, a click opens the drop-down.</summary>
    Public Class TileBarItem
        Inherits TileItem

        Private ReadOnly _DropDownOptions As New TileBarDropDownOptions
        Private _ItemSize As TileBarItemSize
        Private _Host As ToolStripDropDown

        Public Sub New()
            AddHandler ItemClick, Sub() ShowDropDown()
        End Sub

        Public Property DropDownControl As TileBarDropDownContainer
        Public Property ShowDropDownButton As DevExpress.Utils.DefaultBoolean

        Public ReadOnly Property DropDownOptions As TileBarDropDownOptions
            Get
                Return _DropDownOptions
            End Get
        End Property

        Public Shadows Property ItemSize As TileBarItemSize
            Get
                Return _ItemSize
            End Get
            Set(value As TileBarItemSize)
                _ItemSize = value
                MyBase.ItemSize = If(value = TileBarItemSize.Wide, TileItemSize.Wide, TileItemSize.Medium)
            End Set
        End Property

        ''' <summary>Shows the frame's elements (and image) in place of the item's.</summary>
        Public Sub SetContent(frame As TileItemFrame, animated As Boolean)
            ' The animated argument is ignored and the content changes at once, while the real
            ' item can animate the change.
            If frame Is Nothing Then Return
            Elements.Clear()
            For Each el In frame.Elements.ToList()
                Elements.Add(el)
            Next
            If frame.UseImage AndAlso frame.Image IsNot Nothing Then Image = frame.Image
        End Sub

        Public Sub StopAnimation()
            AllowAnimation = False
        End Sub

        Public Sub FreeContentAnimationTimer()
            AllowAnimation = False
        End Sub

        Private Sub ShowDropDown()
            If DropDownControl Is Nothing OrElse ShowDropDownButton = DevExpress.Utils.DefaultBoolean.False Then Return
            If _Host IsNot Nothing AndAlso _Host.Visible Then
                _Host.Close()
                Return
            End If
            If DropDownControl.Parent IsNot Nothing AndAlso Not TypeOf DropDownControl.Parent Is ToolStripDropDown Then DropDownControl.Parent.Controls.Remove(DropDownControl)
            _Host = New ToolStripDropDown With {.AutoClose = _DropDownOptions.CloseOnOuterClick <> DevExpress.Utils.DefaultBoolean.False, .Padding = Padding.Empty}
            DropDownControl.Visible = True
            _Host.Items.Add(New ToolStripControlHost(DropDownControl) With {.AutoSize = False, .Size = DropDownControl.Size})
            AddHandler _Host.Closed, Sub() DropDownControl.Visible = False
            ' The drop-down opens at the mouse pointer, and DropDownShowDirection and BeakColor
            ' play no part. The real TileBar places it under the bar, with a beak pointing at the
            ' item.
            _Host.Show(Cursor.Position)
        End Sub
    End Class

    ''' <summary>A bar of tiles (the plain tile control), with the drop-down settings of its items.</summary>
    Public Class TileBar
        Inherits TileControl

        Private ReadOnly _DropDownOptions As New TileBarDropDownOptions

        Public Property DropDownShowDirection As ShowDirection
        Public Property SelectionBorderWidth As Integer

        Public ReadOnly Property DropDownOptions As TileBarDropDownOptions
            Get
                Return _DropDownOptions
            End Get
        End Property

        Public Sub SuspendAnimation()
            For Each g As TileGroup In Groups
                For Each it As TileItem In g.Items
                    it.AllowAnimation = False
                Next
            Next
        End Sub
    End Class

End Namespace

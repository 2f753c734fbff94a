' Stand-in for DevExpress XtraBars Navigation (NavigationFrame, NavigationPage, AccordionControl): plain Windows Forms panels, one page shown at a time.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Navigation

    Public Enum ShowDirection
        [Default]
        Normal
        Inverted
    End Enum

    ''' <summary>A page of a NavigationFrame.</summary>
    Public Class NavigationPageBase
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        Public Property Caption As String

        ''' <summary>The name of the control that QueryControl gives for the page.</summary>
        Public Property ControlName As String
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class QueryControlEventArgs
        Inherits EventArgs

        Public Sub New(page As NavigationPageBase)
            Me.Page = page
        End Sub

        Public ReadOnly Property Page As NavigationPageBase
        Public Property Control As Control
    End Class

    Public Delegate Sub QueryControlEventHandler(sender As Object, e As QueryControlEventArgs)

    Public Class TransitionAnimationProperties
        Public Property FrameCount As Integer
        Public Property FrameInterval As Integer
    End Class

    Public Class NavigationPageCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of NavigationPageBase)

        Private ReadOnly _Owner As NavigationFrame

        Friend Sub New(owner As NavigationFrame)
            _Owner = owner
        End Sub

        Protected Overrides Sub OnItemAdded(item As NavigationPageBase)
            _Owner.PageAdded(item)
        End Sub
    End Class

    ''' <summary>Shows one of its pages at a time; an empty page asks QueryControl for its content when it is first shown.</summary>
    Public Class NavigationFrame
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _Pages As NavigationPageCollection
        Private ReadOnly _TransitionAnimationProperties As New TransitionAnimationProperties
        Private _SelectedPage As NavigationPageBase

        Public Event QueryControl As QueryControlEventHandler
        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            _Pages = New NavigationPageCollection(Me)
        End Sub

        Public ReadOnly Property Pages As NavigationPageCollection
            Get
                Return _Pages
            End Get
        End Property

        Public ReadOnly Property TransitionAnimationProperties As TransitionAnimationProperties
            Get
                Return _TransitionAnimationProperties
            End Get
        End Property

        ''' <summary>
        ''' TransitionType and TransitionAnimationProperties are only stored. This stub switches
        ''' pages at once, while the real NavigationFrame animates the change using them.
        ''' </summary>
        Public Property TransitionType As Object

        Friend Sub PageAdded(page As NavigationPageBase)
            If page Is Nothing Then Return
            If page.Parent IsNot Me Then Controls.Add(page)
            page.Visible = page Is _SelectedPage
        End Sub

        ''' <summary>Adds a page that holds control.</summary>
        Public Function AddPage(control As Control) As NavigationPage
            Dim page As New NavigationPage With {.Caption = control.Text, .Name = control.Name}
            control.Dock = DockStyle.Fill
            page.Controls.Add(control)
            _Pages.Add(page)
            If _SelectedPage Is Nothing Then SelectedPage = page
            Return page
        End Function

        Public Property SelectedPage As NavigationPageBase
            Get
                Return _SelectedPage
            End Get
            Set(value As NavigationPageBase)
                If _SelectedPage Is value Then Return
                _SelectedPage = value
                For Each p In _Pages
                    p.Visible = p Is value
                Next
                If value IsNot Nothing Then
                    If value.Controls.Count = 0 Then
                        Dim e As New QueryControlEventArgs(value) With {.Control = New Panel With {.Name = If(value.ControlName, value.Name)}}
                        RaiseEvent QueryControl(Me, e)
                        If e.Control IsNot Nothing Then
                            e.Control.Dock = DockStyle.Fill
                            value.Controls.Add(e.Control)
                        End If
                    End If
                    value.BringToFront()
                End If
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return If(_SelectedPage Is Nothing, -1, _Pages.IndexOf(_SelectedPage))
            End Get
            Set(value As Integer)
                SelectedPage = If(value >= 0 AndAlso value < _Pages.Count, _Pages(value), Nothing)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each p In _Pages
                p.Visible = p Is _SelectedPage
            Next
        End Sub
    End Class

    ''' <summary>A scrolling panel that lists its elements one under the other.</summary>
    Public Class AccordionControl
        Inherits FlowLayoutPanel

        ''' <summary>
        ''' Unlike the real AccordionControl, this one has no elements, groups or expand and
        ''' collapse of its own. It only stacks child controls from top to bottom.
        ''' </summary>
        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
        End Sub
    End Class

End Namespace

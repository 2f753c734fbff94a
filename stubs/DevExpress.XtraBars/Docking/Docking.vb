' Stand-in for DevExpress XtraBars Docking (DockManager, DockPanel, ControlContainer): plain Windows Forms panels docked to an edge of the form.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking.Helpers

    Public Enum ResizeDirection
        None
        Left
        Top
        Right
        Bottom
        All
    End Enum

End Namespace

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    Public Class DockPanelOptions
        Public Property AllowDockAsTabbedDocument As Boolean = True
        Public Property AllowDockBottom As Boolean = True
        Public Property AllowDockFill As Boolean = True
        Public Property AllowDockLeft As Boolean = True
        Public Property AllowDockRight As Boolean = True
        Public Property AllowDockTop As Boolean = True
        Public Property AllowFloating As Boolean = True
        Public Property FloatOnDblClick As Boolean = True
        Public Property ResizeDirection As Helpers.ResizeDirection = Helpers.ResizeDirection.All
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
        Public Property ShowMinimizeButton As Boolean = True
    End Class

    ''' <summary>Holds the controls of a DockPanel.</summary>
    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            Dock = System.Windows.Forms.DockStyle.Fill
        End Sub
    End Class

    ''' <summary>A captioned panel docked to an edge of its manager's form; Visibility shows and hides it.</summary>
    Public Class DockPanel
        Inherits Panel

        Private ReadOnly _Options As New DockPanelOptions
        ''' <summary>
        ''' The caption is a plain label, so the panel shows no close, maximize or minimize buttons
        ''' and has no resize edge, whatever Options holds; DevExpress DockPanel draws those buttons
        ''' and lets the user resize the panel.
        ''' </summary>
        Private ReadOnly _CaptionLabel As New Label With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText}
        Private _Dock As DockingStyle = DockingStyle.Left
        Private _Visibility As DockVisibility = DockVisibility.Visible

        Public Event VisibilityChanged As EventHandler

        Public Sub New()
            Controls.Add(_CaptionLabel)
            Width = 200
        End Sub

        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property Manager As DockManager

        Public ReadOnly Property Options As DockPanelOptions
            Get
                Return _Options
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                _CaptionLabel.Text = value
            End Set
        End Property

        Public Shadows Property Dock As DockingStyle
            Get
                Return _Dock
            End Get
            Set(value As DockingStyle)
                _Dock = value
                Select Case value
                    Case DockingStyle.Top : MyBase.Dock = System.Windows.Forms.DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = System.Windows.Forms.DockStyle.Bottom
                    Case DockingStyle.Left : MyBase.Dock = System.Windows.Forms.DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = System.Windows.Forms.DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = System.Windows.Forms.DockStyle.Fill
                    ' Float turns docking off, so the panel keeps its own location and size inside
                    ' its parent, whereas DevExpress moves a floating panel into a window of its
                    ' own.
                    Case Else : MyBase.Dock = System.Windows.Forms.DockStyle.None
                End Select
            End Set
        End Property

        Public Property Visibility As DockVisibility
            Get
                Return _Visibility
            End Get
            Set(value As DockVisibility)
                _Visibility = value
                If value <> DockVisibility.Hidden AndAlso Parent Is Nothing AndAlso Manager IsNot Nothing AndAlso Manager.Form IsNot Nothing Then
                    Manager.Form.Controls.Add(Me)
                    BringToFront()
                End If
                ' AutoHide shows the panel just as Visible does; DevExpress collapses an
                ' auto-hidden panel to a tab on its edge of the form.
                Visible = value <> DockVisibility.Hidden
                RaiseEvent VisibilityChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _CaptionLabel Then e.Control.BringToFront()
        End Sub
    End Class

    Public Class DockPanelCollection
        Inherits DevExpress.XtraBars.Docking2010.Base.BaseMutableList(Of DockPanel)

        Private ReadOnly _Owner As DockManager

        Friend Sub New(owner As DockManager)
            _Owner = owner
        End Sub

        Protected Overrides Sub OnItemAdded(item As DockPanel)
            If item IsNot Nothing Then item.Manager = _Owner
        End Sub
    End Class

    ''' <summary>Keeps the dock panels of a form.</summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _HiddenPanels As DockPanelCollection
        Private ReadOnly _TopZIndexControls As New List(Of String)

        Public Sub New()
            _HiddenPanels = New DockPanelCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Form As ContainerControl

        Public ReadOnly Property HiddenPanels As DockPanelCollection
            Get
                Return _HiddenPanels
            End Get
        End Property

        Public ReadOnly Property TopZIndexControls As List(Of String)
            Get
                Return _TopZIndexControls
            End Get
        End Property

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, unlike DevExpress DockManager, which
        ''' holds back docking layout between the two calls.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

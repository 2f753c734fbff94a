' Stand-in for DevExpress.XtraSplashScreen and XtraWaitForm: a plain wait window and overlay panels that show while work runs.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraSplashScreen

    Public Interface IOverlaySplashScreenHandle
        ReadOnly Property Owner As Control
        Sub Close()
    End Interface

    Public Class OverlayWindowPainterBase
        ''' Adds what the painter shows to the overlay panel.
        Friend Overridable Sub Attach(panel As Panel)
        End Sub
    End Class

    Public Class OverlayTextPainter
        Inherits OverlayWindowPainterBase

        Private _label As Label
        Private _text As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If _label IsNot Nothing AndAlso Not _label.IsDisposed Then
                    _label.Text = _text
                    _label.Refresh()
                End If
            End Set
        End Property

        Public Property Font As Font
        Public Property Color As Color = SystemColors.ControlText

        Friend Overrides Sub Attach(panel As Panel)
            _label = New Label() With {.Text = _text, .AutoSize = False, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = Color}
            If Font IsNot Nothing Then _label.Font = Font
            panel.Controls.Add(_label)
        End Sub
    End Class

    Public Class OverlayImagePainter
        Inherits OverlayWindowPainterBase

        Private ReadOnly _image As Image
        Private ReadOnly _hotImage As Image
        Private ReadOnly _click As Action

        Public Sub New(image As Image)
            Me.New(image, Nothing, Nothing)
        End Sub

        Public Sub New(image As Image, hotImage As Image, clickAction As Action)
            _image = image
            _hotImage = hotImage
            _click = clickAction
        End Sub

        Friend Overrides Sub Attach(panel As Panel)
            ' Unlike DevExpress's painter, which draws the image and swaps in the hot image on
            ' hover, this adds a plain docked button and never shows the hot image.
            Dim b As New Button() With {.Image = _image, .Dock = DockStyle.Bottom, .Height = Math.Max(28, If(_image?.Height, 0) + 8), .FlatStyle = FlatStyle.Flat}
            If _image Is Nothing Then b.Text = "×"
            AddHandler b.Click, Sub() _click?.Invoke()
            panel.Controls.Add(b)
        End Sub
    End Class

    Public Class OverlayWindowCompositePainter
        Inherits OverlayWindowPainterBase

        Private ReadOnly _painters As OverlayWindowPainterBase()

        Public Sub New(ParamArray painters As OverlayWindowPainterBase())
            _painters = painters
        End Sub

        Friend Overrides Sub Attach(panel As Panel)
            For Each p In _painters
                p?.Attach(panel)
            Next
        End Sub
    End Class

    Friend Class OverlayHandle
        Implements IOverlaySplashScreenHandle

        Private ReadOnly _panel As Panel

        Public Sub New(owner As Control, painter As OverlayWindowPainterBase)
            Me.Owner = owner
            ' The overlay is a panel docked inside the owner rather than DevExpress's separate
            ' semi-transparent window, so it hides the owner's content completely.
            _panel = New Panel() With {.BackColor = Color.FromArgb(235, 235, 235), .Dock = DockStyle.Fill, .Cursor = Cursors.WaitCursor}
            If painter Is Nothing Then
                _panel.Controls.Add(New Label() With {.Text = "…", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            Else
                painter.Attach(_panel)
            End If
            If owner IsNot Nothing AndAlso Not owner.IsDisposed Then
                owner.Controls.Add(_panel)
                _panel.BringToFront()
                _panel.Refresh()
            End If
        End Sub

        Public ReadOnly Property Owner As Control Implements IOverlaySplashScreenHandle.Owner

        Public Sub Close() Implements IOverlaySplashScreenHandle.Close
            If _panel.IsDisposed Then Return
            _panel.Parent?.Controls.Remove(_panel)
            _panel.Dispose()
        End Sub
    End Class

    Public Enum SplashFormStartPosition
        [Default]
        Manual
    End Enum

    ''' Shows and closes the wait window and the overlays.
    Public Class SplashScreenManager
        Implements IDisposable

        Private _form As Form
        Private _caption As Label
        Private _description As Label

        Public Shared Property [Default] As SplashScreenManager

        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return _form IsNot Nothing AndAlso Not _form.IsDisposed AndAlso _form.Visible
            End Get
        End Property

        Public Shared Sub ShowDefaultWaitForm()
            ShowDefaultWaitForm(Nothing, True, True, "", "")
        End Sub

        Public Shared Sub ShowDefaultWaitForm(caption As String, description As String)
            ShowDefaultWaitForm(Nothing, True, True, caption, description)
        End Sub

        Public Shared Sub ShowDefaultWaitForm(owner As Control, useFadeIn As Boolean, useFadeOut As Boolean, caption As String, description As String)
            ' A second call while the wait form is up only updates its texts here; DevExpress
            ' throws instead, as it allows one splash form at a time.
            If [Default] IsNot Nothing AndAlso [Default].IsSplashFormVisible Then
                [Default].SetWaitFormCaption(caption)
                [Default].SetWaitFormDescription(description)
                Return
            End If
            Dim m As New SplashScreenManager()
            m._form = New Form() With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ControlBox = False, .ShowInTaskbar = False, .TopMost = True,
                                       .Size = New Size(280, 90), .StartPosition = FormStartPosition.Manual, .Text = ""}
            m._caption = New Label() With {.Text = If(caption, ""), .Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleCenter,
                                           .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
            m._description = New Label() With {.Text = If(description, ""), .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            m._form.Controls.Add(m._description)
            m._form.Controls.Add(m._caption)
            Dim area = If(owner IsNot Nothing AndAlso Not owner.IsDisposed AndAlso owner.IsHandleCreated, owner.RectangleToScreen(owner.ClientRectangle), Screen.PrimaryScreen.WorkingArea)
            m._form.Location = New Point(area.Left + (area.Width - m._form.Width) \ 2, area.Top + (area.Height - m._form.Height) \ 2)
            [Default] = m
            ' The form runs on the calling thread rather than on DevExpress's separate splash
            ' thread, so while that thread is busy it repaints only through these Refresh calls.
            m._form.Show()
            m._form.Refresh()
        End Sub

        Public Shared Sub CloseDefaultWaitForm()
            Dim m = [Default]
            [Default] = Nothing
            m?.CloseWaitForm()
        End Sub

        Public Sub CloseWaitForm()
            If _form IsNot Nothing AndAlso Not _form.IsDisposed Then
                _form.Close()
                _form.Dispose()
            End If
            _form = Nothing
        End Sub

        Public Sub SetWaitFormCaption(caption As String)
            If _caption IsNot Nothing AndAlso Not _caption.IsDisposed Then
                _caption.Text = If(caption, "")
                _caption.Refresh()
            End If
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            If _description IsNot Nothing AndAlso Not _description.IsDisposed Then
                _description.Text = If(description, "")
                _description.Refresh()
            End If
        End Sub

        Public Shared Function ShowOverlayForm(owner As Control, Optional useFadeIn As Object = Nothing, Optional useFadeOut As Object = Nothing,
                                               Optional backColor As Object = Nothing, Optional foreColor As Object = Nothing, Optional opacity As Object = Nothing,
                                               Optional image As Object = Nothing, Optional customPainter As OverlayWindowPainterBase = Nothing) As IOverlaySplashScreenHandle
            ' Only the owner and the custom painter are used; fade, colors, opacity and image are
            ' ignored, unlike DevExpress, which applies them.
            Return New OverlayHandle(owner, customPainter)
        End Function

        Public Shared Sub CloseOverlayForm(handle As IOverlaySplashScreenHandle)
            handle?.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            CloseWaitForm()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    ''' A panel with a caption and a description under a marquee bar.
    Public Class ProgressPanel
        Inherits Panel

        Private ReadOnly _caption As New Label() With {.Dock = DockStyle.Top, .Height = 20, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly _description As New Label() With {.Dock = DockStyle.Top, .Height = 18}

        Public Sub New()
            Controls.Add(New ProgressBar() With {.Dock = DockStyle.Top, .Height = 10, .Style = ProgressBarStyle.Marquee})
            Controls.Add(_description)
            Controls.Add(_caption)
        End Sub

        ''' <summary>
        ''' These appearance objects, the animation type and the distance are only stored, unlike
        ''' DevExpress, which applies them; the panel always shows a plain marquee bar.
        ''' </summary>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceDescription As New DevExpress.Utils.AppearanceObject()
        Public Property WaitAnimationType As DevExpress.Utils.Animation.WaitingAnimatorType
        Public Property AnimationToTextDistance As Integer

        Public Property ShowCaption As Boolean
            Get
                Return _caption.Visible
            End Get
            Set(value As Boolean)
                _caption.Visible = value
            End Set
        End Property

        Public Property ShowDescription As Boolean
            Get
                Return _description.Visible
            End Get
            Set(value As Boolean)
                _description.Visible = value
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption.Text
            End Get
            Set(value As String)
                _caption.Text = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description.Text
            End Get
            Set(value As String)
                _description.Text = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Caption
            End Get
            Set(value As String)
                Caption = value
            End Set
        End Property
    End Class

End Namespace

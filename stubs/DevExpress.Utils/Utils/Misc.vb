' Stand-in for small DevExpress.Utils parts the code names: animations, behaviors, badges and guides, drawing and DPI helpers,
' the image cache, filtering UI context. They keep their settings; transitions and behaviors run plainly (no animation).
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum OptionsLayoutBase
        FullLayout
    End Enum

    Public Class DXMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(buttons As MouseButtons, clicks As Integer, x As Integer, y As Integer, delta As Integer)
            MyBase.New(buttons, clicks, x, y, delta)
        End Sub
        Public Property Handled As Boolean
        Public Shared Function GetMouseArgs(e As EventArgs) As DXMouseEventArgs
            Dim m = TryCast(e, MouseEventArgs)
            If m Is Nothing Then Return New DXMouseEventArgs(MouseButtons.None, 0, 0, 0, 0)
            Return New DXMouseEventArgs(m.Button, m.Clicks, m.X, m.Y, m.Delta)
        End Function
    End Class

    Public Class HyperlinkClickEventArgs
        Inherits EventArgs
        Public Property Text As String
        Public Property Link As String
        Public Property MouseArgs As MouseEventArgs
    End Class

    Public Delegate Sub HyperlinkClickEventHandler(sender As Object, e As HyperlinkClickEventArgs)

    Public NotInheritable Class ScaleUtils
        Public Shared Function GetScaleFactor() As SizeF
            Using g = Graphics.FromHwnd(IntPtr.Zero)
                Return New SizeF(g.DpiX / 96.0F, g.DpiY / 96.0F)
            End Using
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.DPI

    Public Class ScaleHelper
        Private ReadOnly _factor As SizeF

        Public Sub New(factor As SizeF)
            _factor = factor
        End Sub

        Public Shared ReadOnly Property DefaultDpiScale As ScaleHelper
            Get
                Return New ScaleHelper(ScaleUtils.GetScaleFactor())
            End Get
        End Property

        Public Function ScaleSize(size As Size) As Size
            Return New Size(CInt(size.Width * _factor.Width), CInt(size.Height * _factor.Height))
        End Function

        Public Function ScaleVertical(value As Integer) As Integer
            Return CInt(value * _factor.Height)
        End Function

        Public Function ScaleHorizontal(value As Integer) As Integer
            Return CInt(value * _factor.Width)
        End Function
    End Class

End Namespace

Namespace DevExpress.Images

    ''' The built-in image gallery is not shipped: an image asked for by id is an empty SVG image.
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache()

        Public Function GetSvgImageById(id As String) As DevExpress.Utils.Svg.SvgImage
            Return New DevExpress.Utils.Svg.SvgImage()
        End Function

        Public Function GetSvgImage(uri As String) As DevExpress.Utils.Svg.SvgImage
            Return New DevExpress.Utils.Svg.SvgImage()
        End Function

        Public Function GetImage(uri As String) As Image
            ' Always Nothing in this stub, unlike DevExpress, which loads the image from its
            ' built-in gallery.
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing

    Public Enum GlyphBackgroundType
        [Default]
        NoBackground
        Ellipse
        Rectangle
    End Enum

    Public Enum GlyphColorMode
        [Default]
        Hue
        Palette
    End Enum

    Public Enum GlyphTextCaseMode
        [Default]
        UpperText
        LowerText
    End Enum

    Public Enum ObjectState
        Normal = 0
        Hot = 1
        Pressed = 2
        Disabled = 4
        Selected = 8
    End Enum

    Public Enum ImageLayoutMode
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Stretch
        ZoomInside
        ZoomOutside
        Squeeze
        StretchHorizontal
        StretchVertical
    End Enum

    Public Class StubGlyphOptions
        Public Property ColorMode As GlyphColorMode
        Public Property Type As GlyphBackgroundType
        Public Property AllowStubGlyphs As DefaultBoolean
        Public Property CaseMode As GlyphTextCaseMode
    End Class

    Public Class GraphicsCache
        Implements IDisposable

        Public Sub New(g As Graphics)
            Graphics = g
        End Sub

        Public Sub New(e As PaintEventArgs)
            Graphics = e.Graphics
        End Sub

        Public ReadOnly Property Graphics As Graphics

        Public Sub DrawImage(image As Image, rect As Rectangle)
            Graphics.DrawImage(image, rect)
        End Sub

        Public Sub DrawString(text As String, font As Font, brush As Brush, rect As Rectangle)
            Graphics.DrawString(text, font, brush, rect)
        End Sub

        Public Sub FillRectangle(brush As Brush, rect As Rectangle)
            Graphics.FillRectangle(brush, rect)
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, unlike the DevExpress cache, which frees the pens and brushes
        ''' it created. The Graphics belongs to the caller either way.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Animation

    Public Enum WaitingAnimatorType
        [Default]
        Bar
        Bars
        Line
        Ring
    End Enum

    Public Class WaitingIndicatorProperties
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public Property AnimationElementCount As Integer
    End Class

    Public Class BaseTransition
    End Class

    Public Class FadeTransition
        Inherits BaseTransition
    End Class

    Public Class ZoomTransition
        Inherits BaseTransition
    End Class

    Public Class SlideFadeTransition
        Inherits BaseTransition
    End Class

    Public Class Transition
        Public Property Control As Control
        Public Property TransitionType As BaseTransition
        ''' DevExpress.Data.Utils.EasingMode (kept as given).
        Public Property EasingMode As Object
        Public Property ShowWaitingIndicator As DefaultBoolean
        Public Property WaitingAnimatorType As WaitingAnimatorType
        Public ReadOnly Property WaitingIndicatorProperties As New WaitingIndicatorProperties()
        Public ReadOnly Property BarWaitingIndicatorProperties As New WaitingIndicatorProperties()
        Public ReadOnly Property LineWaitingIndicatorProperties As New WaitingIndicatorProperties()
        Public ReadOnly Property RingWaitingIndicatorProperties As New WaitingIndicatorProperties()
    End Class

    Public Class TransitionCollection
        Inherits System.Collections.ObjectModel.Collection(Of Transition)
    End Class

    Public Enum Transitions
        Fade
        Push
        Cover
        SlideFade
        Dissolve
        Shape
        Clock
        Comb
    End Enum

    ''' Runs a transition as a plain suspend/resume of the control's drawing.
    Public Class TransitionManager
        Inherits Component

        Private _control As Control

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Transitions As New TransitionCollection()
        ''' <summary>
        ''' FrameCount and FrameInterval are kept but never read. The stub plays no frames.
        ''' </summary>
        Public Property FrameCount As Integer
        Public Property FrameInterval As Integer
        Public Property ShowWaitingIndicator As Boolean = True

        Public Event BeforeTransitionStarts As EventHandler
        Public Event AfterTransitionEnds As EventHandler

        Public ReadOnly Property IsTransition As Boolean
            Get
                Return _control IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' Only layout is suspended here. No snapshot is taken and nothing animates, unlike
        ''' DevExpress. EndTransition must follow, or IsTransition stays True and layout stays
        ''' suspended.
        ''' </summary>
        Public Sub StartTransition(control As Control)
            _control = control
            RaiseEvent BeforeTransitionStarts(Me, EventArgs.Empty)
            control?.SuspendLayout()
        End Sub

        Public Sub EndTransition()
            Dim c = _control
            _control = Nothing
            If c IsNot Nothing Then
                c.ResumeLayout()
                c.Refresh()
            End If
            RaiseEvent AfterTransitionEnds(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.CommonDialogs

    Public Enum FileBrowserStyle
        [Default]
        ClassicWindows
        NativeThemed
        Skinned
    End Enum

    Public Enum FolderBrowserStyle
        [Default]
        ShowTextBox
        Wide
        Compact
    End Enum

End Namespace

Namespace DevExpress.Utils.Behaviors

    Public MustInherit Class Behavior
        ''' Wires the behavior to an editor.
        Friend MustOverride Sub Attach(target As Control)
    End Class

    ''' Keeps each control's behaviors and attaches them to it.
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _behaviors As New Dictionary(Of Control, Behavior())

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub SetBehaviors(target As Control, ParamArray behaviors As Behavior())
            ' A control set again replaces its stored list. Each call to Attach adds fresh
            ' handlers to the editor.
            _behaviors(target) = behaviors
            For Each b In behaviors
                b?.Attach(target)
            Next
        End Sub

        Public Function GetBehaviors(target As Control) As Behavior()
            Dim b As Behavior() = Nothing
            Return If(_behaviors.TryGetValue(target, b), b, New Behavior() {})
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Behaviors.Common

    Public Enum CompletionMode
        Auto
        FileName
        FileNameOnly
        None
    End Enum

    Public Enum FileIconSize
        [Default]
        Small
        Large
    End Enum

    ''' A button editor's button opens a file dialog; the chosen file becomes the editor's text.
    Public Class OpenFileBehavior
        Inherits Behavior

        Public Property Filter As String = ""

        Public Shared Function Create(sourceType As Type, showIcon As Boolean, iconSize As FileIconSize, glyph As Image, pressedGlyph As Image,
                                      mode As CompletionMode, filterCondition As Object, filter As String, style As DevExpress.Utils.CommonDialogs.FileBrowserStyle) As OpenFileBehavior
            ' Only the filter is kept. Icons, glyphs, completion mode, filter condition and dialog
            ' style are ignored in this stub, unlike DevExpress, which applies them.
            Return New OpenFileBehavior() With {.Filter = If(filter, "")}
        End Function

        Friend Overrides Sub Attach(target As Control)
            Dim edit = TryCast(target, DevExpress.XtraEditors.ButtonEdit)
            If edit Is Nothing Then Return
            AddHandler edit.ButtonClick, Sub()
                                             Using d As New OpenFileDialog() With {.Filter = Filter, .FileName = edit.Text}
                                                 If d.ShowDialog(edit.FindForm()) = DialogResult.OK Then edit.EditValue = d.FileName
                                             End Using
                                         End Sub
        End Sub
    End Class

    ''' A button editor's button opens a folder dialog; the chosen folder becomes the editor's text.
    Public Class OpenFolderBehavior
        Inherits Behavior

        Public Shared Function Create(sourceType As Type, showIcon As Boolean, iconSize As FileIconSize, glyph As Image, pressedGlyph As Image,
                                      mode As CompletionMode, filterCondition As Object, style As DevExpress.Utils.CommonDialogs.FolderBrowserStyle) As OpenFolderBehavior
            ' Every argument is ignored in this stub. The folder dialog always opens with its
            ' defaults, starting at the editor's text.
            Return New OpenFolderBehavior()
        End Function

        Friend Overrides Sub Attach(target As Control)
            Dim edit = TryCast(target, DevExpress.XtraEditors.ButtonEdit)
            If edit Is Nothing Then Return
            AddHandler edit.ButtonClick, Sub()
                                             Using d As New FolderBrowserDialog() With {.SelectedPath = edit.Text}
                                                 If d.ShowDialog(edit.FindForm()) = DialogResult.OK Then edit.EditValue = d.SelectedPath
                                             End Using
                                         End Sub
        End Sub
    End Class

    ''' Shows the file's icon in a text editor (kept plain: nothing is drawn).
    Public Class FileIconBehavior
        Inherits Behavior

        Public Shared Function Create(sourceType As Type, iconSize As FileIconSize, glyph As Image, pressedGlyph As Image) As FileIconBehavior
            Return New FileIconBehavior()
        End Function

        Friend Overrides Sub Attach(target As Control)
        End Sub
    End Class

    ''' Draws letter glyphs for image combo items that have no image (kept plain: nothing is drawn).
    Public Class StubGlyphBehavior
        Inherits Behavior

        Public Shared Function Create(sourceType As Type, options As DevExpress.Utils.Drawing.StubGlyphOptions, glyphSize As Size) As StubGlyphBehavior
            Return New StubGlyphBehavior()
        End Function

        Friend Overrides Sub Attach(target As Control)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Behaviors

    Public Class FileIconBehaviorSourceForTextEdit
    End Class

    Public Class OpenFileBehaviorSourceForButtonEdit
    End Class

    Public Class OpenFolderBehaviorSourceForButtonEdit
    End Class

    Public Class StubGlyphBehaviorSourceForImageComboBox
    End Class

End Namespace

Namespace DevExpress.Utils.VisualEffects

    Public Enum TargetElementRegion
        [Default]
        Center
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum BadgePaintStyle
        [Default]
        Critical
        Information
        Question
        Success
        Warning
    End Enum

    Public Interface ISupportAdornerElement
        ReadOnly Property Bounds As Rectangle
        ReadOnly Property IsVisible As Boolean
        Property Owner As Object
    End Interface

    Public Class BadgeProperties
        Public Property Text As String = ""
        Public Property PaintStyle As BadgePaintStyle
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions()
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
    End Class

    Public Class AdornerElement
        Public Property TargetElement As Object
        Public Property TargetElementRegion As TargetElementRegion
        Public Property Visible As Boolean = True
    End Class

    Public Class Badge
        Inherits AdornerElement
        Public ReadOnly Property Properties As New BadgeProperties()
    End Class

    Public Class Guide
        Inherits AdornerElement
        Public Property TabIndex As Integer
    End Class

    Public Class BadgeCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(badge As Badge)
            Me.Badge = badge
        End Sub
        Public ReadOnly Property Badge As Badge
        Public Property Handled As Boolean
    End Class

    ''' Keeps badges and guides of a container (they are not drawn).
    Public Class AdornerUIManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property Owner As ContainerControl
        Public ReadOnly Property Elements As New List(Of AdornerElement)

        ''' <summary>
        ''' Never raised in this stub, since badges are not drawn.
        ''' </summary>
        Public Event BadgeCustomDraw As EventHandler(Of BadgeCustomDrawEventArgs)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Filtering

    Public Class FilteringUIContext
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property Control As Object
        Public Property ModelType As Type
        Public Property ParentViewModel As Object
        ''' <summary>
        ''' Never raised in this stub, unlike DevExpress, which raises it when the filtering UI
        ''' needs lookup values for a property.
        ''' </summary>
        Public Event QueryLookupData As EventHandler(Of QueryLookupDataEventArgs)
    End Class

    Public Class LookupData
        Public Property DataSource As Object
        Public Property ValueMember As String
        Public Property DisplayMember As String
    End Class

    Public Class QueryLookupDataEventArgs
        Inherits EventArgs
        Public Sub New(propertyPath As String)
            Me.PropertyPath = propertyPath
        End Sub
        Public ReadOnly Property PropertyPath As String
        Public ReadOnly Property Result As New LookupData()
    End Class

End Namespace

' Stand-in for the DevExpress.XtraBars.Docking2010 buttons (WindowsUIButton, WindowsUIButtonPanel): plain Windows Forms buttons.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum

    Public Enum ImageLocation
        [Default]
        BeforeText
        AfterText
        AboveText
        BelowText
        MiddleCenter
        TopLeft
        Far
    End Enum

    Public Class WindowsUIButtonImageOptions
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property ImageUri As Object
        Public Property Location As ImageLocation
    End Class

    ''' <summary>A button of a WindowsUIButtonPanel or of a content container's header.</summary>
    Public Class WindowsUIButton
        Inherits BaseButton

        Private _ImageOptions As New WindowsUIButtonImageOptions

        Public Event Click As EventHandler
        Public Event CheckedChanged As EventHandler

        ''' <summary>Raised when a setting that the shown button reflects changes.</summary>
        Friend Event Changed As EventHandler

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Shadows Property Caption As String
            Get
                Return MyBase.Caption
            End Get
            Set(value As String)
                MyBase.Caption = value
                OnChanged()
            End Set
        End Property

        Public Shadows Property Enabled As Boolean
            Get
                Return MyBase.Enabled
            End Get
            Set(value As Boolean)
                MyBase.Enabled = value
                OnChanged()
            End Set
        End Property

        Public Shadows Property Visible As Boolean
            Get
                Return MyBase.Visible
            End Get
            Set(value As Boolean)
                MyBase.Visible = value
                OnChanged()
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(caption As String, style As ButtonStyle)
            Me.Caption = caption
            Me.Style = style
        End Sub

        Public Sub New(caption As String, image As Image)
            Me.Caption = caption
            Me.Image = image
        End Sub

        Public Sub New(caption As String, image As Image, imageIndex As Integer, style As ButtonStyle, groupIndex As Integer)
            Me.Caption = caption
            Me.Image = image
            Me.ImageIndex = imageIndex
            Me.Style = style
            Me.GroupIndex = groupIndex
        End Sub

        ''' <summary>
        ''' The useImage and superTip arguments are dropped, so no super tip is ever shown;
        ''' DevExpress WindowsUIButton keeps both.
        ''' </summary>
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As WindowsUIButtonImageOptions, style As ButtonStyle, toolTip As String, visibleIndex As Integer, useImage As Boolean, superTip As DevExpress.Utils.SuperToolTip, visible As Boolean, checked As Boolean, enabled As Boolean, tag As Object, groupIndex As Integer, isLeft As Boolean)
            Me.Caption = caption
            Me.UseCaption = useCaption
            If imageOptions IsNot Nothing Then _ImageOptions = imageOptions
            Me.Style = style
            Me.ToolTip = toolTip
            Me.VisibleIndex = visibleIndex
            Me.Visible = visible
            MyBase.Checked = checked
            Me.Enabled = enabled
            Me.Tag = tag
            Me.GroupIndex = groupIndex
            Me.IsLeft = isLeft
        End Sub

        ''' <summary>
        ''' The imageUri, useImage, superTip and isSeparator arguments are dropped; DevExpress
        ''' WindowsUIButton keeps each of them.
        ''' </summary>
        Public Sub New(caption As String, image As Image, imageIndex As Integer, imageLocation As ImageLocation, style As ButtonStyle, toolTip As String, useCaption As Boolean, visibleIndex As Integer, useImage As Boolean, superTip As DevExpress.Utils.SuperToolTip, visible As Boolean, checked As Boolean, enabled As Boolean, imageUri As Object, tag As Object, groupIndex As Integer, isLeft As Boolean, isSeparator As Boolean)
            Me.Caption = caption
            Me.Image = image
            Me.ImageIndex = imageIndex
            Me.ImageLocation = imageLocation
            Me.Style = style
            Me.ToolTip = toolTip
            Me.UseCaption = useCaption
            Me.VisibleIndex = visibleIndex
            Me.Visible = visible
            MyBase.Checked = checked
            Me.Enabled = enabled
            Me.Tag = tag
            Me.GroupIndex = groupIndex
            Me.IsLeft = isLeft
        End Sub

        Public Property Style As ButtonStyle = ButtonStyle.PushButton
        Public Property GroupIndex As Integer = -1
        Public Property VisibleIndex As Integer = -1
        Public Property UseCaption As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageLocation As ImageLocation = ImageLocation.Default

        Public ReadOnly Property ImageOptions As WindowsUIButtonImageOptions
            Get
                Return _ImageOptions
            End Get
        End Property

        Public Property Image As Image
            Get
                Return _ImageOptions.Image
            End Get
            Set(value As Image)
                _ImageOptions.Image = value
                OnChanged()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return _ImageOptions.ImageIndex
            End Get
            Set(value As Integer)
                ' Unlike Image, setting ImageIndex raises no Changed, so a button already shown
                ' keeps its old image until RefreshButtons runs again, and Fill only uses the
                ' index when Image is Nothing; DevExpress repaints the button as soon as the index
                ' changes.
                _ImageOptions.ImageIndex = value
            End Set
        End Property

        Public Shadows Property Checked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(value As Boolean)
                If MyBase.Checked = value Then Return
                MyBase.Checked = value
                OnChanged()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The checked state as the panel's events report it.</summary>
        Public ReadOnly Property IsChecked As Boolean?
            Get
                Return MyBase.Checked
            End Get
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Builds the Windows Forms button that shows this button; a click calls onClick.</summary>
        Friend Function CreateControl(onClick As Action(Of WindowsUIButton), font As Font) As Control
            Dim ctl As ButtonBase
            If Style = ButtonStyle.CheckButton Then
                ctl = New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False}
            Else
                ctl = New Button()
            End If
            ctl.AutoSize = True
            ctl.FlatStyle = FlatStyle.Flat
            ctl.FlatAppearance.BorderSize = 0
            ctl.Margin = New Padding(4)
            ctl.Tag = Me
            If font IsNot Nothing Then ctl.Font = font
            Dim apply As EventHandler = Sub()
                                            ctl.Enabled = Enabled
                                            ctl.Visible = Visible
                                            ctl.Text = If(UseCaption OrElse Image Is Nothing, Caption, "")
                                            If Image IsNot Nothing Then ctl.Image = Image
                                            ' Only AboveText and AfterText change the layout;
                                            ' BelowText, MiddleCenter, TopLeft, Far, BeforeText
                                            ' and Default all put the image before the text,
                                            ' whereas DevExpress places the image below the text
                                            ' for BelowText.
                                            ctl.TextImageRelation = If(ImageLocation = ImageLocation.AboveText, TextImageRelation.ImageAboveText,
                                                                    If(ImageLocation = ImageLocation.AfterText, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText))
                                            Dim cb = TryCast(ctl, CheckBox)
                                            If cb IsNot Nothing Then cb.Checked = Checked
                                        End Sub
            apply(Me, EventArgs.Empty)
            AddHandler Changed, apply
            AddHandler ctl.Disposed, Sub() RemoveHandler Changed, apply
            AddHandler ctl.Click, Sub() onClick(Me)
            Return ctl
        End Function

        ''' <summary>Runs a user's press: check buttons toggle (a button of a group checks alone), then Click fires.</summary>
        Friend Sub Press(siblings As IEnumerable)
            If Style = ButtonStyle.CheckButton Then
                Dim group = If(siblings Is Nothing, Nothing, siblings.OfType(Of WindowsUIButton)().Where(Function(other) other IsNot Me AndAlso other.GroupIndex = GroupIndex AndAlso other.Style = ButtonStyle.CheckButton).ToList())
                If GroupIndex >= 0 AndAlso group IsNot Nothing AndAlso group.Count > 0 Then
                    ' One of a group: it is checked and the others are not.
                    For Each other In group
                        other.Checked = False
                    Next
                    Checked = True
                Else
                    ' Alone (in no group, or the only one of its group): each press turns it over.
                    Checked = Not Checked
                End If
            End If
            RaiseClick()
        End Sub
    End Class

    ''' <summary>A separator between the buttons of a panel.</summary>
    Public Class WindowsUISeparator
        Inherits BaseButton

        Public Property IsLeft As Boolean
    End Class

    Public Class ButtonEventArgs
        Inherits EventArgs

        Public Sub New(button As WindowsUIButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As WindowsUIButton
    End Class

    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    Public Class QueryPeekFormContentEventArgs
        Inherits EventArgs

        Public Sub New(button As IBaseButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As IBaseButton
        Public Property Control As Control
    End Class

    ''' <summary>Shared code of the panels that show WindowsUIButtons as Windows Forms buttons.</summary>
    Friend NotInheritable Class ButtonsRenderer
        Private Sub New()
        End Sub

        Friend Shared Function Ordered(buttons As IEnumerable) As List(Of Object)
            Dim list As New List(Of Object)
            For Each b In buttons
                list.Add(b)
            Next
            Return list.Select(Function(b, i) New With {.B = b, .I = i}) _
                       .OrderBy(Function(x) If(TypeOf x.B Is WindowsUIButton AndAlso CType(x.B, WindowsUIButton).VisibleIndex >= 0, CType(x.B, WindowsUIButton).VisibleIndex, x.I)) _
                       .Select(Function(x) x.B).ToList()
        End Function

        ''' <summary>Fills target with the visible buttons; onPress runs when the user presses one.</summary>
        Friend Shared Sub Fill(target As Control.ControlCollection, buttons As IEnumerable, onPress As Action(Of WindowsUIButton), font As Font, Optional images As Object = Nothing)
            For Each b In Ordered(buttons)
                Dim wb = TryCast(b, WindowsUIButton)
                If wb IsNot Nothing Then
                    Dim ctl = wb.CreateControl(onPress, font)
                    If wb.Image Is Nothing AndAlso wb.ImageIndex >= 0 AndAlso images IsNot Nothing Then
                        Try
                            Dim img As Image = images.Images(wb.ImageIndex)
                            CType(ctl, ButtonBase).Image = img
                        Catch
                        End Try
                    End If
                    target.Add(ctl)
                ElseIf TypeOf b Is WindowsUISeparator Then
                    target.Add(New Label With {.AutoSize = False, .Width = 2, .Height = 24, .BorderStyle = BorderStyle.Fixed3D, .Margin = New Padding(6, 4, 6, 4)})
                End If
            Next
        End Sub
    End Class

    ''' <summary>A panel of WindowsUIButtons laid out in a row (or a column).</summary>
    Public Class WindowsUIButtonPanel
        Inherits Panel

        Private ReadOnly _Buttons As New BaseButtonCollection()
        Private ReadOnly _Flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoSize = False, .BackColor = Color.Transparent}
        Private _Shown As Integer = -1
        Private _Peek As ToolStripDropDown

        Public Event ButtonClick As ButtonEventHandler
        Public Event ButtonChecked As ButtonEventHandler
        Public Event ButtonUnchecked As ButtonEventHandler
        Public Event QueryPeekFormContent As EventHandler(Of QueryPeekFormContentEventArgs)

        Public Sub New()
            Controls.Add(_Flow)
            AddHandler _Buttons.CollectionChanged, Sub() If IsHandleCreated Then RefreshButtons()
        End Sub

        Public ReadOnly Property Buttons As BaseButtonCollection
            Get
                Return _Buttons
            End Get
        End Property

        Public Property ContentAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property WrapButtons As Boolean
        ''' <summary>
        ''' ButtonInterval is not read here; every button keeps the fixed 4-pixel margin that
        ''' CreateControl gives it, unlike DevExpress, which spaces the buttons by this value.
        ''' </summary>
        Public Property ButtonInterval As Integer = 4
        ''' <summary>
        ''' UseButtonBackgroundImages, ButtonBackgroundImages and AppearanceButton are not applied
        ''' to the shown buttons, which only take the panel's Font; DevExpress draws the buttons'
        ''' backgrounds and per-state looks from them.
        ''' </summary>
        Public Property UseButtonBackgroundImages As Boolean
        Public Property ButtonBackgroundImages As Object

        Public ReadOnly Property AppearanceButton As New DevExpress.Utils.StateAppearances

        ''' <summary>The image collection that buttons with an ImageIndex take their image from.</summary>
        Public Property Images As Object

        ''' <summary>Shows the buttons again after the collection or a button's settings changed.</summary>
        Public Sub RefreshButtons()
            _Flow.SuspendLayout()
            _Flow.Controls.Clear()
            _Flow.FlowDirection = If(Orientation = Orientation.Horizontal, FlowDirection.LeftToRight, FlowDirection.TopDown)
            _Flow.WrapContents = WrapButtons
            ' Only the three right-hand alignments change anything: they reverse the flow, so the
            ' buttons start at the right (or at the bottom) in reverse order. MiddleCenter, which
            ' is the default, and every other alignment start at the left (or at the top).
            ' DevExpress, by contrast, centers the buttons for the center alignments.
            If ContentAlignment = ContentAlignment.MiddleRight OrElse ContentAlignment = ContentAlignment.TopRight OrElse ContentAlignment = ContentAlignment.BottomRight Then
                _Flow.FlowDirection = If(Orientation = Orientation.Horizontal, FlowDirection.RightToLeft, FlowDirection.BottomUp)
            End If
            ButtonsRenderer.Fill(_Flow.Controls, _Buttons, AddressOf OnPress, Font, Images)
            _Flow.ResumeLayout()
            _Shown = _Buttons.Count
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshButtons()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If IsHandleCreated AndAlso _Shown <> _Buttons.Count Then RefreshButtons()
            MyBase.OnLayout(levent)
        End Sub

        Private Sub OnPress(button As WindowsUIButton)
            Dim before = button.Checked
            button.Press(_Buttons)
            Dim args As New ButtonEventArgs(button)
            RaiseEvent ButtonClick(Me, args)
            If button.Style = ButtonStyle.CheckButton AndAlso before <> button.Checked Then
                If button.Checked Then RaiseEvent ButtonChecked(Me, args) Else RaiseEvent ButtonUnchecked(Me, args)
            End If
        End Sub

        ''' <summary>Shows, under the button, the control that QueryPeekFormContent supplies.</summary>
        Public Sub ShowPeekForm(button As IBaseButton)
            HidePeekForm()
            Dim e As New QueryPeekFormContentEventArgs(button)
            RaiseEvent QueryPeekFormContent(Me, e)
            If e.Control Is Nothing Then Return
            _Peek = New ToolStripDropDown With {.AutoClose = True}
            _Peek.Items.Add(New ToolStripControlHost(e.Control) With {.AutoSize = True})
            Dim at As Control = _Flow.Controls.Cast(Of Control)().FirstOrDefault(Function(c) c.Tag Is button)
            If at Is Nothing Then at = Me
            _Peek.Show(at, New Point(0, at.Height))
        End Sub

        Public Sub HidePeekForm()
            If _Peek IsNot Nothing Then
                _Peek.Close()
                _Peek.Dispose()
                _Peek = Nothing
            End If
        End Sub
    End Class

End Namespace

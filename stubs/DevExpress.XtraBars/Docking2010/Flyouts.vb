' Stand-in for the DevExpress WindowsUI flyouts (FlyoutAction, FlyoutCommand, FlyoutDialog): a plain modal Windows Forms dialog.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Public Enum FlyoutStyle
        [Default]
        MessageBox
        Popup
    End Enum

    ''' <summary>A command button of a flyout; choosing it closes the flyout with Result.</summary>
    Public Class FlyoutCommand
        Private _Text As String
        Private _Result As DialogResult

        Public Sub New()
        End Sub

        Public Sub New(text As String, result As DialogResult)
            _Text = text
            _Result = result
        End Sub

        Public Overridable Property Text As String
            Get
                Return _Text
            End Get
            Set(value As String)
                _Text = value
            End Set
        End Property

        Public Overridable Property Result As DialogResult
            Get
                Return _Result
            End Get
            Set(value As DialogResult)
                _Result = value
            End Set
        End Property

        Public Property Image As Image

        Public Shared ReadOnly Property OK As FlyoutCommand = New FlyoutCommand("OK", DialogResult.OK)
        Public Shared ReadOnly Property Cancel As FlyoutCommand = New FlyoutCommand("Cancel", DialogResult.Cancel)
        Public Shared ReadOnly Property Yes As FlyoutCommand = New FlyoutCommand("Yes", DialogResult.Yes)
        Public Shared ReadOnly Property No As FlyoutCommand = New FlyoutCommand("No", DialogResult.No)
        Public Shared ReadOnly Property Abort As FlyoutCommand = New FlyoutCommand("Abort", DialogResult.Abort)
        Public Shared ReadOnly Property Retry As FlyoutCommand = New FlyoutCommand("Retry", DialogResult.Retry)
        Public Shared ReadOnly Property Ignore As FlyoutCommand = New FlyoutCommand("Ignore", DialogResult.Ignore)

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>What a flyout shows: a caption, a description, an image and the commands to choose from.</summary>
    Public Class FlyoutAction
        Private ReadOnly _Commands As New List(Of FlyoutCommand)

        Public Property Caption As String
        Public Property Description As String
        Public Property Image As Image

        Public ReadOnly Property Commands As List(Of FlyoutCommand)
            Get
                Return _Commands
            End Get
        End Property
    End Class

    Public Class FlyoutResultEventArgs
        Inherits EventArgs

        Public Sub New(result As DialogResult)
            Me.Result = result
        End Sub

        Public ReadOnly Property Result As DialogResult
    End Class

    Public Delegate Sub FlyoutResultEventHandler(sender As Object, e As FlyoutResultEventArgs)

    Public Class QueryFlyoutActionsControlArgs
        Inherits EventArgs

        Public Sub New(action As FlyoutAction)
            Me.Action = action
        End Sub

        Public ReadOnly Property Action As FlyoutAction
        Public Property Control As Control
    End Class

    Public Delegate Sub QueryFlyoutActionsControlEventHandler(sender As Object, e As QueryFlyoutActionsControlArgs)

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Customization

    Public Class FlyoutProperties
        Public Property Appearance As New DevExpress.Utils.AppearanceObject
        ''' <summary>
        ''' Only stored: BuildLayout never reads Style, so MessageBox and Popup look the same as
        ''' Default here, whereas DevExpress draws each flyout style differently. Of Appearance, the
        ''' stub uses only BackColor and ForeColor, so fonts set there have no effect.
        ''' </summary>
        Public Property Style As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutStyle
    End Class

    ''' <summary>A modal dialog over the owner form: the action's caption and description, the control, and one button per command.</summary>
    Public Class FlyoutDialog
        Inherits Form

        Private ReadOnly _Properties As New FlyoutProperties
        Private _Action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
        Private _FlyoutControl As Control
        Private _Built As Boolean

        Public Sub New()
            Me.New(Nothing, Nothing, Nothing)
        End Sub

        Public Sub New(owner As Form, action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction)
            Me.New(owner, action, Nothing)
        End Sub

        Public Sub New(owner As Form, control As Control)
            Me.New(owner, Nothing, control)
        End Sub

        Public Sub New(owner As Form, action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction, control As Control)
            _Action = action
            _FlyoutControl = control
            OwnerForm = owner
            FormBorderStyle = FormBorderStyle.None
            StartPosition = If(owner Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent)
            ShowInTaskbar = False
            KeyPreview = True
            BackColor = Color.White
            _InitialSize = Size
        End Sub

        ''' <summary>The size before the caller set one; the dialog sizes itself to its content only while it is unchanged.</summary>
        Private ReadOnly _InitialSize As Size

        ''' <summary>The form the dialog is shown over.</summary>
        Public Property OwnerForm As Form

        ''' <summary>The buttons of the Flyout container shown by the dialog, and what a press of one does.</summary>
        Friend Property HeaderButtons As DevExpress.XtraEditors.ButtonPanel.BaseButtonCollection
        Friend Property HeaderButtonPressed As Action(Of DevExpress.XtraBars.Docking2010.WindowsUIButton)

        Public ReadOnly Property Properties As FlyoutProperties
            Get
                Return _Properties
            End Get
        End Property

        Public Property Action As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction
            Get
                Return _Action
            End Get
            Set(value As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction)
                _Action = value
                _Built = False
            End Set
        End Property

        Public Property FlyoutControl As Control
            Get
                Return _FlyoutControl
            End Get
            Set(value As Control)
                _FlyoutControl = value
                _Built = False
            End Set
        End Property

        ''' <summary>Shows the dialog over OwnerForm and returns the chosen command's result.</summary>
        Public Shadows Function ShowDialog() As DialogResult
            If OwnerForm IsNot Nothing AndAlso Not OwnerForm.IsDisposed AndAlso OwnerForm.Visible Then Return MyBase.ShowDialog(OwnerForm)
            Return MyBase.ShowDialog()
        End Function

        Public Shadows Function ShowDialog(owner As IWin32Window) As DialogResult
            Return MyBase.ShowDialog(owner)
        End Function

        ''' <summary>Hides the dialog; a dialog shown modally also ends its ShowDialog, as code that hides it from inside expects.</summary>
        Public Shadows Sub Hide()
            If Modal Then
                If DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
                Close()
            Else
                MyBase.Hide()
            End If
        End Sub

        Private Shared ReadOnly _Open As New List(Of FlyoutDialog)

        ''' <summary>The flyout dialog shown last that is still open.</summary>
        Friend Shared ReadOnly Property Topmost As FlyoutDialog
            Get
                Return _Open.LastOrDefault()
            End Get
        End Property

        Protected Overrides Sub OnLoad(e As EventArgs)
            BuildLayout()
            _Open.Add(Me)
            MyBase.OnLoad(e)
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            _Open.Remove(Me)
            MyBase.OnFormClosed(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then
                DialogResult = DialogResult.Cancel
                Close()
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Private Sub BuildLayout()
            If _Built Then Return
            _Built = True
            SuspendLayout()
            Controls.Clear()
            Dim back = If(_Properties.Appearance.BackColor = Color.Empty, BackColor, _Properties.Appearance.BackColor)
            Dim fore = If(_Properties.Appearance.ForeColor = Color.Empty, Color.Black, _Properties.Appearance.ForeColor)
            BackColor = back
            ForeColor = fore
            Dim layout As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 4, .Padding = New Padding(24), .AutoSize = True}
            layout.RowStyles.Add(New RowStyle(SizeType.AutoSize))
            layout.RowStyles.Add(New RowStyle(SizeType.AutoSize))
            layout.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            layout.RowStyles.Add(New RowStyle(SizeType.AutoSize))
            Dim width = 600
            Dim height = 100
            If _Action IsNot Nothing AndAlso Not String.IsNullOrEmpty(_Action.Caption) Then
                Dim caption As New Label With {.Text = _Action.Caption, .AutoSize = True, .Font = New Font(Font.FontFamily, 16, FontStyle.Bold), .ForeColor = fore}
                layout.Controls.Add(caption, 0, 0)
                height += caption.PreferredHeight
                Text = _Action.Caption
            End If
            If _Action IsNot Nothing AndAlso Not String.IsNullOrEmpty(_Action.Description) Then
                Dim description As New Label With {.Text = _Action.Description, .AutoSize = True, .MaximumSize = New Size(900, 0), .Font = New Font(Font.FontFamily, 11), .ForeColor = fore, .Margin = New Padding(0, 8, 0, 8)}
                layout.Controls.Add(description, 0, 1)
                Dim pref = description.GetPreferredSize(New Size(900, 0))
                height += pref.Height + 16
                width = Math.Max(width, Math.Min(900, pref.Width) + 48)
            End If
            If HeaderButtons IsNot Nothing AndAlso HeaderButtons.Count > 0 Then
                Dim top As New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Top, .FlowDirection = FlowDirection.LeftToRight}
                DevExpress.XtraBars.Docking2010.ButtonsRenderer.Fill(top.Controls, HeaderButtons, HeaderButtonPressed, Nothing)
                Controls.Add(top)
                height += 40
            End If
            If _FlyoutControl IsNot Nothing Then
                If _FlyoutControl.Parent IsNot Nothing Then _FlyoutControl.Parent.Controls.Remove(_FlyoutControl)
                Dim sz = _FlyoutControl.Size
                If sz.Width < 50 OrElse sz.Height < 20 Then sz = New Size(Math.Max(sz.Width, 400), Math.Max(sz.Height, 200))
                _FlyoutControl.Dock = DockStyle.Fill
                width = Math.Max(width, sz.Width + 48)
                height += sz.Height
            End If
            Dim commands = If(_Action Is Nothing, New List(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand), _Action.Commands)
            If commands.Count > 0 Then
                Dim bar As New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Fill, .FlowDirection = FlowDirection.LeftToRight, .Margin = New Padding(0, 12, 0, 0)}
                For Each c In commands
                    Dim cmd = c
                    Dim btn As New Button With {.Text = cmd.Text, .AutoSize = True, .MinimumSize = New Size(100, 34), .FlatStyle = FlatStyle.Flat, .ForeColor = fore, .Image = cmd.Image, .TextImageRelation = TextImageRelation.ImageBeforeText}
                    AddHandler btn.Click, Sub()
                                              DialogResult = cmd.Result
                                              Close()
                                          End Sub
                    bar.Controls.Add(btn)
                Next
                If _FlyoutControl Is Nothing Then layout.Controls.Add(bar, 0, 3) Else bar.Dock = DockStyle.Bottom : Controls.Add(bar)
            End If
            If _FlyoutControl IsNot Nothing Then
                ' The control sits on the dialog itself, under the caption: its Parent is the dialog, as the code that
                ' hides the dialog from inside the control expects.
                Padding = New Padding(24, 0, 24, 24)
                layout.Padding = New Padding(0, 24, 0, 0)
                Controls.Add(_FlyoutControl)
                _FlyoutControl.BringToFront()
                layout.Dock = DockStyle.Top
            End If
            Controls.Add(layout)
            If Size = _InitialSize Then ClientSize = New Size(width, height) Else ClientSize = New Size(Math.Max(ClientSize.Width, width), Math.Max(ClientSize.Height, height))
            ResumeLayout()
        End Sub
    End Class

    Public Enum ItemSortMode
        [Default]
        ByProperty
        Alphabetical
    End Enum

    ''' <summary>The list of documents a user picks from.</summary>
    Public Class DocumentSelector
        Inherits ListBox

        Public ReadOnly Property SelectedDocument As DevExpress.XtraBars.Docking2010.Views.BaseDocument
            Get
                Return TryCast(SelectedItem, DevExpress.XtraBars.Docking2010.Views.BaseDocument)
            End Get
        End Property
    End Class

End Namespace

' Stand-in for DevExpress.XtraWizard: pages shown one at a time with Back/Next/Cancel/Finish buttons; the buttons raise the
' wizard's events, a handler may cancel them, and the texts come from the properties or the active WizardLocalizer.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraWizard.Localization

Namespace DevExpress.XtraWizard

    Public Class BaseWizardPage
        Inherits Panel

        Private _allowBack As Boolean = True
        Private _allowNext As Boolean = True
        Private _allowCancel As Boolean = True

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        Public Property Owner As WizardControl

        Public Property AllowBack As Boolean
            Get
                Return _allowBack
            End Get
            Set(value As Boolean)
                _allowBack = value
                Owner?.UpdateButtons()
            End Set
        End Property

        Public Property AllowNext As Boolean
            Get
                Return _allowNext
            End Get
            Set(value As Boolean)
                _allowNext = value
                Owner?.UpdateButtons()
            End Set
        End Property

        Public Property AllowCancel As Boolean
            Get
                Return _allowCancel
            End Get
            Set(value As Boolean)
                _allowCancel = value
                Owner?.UpdateButtons()
            End Set
        End Property

        Public Property AllowFinish As Boolean = True

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Owner?.UpdateTitle()
            End Set
        End Property
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
        Public Property DescriptionText As String = ""
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String = ""
        Public Property ProceedText As String = ""
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String = ""
        Public Property ProceedText As String = ""
    End Class

    Public Class WizardPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseWizardPage)

        Private ReadOnly _owner As WizardControl

        Public Sub New(owner As WizardControl)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As BaseWizardPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.OnPagesChanged()
        End Sub
    End Class

    Public Class WizardPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage
            Me.Page = page
            Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public ReadOnly Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class

    Public Class WizardPageChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage
            Me.Page = page
            Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
    End Class

    Public Enum Direction
        Forward
        Backward
    End Enum

    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)
    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)
    Public Delegate Sub WizardCommandButtonClickEventHandler(sender As Object, e As WizardCommandButtonClickEventArgs)

    Public Class WizardAppearanceCollection
        Public ReadOnly Property ExteriorPage As New AppearanceObject()
        Public ReadOnly Property ExteriorPageTitle As New AppearanceObject()
        Public ReadOnly Property Page As New AppearanceObject()
        Public ReadOnly Property PageTitle As New AppearanceObject()
        Public ReadOnly Property AeroWizardTitle As New AppearanceObject()
    End Class

    Public Enum WizardStyle
        Wizard97
        WizardAero
    End Enum

    Public Class WizardControl
        Inherits ContainerControl
        Implements ISupportInitialize

        Private ReadOnly _host As New Panel() With {.Dock = DockStyle.Fill}
        Private ReadOnly _title As New Label() With {.Dock = DockStyle.Top, .Height = 48, .Padding = New Padding(12, 6, 12, 6)}
        Private ReadOnly _buttons As New FlowLayoutPanel() With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(6)}
        Private ReadOnly _cancel As New Button() With {.AutoSize = True}
        Private ReadOnly _finish As New Button() With {.AutoSize = True}
        Private ReadOnly _next As New Button() With {.AutoSize = True}
        Private ReadOnly _back As New Button() With {.AutoSize = True}
        Private ReadOnly _help As New Button() With {.AutoSize = True, .Visible = False}
        Private _selected As BaseWizardPage

        Public Sub New()
            _pages = New WizardPageCollection(Me)
            _buttons.Controls.AddRange(New Control() {_cancel, _finish, _next, _back, _help})
            MyBase.Controls.Add(_host)
            MyBase.Controls.Add(_title)
            MyBase.Controls.Add(_buttons)
            AddHandler _back.Click, Sub() GoBack()
            AddHandler _next.Click, Sub() GoNext()
            AddHandler _finish.Click, Sub() FinishWizard()
            AddHandler _cancel.Click, Sub() CancelWizard()
            AddHandler _help.Click, Sub() RaiseEvent HelpClick(Me, New WizardButtonClickEventArgs(_selected))
            UpdateButtons()
        End Sub

        Private ReadOnly _pages As WizardPageCollection
        Public ReadOnly Property Pages As WizardPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public ReadOnly Property Appearance As New WizardAppearanceCollection()
        ''' <summary>
        ''' WizardStyle, Image and AllowPagePadding are only stored. The layout is always a title
        ''' label above the page and a button strip below it, whereas DevExpress switches between
        ''' the Wizard 97 and Aero layouts by WizardStyle.
        ''' </summary>
        Public Property WizardStyle As WizardStyle
        Public Property Image As Image
        Public Property UseCancelButton As Boolean = True
        Public Property AllowPagePadding As Boolean = True

        Private _cancelText As String
        Private _finishText As String
        Private _nextText As String
        Private _previousText As String
        Private _helpText As String

        Public Property CancelText As String
            Get
                Return If(_cancelText, WizardLocalizer.Text(WizardStringId.CancelText, "Cancel"))
            End Get
            Set(value As String)
                _cancelText = value
                UpdateButtons()
            End Set
        End Property

        Public Property FinishText As String
            Get
                Return If(_finishText, WizardLocalizer.Text(WizardStringId.FinishText, "&Finish"))
            End Get
            Set(value As String)
                _finishText = value
                UpdateButtons()
            End Set
        End Property

        Public Property NextText As String
            Get
                Return If(_nextText, WizardLocalizer.Text(WizardStringId.NextText, "&Next >"))
            End Get
            Set(value As String)
                _nextText = value
                UpdateButtons()
            End Set
        End Property

        Public Property PreviousText As String
            Get
                Return If(_previousText, WizardLocalizer.Text(WizardStringId.PreviousText, "< &Back"))
            End Get
            Set(value As String)
                _previousText = value
                UpdateButtons()
            End Set
        End Property

        Public Property HelpText As String
            Get
                Return If(_helpText, WizardLocalizer.Text(WizardStringId.HelpText, "&Help"))
            End Get
            Set(value As String)
                _helpText = value
                UpdateButtons()
            End Set
        End Property

        Public Property HelpVisible As Boolean
            Get
                Return _help.Visible
            End Get
            Set(value As Boolean)
                _help.Visible = value
            End Set
        End Property

        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event PrevClick As WizardCommandButtonClickEventHandler
        Public Event CancelClick As CancelEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event HelpClick As EventHandler(Of WizardButtonClickEventArgs)
        Public Event SelectedPageChanged As WizardPageChangedEventHandler
        Public Event SelectedPageChanging As WizardPageChangingEventHandler

        Public Property SelectedPageIndex As Integer
            Get
                Return _pages.IndexOf(_selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _pages.Count Then SelectedPage = _pages(value)
            End Set
        End Property

        Public Property SelectedPage As BaseWizardPage
            Get
                Return _selected
            End Get
            Set(value As BaseWizardPage)
                ShowPage(value, If(_pages.IndexOf(value) >= SelectedPageIndex, Direction.Forward, Direction.Backward))
            End Set
        End Property

        Private Sub ShowPage(page As BaseWizardPage, direction As Direction)
            If page Is _selected OrElse page Is Nothing Then Return
            Dim changing As New WizardPageChangingEventArgs(_selected, page, direction)
            RaiseEvent SelectedPageChanging(Me, changing)
            If changing.Cancel Then Return
            page = changing.Page
            Dim prev = _selected
            _selected = page
            _host.Controls.Clear()
            page.Dock = DockStyle.Fill
            _host.Controls.Add(page)
            page.Visible = True
            UpdateTitle()
            UpdateButtons()
            RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, page, direction))
        End Sub

        ''' The next (or previous) page that the code has not hidden.
        Private Function Neighbour([step] As Integer) As BaseWizardPage
            Dim i = SelectedPageIndex + [step]
            While i >= 0 AndAlso i < _pages.Count
                If _pages(i).Visible Then Return _pages(i)
                i += [step]
            End While
            Return Nothing
        End Function

        Public Sub GoNext()
            If _selected IsNot Nothing AndAlso Not _selected.AllowNext Then Return
            Dim e As New WizardCommandButtonClickEventArgs(_selected)
            RaiseEvent NextClick(Me, e)
            If e.Handled Then Return
            Dim n = Neighbour(1)
            If n IsNot Nothing Then ShowPage(n, Direction.Forward)
        End Sub

        Public Sub GoBack()
            If _selected IsNot Nothing AndAlso Not _selected.AllowBack Then Return
            Dim e As New WizardCommandButtonClickEventArgs(_selected)
            RaiseEvent PrevClick(Me, e)
            If e.Handled Then Return
            Dim p = Neighbour(-1)
            If p IsNot Nothing Then ShowPage(p, Direction.Backward)
        End Sub

        Private Sub FinishWizard()
            Dim e As New CancelEventArgs()
            RaiseEvent FinishClick(Me, e)
            If Not e.Cancel Then FindForm()?.Close()
        End Sub

        Private Sub CancelWizard()
            Dim e As New CancelEventArgs()
            RaiseEvent CancelClick(Me, e)
            If Not e.Cancel Then FindForm()?.Close()
        End Sub

        Friend Sub OnPagesChanged()
            If _selected Is Nothing AndAlso _pages.Count > 0 Then ShowPage(_pages(0), Direction.Forward)
            UpdateButtons()
        End Sub

        Friend Sub UpdateTitle()
            If _selected Is Nothing Then Return
            Dim desc = ""
            If TypeOf _selected Is WizardPage Then desc = CType(_selected, WizardPage).DescriptionText
            If TypeOf _selected Is WelcomeWizardPage Then desc = CType(_selected, WelcomeWizardPage).IntroductionText
            If TypeOf _selected Is CompletionWizardPage Then desc = CType(_selected, CompletionWizardPage).FinishText
            _title.Text = _selected.Text & If(String.IsNullOrEmpty(desc), "", Environment.NewLine & desc)
            ' Only the font of PageTitle is applied. The other Appearance objects are never read,
            ' so exterior pages look the same as interior ones.
            If Appearance.PageTitle.Options.UseFont Then _title.Font = Appearance.PageTitle.Font
        End Sub

        Friend Sub UpdateButtons()
            If _back Is Nothing Then Return
            _back.Text = PreviousText
            _next.Text = NextText
            _finish.Text = FinishText
            _cancel.Text = CancelText
            _help.Text = HelpText
            Dim isLast = _selected IsNot Nothing AndAlso (TypeOf _selected Is CompletionWizardPage OrElse SelectedPageIndex = _pages.Count - 1)
            _back.Enabled = _selected IsNot Nothing AndAlso _selected.AllowBack AndAlso SelectedPageIndex > 0
            _next.Visible = Not isLast
            _next.Enabled = _selected Is Nothing OrElse _selected.AllowNext
            _finish.Visible = isLast
            _finish.Enabled = _selected Is Nothing OrElse _selected.AllowFinish
            _cancel.Visible = UseCancelButton
            _cancel.Enabled = _selected Is Nothing OrElse _selected.AllowCancel
        End Sub

        ''' Pages that the designer adds to Controls are kept aside; only the selected page is shown.
        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New WizardControlCollection(Me)
        End Function

        Private Class WizardControlCollection
            Inherits Control.ControlCollection

            Public Sub New(owner As WizardControl)
                MyBase.New(owner)
            End Sub

            Public Overrides Sub Add(value As Control)
                If TypeOf value Is BaseWizardPage Then Return
                MyBase.Add(value)
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _selected Is Nothing AndAlso _pages.Count > 0 Then ShowPage(_pages(0), Direction.Forward)
        End Sub
    End Class

    Public Class WizardButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
    End Class

End Namespace

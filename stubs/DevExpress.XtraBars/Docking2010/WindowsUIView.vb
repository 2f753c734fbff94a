' Stand-in for DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView: shows one content container at a time in the DocumentManager's form, with a header (Back, caption, buttons) and an action bar.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Public Class BackButtonClickEventArgs
        Inherits EventArgs

        ''' <summary>Set by a handler that did the navigation itself; the view then does not go back.</summary>
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub BackButtonClickEventHandler(sender As Object, e As BackButtonClickEventArgs)

    Public Class QueryContentContainerEventArgs
        Inherits EventArgs

        Public Property ContentContainer As IContentContainer
    End Class

    Public Delegate Sub QueryContentContainerEventHandler(sender As Object, e As QueryContentContainerEventArgs)

    Public Class NavigationBarsCancelEventArgs
        Inherits CancelEventArgs
    End Class

    Public Delegate Sub NavigationBarsCancelEventHandler(sender As Object, e As NavigationBarsCancelEventArgs)

    ''' <summary>What an action-bar button carries in its Tag: the action it runs.</summary>
    Public Class NavigationButtonInfo
        Public Sub New(action As IContentContainerAction)
            Args = New NavigationButtonArgs(action)
        End Sub

        Public ReadOnly Property Args As NavigationButtonArgs
    End Class

    Public Class NavigationButtonArgs
        Public Sub New(action As IContentContainerAction)
            Me.Action = action
        End Sub

        Public ReadOnly Property Action As IContentContainerAction
    End Class

    Public Class NavigationBarsButtonClickEventArgs
        Inherits EventArgs

        Public Sub New(button As DevExpress.XtraBars.Docking2010.WindowsUIButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub NavigationBarsButtonClickEventHandler(sender As Object, e As NavigationBarsButtonClickEventArgs)

    Public Interface INavigationArgs
        ReadOnly Property Source As IContentContainer
        ReadOnly Property Target As IContentContainer
        Property Parameter As Object
    End Interface

    Public Interface ISupportNavigation
        Sub OnNavigatedTo(args As INavigationArgs)
        Sub OnNavigatedFrom(args As INavigationArgs)
    End Interface

    Friend Class NavigationArgs
        Implements INavigationArgs

        Public Sub New(source As IContentContainer, target As IContentContainer)
            Me.Source = source
            Me.Target = target
        End Sub

        Public ReadOnly Property Source As IContentContainer Implements INavigationArgs.Source
        Public ReadOnly Property Target As IContentContainer Implements INavigationArgs.Target
        Public Property Parameter As Object Implements INavigationArgs.Parameter
    End Class

    Public Class DocumentSelectorProperties
        Public Property ItemSortMode As DevExpress.XtraBars.Docking2010.Customization.ItemSortMode
        Public Property ShowPreview As DevExpress.Utils.DefaultBoolean
    End Class

    Public Class SearchPanelProperties
        Public Property Enabled As Boolean = True
    End Class

    Public Class SplashScreenProperties
        Public Property Caption As String
        Public Property CaptionToLoadingElementsDistance As Integer?
        Public Property Image As Image
        Public Property LoadingDescription As String
    End Class

    ''' <summary>Whether a flyout of the controller is on the screen.</summary>
    Public Class FlyoutState
        Public Property IsVisible As Boolean
    End Class

    ''' <summary>Runs navigation and flyouts of a WindowsUIView.</summary>
    Public Class WindowsUIViewController
        Private ReadOnly _View As WindowsUIView
        Private ReadOnly _ClosingFlyout As New FlyoutState

        Friend Sub New(view As WindowsUIView)
            _View = view
        End Sub

        Public ReadOnly Property View As WindowsUIView
            Get
                Return _View
            End Get
        End Property

        ''' <summary>The state of the confirmation flyout (shown, for example, while the form asks before closing).</summary>
        Public ReadOnly Property ClosingFlyout As FlyoutState
            Get
                Return _ClosingFlyout
            End Get
        End Property

        Public Function Activate(container As IContentContainer) As Boolean
            _View.ActivateContainer(container)
            Return _View.ActiveContentContainer Is container
        End Function

        Public Function ShowFlyout(action As FlyoutAction) As DialogResult
            Return _View.ShowActionDialog(action, Nothing)
        End Function

        ''' <summary>Shows action as a modal flyout; result gets the chosen DialogResult. True when the flyout was shown.</summary>
        Public Function ShowConfirmationFlyout(action As FlyoutAction, ByRef result As Object) As Boolean
            If action Is Nothing OrElse _ClosingFlyout.IsVisible Then Return False
            _ClosingFlyout.IsVisible = True
            Try
                result = _View.ShowActionDialog(action, Nothing)
            Finally
                _ClosingFlyout.IsVisible = False
            End Try
            Return True
        End Function
    End Class

    ''' <summary>Gives the default font of the view's texts.</summary>
    Public NotInheritable Class WindowsUIViewPainter
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property DefaultFont As Font = New Font(SystemFonts.MessageBoxFont.FontFamily, 11)
    End Class

    ''' <summary>The tile-based view: one content container at a time, Back to its parent, actions at the bottom.</summary>
    Public Class WindowsUIView
        Inherits BaseView

        Private ReadOnly _ContentContainers As New ContentContainerCollection()
        Private ReadOnly _ContentContainerActions As New ContentContainerActionCollection()
        Private ReadOnly _PageProperties As New ContentContainerProperties
        Private ReadOnly _PageGroupProperties As New ContentContainerProperties
        Private ReadOnly _TabbedGroupProperties As New ContentContainerProperties
        Private ReadOnly _TileContainerProperties As New TileContainerProperties
        Private ReadOnly _DocumentSelectorProperties As New DocumentSelectorProperties
        Private ReadOnly _SearchPanelProperties As New SearchPanelProperties
        Private ReadOnly _SplashScreenProperties As New SplashScreenProperties
        Private ReadOnly _Appearance As New DevExpress.Utils.AppearanceObject
        Private ReadOnly _Tiles As New Base.BaseMutableList(Of BaseTile)
        Private _Controller As WindowsUIViewController

        Private _Active As IContentContainer
        Private _ActiveFlyout As IContentContainer
        Private _Host As ContainerControl
        Private _Root As Panel
        Private _Header As Panel
        Private _BackButton As Button
        Private _CaptionLabel As Label
        Private _SubtitleLabel As Label
        Private _HeaderButtons As FlowLayoutPanel
        Private _Content As Panel
        Private _ActionBar As TableLayoutPanel
        Private _LeftActions As FlowLayoutPanel
        Private _RightActions As FlowLayoutPanel
        Private _Started As Boolean

        Public Event QueryStartupContentContainer As QueryContentContainerEventHandler
        Public Event ContentContainerActivated As ContentContainerEventHandler
        Public Event ContentContainerDeactivated As ContentContainerEventHandler
        Public Event ContentContainerAdded As ContentContainerEventHandler
        Public Event ContentContainerRemoved As ContentContainerEventHandler
        Public Event ContentContainerActionCustomization As ContentContainerActionCustomizationEventHandler
        Public Event BackButtonClick As BackButtonClickEventHandler
        Public Event HierarchyChanged As EventHandler
        Public Event FlyoutShown As EventHandler
        Public Event FlyoutHidden As FlyoutResultEventHandler
        Public Event QueryFlyoutActionsControl As QueryFlyoutActionsControlEventHandler
        Public Event NavigationBarsShowing As NavigationBarsCancelEventHandler
        Public Event NavigationBarsShown As EventHandler
        Public Event NavigationBarsHidden As EventHandler
        Public Event NavigationBarsButtonClick As NavigationBarsButtonClickEventHandler

        Public Sub New()
            _ContentContainers.View = Me
            AddHandler _ContentContainers.CollectionChanged, Sub() RaiseEvent HierarchyChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
            _ContentContainers.View = Me
            AddHandler _ContentContainers.CollectionChanged, Sub() RaiseEvent HierarchyChanged(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property ContentContainers As ContentContainerCollection
            Get
                Return _ContentContainers
            End Get
        End Property

        ''' <summary>Actions shown on every screen.</summary>
        Public ReadOnly Property ContentContainerActions As ContentContainerActionCollection
            Get
                Return _ContentContainerActions
            End Get
        End Property

        Public ReadOnly Property ActiveContentContainer As BaseContentContainer
            Get
                Return TryCast(_Active, BaseContentContainer)
            End Get
        End Property

        Public ReadOnly Property ActiveFlyoutContainer As BaseContentContainer
            Get
                Return TryCast(_ActiveFlyout, BaseContentContainer)
            End Get
        End Property

        Private _UpdateCount As Integer

        ''' <summary>Holds back the redrawing of the active screen until EndUpdate.</summary>
        Public Sub BeginUpdate()
            _UpdateCount += 1
            If _Content IsNot Nothing Then _Content.SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            If _UpdateCount = 0 Then Return
            _UpdateCount -= 1
            If _Content IsNot Nothing Then _Content.ResumeLayout()
        End Sub

        Public ReadOnly Property ActiveDocument As Document
            Get
                Dim bc = TryCast(_Active, BaseContentContainer)
                Return If(bc Is Nothing, Nothing, bc.ActiveDocument())
            End Get
        End Property

        Public ReadOnly Property Controller As WindowsUIViewController
            Get
                If _Controller Is Nothing Then _Controller = New WindowsUIViewController(Me)
                Return _Controller
            End Get
        End Property

        Public Function GetController() As WindowsUIViewController
            Return Controller
        End Function

        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
            Get
                Return _Appearance
            End Get
        End Property

        Public ReadOnly Property AppearanceActionsBar As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject

        ''' <summary>All the tiles of the view's tile containers.</summary>
        Public ReadOnly Property Tiles As Base.BaseMutableList(Of BaseTile)
            Get
                Return _Tiles
            End Get
        End Property

        Public ReadOnly Property PageProperties As ContentContainerProperties
            Get
                Return _PageProperties
            End Get
        End Property

        Public ReadOnly Property PageGroupProperties As ContentContainerProperties
            Get
                Return _PageGroupProperties
            End Get
        End Property

        Public ReadOnly Property TabbedGroupProperties As ContentContainerProperties
            Get
                Return _TabbedGroupProperties
            End Get
        End Property

        Public ReadOnly Property TileContainerProperties As TileContainerProperties
            Get
                Return _TileContainerProperties
            End Get
        End Property

        Public ReadOnly Property DocumentSelectorProperties As DocumentSelectorProperties
            Get
                Return _DocumentSelectorProperties
            End Get
        End Property

        Public ReadOnly Property SearchPanelProperties As SearchPanelProperties
            Get
                Return _SearchPanelProperties
            End Get
        End Property

        Public ReadOnly Property SplashScreenProperties As SplashScreenProperties
            Get
                Return _SplashScreenProperties
            End Get
        End Property

        Public Property AddTileWhenCreatingDocument As DevExpress.Utils.DefaultBoolean
        Public Property UseLoadingIndicator As DevExpress.Utils.DefaultBoolean
        Public Property UseSplashScreen As DevExpress.Utils.DefaultBoolean
        ''' <summary>
        ''' These flags are stored only; in this stub ActivateContainer swaps screens at once, with
        ''' no transition animation, splash screen or loading indicator, while in DevExpress they
        ''' switch those features on.
        ''' </summary>
        Public Property UseTransitionAnimation As DevExpress.Utils.DefaultBoolean
        Public Property UseSnappingEmulation As DevExpress.Utils.DefaultBoolean

        Protected Overrides Function CreateDocument(control As Control) As BaseDocument
            Return New Document()
        End Function

        ''' <summary>Adds a document that shows control.</summary>
        Public Function AddDocument(control As Control) As Document
            Return CType(AddDocumentCore(control), Document)
        End Function

        ''' <summary>Adds a document that shows control under caption.</summary>
        Public Function AddDocument(control As Control, caption As String) As Document
            Return CType(AddDocumentCore(control, caption), Document)
        End Function

        ''' <summary>Adds a document whose control QueryControl gives, by controlName, when it is first shown.</summary>
        Public Function AddDocument(caption As String, controlName As String) As Document
            Return CType(AddDocumentCore(caption, controlName), Document)
        End Function

#Region "Host"

        Private ReadOnly Property HostForm As Form
            Get
                If _Host Is Nothing Then Return Nothing
                Return If(TryCast(_Host, Form), _Host.FindForm())
            End Get
        End Property

        Friend Overrides Sub AttachHost(host As ContainerControl)
            _Host = host
            BuildRoot()
            host.Controls.Add(_Root)
            _Root.BringToFront()
            Dim form = TryCast(host, Form)
            If form IsNot Nothing AndAlso form.Visible AndAlso form.IsHandleCreated Then
                form.BeginInvoke(New MethodInvoker(AddressOf Start))
            ElseIf form IsNot Nothing Then
                AddHandler form.Shown, AddressOf Host_Shown
            Else
                AddHandler host.HandleCreated, Sub() host.BeginInvoke(New MethodInvoker(AddressOf Start))
            End If
        End Sub

        Friend Overrides Sub DetachHost()
            If _Host Is Nothing Then Return
            Dim form = TryCast(_Host, Form)
            If form IsNot Nothing Then RemoveHandler form.Shown, AddressOf Host_Shown
            If _Root IsNot Nothing Then _Host.Controls.Remove(_Root)
            _Host = Nothing
        End Sub

        Private Sub Host_Shown(sender As Object, e As EventArgs)
            Start()
        End Sub

        ''' <summary>Shows the first screen: the one QueryStartupContentContainer gives, else the first container.</summary>
        Private Sub Start()
            If _Started Then Return
            _Started = True
            If _Active IsNot Nothing Then Return
            Dim e As New QueryContentContainerEventArgs
            RaiseEvent QueryStartupContentContainer(Me, e)
            Dim first = If(e.ContentContainer, _ContentContainers.FirstOrDefault(Function(c) Not TypeOf c Is Flyout))
            If first IsNot Nothing Then ActivateContainer(first)
        End Sub

        Private Sub BuildRoot()
            If _Root IsNot Nothing Then Return
            Dim font = WindowsUIViewPainter.DefaultFont
            _Root = New Panel With {.Dock = DockStyle.Fill, .Name = "WindowsUIView"}
            _Header = New Panel With {.Dock = DockStyle.Top, .Height = 64, .Padding = New Padding(8)}
            _BackButton = New Button With {.Text = "←", .Dock = DockStyle.Left, .Width = 48, .FlatStyle = FlatStyle.Flat, .Visible = False,
                                           .Font = New Font(font.FontFamily, 16), .Name = "BackButton"}
            _BackButton.FlatAppearance.BorderSize = 0
            AddHandler _BackButton.Click, Sub() PerformBack()
            Dim titles As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.LeftToRight, .WrapContents = False}
            _CaptionLabel = New Label With {.AutoSize = True, .Font = New Font(font.FontFamily, 20), .Margin = New Padding(8, 4, 8, 0)}
            _SubtitleLabel = New Label With {.AutoSize = True, .Font = New Font(font.FontFamily, 12), .Margin = New Padding(8, 14, 8, 0), .ForeColor = Color.DimGray}
            titles.Controls.Add(_CaptionLabel)
            titles.Controls.Add(_SubtitleLabel)
            _HeaderButtons = New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .FlowDirection = FlowDirection.LeftToRight, .WrapContents = False}
            _Header.Controls.Add(titles)
            _Header.Controls.Add(_HeaderButtons)
            _Header.Controls.Add(_BackButton)
            _Content = New Panel With {.Dock = DockStyle.Fill, .Name = "Content"}
            _ActionBar = New TableLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .ColumnCount = 2, .RowCount = 1, .Padding = New Padding(4),
                                                    .BackColor = Color.FromArgb(40, 40, 40), .ForeColor = Color.White, .Visible = False}
            _ActionBar.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            _ActionBar.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            _LeftActions = New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Fill, .WrapContents = True}
            _RightActions = New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Fill, .WrapContents = True}
            _ActionBar.Controls.Add(_LeftActions, 0, 0)
            _ActionBar.Controls.Add(_RightActions, 1, 0)
            _Root.Controls.Add(_Content)
            _Root.Controls.Add(_ActionBar)
            _Root.Controls.Add(_Header)
        End Sub

#End Region

#Region "Navigation"

        ''' <summary>Shows container in place of the active one (a Flyout is shown as a modal dialog instead).</summary>
        Public Sub ActivateContainer(container As IContentContainer)
            If container Is Nothing Then Return
            If TypeOf container Is Flyout Then
                ShowFlyoutDialog(container)
                Return
            End If
            If Not _ContentContainers.Contains(container) Then _ContentContainers.Add(container)
            Dim bc = TryCast(container, BaseContentContainer)
            If bc IsNot Nothing Then bc.OwnerView = Me
            _Started = True
            If container Is _Active Then
                RefreshContent()
                Return
            End If
            Dim old = _Active
            Dim oldBc = TryCast(old, BaseContentContainer)
            If oldBc IsNot Nothing Then
                Dim oldActiveDoc = oldBc.ActiveDocument()
                ClearContent()
                For Each doc In oldBc.ShownDocuments()
                    ReleaseControl(doc)
                Next
                RaiseDocumentDeactivated(oldActiveDoc)
            End If
            If old IsNot Nothing Then
                RaiseEvent ContentContainerDeactivated(Me, New ContentContainerEventArgs(old))
                Dim nav = TryCast(old, ISupportNavigation)
                If nav IsNot Nothing Then nav.OnNavigatedFrom(New NavigationArgs(old, container))
            End If
            _Active = container
            ShowContent()
            RaiseEvent ContentContainerActivated(Me, New ContentContainerEventArgs(container))
            If bc IsNot Nothing AndAlso _Active Is container Then
                For Each doc In bc.ShownDocuments()
                    RaiseControlShown(doc)
                Next
                RaiseDocumentActivated(bc.ActiveDocument())
            End If
            Dim navTo = TryCast(container, ISupportNavigation)
            If navTo IsNot Nothing AndAlso _Active Is container Then navTo.OnNavigatedTo(New NavigationArgs(old, container))
        End Sub

        ''' <summary>Shows a document that has no container of its own on a page whose parent is parent.</summary>
        Friend Sub ActivateDocument(doc As Document, parent As IContentContainer)
            Dim page = _ContentContainers.OfType(Of Page)().FirstOrDefault(Function(p) p.Document Is doc)
            If page Is Nothing Then
                page = New Page() With {.Caption = doc.Caption, .Parent = parent}
                page.Document = doc
                _ContentContainers.Add(page)
            ElseIf page.Parent Is Nothing AndAlso parent IsNot Nothing Then
                ' A page of its own that a tile opens goes back to the tiles.
                page.Parent = parent
            End If
            ActivateContainer(page)
        End Sub

        ''' <summary>What the Back button does: BackButtonClick, then (unless handled) the parent container.</summary>
        Public Sub PerformBack()
            Dim e As New BackButtonClickEventArgs
            RaiseEvent BackButtonClick(Me, e)
            If e.Handled OrElse _Active Is Nothing Then Return
            If _Active.Parent IsNot Nothing Then ActivateContainer(_Active.Parent)
        End Sub

        Private Sub ClearContent()
            If _Content Is Nothing Then Return
            Dim olds = _Content.Controls.Cast(Of Control)().ToList()
            _Content.Controls.Clear()
            For Each c In olds
                DetachDocumentControls(c)
                c.Dispose()
            Next
        End Sub

        ''' <summary>Takes the documents' controls out of the hosts about to be disposed.</summary>
        Private Sub DetachDocumentControls(root As Control)
            Dim docs = Documents.Where(Function(d) d.Control IsNot Nothing).Select(Function(d) d.Control).ToList()
            For Each ctl In docs
                If ctl.Parent IsNot Nothing AndAlso (ctl.Parent Is root OrElse root.Contains(ctl)) Then ctl.Parent.Controls.Remove(ctl)
            Next
        End Sub

        Private Sub ShowContent()
            If _Root Is Nothing Then BuildRoot()
            Dim bc = TryCast(_Active, BaseContentContainer)
            _Content.SuspendLayout()
            If bc IsNot Nothing Then
                Dim ctl = bc.CreateContent(Me)
                If ctl IsNot Nothing Then
                    ctl.Dock = DockStyle.Fill
                    _Content.Controls.Add(ctl)
                End If
            End If
            _Content.ResumeLayout()
            RefreshHeader()
            RefreshActionBar()
        End Sub

        ''' <summary>Builds the active container's content again (its items or documents changed).</summary>
        Friend Sub RefreshContent()
            If _Content Is Nothing Then Return
            ClearContent()
            ShowContent()
        End Sub

        Friend Overrides Sub OnCaptionChanged()
            RefreshHeader()
        End Sub

        Friend Sub RefreshHeader()
            If _Header Is Nothing Then Return
            Dim bc = TryCast(_Active, BaseContentContainer)
            _CaptionLabel.Text = If(_Active Is Nothing, Caption, If(_Active.Caption, Caption))
            _SubtitleLabel.Text = If(_Active Is Nothing, "", _Active.Subtitle)
            _BackButton.Visible = _Active IsNot Nothing AndAlso _Active.Parent IsNot Nothing
            _HeaderButtons.Controls.Clear()
            If bc IsNot Nothing Then
                DevExpress.XtraBars.Docking2010.ButtonsRenderer.Fill(_HeaderButtons.Controls, bc.Buttons, AddressOf bc.PressButton, Nothing)
            End If
        End Sub

#End Region

#Region "Actions"

        ''' <summary>The actions of the active screen, after ContentContainerActionCustomization.</summary>
        Private Function ActualActions() As List(Of IContentContainerAction)
            Dim list As New List(Of IContentContainerAction)
            Dim bc = TryCast(_Active, BaseContentContainer)
            If _Active IsNot Nothing AndAlso _Active.Parent Is Nothing Then list.Add(ContentContainerAction.Exit)
            If bc IsNot Nothing Then list.AddRange(bc.OwnActions())
            If bc IsNot Nothing Then list.AddRange(bc.Actions)
            Dim doc = If(bc Is Nothing, Nothing, bc.ActiveDocument())
            If doc IsNot Nothing Then list.AddRange(doc.DocumentContainerActions)
            list.AddRange(_ContentContainerActions)
            Dim e As New ContentContainerActionCustomizationEventArgs(_Active, list)
            If bc IsNot Nothing Then bc.RaiseActionCustomization(e)
            RaiseEvent ContentContainerActionCustomization(Me, e)
            Return list
        End Function

        ''' <summary>Shows the action bar: one button per action, enabled when its command can run.</summary>
        Friend Sub RefreshActionBar()
            If _ActionBar Is Nothing Then Return
            _ActionBar.SuspendLayout()
            _LeftActions.Controls.Clear()
            _RightActions.Controls.Clear()
            Dim cancel As New NavigationBarsCancelEventArgs
            RaiseEvent NavigationBarsShowing(Me, cancel)
            If cancel.Cancel Then
                _ActionBar.Visible = False
                _ActionBar.ResumeLayout()
                RaiseEvent NavigationBarsHidden(Me, EventArgs.Empty)
                Return
            End If
            Dim container = _Active
            For Each a In ActualActions()
                Dim act = a
                Dim can As Boolean
                Try
                    can = act.Command Is Nothing OrElse act.Command.CanExecute(container)
                Catch
                    can = False
                End Try
                If Not can AndAlso ActionBar.HidesWhenDisabled(act) Then Continue For
                Dim btn As New Button With {.Text = ActionBar.CaptionOf(act), .Image = ActionBar.ImageOf(act), .Enabled = can, .AutoSize = True,
                                            .FlatStyle = FlatStyle.Flat, .ForeColor = Color.White, .TextImageRelation = TextImageRelation.ImageAboveText,
                                            .MinimumSize = New Size(72, 48), .Margin = New Padding(4)}
                btn.FlatAppearance.BorderSize = 0
                AddHandler btn.Click, Sub() RunAction(act)
                If ActionBar.EdgeOf(act) = ActionEdge.Right Then _RightActions.Controls.Add(btn) Else _LeftActions.Controls.Add(btn)
            Next
            ' In this stub the bar appears whenever it holds at least one button; in DevExpress
            ' the navigation bars stay hidden until the user calls them up, for example with a
            ' right click.
            _ActionBar.Visible = _LeftActions.Controls.Count + _RightActions.Controls.Count > 0
            _ActionBar.ResumeLayout()
            If _ActionBar.Visible Then RaiseEvent NavigationBarsShown(Me, EventArgs.Empty)
        End Sub

        ''' <summary>What a press of an action button does: NavigationBarsButtonClick, then the command when CanExecute allows.</summary>
        Private Sub RunAction(action As IContentContainerAction)
            Dim container = _Active
            Dim e As New NavigationBarsButtonClickEventArgs(New DevExpress.XtraBars.Docking2010.WindowsUIButton(action.Caption, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton) With {.Tag = New NavigationButtonInfo(action)})
            RaiseEvent NavigationBarsButtonClick(Me, e)
            If Not e.Handled AndAlso action.Command IsNot Nothing AndAlso action.Command.CanExecute(container) Then action.Command.Execute(container)
            Dim bc = TryCast(_Active, BaseContentContainer)
            If bc IsNot Nothing Then bc.RaiseActualActionsChanged()
            RefreshActionBar()
        End Sub

#End Region

#Region "Flyouts"

        ''' <summary>Shows a Flyout container as a modal dialog and returns the user's choice.</summary>
        Public Function ShowFlyoutDialog(flyout As IContentContainer) As DialogResult
            Dim fl = TryCast(flyout, Flyout)
            If fl Is Nothing Then Return DialogResult.None
            If Not _ContentContainers.Contains(fl) Then _ContentContainers.Add(fl)
            fl.OwnerView = Me
            Dim source = fl.Action
            Dim action As New FlyoutAction With {.Caption = If(source Is Nothing, fl.Caption, source.Caption),
                                                  .Description = If(source Is Nothing, fl.Subtitle, source.Description),
                                                  .Image = If(source Is Nothing, fl.Image, source.Image)}
            If source IsNot Nothing Then action.Commands.AddRange(source.Commands)
            If action.Commands.Count = 0 Then
                Select Case fl.FlyoutButtons
                    Case MessageBoxButtons.OKCancel
                        action.Commands.AddRange({FlyoutCommand.OK, FlyoutCommand.Cancel})
                    Case MessageBoxButtons.YesNo
                        action.Commands.AddRange({FlyoutCommand.Yes, FlyoutCommand.No})
                    Case MessageBoxButtons.YesNoCancel
                        action.Commands.AddRange({FlyoutCommand.Yes, FlyoutCommand.No, FlyoutCommand.Cancel})
                    Case MessageBoxButtons.RetryCancel
                        action.Commands.AddRange({FlyoutCommand.Retry, FlyoutCommand.Cancel})
                    Case MessageBoxButtons.AbortRetryIgnore
                        action.Commands.AddRange({FlyoutCommand.Abort, FlyoutCommand.Retry, FlyoutCommand.Ignore})
                    Case Else
                        action.Commands.Add(FlyoutCommand.OK)
                End Select
            End If
            Dim previous = _ActiveFlyout
            _ActiveFlyout = fl
            Dim result As DialogResult
            Try
                result = ShowActionDialog(action, fl.Document, fl)
                fl.Result = result
                RaiseEvent FlyoutHidden(Me, New FlyoutResultEventArgs(result))
            Finally
                If fl.Document IsNot Nothing Then ReleaseControl(fl.Document)
                _ActiveFlyout = previous
            End Try
            Return result
        End Function

        Friend Function ShowActionDialog(action As FlyoutAction, doc As Document, Optional flyout As Flyout = Nothing) As DialogResult
            Dim ctl As Control = If(doc Is Nothing, Nothing, EnsureControl(doc))
            If ctl Is Nothing AndAlso action IsNot Nothing Then
                Dim q As New QueryFlyoutActionsControlArgs(action)
                RaiseEvent QueryFlyoutActionsControl(Me, q)
                ctl = q.Control
            End If
            Using dlg As New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(HostForm, action, ctl)
                If flyout IsNot Nothing Then
                    dlg.Properties.Style = flyout.Properties.Style
                    dlg.Text = flyout.Caption
                    dlg.HeaderButtons = flyout.Buttons
                    dlg.HeaderButtonPressed = AddressOf flyout.PressButton
                End If
                AddHandler dlg.Shown, Sub()
                                          RaiseEvent FlyoutShown(Me, EventArgs.Empty)
                                          If doc IsNot Nothing Then RaiseControlShown(doc)
                                      End Sub
                Dim result = dlg.ShowDialog()
                If ctl IsNot Nothing AndAlso ctl.Parent IsNot Nothing Then ctl.Parent.Controls.Remove(ctl)
                Return result
            End Using
        End Function

        ''' <summary>Closes the flyout on the screen with result.</summary>
        Public Sub HideFlyout(Optional result As DialogResult = DialogResult.Cancel)
            Dim dlg = DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog.Topmost
            If dlg Is Nothing Then Return
            dlg.DialogResult = result
            dlg.Close()
        End Sub

#End Region

    End Class

End Namespace

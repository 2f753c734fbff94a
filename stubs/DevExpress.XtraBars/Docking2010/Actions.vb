' Stand-in for the DevExpress WindowsUI content-container actions (commands, DelegateAction, popup actions): shown as buttons in the view's action bar.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    <Flags>
    Public Enum ActionBehavior
        [Default] = 0
        HideBarOnClick = 1
        UpdateBarOnClick = 2
        AlwaysShow = 4
        HideWhenDisabled = 8
        HideWhenInactive = 16
        NoWait = 32
        Popup = 64
        StayOnPage = 128
    End Enum

    Public Enum ActionEdge
        [Default]
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum ActionType
        [Default]
        Context
        Navigation
        ImageOnly
    End Enum

    Public Interface ICommand(Of T)
        Function CanExecute(parameter As T) As Boolean
        Sub Execute(parameter As T)
    End Interface

    Public Class DelegateCommand(Of T)
        Implements ICommand(Of T)

        Private ReadOnly _CanExecute As Func(Of T, Boolean)
        Private ReadOnly _Execute As Action(Of T)

        Public Sub New(canExecute As Func(Of T, Boolean), execute As Action(Of T))
            _CanExecute = canExecute
            _Execute = execute
        End Sub

        Public Function CanExecute(parameter As T) As Boolean Implements ICommand(Of T).CanExecute
            Return _CanExecute Is Nothing OrElse _CanExecute(parameter)
        End Function

        Public Sub Execute(parameter As T) Implements ICommand(Of T).Execute
            If _Execute IsNot Nothing Then _Execute(parameter)
        End Sub
    End Class

    Public Interface IHasCaption
        ReadOnly Property Caption As String
    End Interface

    Public Interface IHasDescription
        ReadOnly Property Description As String
    End Interface

    Public Interface IUIAction
        Inherits IHasCaption, IHasDescription
    End Interface

    Public Interface IUIAction(Of T)
        Inherits IUIAction
        ReadOnly Property Command As ICommand(Of T)
    End Interface

    Public Interface IContentContainerAction
        Inherits IUIAction(Of IContentContainer)
    End Interface

    ''' <summary>Places an action class in a group of the action bar.</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Public Class ActionGroupAttribute
        Inherits Attribute

        Public Sub New(name As String, type As ActionType)
            Me.Name = name
            Me.Type = type
        End Sub

        Public Sub New(name As String, type As ActionType, edge As ActionEdge)
            Me.New(name, type)
            Me.Edge = edge
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Type As ActionType
        Public Property Edge As ActionEdge
        Public Property Index As Integer
        Public Property Order As Integer
    End Class

    Public Class ActionImageOptions
        Public Property Image As Image
        ''' <summary>
        ''' An SvgImage set here is never drawn, because ImageOf and the popup menu take only Image;
        ''' DevExpress renders the SVG image of an action when one is set.
        ''' </summary>
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

    ''' <summary>What the actions written here share: caption, image and where the bar shows them.</summary>
    Public MustInherit Class ContentContainerActionBase
        Implements IContentContainerAction

        Private ReadOnly _ImageOptions As New ActionImageOptions

        Public Property Caption As String Implements IUIAction.Caption
        Public Property Description As String Implements IUIAction.Description
        Public Property Type As ActionType
        Public Property Edge As ActionEdge
        Public Property Behavior As ActionBehavior

        Public ReadOnly Property ImageOptions As ActionImageOptions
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
            End Set
        End Property

        Public MustOverride ReadOnly Property Command As ICommand(Of IContentContainer) Implements IUIAction(Of IContentContainer).Command

        Public Overrides Function ToString() As String
            Return Caption
        End Function

        ''' <summary>True when left is this very action (as the action of a navigation button's Tag is compared).</summary>
        Public Shared Operator =(left As Object, right As ContentContainerActionBase) As Boolean
            Return left Is right
        End Operator

        Public Shared Operator <>(left As Object, right As ContentContainerActionBase) As Boolean
            Return left IsNot right
        End Operator
    End Class

    ''' <summary>An action that runs execute when canExecute allows.</summary>
    Public Class DelegateAction
        Inherits ContentContainerActionBase

        Private ReadOnly _CanExecute As Func(Of Boolean)
        Private ReadOnly _Execute As Action

        Public Sub New(canExecute As Func(Of Boolean), execute As Action)
            _CanExecute = canExecute
            _Execute = execute
        End Sub

        Public Overrides ReadOnly Property Command As ICommand(Of IContentContainer)
            Get
                Return New DelegateCommand(Of IContentContainer)(Function(c) _CanExecute Is Nothing OrElse _CanExecute(), Sub(c) If _Execute IsNot Nothing Then _Execute())
            End Get
        End Property
    End Class

    ''' <summary>An action whose button opens Control as a popup.</summary>
    Public Class DelegatePopupControlAction
        Inherits ContentContainerActionBase

        Private ReadOnly _CanExecute As Predicate(Of IContentContainer)

        Public Sub New(canExecute As Predicate(Of IContentContainer))
            _CanExecute = canExecute
        End Sub

        Public Property Control As Control

        Public Overrides ReadOnly Property Command As ICommand(Of IContentContainer)
            Get
                Return New DelegateCommand(Of IContentContainer)(Function(c) _CanExecute Is Nothing OrElse _CanExecute(c), Sub(c) ActionPopup.Show(Control, Nothing))
            End Get
        End Property
    End Class

    ''' <summary>An action whose button opens a menu of its Actions.</summary>
    Public Class DelegatePopupMenuAction
        Inherits ContentContainerActionBase

        Private ReadOnly _CanExecute As Predicate(Of IContentContainer)
        Private ReadOnly _Actions As New List(Of IContentContainerAction)

        Public Sub New(canExecute As Predicate(Of IContentContainer))
            _CanExecute = canExecute
        End Sub

        ''' <summary>
        ''' ShowMenu ignores Orientation and always opens a vertical context menu at the mouse
        ''' pointer, whereas DevExpress lays out the items of a popup menu action along this
        ''' orientation.
        ''' </summary>
        Public Property Orientation As Orientation = Orientation.Horizontal

        Public ReadOnly Property Actions As List(Of IContentContainerAction)
            Get
                Return _Actions
            End Get
        End Property

        Public Overrides ReadOnly Property Command As ICommand(Of IContentContainer)
            Get
                Return New DelegateCommand(Of IContentContainer)(Function(c) _CanExecute Is Nothing OrElse _CanExecute(c), Sub(c) ActionPopup.ShowMenu(_Actions, c))
            End Get
        End Property
    End Class

    ''' <summary>The built-in actions of every container.</summary>
    Public NotInheritable Class ContentContainerAction
        Private Sub New()
        End Sub

        ''' <summary>Closes the form that holds the view.</summary>
        Public Shared ReadOnly [Exit] As ContentContainerActionBase = New BuiltInAction("Exit", DocumentManagerStringId.CommandExit,
            Function(c) True,
            Sub(c)
                Dim bc = TryCast(c, BaseContentContainer)
                Dim form = If(bc Is Nothing OrElse bc.Manager Is Nothing OrElse bc.Manager.ContainerControl Is Nothing, Nothing, bc.Manager.ContainerControl.FindForm())
                If form IsNot Nothing Then form.Close()
            End Sub)
    End Class

    ''' <summary>The built-in actions of a SplitGroup.</summary>
    Public NotInheritable Class SplitGroupAction
        Private Sub New()
        End Sub

        Public Shared ReadOnly Flip As ContentContainerActionBase = New BuiltInAction("Flip", DocumentManagerStringId.CommandFlip,
            Function(c) TypeOf c Is SplitGroup, Sub(c) CType(c, SplitGroup).Flip())

        Public Shared ReadOnly Rotate As ContentContainerActionBase = New BuiltInAction("Rotate", DocumentManagerStringId.CommandRotate,
            Function(c) TypeOf c Is SplitGroup, Sub(c) CType(c, SplitGroup).Rotate())
    End Class

    Friend Class BuiltInAction
        Inherits ContentContainerActionBase

        Private ReadOnly _Id As DocumentManagerStringId
        Private ReadOnly _Command As ICommand(Of IContentContainer)

        Friend Sub New(caption As String, id As DocumentManagerStringId, canExecute As Func(Of IContentContainer, Boolean), execute As Action(Of IContentContainer))
            Me.Caption = caption
            _Id = id
            _Command = New DelegateCommand(Of IContentContainer)(canExecute, execute)
        End Sub

        Public Overrides ReadOnly Property Command As ICommand(Of IContentContainer)
            Get
                Return _Command
            End Get
        End Property

        Friend ReadOnly Property LocalizedCaption As String
            Get
                Return DocumentManagerLocalizer.Text(_Id, Caption)
            End Get
        End Property
    End Class

    ''' <summary>Shows popup controls and action menus at the mouse.</summary>
    Friend NotInheritable Class ActionPopup
        Private Sub New()
        End Sub

        Friend Shared Sub Show(control As Control, at As Control)
            If control Is Nothing Then Return
            Dim dd As New ToolStripDropDown With {.AutoClose = True, .Padding = Padding.Empty}
            If control.Parent IsNot Nothing Then control.Parent.Controls.Remove(control)
            dd.Items.Add(New ToolStripControlHost(control) With {.AutoSize = False, .Size = If(control.Size.IsEmpty, New Size(200, 120), control.Size)})
            AddHandler dd.Closed, Sub()
                                      dd.Items.Clear()
                                  End Sub
            dd.Show(Cursor.Position)
        End Sub

        Friend Shared Sub ShowMenu(actions As IEnumerable(Of IContentContainerAction), container As IContentContainer)
            Dim menu As New ContextMenuStrip
            For Each a In actions
                Dim act = a
                Dim item As New ToolStripMenuItem(act.Caption) With {.Image = ActionBar.ImageOf(act), .Enabled = act.Command Is Nothing OrElse act.Command.CanExecute(container)}
                AddHandler item.Click, Sub() If act.Command IsNot Nothing Then act.Command.Execute(container)
                menu.Items.Add(item)
            Next
            menu.Show(Cursor.Position)
        End Sub
    End Class

    Public Class ContentContainerActionCustomizationEventArgs
        Inherits EventArgs

        Private ReadOnly _Actions As List(Of IContentContainerAction)

        Public Sub New(container As IContentContainer, actions As List(Of IContentContainerAction))
            ContentContainer = container
            _Actions = actions
        End Sub

        Public ReadOnly Property ContentContainer As IContentContainer

        Public ReadOnly Property Actions As IList(Of IContentContainerAction)
            Get
                Return _Actions
            End Get
        End Property

        Public Sub Add(action As IContentContainerAction)
            If action IsNot Nothing AndAlso Not _Actions.Contains(action) Then _Actions.Add(action)
        End Sub

        Public Sub Remove(action As IContentContainerAction)
            _Actions.Remove(action)
        End Sub
    End Class

    Public Delegate Sub ContentContainerActionCustomizationEventHandler(sender As Object, e As ContentContainerActionCustomizationEventArgs)

    Public Class ContentContainerActionCollection
        Inherits Base.BaseMutableList(Of IContentContainerAction)
    End Class

    ''' <summary>The row of action buttons under the view's content.</summary>
    Friend NotInheritable Class ActionBar
        Private Sub New()
        End Sub

        Friend Shared Function ImageOf(action As IUIAction) As Image
            Dim ab = TryCast(action, ContentContainerActionBase)
            If ab IsNot Nothing Then Return ab.Image
            Dim p = action.GetType().GetProperty("Image")
            If p IsNot Nothing AndAlso GetType(Image).IsAssignableFrom(p.PropertyType) AndAlso p.GetIndexParameters().Length = 0 Then
                Try
                    Return CType(p.GetValue(action, Nothing), Image)
                Catch
                End Try
            End If
            Return Nothing
        End Function

        Friend Shared Function CaptionOf(action As IUIAction) As String
            Dim bi = TryCast(action, BuiltInAction)
            If bi IsNot Nothing Then Return bi.LocalizedCaption
            Return action.Caption
        End Function

        Friend Shared Function EdgeOf(action As IUIAction) As ActionEdge
            Dim ab = TryCast(action, ContentContainerActionBase)
            If ab IsNot Nothing Then Return ab.Edge
            Dim attr = CType(Attribute.GetCustomAttribute(action.GetType(), GetType(ActionGroupAttribute)), ActionGroupAttribute)
            If attr IsNot Nothing Then Return attr.Edge
            Return ActionEdge.Default
        End Function

        Friend Shared Function HidesWhenDisabled(action As IUIAction) As Boolean
            Dim ab = TryCast(action, ContentContainerActionBase)
            Return ab IsNot Nothing AndAlso (ab.Behavior And (ActionBehavior.HideWhenDisabled Or ActionBehavior.HideWhenInactive)) <> 0
        End Function
    End Class

End Namespace

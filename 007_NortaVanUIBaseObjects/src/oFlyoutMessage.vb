' Pops up a DevExpress flyout panel over an owner control to show a titled message with an icon
' and tip, a progress bar, or a progress panel. Each constructor anchors the popup to the bottom,
' turns off close-on-outer-click, and calls ApplyType to choose which child controls are visible.
' The Assign overloads fill in the texts and icon, then show the popup. The Shown handler applies
' the stored opacity and starts the auto-hide timer; Hiding undoes both.
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors

Partial Public Class oFlyoutMessage
    Inherits DevExpress.Utils.FlyoutPanel

    Public Enum Kind As Short
        Message
        ProgressBar
        ProgressPanel
        Localized
        Progress
    End Enum
    ''' <summary>
    ''' Kept until the Shown handler applies it to the tool form that hosts the panel.
    ''' </summary>
    Private Opacity As Double = 1.0
    ''' <summary>
    ''' The parameterless constructor keeps True, but the Owner constructors default it to False.
    ''' </summary>
    Private AutoHide As Boolean = True
    Public Sub New()
        InitializeComponent()
        ApplyType(Kind.Message)
        Options.AnchorType = PopupToolWindowAnchor.Bottom
        Options.CloseOnOuterClick = False

        LookAndFeel.SetDefaultStyle()
    End Sub

    ''' <summary>
    ''' Needs Owner as the anchor target; when omitted, AutoHide is False, so the popup stays until
    ''' it is hidden.
    ''' </summary>
    Public Sub New(Owner As Control, Optional Kind As Kind = Kind.Message, Optional Opacity As Double = 1.0, Optional AutoHide As Boolean = False)
        InitializeComponent()
        Me.Opacity = Opacity
        Me.AutoHide = AutoHide
        OwnerControl = Owner
        Options.AnchorType = PopupToolWindowAnchor.Bottom
        Options.CloseOnOuterClick = False
        Me.LookAndFeel.SetDefaultStyle()
        ProgressBarControl.Padding = New Padding(10)
        ApplyType(Kind)


    End Sub
    Public Sub New(Owner As Control, Optional Kind As Kind = Kind.Message, Optional Opacity As Double = 1.0, Optional AutoHide As Boolean = False, Optional Icon As MessageBoxIcon = MessageBoxIcon.Information, Optional Title As String = Nothing, Optional Message As String = Nothing, Optional Tip As String = Nothing)
        InitializeComponent()
        Me.Opacity = Opacity
        Me.AutoHide = AutoHide
        OwnerControl = Owner
        Options.AnchorType = PopupToolWindowAnchor.Bottom
        Options.CloseOnOuterClick = False
        Me.LookAndFeel.SetDefaultStyle()
        ProgressBarControl.Padding = New Padding(10)
        ' A Nothing argument clears the label text; ApplyType still decides whether each label is
        ' visible.
        Me.Title.Text = Title
        Me.Message.Text = Message
        Me.Tip.Text = Tip
        ApplyType(Kind)
        ApplyIcon(Icon)


    End Sub

    ''' <summary>
    ''' Tip is always overwritten, so omitting it clears any earlier tip, while the anchor position
    ''' is left unchanged.
    ''' </summary>
    Public Sub Assign(Icon As MessageBoxIcon, Title As String, Message As String, Optional Tip As String = Nothing)
        Me.Title.Text = Title
        Me.Message.Text = Message
        Me.Tip.Text = Tip
        ApplyIcon(Icon)
        ShowPopup(True)
    End Sub
    ''' <summary>
    ''' Unlike the other overload, this one leaves Tip as it was and moves the popup to Position.
    ''' </summary>
    Public Sub Assign(Icon As MessageBoxIcon, Title As String, Message As String, Position As PopupToolWindowAnchor)
        Me.Title.Text = Title
        Me.Message.Text = Message
        Options.AnchorType = Position
        ApplyIcon(Icon)
        ShowPopup(True)
    End Sub

    Public Sub AssignProgress(Progress As Short)
        ProgressBarControl.EditValue = Progress
    End Sub

    Public ReadOnly Property CurrentProgressValue As Short
        Get
            ' Reads back the value stored by AssignProgress.
            Return CShort(ProgressBarControl.EditValue)
        End Get
    End Property
    Private Sub ApplyType(Kind As Kind)
        Select Case Kind
            ' Localized shows the same controls as Message, and Progress matches ProgressBar;
            ' Title and Tip are visible for every kind.
            Case Kind.Message, Kind.Localized
                Title.Visible = True
                Message.Visible = True
                ProgressBarControl.Visible = False
                ProgressPanel.Visible = False
                Tip.Visible = True
            Case Kind.ProgressBar, Kind.Progress
                Title.Visible = True
                Message.Visible = False
                ProgressBarControl.Visible = True
                ProgressPanel.Visible = False
                Tip.Visible = True

            Case Kind.ProgressPanel
                Title.Visible = True
                Message.Visible = False
                ProgressBarControl.Visible = False
                ProgressPanel.Visible = True
                Tip.Visible = True

        End Select
    End Sub

    Private Sub ApplyIcon(Icon As MessageBoxIcon)
        Dim nIcon As MessageBoxIcon = Icon
        Select Case nIcon
            Case MessageBoxIcon.Information
                Me.Icon.Appearance.ImageIndex = 0
            ' Warning, Error, Question and every other non-Information value all share image 1.
            Case Else
                Me.Icon.Appearance.ImageIndex = 1
        End Select
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        HidePopup(True)
    End Sub


    Private Sub oFlyoutMessage_Shown(sender As Object, e As FlyoutPanelEventArgs) Handles Me.Shown
        ' The info is Nothing when no tool form exists; then neither opacity nor the timer is
        ' touched.
        Dim info As ToolFormObjectInfo = TryCast(sender, FlyoutPanel).GetCurrentObjectInfo()

        If info IsNot Nothing Then
            info.Form.Opacity = Opacity
            Timer.Enabled = AutoHide
        End If
    End Sub

    Private Sub oFlyoutMessage_Hiding(sender As Object, e As FlyoutPanelEventArgs) Handles Me.Hiding

        Dim info As ToolFormObjectInfo = GetCurrentObjectInfo()

        If info IsNot Nothing Then
            info.Form.Opacity = 1.0
            ' Stopping the timer here means a popup hidden by other code gets no later tick.
            Timer.Enabled = False
        End If

    End Sub

End Class

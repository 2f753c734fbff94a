' Stand-in for DevExpress.Utils.FlyoutPanel: a panel shown in a borderless window beside its owner control; it raises
' Showing/Shown/Hiding/Hidden and closes on an outer click when asked.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils.Win

    Public Enum PopupToolWindowAnchor
        [Default]
        Manual
        Top
        Bottom
        Left
        Right
        Center
        TopLeft
        TopRight
    End Enum

    Public Enum PopupToolWindowAnimation
        [Default]
        Slide
        Fade
    End Enum

End Namespace

Namespace DevExpress.Utils

    Public Enum FlyoutPanelButtonPanelLocation
        [Default]
        Top
        Bottom
    End Enum

    Public Class FlyoutPanelEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub FlyoutPanelEventHandler(sender As Object, e As FlyoutPanelEventArgs)

    Public Class FlyoutPanelOptions
        Public Property AnchorType As Win.PopupToolWindowAnchor
        Public Property AnimationType As Win.PopupToolWindowAnimation
        Public Property CloseOnHidingOwner As Boolean = True
        Public Property CloseOnOuterClick As Boolean
        Public Property Location As Point
        Public Property HorzIndent As Integer
        Public Property VertIndent As Integer
    End Class

    Public Class FlyoutPanelBeakOptions
        Public Property BackColor As Color
        Public Property Opacity As Double = 1
        Public Property BeakLocation As Integer
    End Class

    Public Class FlyoutPanelButtonOptions
        Public Property ButtonPanelLocation As FlyoutPanelButtonPanelLocation
        Public Property ShowButtonPanel As Boolean
        Public Property ButtonPanelHeight As Integer = 30
        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.ButtonPanel.BaseButtonCollection()
    End Class

    Public Class ToolFormObjectInfo
        Public Sub New(form As Form)
            Me.Form = form
        End Sub
        Public ReadOnly Property Form As Form
    End Class

    Public Class FlyoutPanel
        Inherits DevExpress.XtraEditors.XtraUserControl

        Private _host As Form
        Private _oldParent As Control

        Public Sub New()
            Visible = False
        End Sub

        Public ReadOnly Property Options As New FlyoutPanelOptions()
        Public ReadOnly Property OptionsBeakPanel As New FlyoutPanelBeakOptions()
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions()
        Public Property OwnerControl As Control
        Public Property ContentAlignment As ContentAlignment
        Public Property WrapButtons As Boolean

        Public Event Showing As FlyoutPanelEventHandler
        Public Shadows Event Shown As FlyoutPanelEventHandler
        Public Event Hiding As FlyoutPanelEventHandler
        Public Event Hidden As FlyoutPanelEventHandler
        Public Event ButtonClick As EventHandler(Of DevExpress.XtraEditors.ButtonPanel.BaseButtonEventArgs)

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _host IsNot Nothing AndAlso Not _host.IsDisposed AndAlso _host.Visible
            End Get
        End Property

        Public Function GetCurrentObjectInfo() As ToolFormObjectInfo
            Return New ToolFormObjectInfo(_host)
        End Function

        Protected Overridable Sub OnShowing(e As FlyoutPanelEventArgs)
            RaiseEvent Showing(Me, e)
        End Sub

        Protected Overridable Sub OnHiding(e As FlyoutPanelEventArgs)
            RaiseEvent Hiding(Me, e)
        End Sub

        Public Function ShowPopup() As Boolean
            Return ShowPopup(False)
        End Function

        ''' <summary>
        ''' The immediate flag is ignored, and so is Options.AnimationType: the window simply
        ''' appears, whereas DevExpress uses immediate to skip its show animation.
        ''' </summary>
        Public Function ShowPopup(immediate As Boolean) As Boolean
            Dim owner = If(OwnerControl, Parent)
            Dim area = If(owner IsNot Nothing AndAlso owner.IsHandleCreated, owner.RectangleToScreen(owner.ClientRectangle), Screen.PrimaryScreen.WorkingArea)
            Dim p As Point
            Select Case Options.AnchorType
                Case Win.PopupToolWindowAnchor.Bottom : p = New Point(area.Left + (area.Width - Width) \ 2, area.Bottom - Height)
                Case Win.PopupToolWindowAnchor.Left : p = New Point(area.Left, area.Top + (area.Height - Height) \ 2)
                Case Win.PopupToolWindowAnchor.Right : p = New Point(area.Right - Width, area.Top + (area.Height - Height) \ 2)
                Case Win.PopupToolWindowAnchor.Center : p = New Point(area.Left + (area.Width - Width) \ 2, area.Top + (area.Height - Height) \ 2)
                Case Win.PopupToolWindowAnchor.TopLeft : p = area.Location
                Case Win.PopupToolWindowAnchor.TopRight : p = New Point(area.Right - Width, area.Top)
                Case Win.PopupToolWindowAnchor.Manual : p = If(owner IsNot Nothing AndAlso owner.IsHandleCreated, owner.PointToScreen(Options.Location), Options.Location)
                Case Else : p = New Point(area.Left + (area.Width - Width) \ 2, area.Top)
            End Select
            Return ShowAt(p)
        End Function

        ''' Shows the panel next to a point of the owner control.
        Public Function ShowBeakForm(location As Point, Optional immediate As Boolean = False) As Boolean
            ' In this stub the panel's bottom centre is placed on the point, and no beak is drawn
            ' because OptionsBeakPanel is never read, whereas DevExpress shows a callout form with
            ' a beak pointing at the location.
            Dim owner = If(OwnerControl, Parent)
            Dim p = If(owner IsNot Nothing AndAlso owner.IsHandleCreated, owner.PointToScreen(location), location)
            Return ShowAt(New Point(p.X - Width \ 2, p.Y - Height))
        End Function

        Public Function ShowBeakForm(Optional immediate As Boolean = False) As Boolean
            Return ShowPopup(immediate)
        End Function

        Private Function ShowAt(screenPoint As Point) As Boolean
            If IsPopupOpen Then Return False
            OnShowing(New FlyoutPanelEventArgs())
            _oldParent = Parent
            _host = New Form() With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                                     .Location = screenPoint, .ClientSize = Size, .Text = Text}
            Dim ownerForm = If(OwnerControl, _oldParent)?.FindForm()
            Parent = _host
            Dock = DockStyle.Fill
            Visible = True
            If OptionsButtonPanel.ShowButtonPanel AndAlso OptionsButtonPanel.Buttons.Count > 0 Then AddButtonPanel()
            AddHandler _host.Deactivate, Sub()
                                             If Options.CloseOnOuterClick Then HidePopup()
                                         End Sub
            If ownerForm IsNot Nothing Then _host.Show(ownerForm) Else _host.Show()
            RaiseEvent Shown(Me, New FlyoutPanelEventArgs())
            Return True
        End Function

        Private Sub AddButtonPanel()
            Dim row As New FlowLayoutPanel() With {.Dock = If(OptionsButtonPanel.ButtonPanelLocation = FlyoutPanelButtonPanelLocation.Bottom, DockStyle.Bottom, DockStyle.Top),
                                                   .Height = OptionsButtonPanel.ButtonPanelHeight, .FlowDirection = FlowDirection.RightToLeft}
            For Each b In OptionsButtonPanel.Buttons
                Dim btn As New Button() With {.Text = b.Caption, .Tag = b, .AutoSize = True, .Enabled = b.Enabled, .Visible = b.Visible}
                AddHandler btn.Click, Sub(s, e) RaiseEvent ButtonClick(Me, New DevExpress.XtraEditors.ButtonPanel.BaseButtonEventArgs(CType(CType(s, Control).Tag, DevExpress.XtraEditors.ButtonPanel.IBaseButton)))
                row.Controls.Add(btn)
            Next
            _host.Controls.Add(row)
        End Sub

        Public Function HidePopup() As Boolean
            Return HidePopup(False)
        End Function

        Public Function HidePopup(immediate As Boolean) As Boolean
            If Not IsPopupOpen Then Return False
            OnHiding(New FlyoutPanelEventArgs())
            Dim host = _host
            _host = Nothing
            Visible = False
            Dock = DockStyle.None
            Parent = _oldParent
            host.Close()
            host.Dispose()
            RaiseEvent Hidden(Me, New FlyoutPanelEventArgs())
            Return True
        End Function

        Public Function HideBeakForm(Optional immediate As Boolean = False) As Boolean
            Return HidePopup(immediate)
        End Function
    End Class

End Namespace

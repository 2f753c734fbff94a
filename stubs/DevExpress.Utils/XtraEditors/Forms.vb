' Stand-in for DevExpress.XtraEditors forms and user controls: plain Windows Forms ones that keep the appearance settings.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum

    Public Class FormIconOptions
        Public Property Icon As Icon
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property ShowIcon As Boolean = True
    End Class

    Public Class XtraForm
        Inherits Form

        Public Sub New()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property IconOptions As New FormIconOptions()
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel(Me)
        ''' <summary>
        ''' FormBorderEffect, AllowFormGlass and HtmlText are only stored in this stub and nothing
        ''' reads them, unlike DevExpress, where they change how the form's frame and caption are
        ''' drawn.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect
        Public Property AllowFormGlass As DefaultBoolean
        Public Property ShowMdiChildCaptionInParentTitle As Boolean
        Public Property MdiChildCaptionFormatString As String = "{1} - {0}"
        Public Property HtmlText As String

        Protected Overrides Sub OnLoad(e As EventArgs)
            ' Only IconOptions.Icon reaches the window in this stub; Image, SvgImage and ShowIcon
            ' are ignored, whereas DevExpress's XtraForm can show the image or SVG image as the
            ' form's icon.
            If IconOptions.Icon IsNot Nothing Then Icon = IconOptions.Icon
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl

        Public Sub New()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel(Me)

        ''' Called when the control's or the default look and feel changes while the control has a window.
        Protected Overridable Sub OnLookAndFeelChanged()
        End Sub

        Private Sub LookAndFeelStyleChanged(sender As Object, e As EventArgs)
            OnLookAndFeelChanged()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            AddHandler LookAndFeel.StyleChanged, AddressOf LookAndFeelStyleChanged
            AddHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf LookAndFeelStyleChanged
        End Sub

        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            RemoveHandler LookAndFeel.StyleChanged, AddressOf LookAndFeelStyleChanged
            RemoveHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf LookAndFeelStyleChanged
            MyBase.OnHandleDestroyed(e)
        End Sub
    End Class

    Public Class XtraScrollableControl
        Inherits ScrollableControl

        Public Sub New()
            AutoScroll = True
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel(Me)
    End Class

End Namespace

' Stand-in for DevExpress.Utils tool tips: a super tool tip keeps its items; the controller shows plain tool tips.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum ToolTipLocation
        [Default]
        BottomRight
        TopLeft
    End Enum

    Public Enum ToolTipType
        [Default]
        Standard
        SuperTip
        Flyout
    End Enum

    Public Class BaseToolTipItem
        Public Property Text As String
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property LeftIndent As Integer
        Public ReadOnly Property ImageOptions As New ImageOptions()
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Property AllowHtmlText As DefaultBoolean

        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text).Where(Function(t) Not String.IsNullOrEmpty(t)))
        End Function
    End Class

    Public Class ToolTipController
        Inherits Component

        Private ReadOnly _tip As New ToolTip()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Shared ReadOnly Property DefaultController As New ToolTipController()

        Public Property AllowHtmlText As Boolean
        Public Property ShowBeak As Boolean
        Public Property ToolTipAnchor As ToolTipAnchor
        Public Property ToolTipLocation As ToolTipLocation
        Public Property ToolTipType As ToolTipType
        Public Property AutoPopDelay As Integer = 5000
        ''' <summary>
        ''' Kept but never given to the inner ToolTip, so its own default delay applies. Only
        ''' AutoPopDelay is used, by ShowHint.
        ''' </summary>
        Public Property InitialDelay As Integer = 500
        Public Property Rounded As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Sub SetToolTip(control As Control, text As String)
            _tip.SetToolTip(control, text)
        End Sub

        Public Sub SetSuperTip(control As Control, tip As SuperToolTip)
            ' The stub flattens the super tip into plain text. The texts of items that have any
            ' are joined with line breaks. Images, separators and HTML are dropped, unlike
            ' DevExpress, which shows the rich tip.
            _tip.SetToolTip(control, If(tip Is Nothing, Nothing, tip.ToString()))
        End Sub

        Public Sub ShowHint(text As String, pt As Point)
            Dim owner = Form.ActiveForm
            ' With no active form, the hint is not shown at all.
            If owner IsNot Nothing Then _tip.Show(text, owner, owner.PointToClient(pt), AutoPopDelay)
        End Sub

        Public Sub HideHint()
            Dim owner = Form.ActiveForm
            If owner IsNot Nothing Then _tip.Hide(owner)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' Which assemblies may be deserialized from layouts: the code registers its own, the list is kept.
    Public NotInheritable Class DeserializationSettings
        Private Shared ReadOnly _trusted As New List(Of Reflection.Assembly)

        Public Shared Property SafeDeserializationEnabled As Boolean

        Public Shared Sub EnableSafeDeserialization()
            SafeDeserializationEnabled = True
        End Sub

        Public Shared Sub RegisterTrustedAssembly(asm As Reflection.Assembly)
            If asm IsNot Nothing AndAlso Not _trusted.Contains(asm) Then _trusted.Add(asm)
        End Sub

        Public Shared Sub RegisterTrustedAssembly(assemblyName As String)
            RegisterTrustedAssembly(Reflection.Assembly.Load(assemblyName))
        End Sub

        Public Shared Function IsTrusted(asm As Reflection.Assembly) As Boolean
            Return Not SafeDeserializationEnabled OrElse _trusted.Contains(asm)
        End Function
    End Class

End Namespace

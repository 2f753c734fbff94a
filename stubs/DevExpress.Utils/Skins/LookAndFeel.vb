' Stand-in for DevExpress.LookAndFeel and DevExpress.Skins: the chosen skin is stored and reported; painting stays plain.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    Public Class UserLookAndFeel
        Private _skinName As String = "Basic"
        Private _style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Private _useDefault As Boolean = True

        Public Sub New(owner As Object)
            Me.Owner = owner
        End Sub

        Public Shared ReadOnly Property [Default] As New UserLookAndFeel(Nothing)

        Public ReadOnly Property Owner As Object
        Public Property ParentLookAndFeel As UserLookAndFeel
        Public Property UseWindowsXPTheme As Boolean

        Public ReadOnly Property ActiveLookAndFeel As UserLookAndFeel
            Get
                If _useDefault AndAlso Me IsNot [Default] Then Return If(ParentLookAndFeel, [Default]).ActiveLookAndFeel
                Return Me
            End Get
        End Property

        Public ReadOnly Property ActiveSkinName As String
            Get
                Return ActiveLookAndFeel._skinName
            End Get
        End Property

        Public Property SkinName As String
            Get
                Return _skinName
            End Get
            Set(value As String)
                _skinName = value
                OnStyleChanged()
            End Set
        End Property

        Public Property Style As LookAndFeelStyle
            Get
                Return _style
            End Get
            Set(value As LookAndFeelStyle)
                _style = value
                OnStyleChanged()
            End Set
        End Property

        Public Property UseDefaultLookAndFeel As Boolean
            Get
                Return _useDefault
            End Get
            Set(value As Boolean)
                _useDefault = value
                OnStyleChanged()
            End Set
        End Property

        Public Event StyleChanged As EventHandler

        Public Sub SetSkinStyle(skinName As String)
            _skinName = If(skinName, "")
            _style = LookAndFeelStyle.Skin
            _useDefault = False
            OnStyleChanged()
        End Sub

        ''' <summary>
        ''' paletteName is ignored. DevExpress also applies the named palette of the skin.
        ''' </summary>
        Public Sub SetSkinStyle(skinName As String, paletteName As String)
            SetSkinStyle(skinName)
        End Sub

        Public Sub SetDefaultStyle()
            _useDefault = True
            OnStyleChanged()
        End Sub

        ''' <summary>
        ''' Here this ends in the same state as SetFlatStyle: Style becomes Flat and
        ''' UseWindowsXPTheme keeps its value. DevExpress selects the Windows XP style instead.
        ''' </summary>
        Public Sub SetWindowsXPStyle()
            _style = LookAndFeelStyle.Flat
            _useDefault = False
            OnStyleChanged()
        End Sub

        Public Sub SetFlatStyle()
            SetWindowsXPStyle()
        End Sub

        Public Sub UpdateStyleSettings()
            OnStyleChanged()
        End Sub

        Protected Sub OnStyleChanged()
            RaiseEvent StyleChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

    Public NotInheritable Class LookAndFeelHelper
        Public Shared Sub ForceDefaultLookAndFeelChanged()
            UserLookAndFeel.Default.UpdateStyleSettings()
        End Sub
    End Class

    ''' Colours of the active skin, given plain system colours.
    Public NotInheritable Class DXSkinColors
        Public NotInheritable Class FillColors
            Public Shared ReadOnly Property Primary As Color = SystemColors.Highlight
            Public Shared ReadOnly Property Success As Color = Color.SeaGreen
            Public Shared ReadOnly Property Warning As Color = Color.DarkOrange
            Public Shared ReadOnly Property Danger As Color = Color.Firebrick
            Public Shared ReadOnly Property Question As Color = Color.SteelBlue
        End Class

        Public NotInheritable Class ForeColors
            Public Shared ReadOnly Property WindowText As Color = SystemColors.WindowText
            Public Shared ReadOnly Property ControlText As Color = SystemColors.ControlText
            Public Shared ReadOnly Property DisabledText As Color = SystemColors.GrayText
            Public Shared ReadOnly Property Hyperlink As Color = Color.RoyalBlue
            Public Shared ReadOnly Property Warning As Color = Color.DarkOrange
            Public Shared ReadOnly Property Critical As Color = Color.Firebrick
            Public Shared ReadOnly Property Question As Color = Color.SteelBlue
            Public Shared ReadOnly Property Information As Color = Color.SteelBlue
        End Class
    End Class

End Namespace

Namespace DevExpress.Skins

    Public Interface ISkinProvider
        ReadOnly Property SkinName As String
    End Interface

    Public Class SkinColor
        Public Property BackColor As Color = SystemColors.Control
        Public Property ForeColor As Color = SystemColors.ControlText

        Public Function GetBackColor() As Color
            Return BackColor
        End Function

        Public Function GetForeColor() As Color
            Return ForeColor
        End Function
    End Class

    Public Class SkinElement
        Public Sub New(name As String)
            Me.ElementName = name
        End Sub
        Public ReadOnly Property ElementName As String
        ''' <summary>
        ''' Each element starts with the system control colours and is created on first access
        ''' through the Skin indexer. No skin data is loaded, so every skin name yields the same
        ''' colours, unlike DevExpress, where they come from the skin.
        ''' </summary>
        Public ReadOnly Property Color As New SkinColor()
    End Class

    Public Class Skin
        Private ReadOnly _elements As New Dictionary(Of String, SkinElement)

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        Default Public ReadOnly Property Item(elementName As String) As SkinElement
            Get
                Dim e As SkinElement = Nothing
                If Not _elements.TryGetValue(elementName, e) Then
                    e = New SkinElement(elementName)
                    _elements(elementName) = e
                End If
                Return e
            End Get
        End Property
    End Class

    Public NotInheritable Class SkinManager
        Private Shared ReadOnly _skins As New Dictionary(Of String, Skin)

        Public Shared Property FormSkinsEnabled As Boolean

        ''' <summary>
        ''' This only records the flag, and forms are not skinned.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
            FormSkinsEnabled = True
        End Sub

        ''' <summary>
        ''' This does nothing here, while DevExpress enables skins for MDI forms.
        ''' </summary>
        Public Shared Sub EnableMdiFormSkins()
        End Sub

        Friend Shared Function GetSkin(area As String, lookAndFeel As LookAndFeel.UserLookAndFeel) As Skin
            Dim key = area & "|" & If(lookAndFeel?.ActiveSkinName, "")
            Dim s As Skin = Nothing
            If Not _skins.TryGetValue(key, s) Then
                s = New Skin(key)
                _skins(key) = s
            End If
            Return s
        End Function
    End Class

    Public NotInheritable Class MetroUISkins
        Public Const SkinActionsBar As String = "ActionsBar"
        Public Const SkinActionsBarButton As String = "ActionsBarButton"

        Public Shared Function GetSkin(lookAndFeel As LookAndFeel.UserLookAndFeel) As Skin
            Return SkinManager.GetSkin("MetroUI", lookAndFeel)
        End Function
    End Class

End Namespace

Namespace DevExpress.Skins

    Public NotInheritable Class DXSkinColorHelper
        ''' The colour a skin colour stands for in the given look and feel (plain colours here).
        Public Shared Function GetDXSkinColor(color As Color, lookAndFeel As LookAndFeel.UserLookAndFeel) As Color
            Return color
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Colors

    Public NotInheritable Class ColorCreator
        ''' A colour by value ("#RRGGBB", a colour name) or by skin colour name ("@Name", given a plain system colour).
        Public Shared Function Create(value As String) As Color
            If String.IsNullOrEmpty(value) Then Return Color.Empty
            If value.StartsWith("@") Then
                Select Case value.Substring(1).ToLowerInvariant()
                    Case "highlight", "highlightalternate", "primary" : Return SystemColors.Highlight
                    Case "highlighttext" : Return SystemColors.HighlightText
                    Case "window" : Return SystemColors.Window
                    Case "windowtext", "controltext" : Return SystemColors.WindowText
                    Case "disabledtext" : Return SystemColors.GrayText
                    Case "critical", "red" : Return Color.Firebrick
                    Case "warning" : Return Color.DarkOrange
                    Case "success", "green" : Return Color.SeaGreen
                    Case Else : Return SystemColors.Control
                End Select
            End If
            Return ColorTranslator.FromHtml(value)
        End Function
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public NotInheritable Class BonusSkins
        ''' <summary>
        ''' This does nothing here, while DevExpress registers the bonus skins so their names can be
        ''' applied. Any name is accepted anyway, since SetSkinStyle stores whatever string it is
        ''' given.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

End Namespace

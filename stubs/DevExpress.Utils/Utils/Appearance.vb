' Stand-in for DevExpress.Utils appearance objects: they only store the settings the code gives them.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    Public Enum HKeyPrefix
        [Default]
        None
        Show
        Hide
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Enum GroupStyle
        [Default]
        Light
        Title
        Card
        Inherited
    End Enum

    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
        Public Property UseImageList As Boolean
        Public Property UseImageIndex As Boolean
        Public Property UseImageAlign As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
        Public Property HotkeyPrefix As HKeyPrefix
    End Class

    Public Class AppearanceObject
        Implements IDisposable

        Private Shared _defaultFont As Font = SystemFonts.DefaultFont
        Private _font As Font

        Public Sub New()
        End Sub

        Public Shared Property DefaultFont As Font
            Get
                Return _defaultFont
            End Get
            Set(value As Font)
                _defaultFont = value
            End Set
        End Property

        Public ReadOnly Property Options As New AppearanceOptions()
        Public ReadOnly Property TextOptions As New TextOptions()

        Public Property Font As Font
            Get
                Return If(_font, _defaultFont)
            End Get
            Set(value As Font)
                _font = value
                Options.UseFont = value IsNot Nothing
            End Set
        End Property

        ''' <summary>
        ''' Setting BackColor, BackColor2, ForeColor or BorderColor leaves Options untouched here,
        ''' unlike DevExpress, which turns on the matching Use option when such a property is set.
        ''' </summary>
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property Image As Image
        Public Property ImageList As Object
        Public Property ImageIndex As Integer = -1
        Public Property ImageAlign As ContentAlignment
        Public Property GradientMode As Drawing2D.LinearGradientMode

        ''' <summary>
        ''' Assign does not copy GradientMode, TextOptions.HotkeyPrefix or the UseImage,
        ''' UseImageList, UseImageIndex and UseImageAlign options, whereas the DevExpress Assign
        ''' copies all appearance settings.
        ''' </summary>
        Public Overridable Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            _font = source._font
            BackColor = source.BackColor
            BackColor2 = source.BackColor2
            ForeColor = source.ForeColor
            BorderColor = source.BorderColor
            Image = source.Image
            ImageList = source.ImageList
            ImageIndex = source.ImageIndex
            ImageAlign = source.ImageAlign
            Options.UseFont = source.Options.UseFont
            Options.UseBackColor = source.Options.UseBackColor
            Options.UseForeColor = source.Options.UseForeColor
            Options.UseBorderColor = source.Options.UseBorderColor
            Options.UseTextOptions = source.Options.UseTextOptions
            TextOptions.HAlignment = source.TextOptions.HAlignment
            TextOptions.VAlignment = source.TextOptions.VAlignment
            TextOptions.WordWrap = source.TextOptions.WordWrap
            TextOptions.Trimming = source.TextOptions.Trimming
        End Sub

        Public Function CalcTextSize(g As Graphics, text As String, width As Integer) As SizeF
            If g Is Nothing Then Return TextRenderer.MeasureText(If(text, ""), Font)
            Return g.MeasureString(If(text, ""), Font, If(width > 0, width, Integer.MaxValue))
        End Function

        Public Function CalcTextSizeInt(cache As DevExpress.Utils.Drawing.GraphicsCache, text As String, width As Integer) As Size
            Return CalcTextSizeInt(cache.Graphics, text, width)
        End Function

        Public Function CalcTextSizeInt(g As Graphics, text As String, width As Integer) As Size
            Return Size.Ceiling(CalcTextSize(g, text, width))
        End Function

        Public Sub Reset()
            Assign(New AppearanceObject())
            _font = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class AppearanceObjectEx
        Inherits AppearanceObject
    End Class

    Public Class AppearanceDefault
        Inherits AppearanceObject
    End Class

    ''' Normal/Hovered/Pressed/Disabled/Selected appearances of one element.
    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
        Public ReadOnly Property Hovered As New AppearanceObject()
        Public ReadOnly Property Pressed As New AppearanceObject()
        Public ReadOnly Property Disabled As New AppearanceObject()
        Public ReadOnly Property Selected As New AppearanceObject()
        Public ReadOnly Property Focused As New AppearanceObject()
    End Class

End Namespace

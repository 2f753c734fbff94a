' Stand-in for DevExpress.XtraEditors.Repository: the settings of an editor, kept as given; events reach the owning editor's handlers.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.Utils

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Dim f = TryCast(value, IFormattable)
            If f Is Nothing Then Return String.Format("{0}", value)
            If FormatString.Contains("{") Then Return String.Format(Format, FormatString, value)
            Return f.ToString(FormatString, Format)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
        TimeSpan
        TimeSpanAdvancingCaret
    End Enum

    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property SaveLiteral As Boolean = True
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property ShowPlaceHolders As Boolean = True
        Public Property BeepOnError As Boolean
        Public Property AutoComplete As AutoCompleteType
        Public Property Culture As Globalization.CultureInfo
    End Class

    ''' The text box an editor hosts.
    Public Class MaskBox
        Inherits TextBox
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub

        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            Return If(_values.TryGetValue(name, v), v, Nothing)
        End Function

        Public Property MaskExpression As String
            Get
                Return CStr([Get]("mask"))
            End Get
            Set(value As String)
                [Set]("mask", value)
            End Set
        End Property
    End Class

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property EditValueChangedDelay As Integer
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property NullText As String = ""
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property AccessibleName As String
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property AppearanceFocused As New AppearanceObject()
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property EditFormat As New FormatInfo()

        ''' The editor that shows these settings (Nothing for a grid column's in-place editor).
        Public Property OwnerEdit As BaseEdit

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler
        Public Event Validating As CancelEventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event Click As EventHandler

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' BeginUpdate does nothing in this stub, so setters such as ReadOnly, PasswordChar and
        ''' TextEditStyle still notify the owning editor at once. In DevExpress, BeginUpdate holds
        ''' those notifications back until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            OwnerEdit?.OnPropertiesChanged()
        End Sub

        ''' <summary>
        ''' This stub's Assign copies only Name, Tag, ReadOnly, NullText and Appearance, and no
        ''' subclass overrides it. DevExpress's Assign copies the full set of settings, including
        ''' those of derived repository items.
        ''' </summary>
        Public Overridable Sub Assign(item As RepositoryItem)
            If item Is Nothing Then Return
            Name = item.Name
            Tag = item.Tag
            [ReadOnly] = item.ReadOnly
            NullText = item.NullText
            Appearance.Assign(item.Appearance)
        End Sub

        Public Function CreateEditor() As BaseEdit
            Return CreateEditorCore()
        End Function

        Protected Overridable Function CreateEditorCore() As BaseEdit
            Return New TextEdit()
        End Function

        ''' The text shown for a value, after the code's CustomDisplayText handlers.
        Public Overridable Function GetDisplayText(editValue As Object) As String
            Dim text = FormatValue(editValue)
            Dim e As New CustomDisplayTextEventArgs(editValue, text)
            RaiseEvent CustomDisplayText(If(CObj(OwnerEdit), Me), e)
            Return e.DisplayText
        End Function

        Protected Overridable Function FormatValue(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return ""
            Return DisplayFormat.GetDisplayText(editValue)
        End Function

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub

        Friend Sub RaiseValidating(sender As Object, e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub

        Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub

        Friend Sub RaiseEnter(sender As Object, e As EventArgs)
            RaiseEvent Enter(sender, e)
        End Sub

        Friend Sub RaiseLeave(sender As Object, e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub

        Friend Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _passwordChar As Char = ControlChars.NullChar

        Public ReadOnly Property Mask As New Mask.MaskProperties()
        Public ReadOnly Property MaskSettings As New MaskSettings()
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ShowNullValuePromptWhenFocused As Boolean
        Public Property UseSystemPasswordChar As Boolean
        Public Property MaxLength As Integer
        Public Property CharacterCasing As CharacterCasing
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property ValidateOnEnterKey As Boolean
        Public Property UseAdvancedMode As DefaultBoolean
        Public ReadOnly Property AdvancedModeOptions As New AdvancedModeOptions()
        Public Property Padding As Padding
        Public Property HideSelection As Boolean = True
        Public Property XlsExportNativeFormat As DefaultBoolean

        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property

        Public Property UseMaskAsDisplayFormat As Boolean
            Get
                Return Mask.UseMaskAsDisplayFormat
            End Get
            Set(value As Boolean)
                Mask.UseMaskAsDisplayFormat = value
            End Set
        End Property

        Public Property EditMask As String
            Get
                Return Mask.EditMask
            End Get
            Set(value As String)
                Mask.EditMask = value
            End Set
        End Property

        Protected Overrides Function FormatValue(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return ""
            If Mask.UseMaskAsDisplayFormat AndAlso Not String.IsNullOrEmpty(Mask.EditMask) AndAlso TypeOf editValue Is IFormattable AndAlso
               (Mask.MaskType = XtraEditors.Mask.MaskType.Numeric OrElse Mask.MaskType = XtraEditors.Mask.MaskType.DateTime) Then
                Try
                    Return CType(editValue, IFormattable).ToString(Mask.EditMask, Nothing)
                Catch ex As FormatException
                End Try
            End If
            Return MyBase.FormatValue(editValue)
        End Function

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New TextEdit()
        End Function
    End Class

    Public Class AdvancedModeOptions
        Public Property Label As String
        Public Property AllowCaretAnimation As DefaultBoolean
        Public Property AllowSelectionAnimation As DefaultBoolean
        Public Property SelectionColor As Color
        Public Property UseDirectXPaint As DefaultBoolean
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _textEditStyle As TextEditStyles

        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub() OwnerEdit?.OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Buttons As New EditorButtonCollection()
        Public Property ButtonsStyle As BorderStyles

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As TextEditStyles)
                _textEditStyle = value
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        ''' <summary>
        ''' Both events fire together here, on the click. In DevExpress, ButtonPressed occurs when
        ''' the button is pressed down, and ButtonClick occurs after it is released.
        ''' </summary>
        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ButtonEdit()
        End Function
    End Class

    Public Class PersistentRepository
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property Items As New RepositoryItemCollection()
    End Class

    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)
        Public Sub AddRange(items As RepositoryItem())
            For Each it In items
                Add(it)
            Next
        End Sub
    End Class

End Namespace

' Stand-in for DevExpress.XtraEditors plain controls (LabelControl, SimpleButton, PanelControl, GroupControl, SplitterControl,
' CheckedListBoxControl, StyleController), message box, file dialogs and WindowsFormsSettings: thin Windows Forms subclasses.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum ScrollUIMode
        [Default]
        Desktop
        Touch
        Fluent
    End Enum

    Public NotInheritable Class WindowsFormsSettings
        Public Shared Property ScrollUIMode As ScrollUIMode
        Public Shared Property FormSkinsEnabled As Boolean
        Public Shared Property DirectXPaintForced As Boolean
        Public Shared Property AllowDpiScale As Boolean = True
        Public Shared Property DefaultFont As Font
            Get
                Return AppearanceObject.DefaultFont
            End Get
            Set(value As Font)
                AppearanceObject.DefaultFont = value
            End Set
        End Property

        ''' <summary>
        ''' Only sets FormSkinsEnabled. No form title bar is skinned in this stub, unlike
        ''' DevExpress, where this call turns on skinning of form borders.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
            FormSkinsEnabled = True
        End Sub

        ''' <summary>
        ''' Only records a flag. Controls still paint through GDI in this stub, unlike DevExpress,
        ''' where this call switches painting to DirectX.
        ''' </summary>
        Public Shared Sub ForceDirectXPaint()
            DirectXPaintForced = True
        End Sub

        ''' <summary>
        ''' The body is empty, so the process keeps its DPI awareness as it is, unlike DevExpress,
        ''' where SetDPIAware makes the application DPI-aware.
        ''' </summary>
        Public Shared Sub SetDPIAware()
        End Sub
    End Class

    Public Class StyleController
        Inherits Component
        Implements IStyleController
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ''' <summary>
        ''' These appearances are never applied to a control that names this controller, unlike
        ''' DevExpress, where a StyleController sets the look of the controls linked to it.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceFocused As New AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public Property BorderStyle As BorderStyles
    End Class

    Public Class LabelImageOptions
        Inherits DevExpress.Utils.ImageOptions
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New LabelImageOptions()
        ''' <summary>
        ''' AllowHtmlString is stored, but the text is always drawn as plain text. In DevExpress,
        ''' setting it makes the label render its HTML-like tags.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        Public Property ShowToolTips As DefaultBoolean
        Public Property StyleController As IStyleController
        Public Property LineVisible As Boolean
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation

        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If ImageOptions.Image IsNot Nothing AndAlso Image Is Nothing Then
                Image = ImageOptions.Image
                ImageAlign = ContentAlignment.MiddleLeft
                TextAlign = ContentAlignment.MiddleRight
            End If
        End Sub
    End Class

    Public Enum LineLocation
        [Default]
        Top
        Center
        Bottom
        Left
        Right
    End Enum

    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum

    ''' A label whose click raises HyperlinkClick.
    Public Class HyperlinkLabelControl
        Inherits LabelControl

        Public Sub New()
            Cursor = Cursors.Hand
            ForeColor = Color.RoyalBlue
        End Sub

        Public Event HyperlinkClick As DevExpress.Utils.HyperlinkClickEventHandler

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button = MouseButtons.Left Then RaiseEvent HyperlinkClick(Me, New DevExpress.Utils.HyperlinkClickEventArgs() With {.Text = Text, .Link = Text, .MouseArgs = e})
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Inherits DevExpress.Utils.ImageOptions
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
        End Sub

        ''' <summary>
        ''' None of these appearances is used when the button paints, so it keeps the Windows Forms
        ''' look, unlike DevExpress, where they set the normal, hovered, pressed and disabled looks.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceHovered As New AppearanceObject()
        Public ReadOnly Property AppearancePressed As New AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions()
        Public Property AllowFocus As Boolean = True
        Public Property ButtonStyle As BorderStyles
        Public Property ShowFocusRectangle As DefaultBoolean
        Public Property StyleController As IStyleController
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property AutoWidthInLayoutControl As Boolean
        Public Property PaintStyle As PaintStyles
        Public Property SuperTip As SuperToolTip

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If ImageOptions.Image IsNot Nothing AndAlso Image Is Nothing Then
                Image = ImageOptions.Image
                TextImageRelation = TextImageRelation.ImageBeforeText
            End If
            If Not AllowFocus Then SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class

    Public Enum PaintStyles
        [Default]
        Light
    End Enum

    Public Class CheckButton
        Inherits CheckBox
        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
        End Sub
        Public Property GroupIndex As Integer
    End Class

    Public Class PanelControl
        Inherits Panel

        Public Sub New()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel(Me)
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment

        Private _borderStyle As BorderStyles
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
    End Class

    ''' A panel with a caption; its header buttons show at the top right and raise CustomButtonClick/Checked/Unchecked.
    Public Class GroupControl
        Inherits GroupBox

        Private ReadOnly _header As FlowLayoutPanel

        Public Sub New()
            _header = New FlowLayoutPanel() With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Anchor = AnchorStyles.Top Or AnchorStyles.Right, .Margin = Padding.Empty}
            AddHandler CustomHeaderButtons.CollectionChanged, Sub() BuildHeader()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        Public ReadOnly Property CaptionImageOptions As New DevExpress.Utils.ImageOptions()
        Public ReadOnly Property CustomHeaderButtons As New ButtonPanel.BaseButtonCollection()
        ''' <summary>
        ''' CustomHeaderButtonsLocation, GroupStyle and ShowCaption are only stored. The GroupBox
        ''' always draws its caption and the header buttons always sit at the top right, unlike
        ''' DevExpress, where these settings change the layout.
        ''' </summary>
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Property GroupStyle As GroupStyle
        Public Property ShowCaption As Boolean = True
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment
        Public Property CaptionLocation As Locations
        Public Property BorderStyle As BorderStyles

        Public Event CustomButtonClick As ButtonPanel.BaseButtonEventHandler
        Public Event CustomButtonChecked As ButtonPanel.BaseButtonEventHandler
        Public Event CustomButtonUnchecked As ButtonPanel.BaseButtonEventHandler

        Private Sub BuildHeader()
            _header.Controls.Clear()
            For Each b In CustomHeaderButtons
                Dim gb = TryCast(b, ButtonsPanelControl.GroupBoxButton)
                Dim text = If(b.Caption, "")
                Dim ctl As ButtonBase
                If gb IsNot Nothing AndAlso gb.IsCheckButton Then
                    ctl = New CheckBox() With {.Appearance = System.Windows.Forms.Appearance.Button, .Checked = b.IsChecked.GetValueOrDefault()}
                Else
                    ctl = New Button()
                End If
                ctl.Text = text
                ctl.Image = gb?.ImageOptions.Image
                ctl.AutoSize = True
                ctl.Enabled = b.Enabled
                ctl.Visible = b.Visible
                ctl.Tag = b
                AddHandler ctl.Click, Sub(s, e) PressButton(CType(CType(s, Control).Tag, ButtonPanel.IBaseButton), TryCast(s, CheckBox))
                _header.Controls.Add(ctl)
            Next
            If _header.Controls.Count > 0 AndAlso _header.Parent Is Nothing Then
                Controls.Add(_header)
                _header.Location = New Point(Width - _header.Width - 4, 0)
                _header.BringToFront()
            End If
        End Sub

        Private Sub PressButton(button As ButtonPanel.IBaseButton, check As CheckBox)
            Dim e As New ButtonPanel.BaseButtonEventArgs(button)
            If check IsNot Nothing Then
                Dim bb = TryCast(button, ButtonPanel.BaseButton)
                If bb IsNot Nothing Then
                    Dim o As Object = bb
                    o.Checked = check.Checked
                End If
                If check.Checked Then RaiseEvent CustomButtonChecked(Me, e) Else RaiseEvent CustomButtonUnchecked(Me, e)
            End If
            RaiseEvent CustomButtonClick(Me, e)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _header IsNot Nothing AndAlso _header.Parent Is Me Then _header.Location = New Point(Width - _header.Width - 4, 0)
        End Sub
    End Class

    Public Class SplitterControl
        Inherits Splitter
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        Public Property ShowCaption As Boolean
    End Class

    Public Class SplitContainerControl
        Inherits SplitContainer
        Public ReadOnly Property Panel1Control As SplitterPanel
            Get
                Return Panel1
            End Get
        End Property
        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property
        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                SplitterDistance = value
            End Set
        End Property
    End Class

    Public Class ItemCheckingEventArgs
        Inherits CancelEventArgs
        Public Sub New(index As Integer, newValue As CheckState, oldValue As CheckState)
            Me.Index = index
            Me.NewValue = newValue
            Me.OldValue = oldValue
        End Sub
        Public ReadOnly Property Index As Integer
        Public Property NewValue As CheckState
        Public ReadOnly Property OldValue As CheckState
    End Class

    ''' A list of check boxes: Items hold value, description and check state; a user's check raises ItemCheck.
    Public Class CheckedListBoxControl
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private ReadOnly _list As CheckedListBox
        Private _filling As Boolean

        Public Sub New()
            _list = New CheckedListBox() With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False, .BorderStyle = System.Windows.Forms.BorderStyle.None}
            Controls.Add(_list)
            AddHandler Items.CollectionChanged, Sub() Fill()
            AddHandler _list.ItemCheck, AddressOf OnListItemCheck
            AddHandler _list.SelectedIndexChanged, Sub() RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Items As New CheckedListBoxItemCollection()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property HtmlTemplates As New DevExpress.Utils.Html.HtmlTemplateCollection()
        Public Property StyleController As IStyleController
        Public Property CheckOnClick As Boolean = True
        ''' <summary>
        ''' DataSource, DisplayMember and ValueMember are only stored. Items are never filled from a
        ''' bound list here, unlike DevExpress, where the control builds its items from the data
        ''' source.
        ''' </summary>
        Public Property DataSource As Object
        Public Property DisplayMember As String
        Public Property ValueMember As String

        Public Shadows Property BorderStyle As BorderStyles

        Public Property MultiColumn As Boolean
            Get
                Return _list.MultiColumn
            End Get
            Set(value As Boolean)
                _list.MultiColumn = value
            End Set
        End Property

        Public Event ItemCheck As Controls.ItemCheckEventHandler
        Public Event ItemChecking As EventHandler(Of ItemCheckingEventArgs)
        Public Event SelectedIndexChanged As EventHandler

        Public Property SelectedIndex As Integer
            Get
                Return _list.SelectedIndex
            End Get
            Set(value As Integer)
                _list.SelectedIndex = value
            End Set
        End Property

        Public ReadOnly Property CheckedItems As List(Of CheckedListBoxItem)
            Get
                Return Items.Where(Function(i) i.CheckState = CheckState.Checked).ToList()
            End Get
        End Property

        Public Sub SetItemChecked(index As Integer, value As Boolean)
            Items(index).CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
        End Sub

        Public Function GetItemChecked(index As Integer) As Boolean
            Return Items(index).CheckState = CheckState.Checked
        End Function

        Public Sub CheckAll()
            For i = 0 To Items.Count - 1
                SetItemChecked(i, True)
            Next
        End Sub

        Public Sub UnCheckAll()
            For i = 0 To Items.Count - 1
                SetItemChecked(i, False)
            Next
        End Sub

        Private Sub Fill()
            _filling = True
            _list.Items.Clear()
            For Each it In Items
                _list.Items.Add(it, it.CheckState)
                RemoveHandler it.CheckStateChanged, AddressOf OnItemCheckStateChanged
                AddHandler it.CheckStateChanged, AddressOf OnItemCheckStateChanged
            Next
            _filling = False
        End Sub

        ''' An item checked or unchecked by code: the list shows it and ItemCheck is raised, as for a click.
        Private Sub OnItemCheckStateChanged(sender As Object, e As EventArgs)
            If _filling Then Return
            Dim item = CType(sender, CheckedListBoxItem)
            Dim index = Items.IndexOf(item)
            If index < 0 OrElse index >= _list.Items.Count Then Return
            _filling = True
            _list.SetItemCheckState(index, item.CheckState)
            _filling = False
            RaiseEvent ItemCheck(Me, New Controls.ItemCheckEventArgs(index, item.CheckState))
        End Sub

        Private Sub OnListItemCheck(sender As Object, e As System.Windows.Forms.ItemCheckEventArgs)
            If _filling Then Return
            Dim item = Items(e.Index)
            If Not item.Enabled Then
                e.NewValue = e.CurrentValue
                Return
            End If
            Dim checking As New ItemCheckingEventArgs(e.Index, e.NewValue, e.CurrentValue)
            RaiseEvent ItemChecking(Me, checking)
            If checking.Cancel Then
                e.NewValue = e.CurrentValue
                Return
            End If
            _filling = True
            item.CheckState = e.NewValue
            _filling = False
            RaiseEvent ItemCheck(Me, New Controls.ItemCheckEventArgs(e.Index, e.NewValue))
        End Sub
    End Class

    ''' Message boxes with the buttons' texts from the active editors localizer; returns the user's choice.
    Public NotInheritable Class XtraMessageBox
        ''' <summary>
        ''' Nothing in this stub reads AllowHtmlText or SmartTextWrap. The text is always a plain
        ''' label wrapped at 600 pixels, unlike DevExpress, where these settings enable HTML
        ''' formatting and smarter wrapping.
        ''' </summary>
        Public Shared Property AllowHtmlText As Boolean
        Public Shared Property SmartTextWrap As Boolean

        Public Shared Function Show(text As String) As DialogResult
            Return Show(Nothing, text, "", MessageBoxButtons.OK, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return Show(Nothing, text, caption, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return Show(Nothing, text, caption, buttons, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return Show(Nothing, text, caption, buttons, icon)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return Show(Nothing, text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String) As DialogResult
            Return Show(owner, text, "", MessageBoxButtons.OK, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String) As DialogResult
            Return Show(owner, text, caption, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return Show(owner, text, caption, buttons, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return Show(owner, text, caption, buttons, icon, MessageBoxDefaultButton.Button1)
        End Function

        ''' <summary>
        ''' The icon argument is ignored, so no icon appears, unlike the DevExpress message box,
        ''' which shows it beside the text.
        ''' </summary>
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Dim results As DialogResult()
            Select Case buttons
                Case MessageBoxButtons.OKCancel : results = {DialogResult.OK, DialogResult.Cancel}
                Case MessageBoxButtons.YesNo : results = {DialogResult.Yes, DialogResult.No}
                Case MessageBoxButtons.YesNoCancel : results = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case MessageBoxButtons.RetryCancel : results = {DialogResult.Retry, DialogResult.Cancel}
                Case MessageBoxButtons.AbortRetryIgnore : results = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                Case Else : results = {DialogResult.OK}
            End Select
            Using f As New Form() With {.Text = If(caption, ""), .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False,
                                       .ShowInTaskbar = False, .StartPosition = If(owner Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent),
                                       .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Padding = New Padding(12)}
                Dim layout As New TableLayoutPanel() With {.AutoSize = True, .ColumnCount = 1, .Dock = DockStyle.Fill}
                layout.Controls.Add(New Label() With {.Text = If(text, ""), .AutoSize = True, .MaximumSize = New Size(600, 0), .Margin = New Padding(0, 0, 0, 12)})
                Dim row As New FlowLayoutPanel() With {.AutoSize = True, .FlowDirection = FlowDirection.RightToLeft, .Dock = DockStyle.Fill}
                For i = results.Length - 1 To 0 Step -1
                    Dim b As New Button() With {.Text = ButtonText(results(i)), .DialogResult = results(i), .AutoSize = True}
                    row.Controls.Add(b)
                    If i = CInt(defaultButton) \ &H100 Then f.AcceptButton = b
                    If results(i) = DialogResult.Cancel OrElse results.Length = 1 Then f.CancelButton = b
                Next
                layout.Controls.Add(row)
                f.Controls.Add(layout)
                Return f.ShowDialog(owner)
            End Using
        End Function

        Private Shared Function ButtonText(result As DialogResult) As String
            Dim id As StringId
            Dim fallback As String
            Select Case result
                Case DialogResult.Cancel : id = StringId.XtraMessageBoxCancelButtonText : fallback = "Cancel"
                Case DialogResult.Yes : id = StringId.XtraMessageBoxYesButtonText : fallback = "Yes"
                Case DialogResult.No : id = StringId.XtraMessageBoxNoButtonText : fallback = "No"
                Case DialogResult.Retry : id = StringId.XtraMessageBoxRetryButtonText : fallback = "Retry"
                Case DialogResult.Abort : id = StringId.XtraMessageBoxAbortButtonText : fallback = "Abort"
                Case DialogResult.Ignore : id = StringId.XtraMessageBoxIgnoreButtonText : fallback = "Ignore"
                Case Else : id = StringId.XtraMessageBoxOkButtonText : fallback = "OK"
            End Select
            Dim t = Localizer.Active.GetLocalizedString(id)
            Return If(String.IsNullOrEmpty(t), fallback, t)
        End Function
    End Class

    Public Enum FileBrowserStyle
        ClassicWindows
        NativeThemed
    End Enum

    ''' An open-file dialog: the Windows Forms one, with the same settings.
    Public Class XtraOpenFileDialog
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property FileName As String = ""
        Public Property FileNames As String() = New String() {}
        Public Property Filter As String = ""
        Public Property FilterIndex As Integer = 1
        Public Property InitialDirectory As String = ""
        Public Property Multiselect As Boolean
        Public Property RestoreDirectory As Boolean
        Public Property Title As String = ""
        Public Property CheckFileExists As Boolean = True
        Public Property CheckPathExists As Boolean = True
        Public Property ValidateNames As Boolean = True
        Public Property DefaultExt As String = ""
        Public Property AddExtension As Boolean = True
        ''' <summary>
        ''' FileBrowserStyle is stored but never read, and the Windows Forms dialog is always shown,
        ''' unlike DevExpress, where this setting picks the dialog's look.
        ''' </summary>
        Public Property FileBrowserStyle As Integer

        Public ReadOnly Property SafeFileName As String
            Get
                Return IO.Path.GetFileName(FileName)
            End Get
        End Property

        Public Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Using d As New OpenFileDialog() With {.FileName = FileName, .Filter = Filter, .FilterIndex = FilterIndex, .InitialDirectory = InitialDirectory,
                                                 .Multiselect = Multiselect, .RestoreDirectory = RestoreDirectory, .Title = Title, .CheckFileExists = CheckFileExists,
                                                 .CheckPathExists = CheckPathExists, .ValidateNames = ValidateNames, .DefaultExt = DefaultExt, .AddExtension = AddExtension}
                Dim r = d.ShowDialog(owner)
                If r = DialogResult.OK Then
                    FileName = d.FileName
                    FileNames = d.FileNames
                    FilterIndex = d.FilterIndex
                End If
                Return r
            End Using
        End Function
    End Class

    ''' A save-file dialog: the Windows Forms one, with the same settings.
    Public Class XtraSaveFileDialog
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property FileName As String = ""
        Public Property Filter As String = ""
        Public Property FilterIndex As Integer = 1
        Public Property InitialDirectory As String = ""
        Public Property RestoreDirectory As Boolean
        Public Property Title As String = ""
        Public Property DefaultExt As String = ""
        Public Property OverwritePrompt As Boolean = True

        Public Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Using d As New SaveFileDialog() With {.FileName = FileName, .Filter = Filter, .FilterIndex = FilterIndex, .InitialDirectory = InitialDirectory,
                                                 .RestoreDirectory = RestoreDirectory, .Title = Title, .DefaultExt = DefaultExt, .OverwritePrompt = OverwritePrompt}
                Dim r = d.ShowDialog(owner)
                If r = DialogResult.OK Then
                    FileName = d.FileName
                    FilterIndex = d.FilterIndex
                End If
                Return r
            End Using
        End Function
    End Class

    ''' A folder dialog: the Windows Forms one.
    Public Class XtraFolderBrowserDialog
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property SelectedPath As String = ""
        Public Property Description As String = ""
        Public Property Title As String = ""
        Public Property ShowNewFolderButton As Boolean = True
        ''' <summary>
        ''' DialogStyle is stored but never read, and the Windows Forms folder dialog is always
        ''' shown, unlike DevExpress, where this setting picks the dialog's look.
        ''' </summary>
        Public Property DialogStyle As Integer

        Public Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Using d As New FolderBrowserDialog() With {.SelectedPath = SelectedPath, .Description = If(Description <> "", Description, Title), .ShowNewFolderButton = ShowNewFolderButton}
                Dim r = d.ShowDialog(owner)
                If r = DialogResult.OK Then SelectedPath = d.SelectedPath
                Return r
            End Using
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.ColorWheel

    ''' The colour mixer: the Windows Forms colour dialog; SkinMaskColor is the colour chosen.
    Public Class ColorWheelForm
        Implements IDisposable

        Public Property SkinMaskColor As Color
        Public Property SkinMaskColor2 As Color
        Public Property StartPosition As FormStartPosition

        Public Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Using d As New ColorDialog() With {.Color = SkinMaskColor, .FullOpen = True}
                Dim r = d.ShowDialog(owner)
                If r = DialogResult.OK Then SkinMaskColor = d.Color
                Return r
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Enum ErrorType
        None
        [Default]
        Information
        Warning
        Critical
        User1
        User2
        User3
        User4
        User5
        User6
        User7
        User8
        User9
    End Enum

    Public Class ErrorInfo
        Public Property ErrorText As String = ""
        Public Property ErrorType As ErrorType
    End Class

    Public Interface IDXDataErrorInfo
        Sub GetPropertyError(propertyName As String, info As ErrorInfo)
        Sub GetError(info As ErrorInfo)
    End Interface

    ''' Marks controls with errors through a Windows Forms error provider.
    Public Class DXErrorProvider
        Inherits Component

        Private ReadOnly _provider As New ErrorProvider()
        Private ReadOnly _errors As New Dictionary(Of Control, String)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ContainerControl As ContainerControl
            Get
                Return _provider.ContainerControl
            End Get
            Set(value As ContainerControl)
                _provider.ContainerControl = value
            End Set
        End Property

        ''' <summary>
        ''' DataSource and DataMember are only stored. Errors are never read from IDXDataErrorInfo
        ''' objects here, unlike DevExpress, where the provider queries the bound objects for their
        ''' errors.
        ''' </summary>
        Public Property DataSource As Object
        Public Property DataMember As String

        Public ReadOnly Property HasErrors As Boolean
            Get
                Return _errors.Values.Any(Function(t) Not String.IsNullOrEmpty(t))
            End Get
        End Property

        Public Sub SetError(control As Control, errorText As String)
            SetError(control, errorText, ErrorType.Default)
        End Sub

        ''' <summary>
        ''' The errorType argument is ignored, so every error shows the one standard Windows Forms
        ''' icon, unlike DevExpress, where the icon depends on the ErrorType.
        ''' </summary>
        Public Sub SetError(control As Control, errorText As String, errorType As ErrorType)
            _errors(control) = errorText
            _provider.SetError(control, If(errorText, ""))
        End Sub

        Public Function GetError(control As Control) As String
            Dim t As String = Nothing
            Return If(_errors.TryGetValue(control, t), t, "")
        End Function

        Public Sub ClearErrors()
            For Each c In _errors.Keys.ToList()
                _provider.SetError(c, "")
            Next
            _errors.Clear()
        End Sub

        ''' <summary>
        ''' The body is empty. In DevExpress, UpdateBinding re-reads the errors from the bound data
        ''' source.
        ''' </summary>
        Public Sub UpdateBinding()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _provider.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

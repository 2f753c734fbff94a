' Stand-in for DevExpress HTML content controls: a template is shown as plain text with its ${Field} bindings filled from
' DataContext; each element with an id becomes a link that raises ElementMouseClick with that element; each <input> an
' editor made from the repository item of its name, bound to its ${Field}.
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Utils.Html

Namespace DevExpress.Utils.Html

    Public Class DxHtmlElement
        Public Sub New(id As String, text As String)
            Me.Id = id
            ChildNodes.Add(New DxHtmlTextElement(text))
        End Sub
        Public ReadOnly Property Id As String
        Public ReadOnly Property ChildNodes As New List(Of DxHtmlElementBase)
    End Class

    Public Class DxHtmlElementBase
    End Class

    Public Class DxHtmlTextElement
        Inherits DxHtmlElementBase
        Public Sub New(text As String)
            ViewInfo = New ViewInfo.DxHtmlTextElementInfo(text)
        End Sub
        Public ReadOnly Property ViewInfo As Object
    End Class

    Public Class DxHtmlElementEventArgs
        Inherits EventArgs
        Public Sub New(element As DxHtmlElement)
            Me.Element = element
            ' Element and CurrentTarget are the same element here, since this stub does not bubble
            ' the click through parent elements as DevExpress does.
            Me.CurrentTarget = element
        End Sub
        Public ReadOnly Property Element As DxHtmlElement
        Public ReadOnly Property CurrentTarget As DxHtmlElement
    End Class

    Public Class DxHtmlElementMouseEventArgs
        Inherits DxHtmlElementEventArgs
        Public Sub New(element As DxHtmlElement, mouse As MouseEventArgs)
            MyBase.New(element)
            Me.MouseArgs = mouse
        End Sub
        Public ReadOnly Property MouseArgs As MouseEventArgs
    End Class

    Public Delegate Sub DxHtmlElementMouseEventHandler(sender As Object, e As DxHtmlElementMouseEventArgs)

    ''' Shows a template plainly: bindings filled, tags dropped, elements with an id as links.
    Friend NotInheritable Class PlainHtml
        Public Shared Function Fill(text As String, dataContext As Object) As String
            If String.IsNullOrEmpty(text) Then Return ""
            Return Regex.Replace(text, "\$\{?([A-Za-z_][\w.]*)\}?", Function(m) Convert.ToString(XtraEditors.Repository.DataSourceReaderAccess.GetValue(dataContext, m.Groups(1).Value)))
        End Function

        ''' <summary>
        ''' Unlike DevExpress, which lays out and paints the HTML and CSS itself, this stub rebuilds
        ''' the target's child controls as a label for each run of text and a LinkLabel for each
        ''' element with an id, so CSS and HtmlImages have no effect.
        ''' </summary>
        Public Shared Sub Render(target As Control, template As HtmlTemplate, dataContext As Object, onClick As Action(Of DxHtmlElement, MouseEventArgs),
                                 Optional host As XtraEditors.HtmlContentControl = Nothing)
            target.Controls.Clear()
            Dim flow As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .AutoScroll = True, .WrapContents = False}
            Dim html = If(template?.Template, "")
            If host IsNot Nothing Then html = AddInputs(flow, html, dataContext, host)
            html = Fill(html, dataContext)
            Dim pos = 0
            ' Only elements that carry an id and a matching closing tag become clickable here,
            ' while DevExpress raises ElementMouseClick for whatever element is under the mouse.
            For Each m As Match In Regex.Matches(html, "<(\w+)[^>]*\bid\s*=\s*[""']([^""']+)[""'][^>]*>(.*?)</\1>", RegexOptions.Singleline)
                AddText(flow, html.Substring(pos, m.Index - pos))
                Dim element As New DxHtmlElement(m.Groups(2).Value, StripTags(m.Groups(3).Value))
                Dim link As New LinkLabel() With {.Text = If(StripTags(m.Groups(3).Value).Trim() = "", element.Id, StripTags(m.Groups(3).Value).Trim()), .AutoSize = True, .Tag = element}
                AddHandler link.MouseClick, Sub(s, e) onClick(CType(CType(s, Control).Tag, DxHtmlElement), e)
                flow.Controls.Add(link)
                pos = m.Index + m.Length
            Next
            AddText(flow, html.Substring(pos))
            target.Controls.Add(flow)
        End Sub

        ''' Puts an editor for each <input name="…" value="${Field}"/> of the template before the rest, and returns the rest.
        ''' The editor is made from the host's repository item of that name and writes what the user types back to Field.
        Private Shared Function AddInputs(flow As FlowLayoutPanel, html As String, dataContext As Object, host As XtraEditors.HtmlContentControl) As String
            For Each m As Match In Regex.Matches(html, "<input\b[^>]*>", RegexOptions.IgnoreCase)
                Dim name = Regex.Match(m.Value, "\bname\s*=\s*[""']([^""']*)[""']").Groups(1).Value
                Dim field = Regex.Match(m.Value, "\bvalue\s*=\s*[""']\$\{?([\w.]+)\}?[""']").Groups(1).Value
                Dim item = host.RepositoryItems.FirstOrDefault(Function(i) i.Name = name)
                Dim editor = If(item?.CreateEditor(), New XtraEditors.TextEdit())
                editor.Name = name
                ' Every editor is 300 pixels wide in this stub; DevExpress sizes it from the
                ' template's layout and CSS.
                editor.Width = 300
                Dim textItem = TryCast(item, XtraEditors.Repository.RepositoryItemTextEdit), textEditor = TryCast(editor, XtraEditors.TextEdit)
                If textItem IsNot Nothing AndAlso textEditor IsNot Nothing Then
                    textEditor.Properties.UseSystemPasswordChar = textItem.UseSystemPasswordChar
                    textEditor.OnPropertiesChanged()
                End If
                Dim row = If(TryCast(dataContext, BindingSource)?.Current, dataContext)
                If field <> "" Then editor.EditValue = XtraEditors.Repository.DataSourceReaderAccess.GetValue(row, field)
                AddHandler editor.EditValueChanged, Sub()
                                                        Dim pd = If(row Is Nothing OrElse field = "", Nothing, TypeDescriptor.GetProperties(row).Find(field, True))
                                                        If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then pd.SetValue(row, editor.EditValue)
                                                    End Sub
                If item IsNot Nothing Then AddHandler editor.Validating, Sub(s, e) item.RaiseValidating(s, e)
                AddHandler editor.Enter, Sub() host.OnEditorShown(editor)
                flow.Controls.Add(editor)
            Next
            Return Regex.Replace(html, "<input\b[^>]*>", "", RegexOptions.IgnoreCase)
        End Function

        Private Shared Sub AddText(flow As FlowLayoutPanel, html As String)
            Dim t = StripTags(html).Trim()
            If t <> "" Then flow.Controls.Add(New Label() With {.Text = t, .AutoSize = True, .MaximumSize = New Size(600, 0)})
        End Sub

        Private Shared Function StripTags(html As String) As String
            Dim t = Regex.Replace(html, "<br\s*/?>", Environment.NewLine, RegexOptions.IgnoreCase)
            t = Regex.Replace(t, "<[^>]+>", " ")
            t = Regex.Replace(t, "[ \t]+", " ")
            Return Net.WebUtility.HtmlDecode(Regex.Replace(t, "(\s*\n\s*)+", Environment.NewLine))
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Html.ViewInfo

    Public Class DxHtmlTextElementInfo
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public ReadOnly Property Text As String
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public NotInheritable Class DataSourceReaderAccess
        Public Shared Function GetValue(row As Object, member As String) As Object
            Return DataSourceReader.GetValue(row, member)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Container

    Public Class BaseContainerValidateEditorEventArgs
        Inherits CancelEventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)

End Namespace

Namespace DevExpress.XtraEditors

    Public Class HtmlContentControl
        Inherits ScrollableControl
        Implements ISupportInitialize

        Private _dataContext As Object

        Public Sub New()
            AutoScroll = True
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property HtmlTemplate As New HtmlTemplate()
        Public ReadOnly Property RepositoryItems As New Repository.RepositoryItemCollection()
        Public Property HtmlImages As Object
        Public Property AllowFocus As Boolean = True
        Public Property ActiveEditor As BaseEdit

        Public Event ElementMouseClick As DxHtmlElementMouseEventHandler
        Public Event ShownEditor As EventHandler
        ''' <summary>
        ''' This stub declares ValidatingEditor but never raises it; validation reaches only the
        ''' repository item's Validating handler, unlike DevExpress's control, which raises
        ''' ValidatingEditor.
        ''' </summary>
        Public Event ValidatingEditor As Container.BaseContainerValidateEditorEventHandler

        Public Property DataContext As Object
            Get
                Return _dataContext
            End Get
            Set(value As Object)
                _dataContext = value
                RefreshDataContext()
            End Set
        End Property

        Public Sub RefreshDataContext()
            PlainHtml.Render(Me, HtmlTemplate, _dataContext, Sub(el, e) RaiseEvent ElementMouseClick(Me, New DxHtmlElementMouseEventArgs(el, e)), Me)
        End Sub

        Friend Sub OnEditorShown(editor As BaseEdit)
            ActiveEditor = editor
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshDataContext()
        End Sub
    End Class

    ''' A popup window that shows the template for DataContext near its owner.
    Public Class HtmlContentPopup
        Inherits Component

        Private _host As Form

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property HtmlTemplate As New HtmlTemplate()
        Public Property HtmlImages As Object
        Public Property DataContext As Object
        ''' <summary>
        ''' AutoHidingDelay, UseDirectXPaint and AllowMoving are never read in this stub, so the
        ''' popup never hides on a timer and cannot be dragged as DevExpress's popup can.
        ''' </summary>
        Public Property AutoHidingDelay As Integer
        Public Property HideAutomatically As DefaultBoolean
        Public Property UseDirectXPaint As DefaultBoolean
        Public Property AllowMoving As Boolean

        Public Event ElementMouseClick As DxHtmlElementMouseEventHandler
        Public Event Hidden As EventHandler
        Public Event Shown As EventHandler

        Public ReadOnly Property IsVisible As Boolean
            Get
                Return _host IsNot Nothing AndAlso Not _host.IsDisposed AndAlso _host.Visible
            End Get
        End Property

        ''' <summary>
        ''' Unlike DevExpress, which measures the laid-out template, this measures the filled text
        ''' with tags turned into spaces as wrapped plain text, then adds 16 and keeps at least 40:
        ''' a text 60 pixels high gives 76, one 20 pixels high gives 40.
        ''' </summary>
        Public Function CalcBestSize(owner As Control, width As Integer) As Size
            Dim text = PlainHtml.Fill(HtmlTemplate.Template, DataContext)
            Dim h = TextRenderer.MeasureText(Text2Plain(text), If(owner?.Font, SystemFonts.DefaultFont), New Size(width, 0), TextFormatFlags.WordBreak).Height
            Return New Size(width, Math.Max(40, h + 16))
        End Function

        Private Shared Function Text2Plain(html As String) As String
            Return Regex.Replace(html, "<[^>]+>", " ")
        End Function

        Public Sub UpdateLayout()
            If IsVisible Then Render()
        End Sub

        Public Sub Show(owner As Control, bounds As Rectangle)
            Hide()
            _host = New Form() With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                                     .Bounds = If(owner IsNot Nothing AndAlso owner.IsHandleCreated, owner.RectangleToScreen(bounds), bounds)}
            Render()
            If HideAutomatically <> DefaultBoolean.False Then AddHandler _host.Deactivate, Sub() Hide()
            _host.Show(owner?.FindForm())
            RaiseEvent Shown(Me, EventArgs.Empty)
        End Sub

        Public Sub Show(owner As Control, location As Point)
            ' The point overload always makes the popup 300 pixels wide in this stub, rather than
            ' finding a best width from the template.
            Show(owner, New Rectangle(location, CalcBestSize(owner, 300)))
        End Sub

        Private Sub Render()
            PlainHtml.Render(_host, HtmlTemplate, DataContext, Sub(el, e) RaiseEvent ElementMouseClick(Me, New DxHtmlElementMouseEventArgs(el, e)))
        End Sub

        Public Sub Hide()
            If _host Is Nothing Then Return
            Dim h = _host
            _host = Nothing
            If Not h.IsDisposed Then
                h.Close()
                h.Dispose()
            End If
            RaiseEvent Hidden(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

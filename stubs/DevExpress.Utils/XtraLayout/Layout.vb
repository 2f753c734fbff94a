' Stand-in for DevExpress.XtraLayout: a LayoutControl is a panel whose controls keep the places the designer gave them; items keep
' their settings, captions are drawn beside their controls, and the layout is saved as the items' places.
Imports System.Drawing
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutMode
        Regular
        Flow
        Table
    End Enum

    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property All As Integer
            Get
                Return If(Left = Right AndAlso Right = Top AndAlso Top = Bottom, Left, -1)
            End Get
            Set(value As Integer)
                Left = value : Right = value : Top = value : Bottom = value
            End Set
        End Property
        Public Shared ReadOnly Property Empty As New Padding(0)
    End Structure

    Public Class BaseItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)

        Public Sub AddRange(items As BaseLayoutItem())
            For Each it In items
                Add(it)
            Next
        End Sub

        Public Function FindByName(name As String) As BaseLayoutItem
            Return Me.FirstOrDefault(Function(i) i.Name = name)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum TextAlignMode
        UseParentOptions
        AlignInLayoutControl
        AlignInGroups
        AutoSize
        CustomSize
        AlignInGroupsRecursive
    End Enum

    Public Enum TextAlignModeGroup
        UseParentOptions
        AlignLocal
        AlignWithChildren
        AutoSize
        CustomSize
        UseChildOptions
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum

    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Enum AutoSizeModes
        None
        UseMinSize
        UseMinAndMaxSize
        ResizeToMinSize
    End Enum

    Public Enum SimpleLabelAutoSizeMode
        None
        Horizontal
        Vertical
        UseTextPaddings
    End Enum

    Public Enum ControlMaxSizeCalcMode
        [Default]
        None
        UseControlMaximumSize
        CombineControlMaximumSizeAndIndents
    End Enum

    Public Enum CustomizationModes
        [Default]
        Quick
    End Enum

    Public Enum MoveFocusDirection
        AcrossThenDown
        DownThenAcross
    End Enum

    Public Class ColumnDefinition
        Public Sub New()
        End Sub
        Public Sub New(width As Double, sizeType As SizeType)
            Me.Width = width
            Me.SizeType = sizeType
        End Sub
        Public Property Width As Double = 100
        Public Property SizeType As SizeType = SizeType.Percent
    End Class

    Public Class RowDefinition
        Public Sub New()
        End Sub
        Public Sub New(height As Double, sizeType As SizeType)
            Me.Height = height
            Me.SizeType = sizeType
        End Sub
        Public Property Height As Double = 100
        Public Property SizeType As SizeType = SizeType.Percent
    End Class

    Public Class DefinitionCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Sub AddRange(items As T())
            For Each it In items
                Add(it)
            Next
        End Sub
    End Class

    Public Class OptionsTableLayoutGroup
        Public ReadOnly Property ColumnDefinitions As New DefinitionCollection(Of ColumnDefinition)
        Public ReadOnly Property RowDefinitions As New DefinitionCollection(Of RowDefinition)
    End Class

    Public Class OptionsTableLayoutItem
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public Property ColumnSpan As Integer = 1
        Public Property RowSpan As Integer = 1
    End Class

    Public Class OptionsItemText
        Public Property TextAlignMode As TextAlignModeGroup
        Public Property TextToControlDistance As Integer = 5
        Public Property AlignControlsWithHiddenText As Boolean
    End Class

    Public Class LayoutItemImageOptions
        Inherits DevExpress.Utils.ImageOptions
        Public Property Padding As Utils.Padding
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property Padding As Utils.Padding
        Public Property Spacing As Utils.Padding
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer = 5
        Public Property AllowHotTrack As Boolean = True
        Public Property AllowHide As Boolean = True
        Public Property AllowHtmlStringInCaption As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property StartNewLine As Boolean
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject()
        Public ReadOnly Property OptionsTableLayoutItem As New OptionsTableLayoutItem()
        Public ReadOnly Property ImageOptions As New LayoutItemImageOptions()

        Private _visibility As Utils.LayoutVisibility
        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As Utils.LayoutVisibility)
                _visibility = value
                OnVisibilityChanged()
            End Set
        End Property

        Public Property Parent As LayoutControlGroup

        Public ReadOnly Property Owner As LayoutControl
            Get
                Dim g = If(TryCast(Me, LayoutControlGroup), Parent)
                While g IsNot Nothing AndAlso g.Parent IsNot Nothing
                    g = g.Parent
                End While
                Return g?.OwnerControl
            End Get
        End Property

        Public Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(Location, Size)
            End Get
        End Property

        Public Property Width As Integer
            Get
                Return Size.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, Size.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return Size.Height
            End Get
            Set(value As Integer)
                Size = New Size(Size.Width, value)
            End Set
        End Property

        Public Overridable ReadOnly Property IsGroup As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overridable Sub OnVisibilityChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub Update()
            Owner?.Invalidate()
        End Sub

        Public Sub RestoreFromCustomization()
            Visibility = Utils.LayoutVisibility.Always
        End Sub

        ''' <summary>
        ''' This stub only changes Visibility and leaves HiddenItems untouched. DevExpress moves the
        ''' item into the layout control's hidden items.
        ''' </summary>
        Public Sub HideToCustomization()
            Visibility = Utils.LayoutVisibility.OnlyInCustomization
        End Sub

        Public Event DoubleClick As EventHandler
        Public Event Click As EventHandler

        Friend Sub RaiseClick(doubleClick As Boolean)
            If doubleClick Then RaiseEvent DoubleClick(Me, EventArgs.Empty) Else RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Module LayoutItemRegistry
        Private ReadOnly _items As New ConditionalWeakTable(Of Control, LayoutControlItem)

        Friend Sub Register(control As Control, item As LayoutControlItem)
            _items.Remove(control)
            _items.Add(control, item)
        End Sub

        Friend Function ItemOf(control As Control) As LayoutControlItem
            Dim item As LayoutControlItem = Nothing
            Return If(_items.TryGetValue(control, item), item, Nothing)
        End Function
    End Module

    ''' An item that holds a control; hiding the item hides the control.
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Sub New()
        End Sub

        Public Sub New(owner As LayoutControl, control As Control)
            Me.Control = control
            owner?.Controls.Add(control)
            owner?.Root.Items.Add(Me)
        End Sub

        Private _control As Control
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
                If value IsNot Nothing Then Register(value, Me)
                ' An item added in code (Root.AddItem, then Control) puts its control on the layout control, under the
                ' controls already there, leaving room for its caption on the left.
                Dim layout = Owner
                ' This stub stacks added controls at a fixed left of 240, below the lowest
                ' control, and widens them to at least 360 pixels. DevExpress instead sizes and
                ' places each control from its item's place in the layout.
                If value IsNot Nothing AndAlso value.Parent Is Nothing AndAlso layout IsNot Nothing Then
                    Dim top = 8
                    For Each c As Control In layout.Controls
                        top = Math.Max(top, c.Bottom + 8)
                    Next
                    value.Location = New Point(240, top)
                    value.Width = Math.Max(value.Width, 360)
                    layout.AutoScroll = True
                    layout.Controls.Add(value)
                End If
            End Set
        End Property

        Public Property ContentVisible As Boolean = True
        Public Property ContentHorzAlignment As HorzAlignment
        Public Property ContentVertAlignment As VertAlignment
        Public Property ControlAlignment As ContentAlignment
        Public Property FillControlToClientArea As Boolean = True
        Public Property ControlMaxSize As Size
        Public Property ControlMinSize As Size

        Protected Overrides Sub OnVisibilityChanged()
            If _control IsNot Nothing Then _control.Visible = Visibility = Utils.LayoutVisibility.Always OrElse Visibility = Utils.LayoutVisibility.OnlyInRuntime
            Owner?.Invalidate()
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
        Public Property AutoSizeMode As SimpleLabelAutoSizeMode
    End Class

    Public Class LayoutGroupItemCollection
        Inherits Utils.BaseItemCollection

        Private ReadOnly _owner As LayoutControlGroup

        Public Sub New(owner As LayoutControlGroup)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            item.Parent = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' A group of items; its caption and border are drawn plainly around its place.
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public Sub New()
            _items = New LayoutGroupItemCollection(Me)
        End Sub

        Private ReadOnly _items As LayoutGroupItemCollection
        Public ReadOnly Property Items As LayoutGroupItemCollection
            Get
                Return _items
            End Get
        End Property

        Friend Property OwnerControl As LayoutControl

        Public Property LayoutMode As Utils.LayoutMode
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property ExpandButtonVisible As Boolean
        Public Property ExpandOnDoubleClick As Boolean
        Public Property Expanded As Boolean = True
        Public Property GroupStyle As GroupStyle
        Public Property HeaderButtonsLocation As GroupElementLocation
        Public Property CaptionImageLocation As GroupElementLocation
        Public ReadOnly Property AppearanceGroup As New AppearanceObject()
        Public ReadOnly Property CaptionImageOptions As New LayoutItemImageOptions()
        Public ReadOnly Property BackgroundImageOptions As New BackgroundImageOptions()
        Public ReadOnly Property OptionsItemText As New OptionsItemText()
        Public ReadOnly Property OptionsTableLayoutGroup As New OptionsTableLayoutGroup()
        Public ReadOnly Property CustomHeaderButtons As New DevExpress.XtraEditors.ButtonPanel.BaseButtonCollection()

        Public Event CustomButtonClick As DevExpress.XtraEditors.ButtonPanel.BaseButtonEventHandler
        Public Event CustomButtonChecked As DevExpress.XtraEditors.ButtonPanel.BaseButtonEventHandler
        Public Event CustomButtonUnchecked As DevExpress.XtraEditors.ButtonPanel.BaseButtonEventHandler

        Public Overrides ReadOnly Property IsGroup As Boolean
            Get
                Return True
            End Get
        End Property

        Public Function AddItem() As LayoutControlItem
            Dim it As New LayoutControlItem()
            Items.Add(it)
            Return it
        End Function

        Public Function AddItem(text As String, control As Control) As LayoutControlItem
            Dim it As New LayoutControlItem() With {.Text = text, .Control = control}
            Items.Add(it)
            Owner?.Controls.Add(control)
            Return it
        End Function

        Public Function AddItem(item As BaseLayoutItem) As BaseLayoutItem
            Items.Add(item)
            Return item
        End Function

        Public Function AddGroup() As LayoutControlGroup
            Dim g As New LayoutControlGroup()
            Items.Add(g)
            Return g
        End Function

        ''' This group's items and the items of its inner groups.
        Public Iterator Function AllItems() As IEnumerable(Of BaseLayoutItem)
            For Each it In Items
                Yield it
                Dim g = TryCast(it, LayoutControlGroup)
                If g IsNot Nothing Then
                    For Each inner In g.AllItems()
                        Yield inner
                    Next
                End If
                Dim t = TryCast(it, TabbedControlGroup)
                If t IsNot Nothing Then
                    For Each page In t.TabPages
                        Yield page
                        For Each inner In page.AllItems()
                            Yield inner
                        Next
                    Next
                End If
            Next
        End Function

        ''' Presses a header button as a user does: raises CustomButtonClick and, for a check button, Checked/Unchecked.
        Public Sub PressHeaderButton(button As DevExpress.XtraEditors.ButtonPanel.IBaseButton)
            Dim e As New DevExpress.XtraEditors.ButtonPanel.BaseButtonEventArgs(button)
            Dim gb = TryCast(button, DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton)
            If gb IsNot Nothing AndAlso gb.IsCheckButton Then
                gb.Checked = Not gb.Checked
                If gb.Checked Then RaiseEvent CustomButtonChecked(Me, e) Else RaiseEvent CustomButtonUnchecked(Me, e)
            End If
            RaiseEvent CustomButtonClick(Me, e)
        End Sub

        Protected Overrides Sub OnVisibilityChanged()
            Dim show = Visibility = Utils.LayoutVisibility.Always OrElse Visibility = Utils.LayoutVisibility.OnlyInRuntime
            For Each it In AllItems().OfType(Of LayoutControlItem)()
                If it.Control IsNot Nothing Then it.Control.Visible = show AndAlso (it.Visibility = Utils.LayoutVisibility.Always OrElse it.Visibility = Utils.LayoutVisibility.OnlyInRuntime)
            Next
            Owner?.Invalidate()
        End Sub
    End Class

    Public Class BackgroundImageOptions
        Inherits DevExpress.Utils.ImageOptions
        Public Property Layout As ImageLayout
    End Class

    Public Class LayoutGroup
        Inherits LayoutControlGroup
    End Class

    Public Class TabbedGroupPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of LayoutControlGroup)

        Private ReadOnly _owner As TabbedControlGroup

        Public Sub New(owner As TabbedControlGroup)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As BaseLayoutItem())
            For Each p In pages
                Add(CType(p, LayoutControlGroup))
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As LayoutControlGroup)
            item.Parent = _owner.Parent
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' Tab pages of groups: only the selected page's controls show.
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem

        Public Sub New()
            _pages = New TabbedGroupPageCollection(Me)
        End Sub

        Private ReadOnly _pages As TabbedGroupPageCollection
        Public ReadOnly Property TabPages As TabbedGroupPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public Property ShowTabHeader As DefaultBoolean
        Public Property ShowTabPageCloseButton As Boolean
        Public ReadOnly Property AppearanceTabPage As New StateAppearances()

        Public Event SelectedPageChanged As EventHandler

        Private _selected As Integer
        Public Property SelectedTabPageIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                _selected = value
                For i = 0 To _pages.Count - 1
                    _pages(i).Visibility = If(i = value, Utils.LayoutVisibility.Always, Utils.LayoutVisibility.Never)
                Next
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return If(_selected >= 0 AndAlso _selected < _pages.Count, _pages(_selected), Nothing)
            End Get
            Set(value As LayoutControlGroup)
                SelectedTabPageIndex = _pages.IndexOf(value)
            End Set
        End Property
    End Class

    Public Class OptionsView
        Public Property HighlightFocusedItem As Boolean
        Public Property EnableIndentsInGroupsWithoutBorders As DefaultBoolean
        Public Property AlwaysScrollActiveControlIntoView As Boolean = True
        Public Property ControlDefaultMaxSizeCalcMode As ControlMaxSizeCalcMode
        Public Property AllowHtmlDrawGroups As Boolean
        Public Property ItemBorderColor As Color
        Public Property UseParentAutoScaleFactor As Boolean
        Public Property DrawItemBorders As Boolean
        Public Property AutoSizeInLayoutControl As AutoSizeModes
        Public Property GroupStyle As GroupStyle
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
        Public Property ShowPropertyGrid As Boolean
        Public Property SnapMode As DevExpress.Utils.Controls.SnapMode
        Public Property DefaultSaveDirectory As String
        Public Property DefaultRestoreDirectory As String
        Public Property ShowLoadButton As Boolean = True
        Public Property ShowSaveButton As Boolean = True
    End Class

    Public Class OptionsSerialization
        Public Property DiscardOldItems As Boolean
        Public Property RestoreLayoutItemText As Boolean = True
    End Class

    Public Class OptionsFocus
        Public Property ActivateSelectedControlOnGotFocus As Boolean = True
        Public Property AllowFocusGroups As Boolean = True
        Public Property AllowFocusReadonlyEditors As Boolean = True
        Public Property AllowFocusTabbedGroups As Boolean = True
        Public Property EnableAutoTabOrder As Boolean = True
        Public Property MoveFocusDirection As MoveFocusDirection
    End Class

    ''' Moves the focus among the layout's controls in tab order.
    Public Class LayoutFocusHelper
        Private ReadOnly _owner As LayoutControl

        Public Sub New(owner As LayoutControl)
            _owner = owner
        End Sub

        Public ReadOnly Property SelectedComponent As Component
            Get
                Dim c = _owner.ActiveControl
                While c IsNot Nothing AndAlso c.Parent IsNot _owner
                    c = c.Parent
                End While
                Return c
            End Get
        End Property

        Public Function FocusFirst() As Boolean
            Return _owner.SelectNextControl(Nothing, True, True, True, True)
        End Function

        Public Function FocusFirstInGroup(group As LayoutControlGroup, skipReadOnly As Boolean) As Boolean
            Dim controls = group.AllItems().OfType(Of LayoutControlItem)().Select(Function(i) i.Control).
                           Where(Function(c) c IsNot Nothing AndAlso c.CanFocus AndAlso
                                     Not (skipReadOnly AndAlso TypeOf c Is DevExpress.XtraEditors.BaseEdit AndAlso CType(c, DevExpress.XtraEditors.BaseEdit).ReadOnly)).
                           OrderBy(Function(c) c.TabIndex).ToList()
            If controls.Count = 0 Then Return False
            Return controls(0).Focus()
        End Function

        Public Function GetNextControl(control As Control) As Object
            Return _owner.GetNextControl(control, True)
        End Function
    End Class

    Public Class LayoutControlHitInfo
        Public Property Item As BaseLayoutItem
    End Class

    ''' The layout's host: a scrollable panel; the designer's places of the controls stay, item captions are drawn beside them.
    Public Class LayoutControl
        Inherits ContainerControl
        Implements ISupportInitialize, DevExpress.XtraEditors.IStyleController

        Private _root As LayoutControlGroup

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            FocusHelper = New LayoutFocusHelper(Me)
            Root = New LayoutControlGroup() With {.Name = "Root", .GroupBordersVisible = False}
        End Sub

        Public Sub New(createDefaultRoot As Boolean)
            Me.New()
        End Sub

        Public ReadOnly Property FocusHelper As LayoutFocusHelper
        Public ReadOnly Property OptionsView As New OptionsView()
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm()
        Public ReadOnly Property OptionsSerialization As New OptionsSerialization()
        Public ReadOnly Property OptionsFocus As New OptionsFocus()
        Public ReadOnly Property OptionsItemText As New OptionsItemText()
        Public ReadOnly Property Appearance As New LayoutAppearance()
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel(Me)
        Public ReadOnly Property HiddenItems As New Utils.BaseItemCollection()
        Public Property AllowCustomization As Boolean = True
        Public Property CustomizationMode As CustomizationModes
        Public Property IsModified As Boolean
        Public Property MenuManager As Object
        Public Property ToolTipController As ToolTipController

        Public ReadOnly Property CustomizationForm As Form
            Get
                Return _customization
            End Get
        End Property
        Private _customization As Form

        Public Event ShowCustomization As EventHandler
        Public Event HideCustomization As EventHandler
        Public Event ItemAdded As EventHandler
        Public Event LayoutUpdate As EventHandler

        ''' The root group: the one set, else the top group of the items whose controls this layout holds.
        Public Property Root As LayoutControlGroup
            Get
                If _root Is Nothing OrElse _root.Items.Count = 0 Then
                    For Each c As Control In Controls
                        Dim it = ItemOf(c)
                        If it Is Nothing OrElse it.Parent Is Nothing Then Continue For
                        Dim g = it.Parent
                        While g.Parent IsNot Nothing
                            g = g.Parent
                        End While
                        If g IsNot _root Then
                            _root = g
                            g.OwnerControl = Me
                        End If
                        Exit For
                    Next
                End If
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                If value IsNot Nothing Then value.OwnerControl = Me
            End Set
        End Property

        Public ReadOnly Property Items As Utils.BaseItemCollection
            Get
                Dim all As New Utils.BaseItemCollection()
                Dim r = Root
                If r IsNot Nothing Then
                    all.Add(r)
                    For Each it In r.AllItems()
                        all.Add(it)
                    Next
                End If
                Return all
            End Get
        End Property

        Public Function GetItemByControl(control As Control) As LayoutControlItem
            If control Is Nothing Then Return Nothing
            Return ItemOf(control)
        End Function

        Public Function GetControlByName(name As String) As Control
            Return Controls.Cast(Of Control)().FirstOrDefault(Function(c) c.Name = name)
        End Function

        Public Function CalcHitInfo(pt As Point) As LayoutControlHitInfo
            Return New LayoutControlHitInfo() With {.Item = Items.LastOrDefault(Function(i) Not i.IsGroup AndAlso i.Bounds.Contains(pt))}
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' Controls that reach the right edge stretch with the layout.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each c As Control In Controls
                ' This stub does no layout of items, so controls that reach the right edge are
                ' anchored right to make them stretch. DevExpress sizes controls from their items
                ' instead.
                If c.Dock = DockStyle.None AndAlso c.Right >= Width - 20 AndAlso Width > 0 Then c.Anchor = c.Anchor Or AnchorStyles.Right
            Next
        End Sub

        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            ResumeLayout()
            Invalidate()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub. In DevExpress, BestFit resizes the layout's items to fit
        ''' their contents.
        ''' </summary>
        Public Sub BestFit()
        End Sub

        Public Sub ShowCustomizationForm()
            ' This stub shows only a plain form with a checked list that toggles each item between
            ' Always and OnlyInCustomization. DevExpress opens its own customization form, where
            ' items can also be dragged and rearranged.
            If Not AllowCustomization Then Return
            If _customization IsNot Nothing AndAlso Not _customization.IsDisposed Then
                _customization.Activate()
                Return
            End If
            _customization = New Form() With {.Text = "Customization", .Size = New Size(300, 400), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            Dim list As New CheckedListBox() With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            For Each it In Items.Where(Function(i) Not i.IsGroup AndAlso i.ShowInCustomizationForm)
                list.Items.Add(New ItemEntry(it), it.Visibility <> Utils.LayoutVisibility.Never AndAlso it.Visibility <> Utils.LayoutVisibility.OnlyInCustomization)
            Next
            AddHandler list.ItemCheck, Sub(s, e)
                                           Dim it = CType(list.Items(e.Index), ItemEntry).Item
                                           it.Visibility = If(e.NewValue = CheckState.Checked, Utils.LayoutVisibility.Always, Utils.LayoutVisibility.OnlyInCustomization)
                                           IsModified = True
                                       End Sub
            _customization.Controls.Add(list)
            AddHandler _customization.FormClosed, Sub()
                                                      _customization = Nothing
                                                      RaiseEvent HideCustomization(Me, EventArgs.Empty)
                                                  End Sub
            RaiseEvent ShowCustomization(Me, EventArgs.Empty)
            _customization.Show(FindForm())
        End Sub

        Public Sub HideCustomizationForm()
            _customization?.Close()
        End Sub

        Private Class ItemEntry
            Public Sub New(item As BaseLayoutItem)
                Me.Item = item
            End Sub
            Public ReadOnly Property Item As BaseLayoutItem
            Public Overrides Function ToString() As String
                Return If(String.IsNullOrEmpty(Item.CustomizationFormText), If(String.IsNullOrEmpty(Item.Text), Item.Name, Item.Text), Item.CustomizationFormText)
            End Function
        End Class

        ''' Saves each item's place, size, visibility and caption.
        Public Sub SaveLayoutToXml(fileName As String)
            ' This stub writes its own simple XML, with one Item element per item holding place,
            ' size, caption and visibility. That is not the serialized layout DevExpress writes,
            ' so saved files are not interchangeable between the two.
            Dim doc As New XElement("Layout")
            For Each it In Items
                doc.Add(New XElement("Item", New XAttribute("Name", it.Name), New XAttribute("Text", If(it.Text, "")),
                                     New XAttribute("X", it.Location.X), New XAttribute("Y", it.Location.Y),
                                     New XAttribute("Width", it.Size.Width), New XAttribute("Height", it.Size.Height),
                                     New XAttribute("Visibility", it.Visibility.ToString())))
            Next
            doc.Save(fileName)
            IsModified = False
        End Sub

        Public Sub SaveLayoutToStream(stream As IO.Stream)
            Dim tmp = IO.Path.GetTempFileName()
            SaveLayoutToXml(tmp)
            Dim bytes = IO.File.ReadAllBytes(tmp)
            stream.Write(bytes, 0, bytes.Length)
            IO.File.Delete(tmp)
        End Sub

        Public Sub RestoreLayoutFromXml(fileName As String)
            If Not IO.File.Exists(fileName) Then Return
            Dim doc = XElement.Load(fileName)
            Dim all = Items
            For Each e In doc.Elements("Item")
                Dim it = all.FindByName(CStr(e.Attribute("Name")))
                If it Is Nothing Then Continue For
                it.Location = New Point(CInt(e.Attribute("X")), CInt(e.Attribute("Y")))
                it.Size = New Size(CInt(e.Attribute("Width")), CInt(e.Attribute("Height")))
                If OptionsSerialization.RestoreLayoutItemText Then it.Text = CStr(e.Attribute("Text"))
                Dim v As Utils.LayoutVisibility
                If [Enum].TryParse(CStr(e.Attribute("Visibility")), v) Then it.Visibility = v
            Next
            IsModified = False
            Invalidate()
        End Sub

        ''' Draws the visible items' captions beside their controls, and simple label items in their places.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each c As Control In Controls
                If Not c.Visible Then Continue For
                Dim it = ItemOf(c)
                If it Is Nothing OrElse Not it.TextVisible OrElse String.IsNullOrEmpty(it.Text) Then Continue For
                Dim font = If(it.AppearanceItemCaption.Options.UseFont, it.AppearanceItemCaption.Font, Me.Font)
                Dim size = TextRenderer.MeasureText(it.Text, font)
                Dim r As Rectangle
                If it.TextLocation = Locations.Top Then
                    r = New Rectangle(c.Left, c.Top - size.Height - 2, c.Width, size.Height)
                Else
                    Dim w = If(it.TextSize.Width > 0, it.TextSize.Width, size.Width)
                    r = New Rectangle(c.Left - w - it.TextToControlDistance, c.Top, w, c.Height)
                End If
                TextRenderer.DrawText(e.Graphics, it.Text, font, r, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
            Dim rootGroup = _root
            If rootGroup Is Nothing Then Return
            For Each it In rootGroup.AllItems().OfType(Of SimpleLabelItem)()
                If it.Visibility = Utils.LayoutVisibility.Always AndAlso Not String.IsNullOrEmpty(it.Text) Then
                    Dim font = If(it.AppearanceItemCaption.Options.UseFont, it.AppearanceItemCaption.Font, Me.Font)
                    TextRenderer.DrawText(e.Graphics, it.Text, font, New Rectangle(it.Location.X + 12, it.Location.Y + 12, it.Size.Width, it.Size.Height), ForeColor,
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
                End If
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Invalidate()
        End Sub
    End Class

    Public Class LayoutAppearance
        Public ReadOnly Property Control As New AppearanceObject()
        Public ReadOnly Property ControlFocused As New AppearanceObject()
        Public ReadOnly Property ControlDisabled As New AppearanceObject()
        Public ReadOnly Property ControlReadOnly As New AppearanceObject()
        Public ReadOnly Property ControlDropDown As New AppearanceObject()
        Public ReadOnly Property ControlDropDownHeader As New AppearanceObject()
        Public ReadOnly Property DisabledLayoutItem As New AppearanceObject()
        Public ReadOnly Property DisabledLayoutGroupCaption As New AppearanceObject()
    End Class

End Namespace

Namespace DevExpress.Utils.Controls

    Public Enum SnapMode
        None
        OwnerControl
        All
        AllLines
        AllSides
        AllowOverlapAndSnapToLines
        Always
    End Enum

End Namespace
